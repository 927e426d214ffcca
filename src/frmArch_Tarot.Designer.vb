Partial Class frmArch_Tarot
    Inherits System.Windows.Forms.Form

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Możesz to modyfikować, używając Projektanta formularzy systemu Windows. 
    'Nie należy modyfikować za pomocą edytora kodu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArch_Tarot))
        Me.dgvArchiwum = New System.Windows.Forms.DataGridView()
        Me.lp = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.pytanie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rozkładkart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.układkart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.losuj = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.autor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblData = New System.Windows.Forms.Label()
        Me.lblPytanie = New System.Windows.Forms.Label()
        Me.lblRozkład = New System.Windows.Forms.Label()
        Me.lblDatanew = New System.Windows.Forms.Label()
        Me.txtPytanie = New System.Windows.Forms.Label()
        Me.lblRozklad = New System.Windows.Forms.Label()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorLastIndex = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteIndex = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstIndex = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousIndex = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorCurrentIndex = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextIndex = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastIndex = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripArchiwum = New System.Windows.Forms.ToolStripComboBox()
        Me.lblUkład = New System.Windows.Forms.Label()
        Me.lblUklad = New System.Windows.Forms.Label()
        Me.lblWybór = New System.Windows.Forms.Label()
        Me.lblWybor = New System.Windows.Forms.Label()
        Me.lblTar0 = New System.Windows.Forms.Label()
        Me.lblTar1 = New System.Windows.Forms.Label()
        Me.lblTar2 = New System.Windows.Forms.Label()
        Me.lblTar3 = New System.Windows.Forms.Label()
        Me.lblTar4 = New System.Windows.Forms.Label()
        Me.lblTar5 = New System.Windows.Forms.Label()
        Me.lblTar6 = New System.Windows.Forms.Label()
        Me.lblTar7 = New System.Windows.Forms.Label()
        Me.lblTar8 = New System.Windows.Forms.Label()
        Me.lblTar9 = New System.Windows.Forms.Label()
        Me.lblTar10 = New System.Windows.Forms.Label()
        Me.lblTar11 = New System.Windows.Forms.Label()
        Me.lblTar20 = New System.Windows.Forms.Label()
        Me.lblTar22 = New System.Windows.Forms.Label()
        Me.lblTar19 = New System.Windows.Forms.Label()
        Me.lblTar12 = New System.Windows.Forms.Label()
        Me.lblTar13 = New System.Windows.Forms.Label()
        Me.lblTar14 = New System.Windows.Forms.Label()
        Me.lblTar16 = New System.Windows.Forms.Label()
        Me.lblTar17 = New System.Windows.Forms.Label()
        Me.lblTar18 = New System.Windows.Forms.Label()
        Me.lblTar21 = New System.Windows.Forms.Label()
        Me.lblTar23 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.imgTar23 = New System.Windows.Forms.PictureBox()
        Me.lblTar15 = New System.Windows.Forms.Label()
        Me.imgTar22 = New System.Windows.Forms.PictureBox()
        Me.imgTar21 = New System.Windows.Forms.PictureBox()
        Me.imgTar20 = New System.Windows.Forms.PictureBox()
        Me.imgTar19 = New System.Windows.Forms.PictureBox()
        Me.imgTar16 = New System.Windows.Forms.PictureBox()
        Me.imgTar15 = New System.Windows.Forms.PictureBox()
        Me.imgTar14 = New System.Windows.Forms.PictureBox()
        Me.imgTar17 = New System.Windows.Forms.PictureBox()
        Me.imgTar12 = New System.Windows.Forms.PictureBox()
        Me.imgTar11 = New System.Windows.Forms.PictureBox()
        Me.imgTar10 = New System.Windows.Forms.PictureBox()
        Me.imgTar18 = New System.Windows.Forms.PictureBox()
        Me.imgTar13 = New System.Windows.Forms.PictureBox()
        Me.imgTar8 = New System.Windows.Forms.PictureBox()
        Me.imgTar9 = New System.Windows.Forms.PictureBox()
        Me.imgTar7 = New System.Windows.Forms.PictureBox()
        Me.imgTar6 = New System.Windows.Forms.PictureBox()
        Me.imgTar5 = New System.Windows.Forms.PictureBox()
        Me.imgTar4 = New System.Windows.Forms.PictureBox()
        Me.imgTar1 = New System.Windows.Forms.PictureBox()
        Me.imgTar2 = New System.Windows.Forms.PictureBox()
        Me.imgTar3 = New System.Windows.Forms.PictureBox()
        Me.imgTar0 = New System.Windows.Forms.PictureBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.ImgTarot11 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot10 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot8 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot9 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot7 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot6 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot5 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot4 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot1 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot2 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot3 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot0 = New System.Windows.Forms.PictureBox()
        Me.lblTarot11 = New System.Windows.Forms.Label()
        Me.lblTarot10 = New System.Windows.Forms.Label()
        Me.lblTarot9 = New System.Windows.Forms.Label()
        Me.lblTarot8 = New System.Windows.Forms.Label()
        Me.lblTarot7 = New System.Windows.Forms.Label()
        Me.lblTarot5 = New System.Windows.Forms.Label()
        Me.lblTarot4 = New System.Windows.Forms.Label()
        Me.lblTarot3 = New System.Windows.Forms.Label()
        Me.lblTarot2 = New System.Windows.Forms.Label()
        Me.lblTarot1 = New System.Windows.Forms.Label()
        Me.lblTarot0 = New System.Windows.Forms.Label()
        Me.lblTarot6 = New System.Windows.Forms.Label()
        Me.lblKarta0 = New System.Windows.Forms.Label()
        Me.lblKarta1 = New System.Windows.Forms.Label()
        Me.lblKarta2 = New System.Windows.Forms.Label()
        Me.lblKarta3 = New System.Windows.Forms.Label()
        Me.lblKarta4 = New System.Windows.Forms.Label()
        Me.lblKarta5 = New System.Windows.Forms.Label()
        Me.lblKarta6 = New System.Windows.Forms.Label()
        Me.lblKarta7 = New System.Windows.Forms.Label()
        Me.lblKarta8 = New System.Windows.Forms.Label()
        Me.lblKarta9 = New System.Windows.Forms.Label()
        Me.lblKarta10 = New System.Windows.Forms.Label()
        Me.lblKarta11 = New System.Windows.Forms.Label()
        Me.lblKarta12 = New System.Windows.Forms.Label()
        Me.lblKarta13 = New System.Windows.Forms.Label()
        Me.lblKarta14 = New System.Windows.Forms.Label()
        Me.lblKarta15 = New System.Windows.Forms.Label()
        Me.lblKarta16 = New System.Windows.Forms.Label()
        Me.lblKarta17 = New System.Windows.Forms.Label()
        Me.lblKarta18 = New System.Windows.Forms.Label()
        Me.lblKarta19 = New System.Windows.Forms.Label()
        Me.lblKarta20 = New System.Windows.Forms.Label()
        Me.lblKarta21 = New System.Windows.Forms.Label()
        Me.lblKarta22 = New System.Windows.Forms.Label()
        Me.lblKarta23 = New System.Windows.Forms.Label()
        Me.lblKarta24 = New System.Windows.Forms.Label()
        Me.lblKarta25 = New System.Windows.Forms.Label()
        Me.lblKarta26 = New System.Windows.Forms.Label()
        Me.lblKarta27 = New System.Windows.Forms.Label()
        Me.lblKarta28 = New System.Windows.Forms.Label()
        Me.lblKarta29 = New System.Windows.Forms.Label()
        Me.lblKarta30 = New System.Windows.Forms.Label()
        Me.lblKarta31 = New System.Windows.Forms.Label()
        Me.lblKarta32 = New System.Windows.Forms.Label()
        Me.lblKarta33 = New System.Windows.Forms.Label()
        Me.lblKarta34 = New System.Windows.Forms.Label()
        Me.lblKarta35 = New System.Windows.Forms.Label()
        Me.lblKarta36 = New System.Windows.Forms.Label()
        Me.lblKarta37 = New System.Windows.Forms.Label()
        Me.lblKarta38 = New System.Windows.Forms.Label()
        Me.lblKarta39 = New System.Windows.Forms.Label()
        Me.lblKarta40 = New System.Windows.Forms.Label()
        Me.lblKarta41 = New System.Windows.Forms.Label()
        Me.lblKarta42 = New System.Windows.Forms.Label()
        Me.lblKarta43 = New System.Windows.Forms.Label()
        Me.lblKarta44 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        CType(Me.dgvArchiwum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.Panel24.SuspendLayout()
        CType(Me.imgTar23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTar0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.ImgTarot11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel32.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvArchiwum
        '
        Me.dgvArchiwum.AllowUserToAddRows = False
        Me.dgvArchiwum.AllowUserToDeleteRows = False
        Me.dgvArchiwum.AllowUserToOrderColumns = True
        Me.dgvArchiwum.AllowUserToResizeColumns = False
        Me.dgvArchiwum.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvArchiwum.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvArchiwum.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvArchiwum.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvArchiwum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvArchiwum.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvArchiwum.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvArchiwum.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.lp, Me.pytanie, Me.data, Me.rozkładkart, Me.układkart, Me.losuj, Me.autor})
        Me.dgvArchiwum.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvArchiwum.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvArchiwum.Location = New System.Drawing.Point(12, 12)
        Me.dgvArchiwum.Name = "dgvArchiwum"
        Me.dgvArchiwum.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvArchiwum.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvArchiwum.RowHeadersVisible = False
        Me.dgvArchiwum.RowHeadersWidth = 4
        Me.dgvArchiwum.RowTemplate.ReadOnly = True
        Me.dgvArchiwum.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvArchiwum.Size = New System.Drawing.Size(966, 266)
        Me.dgvArchiwum.TabIndex = 16
        '
        'lp
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.lp.DefaultCellStyle = DataGridViewCellStyle5
        Me.lp.Frozen = True
        Me.lp.HeaderText = "lp."
        Me.lp.Name = "lp"
        Me.lp.ReadOnly = True
        Me.lp.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.lp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.lp.Width = 35
        '
        'pytanie
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.pytanie.DefaultCellStyle = DataGridViewCellStyle6
        Me.pytanie.HeaderText = "pytanie"
        Me.pytanie.MaxInputLength = 64
        Me.pytanie.Name = "pytanie"
        Me.pytanie.ReadOnly = True
        Me.pytanie.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.pytanie.Width = 300
        '
        'data
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.data.DefaultCellStyle = DataGridViewCellStyle7
        Me.data.HeaderText = "data"
        Me.data.MaxInputLength = 17
        Me.data.Name = "data"
        Me.data.ReadOnly = True
        Me.data.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'rozkładkart
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.rozkładkart.DefaultCellStyle = DataGridViewCellStyle8
        Me.rozkładkart.HeaderText = "rozkład kart"
        Me.rozkładkart.Name = "rozkładkart"
        Me.rozkładkart.ReadOnly = True
        Me.rozkładkart.Width = 200
        '
        'układkart
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.układkart.DefaultCellStyle = DataGridViewCellStyle9
        Me.układkart.HeaderText = "uład kart"
        Me.układkart.Name = "układkart"
        Me.układkart.ReadOnly = True
        Me.układkart.Width = 200
        '
        'losuj
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.losuj.DefaultCellStyle = DataGridViewCellStyle10
        Me.losuj.HeaderText = "wybór kart"
        Me.losuj.Name = "losuj"
        Me.losuj.ReadOnly = True
        Me.losuj.Width = 80
        '
        'autor
        '
        Me.autor.HeaderText = "talia"
        Me.autor.Name = "autor"
        Me.autor.ReadOnly = True
        Me.autor.Width = 35
        '
        'lblData
        '
        Me.lblData.AutoSize = True
        Me.lblData.BackColor = System.Drawing.Color.Transparent
        Me.lblData.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblData.ForeColor = System.Drawing.Color.DarkRed
        Me.lblData.Location = New System.Drawing.Point(12, 326)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(44, 19)
        Me.lblData.TabIndex = 165
        Me.lblData.Text = "Data:"
        '
        'lblPytanie
        '
        Me.lblPytanie.AutoSize = True
        Me.lblPytanie.BackColor = System.Drawing.Color.Transparent
        Me.lblPytanie.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPytanie.ForeColor = System.Drawing.Color.DarkRed
        Me.lblPytanie.Location = New System.Drawing.Point(164, 326)
        Me.lblPytanie.Name = "lblPytanie"
        Me.lblPytanie.Size = New System.Drawing.Size(65, 19)
        Me.lblPytanie.TabIndex = 166
        Me.lblPytanie.Text = "Pytanie: "
        '
        'lblRozkład
        '
        Me.lblRozkład.AutoSize = True
        Me.lblRozkład.BackColor = System.Drawing.Color.Transparent
        Me.lblRozkład.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRozkład.ForeColor = System.Drawing.Color.DarkRed
        Me.lblRozkład.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRozkład.Location = New System.Drawing.Point(480, 326)
        Me.lblRozkład.Name = "lblRozkład"
        Me.lblRozkład.Size = New System.Drawing.Size(92, 19)
        Me.lblRozkład.TabIndex = 167
        Me.lblRozkład.Text = "Rozkład kart:"
        '
        'lblDatanew
        '
        Me.lblDatanew.AutoSize = True
        Me.lblDatanew.BackColor = System.Drawing.Color.Transparent
        Me.lblDatanew.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDatanew.ForeColor = System.Drawing.Color.Black
        Me.lblDatanew.Location = New System.Drawing.Point(12, 346)
        Me.lblDatanew.Name = "lblDatanew"
        Me.lblDatanew.Size = New System.Drawing.Size(38, 19)
        Me.lblDatanew.TabIndex = 171
        Me.lblDatanew.Text = "data"
        '
        'txtPytanie
        '
        Me.txtPytanie.AutoSize = True
        Me.txtPytanie.BackColor = System.Drawing.Color.Transparent
        Me.txtPytanie.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPytanie.ForeColor = System.Drawing.Color.Black
        Me.txtPytanie.Location = New System.Drawing.Point(164, 346)
        Me.txtPytanie.Name = "txtPytanie"
        Me.txtPytanie.Size = New System.Drawing.Size(57, 19)
        Me.txtPytanie.TabIndex = 172
        Me.txtPytanie.Text = "pytanie"
        '
        'lblRozklad
        '
        Me.lblRozklad.AutoSize = True
        Me.lblRozklad.BackColor = System.Drawing.Color.Transparent
        Me.lblRozklad.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRozklad.ForeColor = System.Drawing.Color.Black
        Me.lblRozklad.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRozklad.Location = New System.Drawing.Point(480, 346)
        Me.lblRozklad.Name = "lblRozklad"
        Me.lblRozklad.Size = New System.Drawing.Size(55, 19)
        Me.lblRozklad.TabIndex = 173
        Me.lblRozklad.Text = "rozkład"
        '
        'BindingNavigator1
        '
        ' The navigator has no BindingSource and owns none of its buttons: the form's handlers move
        ' between the records, and under Mono a navigator that owns them disables them at each click.
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstIndex, Me.BindingNavigatorMovePreviousIndex, Me.BindingNavigatorSeparator, Me.BindingNavigatorCurrentIndex, Me.BindingNavigatorLastIndex, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextIndex, Me.BindingNavigatorMoveLastIndex, Me.BindingNavigatorSeparator2, Me.BindingNavigatorDeleteIndex, Me.ToolStripArchiwum})
        Me.BindingNavigator1.Location = New System.Drawing.Point(12, 290)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(964, 25)
        Me.BindingNavigator1.TabIndex = 175
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorLastIndex
        '
        Me.BindingNavigatorLastIndex.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BindingNavigatorLastIndex.Enabled = False
        Me.BindingNavigatorLastIndex.Name = "BindingNavigatorLastIndex"
        Me.BindingNavigatorLastIndex.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorLastIndex.Text = "of {0}"
        Me.BindingNavigatorLastIndex.ToolTipText = "Liczba rekordów"
        Me.BindingNavigatorLastIndex.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        'BindingNavigatorDeleteIndex
        '
        Me.BindingNavigatorDeleteIndex.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteIndex.Image = CType(resources.GetObject("BindingNavigatorDeleteIndex.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteIndex.Name = "BindingNavigatorDeleteIndex"
        Me.BindingNavigatorDeleteIndex.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteIndex.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteIndex.Text = "Usuń rekord"
        '
        'BindingNavigatorMoveFirstIndex
        '
        Me.BindingNavigatorMoveFirstIndex.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstIndex.Image = CType(resources.GetObject("BindingNavigatorMoveFirstIndex.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstIndex.Name = "BindingNavigatorMoveFirstIndex"
        Me.BindingNavigatorMoveFirstIndex.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstIndex.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstIndex.Text = "Pierwszy rekord"
        '
        'BindingNavigatorMovePreviousIndex
        '
        Me.BindingNavigatorMovePreviousIndex.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousIndex.Image = CType(resources.GetObject("BindingNavigatorMovePreviousIndex.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousIndex.Name = "BindingNavigatorMovePreviousIndex"
        Me.BindingNavigatorMovePreviousIndex.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousIndex.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousIndex.Text = "Poprzedni rekord"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorCurrentIndex
        '
        Me.BindingNavigatorCurrentIndex.AccessibleName = "Position"
        Me.BindingNavigatorCurrentIndex.AutoSize = False
        Me.BindingNavigatorCurrentIndex.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BindingNavigatorCurrentIndex.Name = "BindingNavigatorCurrentIndex"
        Me.BindingNavigatorCurrentIndex.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorCurrentIndex.Text = "0"
        Me.BindingNavigatorCurrentIndex.ToolTipText = "Aktualny rekord"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextIndex
        '
        Me.BindingNavigatorMoveNextIndex.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextIndex.Image = CType(resources.GetObject("BindingNavigatorMoveNextIndex.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextIndex.Name = "BindingNavigatorMoveNextIndex"
        Me.BindingNavigatorMoveNextIndex.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextIndex.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextIndex.Text = "Następny rekord"
        '
        'BindingNavigatorMoveLastIndex
        '
        Me.BindingNavigatorMoveLastIndex.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastIndex.Image = CType(resources.GetObject("BindingNavigatorMoveLastIndex.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastIndex.Name = "BindingNavigatorMoveLastIndex"
        Me.BindingNavigatorMoveLastIndex.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastIndex.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastIndex.Text = "Ostatni rekord"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripArchiwum
        '
        Me.ToolStripArchiwum.AutoSize = False
        Me.ToolStripArchiwum.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ToolStripArchiwum.DropDownWidth = 600
        Me.ToolStripArchiwum.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ToolStripArchiwum.Name = "ToolStripArchiwum"
        Me.ToolStripArchiwum.Size = New System.Drawing.Size(730, 23)
        Me.ToolStripArchiwum.Sorted = True
        '
        'lblUkład
        '
        Me.lblUkład.AutoSize = True
        Me.lblUkład.BackColor = System.Drawing.Color.Transparent
        Me.lblUkład.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkład.ForeColor = System.Drawing.Color.DarkRed
        Me.lblUkład.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUkład.Location = New System.Drawing.Point(693, 326)
        Me.lblUkład.Name = "lblUkład"
        Me.lblUkład.Size = New System.Drawing.Size(79, 19)
        Me.lblUkład.TabIndex = 176
        Me.lblUkład.Text = "Układ kart:"
        '
        'lblUklad
        '
        Me.lblUklad.AutoSize = True
        Me.lblUklad.BackColor = System.Drawing.Color.Transparent
        Me.lblUklad.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUklad.ForeColor = System.Drawing.Color.Black
        Me.lblUklad.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUklad.Location = New System.Drawing.Point(693, 346)
        Me.lblUklad.Name = "lblUklad"
        Me.lblUklad.Size = New System.Drawing.Size(44, 19)
        Me.lblUklad.TabIndex = 177
        Me.lblUklad.Text = "układ"
        '
        'lblWybór
        '
        Me.lblWybór.AutoSize = True
        Me.lblWybór.BackColor = System.Drawing.Color.Transparent
        Me.lblWybór.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblWybór.ForeColor = System.Drawing.Color.DarkRed
        Me.lblWybór.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblWybór.Location = New System.Drawing.Point(876, 326)
        Me.lblWybór.Name = "lblWybór"
        Me.lblWybór.Size = New System.Drawing.Size(84, 19)
        Me.lblWybór.TabIndex = 178
        Me.lblWybór.Text = "Wybór kart:"
        '
        'lblWybor
        '
        Me.lblWybor.AutoSize = True
        Me.lblWybor.BackColor = System.Drawing.Color.Transparent
        Me.lblWybor.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblWybor.ForeColor = System.Drawing.Color.Black
        Me.lblWybor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblWybor.Location = New System.Drawing.Point(883, 346)
        Me.lblWybor.Name = "lblWybor"
        Me.lblWybor.Size = New System.Drawing.Size(77, 19)
        Me.lblWybor.TabIndex = 179
        Me.lblWybor.Text = "wybór kart"
        Me.lblWybor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTar0
        '
        Me.lblTar0.Location = New System.Drawing.Point(0, 85)
        Me.lblTar0.Name = "lblTar0"
        Me.lblTar0.Size = New System.Drawing.Size(80, 26)
        Me.lblTar0.TabIndex = 2
        Me.lblTar0.Text = "1. Karta"
        Me.lblTar0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar1
        '
        Me.lblTar1.Location = New System.Drawing.Point(80, 85)
        Me.lblTar1.Name = "lblTar1"
        Me.lblTar1.Size = New System.Drawing.Size(80, 26)
        Me.lblTar1.TabIndex = 3
        Me.lblTar1.Text = "2 - Karta"
        Me.lblTar1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar2
        '
        Me.lblTar2.Location = New System.Drawing.Point(160, 85)
        Me.lblTar2.Name = "lblTar2"
        Me.lblTar2.Size = New System.Drawing.Size(80, 26)
        Me.lblTar2.TabIndex = 4
        Me.lblTar2.Text = "3 - Karta"
        Me.lblTar2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar3
        '
        Me.lblTar3.Location = New System.Drawing.Point(240, 85)
        Me.lblTar3.Name = "lblTar3"
        Me.lblTar3.Size = New System.Drawing.Size(80, 26)
        Me.lblTar3.TabIndex = 5
        Me.lblTar3.Text = "4 - Karta"
        Me.lblTar3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar4
        '
        Me.lblTar4.Location = New System.Drawing.Point(320, 85)
        Me.lblTar4.Name = "lblTar4"
        Me.lblTar4.Size = New System.Drawing.Size(80, 26)
        Me.lblTar4.TabIndex = 6
        Me.lblTar4.Text = "5 - Karta"
        Me.lblTar4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar5
        '
        Me.lblTar5.Location = New System.Drawing.Point(400, 85)
        Me.lblTar5.Name = "lblTar5"
        Me.lblTar5.Size = New System.Drawing.Size(80, 26)
        Me.lblTar5.TabIndex = 7
        Me.lblTar5.Text = "6 - Karta"
        Me.lblTar5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar6
        '
        Me.lblTar6.Location = New System.Drawing.Point(480, 85)
        Me.lblTar6.Name = "lblTar6"
        Me.lblTar6.Size = New System.Drawing.Size(80, 26)
        Me.lblTar6.TabIndex = 8
        Me.lblTar6.Text = "7 - Karta"
        Me.lblTar6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar7
        '
        Me.lblTar7.Location = New System.Drawing.Point(560, 85)
        Me.lblTar7.Name = "lblTar7"
        Me.lblTar7.Size = New System.Drawing.Size(80, 26)
        Me.lblTar7.TabIndex = 9
        Me.lblTar7.Text = "8 - Karta"
        Me.lblTar7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar8
        '
        Me.lblTar8.Location = New System.Drawing.Point(640, 85)
        Me.lblTar8.Name = "lblTar8"
        Me.lblTar8.Size = New System.Drawing.Size(80, 26)
        Me.lblTar8.TabIndex = 10
        Me.lblTar8.Text = "9 - Karta"
        Me.lblTar8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar9
        '
        Me.lblTar9.Location = New System.Drawing.Point(720, 85)
        Me.lblTar9.Name = "lblTar9"
        Me.lblTar9.Size = New System.Drawing.Size(80, 26)
        Me.lblTar9.TabIndex = 11
        Me.lblTar9.Text = "10 - Karta"
        Me.lblTar9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar10
        '
        Me.lblTar10.Location = New System.Drawing.Point(800, 85)
        Me.lblTar10.Name = "lblTar10"
        Me.lblTar10.Size = New System.Drawing.Size(80, 26)
        Me.lblTar10.TabIndex = 12
        Me.lblTar10.Text = "11 - Karta"
        Me.lblTar10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar11
        '
        Me.lblTar11.Location = New System.Drawing.Point(880, 85)
        Me.lblTar11.Name = "lblTar11"
        Me.lblTar11.Size = New System.Drawing.Size(80, 26)
        Me.lblTar11.TabIndex = 13
        Me.lblTar11.Text = "12 - Karta"
        Me.lblTar11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar20
        '
        Me.lblTar20.Location = New System.Drawing.Point(640, 185)
        Me.lblTar20.Name = "lblTar20"
        Me.lblTar20.Size = New System.Drawing.Size(80, 26)
        Me.lblTar20.TabIndex = 14
        Me.lblTar20.Text = "21 - Karta"
        Me.lblTar20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar22
        '
        Me.lblTar22.Location = New System.Drawing.Point(800, 185)
        Me.lblTar22.Name = "lblTar22"
        Me.lblTar22.Size = New System.Drawing.Size(80, 26)
        Me.lblTar22.TabIndex = 15
        Me.lblTar22.Text = "23 - Karta"
        Me.lblTar22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar19
        '
        Me.lblTar19.Location = New System.Drawing.Point(560, 185)
        Me.lblTar19.Name = "lblTar19"
        Me.lblTar19.Size = New System.Drawing.Size(80, 26)
        Me.lblTar19.TabIndex = 16
        Me.lblTar19.Text = "20 - Karta"
        Me.lblTar19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar12
        '
        Me.lblTar12.Location = New System.Drawing.Point(0, 185)
        Me.lblTar12.Name = "lblTar12"
        Me.lblTar12.Size = New System.Drawing.Size(80, 26)
        Me.lblTar12.TabIndex = 18
        Me.lblTar12.Text = "13 - Karta"
        Me.lblTar12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar13
        '
        Me.lblTar13.Location = New System.Drawing.Point(80, 185)
        Me.lblTar13.Name = "lblTar13"
        Me.lblTar13.Size = New System.Drawing.Size(80, 26)
        Me.lblTar13.TabIndex = 19
        Me.lblTar13.Text = "14 - Karta"
        Me.lblTar13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar14
        '
        Me.lblTar14.Location = New System.Drawing.Point(160, 185)
        Me.lblTar14.Name = "lblTar14"
        Me.lblTar14.Size = New System.Drawing.Size(80, 26)
        Me.lblTar14.TabIndex = 20
        Me.lblTar14.Text = "15 - Karta"
        Me.lblTar14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar16
        '
        Me.lblTar16.Location = New System.Drawing.Point(320, 185)
        Me.lblTar16.Name = "lblTar16"
        Me.lblTar16.Size = New System.Drawing.Size(80, 26)
        Me.lblTar16.TabIndex = 21
        Me.lblTar16.Text = "17 - Karta"
        Me.lblTar16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar17
        '
        Me.lblTar17.Location = New System.Drawing.Point(400, 185)
        Me.lblTar17.Name = "lblTar17"
        Me.lblTar17.Size = New System.Drawing.Size(80, 26)
        Me.lblTar17.TabIndex = 22
        Me.lblTar17.Text = "18 - Karta"
        Me.lblTar17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar18
        '
        Me.lblTar18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTar18.Location = New System.Drawing.Point(480, 185)
        Me.lblTar18.Name = "lblTar18"
        Me.lblTar18.Size = New System.Drawing.Size(80, 26)
        Me.lblTar18.TabIndex = 23
        Me.lblTar18.Text = "19 - Karta"
        Me.lblTar18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar21
        '
        Me.lblTar21.Location = New System.Drawing.Point(720, 185)
        Me.lblTar21.Name = "lblTar21"
        Me.lblTar21.Size = New System.Drawing.Size(80, 26)
        Me.lblTar21.TabIndex = 24
        Me.lblTar21.Text = "22 - Karta"
        Me.lblTar21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTar23
        '
        Me.lblTar23.Location = New System.Drawing.Point(880, 185)
        Me.lblTar23.Name = "lblTar23"
        Me.lblTar23.Size = New System.Drawing.Size(80, 26)
        Me.lblTar23.TabIndex = 25
        Me.lblTar23.Text = "24 - Karta"
        Me.lblTar23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel24.Controls.Add(Me.imgTar23)
        Me.Panel24.Controls.Add(Me.lblTar15)
        Me.Panel24.Controls.Add(Me.imgTar22)
        Me.Panel24.Controls.Add(Me.imgTar21)
        Me.Panel24.Controls.Add(Me.imgTar20)
        Me.Panel24.Controls.Add(Me.imgTar19)
        Me.Panel24.Controls.Add(Me.imgTar16)
        Me.Panel24.Controls.Add(Me.imgTar15)
        Me.Panel24.Controls.Add(Me.imgTar14)
        Me.Panel24.Controls.Add(Me.imgTar17)
        Me.Panel24.Controls.Add(Me.imgTar12)
        Me.Panel24.Controls.Add(Me.imgTar11)
        Me.Panel24.Controls.Add(Me.imgTar10)
        Me.Panel24.Controls.Add(Me.imgTar18)
        Me.Panel24.Controls.Add(Me.imgTar13)
        Me.Panel24.Controls.Add(Me.imgTar8)
        Me.Panel24.Controls.Add(Me.imgTar9)
        Me.Panel24.Controls.Add(Me.imgTar7)
        Me.Panel24.Controls.Add(Me.imgTar6)
        Me.Panel24.Controls.Add(Me.imgTar5)
        Me.Panel24.Controls.Add(Me.imgTar4)
        Me.Panel24.Controls.Add(Me.imgTar1)
        Me.Panel24.Controls.Add(Me.imgTar2)
        Me.Panel24.Controls.Add(Me.imgTar3)
        Me.Panel24.Controls.Add(Me.imgTar0)
        Me.Panel24.Controls.Add(Me.lblTar21)
        Me.Panel24.Controls.Add(Me.lblTar18)
        Me.Panel24.Controls.Add(Me.lblTar17)
        Me.Panel24.Controls.Add(Me.lblTar16)
        Me.Panel24.Controls.Add(Me.lblTar14)
        Me.Panel24.Controls.Add(Me.lblTar13)
        Me.Panel24.Controls.Add(Me.lblTar12)
        Me.Panel24.Controls.Add(Me.lblTar19)
        Me.Panel24.Controls.Add(Me.lblTar22)
        Me.Panel24.Controls.Add(Me.lblTar20)
        Me.Panel24.Controls.Add(Me.lblTar10)
        Me.Panel24.Controls.Add(Me.lblTar9)
        Me.Panel24.Controls.Add(Me.lblTar8)
        Me.Panel24.Controls.Add(Me.lblTar7)
        Me.Panel24.Controls.Add(Me.lblTar6)
        Me.Panel24.Controls.Add(Me.lblTar5)
        Me.Panel24.Controls.Add(Me.lblTar4)
        Me.Panel24.Controls.Add(Me.lblTar3)
        Me.Panel24.Controls.Add(Me.lblTar2)
        Me.Panel24.Controls.Add(Me.lblTar1)
        Me.Panel24.Controls.Add(Me.lblTar0)
        Me.Panel24.Controls.Add(Me.lblTar23)
        Me.Panel24.Controls.Add(Me.lblTar11)
        Me.Panel24.Location = New System.Drawing.Point(12, 382)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(966, 213)
        Me.Panel24.TabIndex = 180
        '
        'imgTar23
        '
        Me.imgTar23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar23.Location = New System.Drawing.Point(898, 110)
        Me.imgTar23.Name = "imgTar23"
        Me.imgTar23.Size = New System.Drawing.Size(47, 72)
        Me.imgTar23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar23.TabIndex = 78
        Me.imgTar23.TabStop = False
        '
        'lblTar15
        '
        Me.lblTar15.Location = New System.Drawing.Point(240, 185)
        Me.lblTar15.Name = "lblTar15"
        Me.lblTar15.Size = New System.Drawing.Size(80, 26)
        Me.lblTar15.TabIndex = 79
        Me.lblTar15.Text = "16 - Karta"
        Me.lblTar15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgTar22
        '
        Me.imgTar22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar22.Location = New System.Drawing.Point(818, 110)
        Me.imgTar22.Name = "imgTar22"
        Me.imgTar22.Size = New System.Drawing.Size(47, 72)
        Me.imgTar22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar22.TabIndex = 77
        Me.imgTar22.TabStop = False
        '
        'imgTar21
        '
        Me.imgTar21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar21.Location = New System.Drawing.Point(738, 109)
        Me.imgTar21.Name = "imgTar21"
        Me.imgTar21.Size = New System.Drawing.Size(47, 72)
        Me.imgTar21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar21.TabIndex = 76
        Me.imgTar21.TabStop = False
        '
        'imgTar20
        '
        Me.imgTar20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar20.Location = New System.Drawing.Point(658, 109)
        Me.imgTar20.Name = "imgTar20"
        Me.imgTar20.Size = New System.Drawing.Size(47, 72)
        Me.imgTar20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar20.TabIndex = 75
        Me.imgTar20.TabStop = False
        '
        'imgTar19
        '
        Me.imgTar19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar19.Location = New System.Drawing.Point(578, 109)
        Me.imgTar19.Name = "imgTar19"
        Me.imgTar19.Size = New System.Drawing.Size(47, 72)
        Me.imgTar19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar19.TabIndex = 74
        Me.imgTar19.TabStop = False
        '
        'imgTar16
        '
        Me.imgTar16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar16.Location = New System.Drawing.Point(338, 110)
        Me.imgTar16.Name = "imgTar16"
        Me.imgTar16.Size = New System.Drawing.Size(48, 72)
        Me.imgTar16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar16.TabIndex = 73
        Me.imgTar16.TabStop = False
        '
        'imgTar15
        '
        Me.imgTar15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar15.Location = New System.Drawing.Point(258, 110)
        Me.imgTar15.Name = "imgTar15"
        Me.imgTar15.Size = New System.Drawing.Size(48, 72)
        Me.imgTar15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar15.TabIndex = 72
        Me.imgTar15.TabStop = False
        '
        'imgTar14
        '
        Me.imgTar14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar14.Location = New System.Drawing.Point(178, 109)
        Me.imgTar14.Name = "imgTar14"
        Me.imgTar14.Size = New System.Drawing.Size(47, 72)
        Me.imgTar14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar14.TabIndex = 71
        Me.imgTar14.TabStop = False
        '
        'imgTar17
        '
        Me.imgTar17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar17.Location = New System.Drawing.Point(418, 110)
        Me.imgTar17.Name = "imgTar17"
        Me.imgTar17.Size = New System.Drawing.Size(47, 72)
        Me.imgTar17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar17.TabIndex = 70
        Me.imgTar17.TabStop = False
        '
        'imgTar12
        '
        Me.imgTar12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar12.Location = New System.Drawing.Point(18, 110)
        Me.imgTar12.Name = "imgTar12"
        Me.imgTar12.Size = New System.Drawing.Size(47, 72)
        Me.imgTar12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar12.TabIndex = 69
        Me.imgTar12.TabStop = False
        '
        'imgTar11
        '
        Me.imgTar11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar11.Location = New System.Drawing.Point(898, 10)
        Me.imgTar11.Name = "imgTar11"
        Me.imgTar11.Size = New System.Drawing.Size(47, 72)
        Me.imgTar11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar11.TabIndex = 68
        Me.imgTar11.TabStop = False
        '
        'imgTar10
        '
        Me.imgTar10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar10.Location = New System.Drawing.Point(818, 10)
        Me.imgTar10.Name = "imgTar10"
        Me.imgTar10.Size = New System.Drawing.Size(47, 72)
        Me.imgTar10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar10.TabIndex = 67
        Me.imgTar10.TabStop = False
        '
        'imgTar18
        '
        Me.imgTar18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar18.Location = New System.Drawing.Point(498, 110)
        Me.imgTar18.Name = "imgTar18"
        Me.imgTar18.Size = New System.Drawing.Size(47, 72)
        Me.imgTar18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar18.TabIndex = 66
        Me.imgTar18.TabStop = False
        '
        'imgTar13
        '
        Me.imgTar13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar13.Location = New System.Drawing.Point(98, 110)
        Me.imgTar13.Name = "imgTar13"
        Me.imgTar13.Size = New System.Drawing.Size(47, 72)
        Me.imgTar13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar13.TabIndex = 65
        Me.imgTar13.TabStop = False
        '
        'imgTar8
        '
        Me.imgTar8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar8.Location = New System.Drawing.Point(658, 10)
        Me.imgTar8.Name = "imgTar8"
        Me.imgTar8.Size = New System.Drawing.Size(47, 72)
        Me.imgTar8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar8.TabIndex = 63
        Me.imgTar8.TabStop = False
        '
        'imgTar9
        '
        Me.imgTar9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar9.Location = New System.Drawing.Point(738, 10)
        Me.imgTar9.Name = "imgTar9"
        Me.imgTar9.Size = New System.Drawing.Size(47, 72)
        Me.imgTar9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar9.TabIndex = 62
        Me.imgTar9.TabStop = False
        '
        'imgTar7
        '
        Me.imgTar7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar7.Location = New System.Drawing.Point(578, 10)
        Me.imgTar7.Name = "imgTar7"
        Me.imgTar7.Size = New System.Drawing.Size(47, 72)
        Me.imgTar7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar7.TabIndex = 61
        Me.imgTar7.TabStop = False
        '
        'imgTar6
        '
        Me.imgTar6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar6.Location = New System.Drawing.Point(498, 10)
        Me.imgTar6.Name = "imgTar6"
        Me.imgTar6.Size = New System.Drawing.Size(47, 72)
        Me.imgTar6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar6.TabIndex = 60
        Me.imgTar6.TabStop = False
        '
        'imgTar5
        '
        Me.imgTar5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar5.Location = New System.Drawing.Point(418, 10)
        Me.imgTar5.Name = "imgTar5"
        Me.imgTar5.Size = New System.Drawing.Size(47, 72)
        Me.imgTar5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar5.TabIndex = 59
        Me.imgTar5.TabStop = False
        '
        'imgTar4
        '
        Me.imgTar4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar4.Location = New System.Drawing.Point(338, 10)
        Me.imgTar4.Name = "imgTar4"
        Me.imgTar4.Size = New System.Drawing.Size(47, 72)
        Me.imgTar4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar4.TabIndex = 58
        Me.imgTar4.TabStop = False
        '
        'imgTar1
        '
        Me.imgTar1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar1.Location = New System.Drawing.Point(98, 10)
        Me.imgTar1.Name = "imgTar1"
        Me.imgTar1.Size = New System.Drawing.Size(48, 72)
        Me.imgTar1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar1.TabIndex = 57
        Me.imgTar1.TabStop = False
        '
        'imgTar2
        '
        Me.imgTar2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar2.Location = New System.Drawing.Point(178, 10)
        Me.imgTar2.Name = "imgTar2"
        Me.imgTar2.Size = New System.Drawing.Size(48, 72)
        Me.imgTar2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar2.TabIndex = 56
        Me.imgTar2.TabStop = False
        '
        'imgTar3
        '
        Me.imgTar3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTar3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar3.Location = New System.Drawing.Point(258, 10)
        Me.imgTar3.Name = "imgTar3"
        Me.imgTar3.Size = New System.Drawing.Size(47, 72)
        Me.imgTar3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar3.TabIndex = 55
        Me.imgTar3.TabStop = False
        '
        'imgTar0
        '
        Me.imgTar0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgTar0.Location = New System.Drawing.Point(18, 10)
        Me.imgTar0.Name = "imgTar0"
        Me.imgTar0.Size = New System.Drawing.Size(47, 72)
        Me.imgTar0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTar0.TabIndex = 54
        Me.imgTar0.TabStop = False
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.ImgTarot11)
        Me.Panel12.Controls.Add(Me.ImgTarot10)
        Me.Panel12.Controls.Add(Me.ImgTarot8)
        Me.Panel12.Controls.Add(Me.ImgTarot9)
        Me.Panel12.Controls.Add(Me.ImgTarot7)
        Me.Panel12.Controls.Add(Me.ImgTarot6)
        Me.Panel12.Controls.Add(Me.ImgTarot5)
        Me.Panel12.Controls.Add(Me.ImgTarot4)
        Me.Panel12.Controls.Add(Me.ImgTarot1)
        Me.Panel12.Controls.Add(Me.ImgTarot2)
        Me.Panel12.Controls.Add(Me.ImgTarot3)
        Me.Panel12.Controls.Add(Me.ImgTarot0)
        Me.Panel12.Controls.Add(Me.lblTarot11)
        Me.Panel12.Controls.Add(Me.lblTarot10)
        Me.Panel12.Controls.Add(Me.lblTarot9)
        Me.Panel12.Controls.Add(Me.lblTarot8)
        Me.Panel12.Controls.Add(Me.lblTarot7)
        Me.Panel12.Controls.Add(Me.lblTarot5)
        Me.Panel12.Controls.Add(Me.lblTarot4)
        Me.Panel12.Controls.Add(Me.lblTarot3)
        Me.Panel12.Controls.Add(Me.lblTarot2)
        Me.Panel12.Controls.Add(Me.lblTarot1)
        Me.Panel12.Controls.Add(Me.lblTarot0)
        Me.Panel12.Controls.Add(Me.lblTarot6)
        Me.Panel12.Location = New System.Drawing.Point(12, 382)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(966, 213)
        Me.Panel12.TabIndex = 181
        '
        'ImgTarot11
        '
        Me.ImgTarot11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot11.Location = New System.Drawing.Point(888, 30)
        Me.ImgTarot11.Name = "ImgTarot11"
        Me.ImgTarot11.Size = New System.Drawing.Size(66, 100)
        Me.ImgTarot11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot11.TabIndex = 68
        Me.ImgTarot11.TabStop = False
        '
        'ImgTarot10
        '
        Me.ImgTarot10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot10.Location = New System.Drawing.Point(808, 30)
        Me.ImgTarot10.Name = "ImgTarot10"
        Me.ImgTarot10.Size = New System.Drawing.Size(66, 100)
        Me.ImgTarot10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot10.TabIndex = 67
        Me.ImgTarot10.TabStop = False
        '
        'ImgTarot8
        '
        Me.ImgTarot8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot8.Location = New System.Drawing.Point(648, 30)
        Me.ImgTarot8.Name = "ImgTarot8"
        Me.ImgTarot8.Size = New System.Drawing.Size(66, 100)
        Me.ImgTarot8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot8.TabIndex = 63
        Me.ImgTarot8.TabStop = False
        '
        'ImgTarot9
        '
        Me.ImgTarot9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot9.Location = New System.Drawing.Point(728, 30)
        Me.ImgTarot9.Name = "ImgTarot9"
        Me.ImgTarot9.Size = New System.Drawing.Size(66, 100)
        Me.ImgTarot9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot9.TabIndex = 62
        Me.ImgTarot9.TabStop = False
        '
        'ImgTarot7
        '
        Me.ImgTarot7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot7.Location = New System.Drawing.Point(568, 30)
        Me.ImgTarot7.Name = "ImgTarot7"
        Me.ImgTarot7.Size = New System.Drawing.Size(66, 100)
        Me.ImgTarot7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot7.TabIndex = 61
        Me.ImgTarot7.TabStop = False
        '
        'ImgTarot6
        '
        Me.ImgTarot6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot6.Location = New System.Drawing.Point(488, 30)
        Me.ImgTarot6.Name = "ImgTarot6"
        Me.ImgTarot6.Size = New System.Drawing.Size(66, 100)
        Me.ImgTarot6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot6.TabIndex = 60
        Me.ImgTarot6.TabStop = False
        '
        'ImgTarot5
        '
        Me.ImgTarot5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot5.Location = New System.Drawing.Point(408, 30)
        Me.ImgTarot5.Name = "ImgTarot5"
        Me.ImgTarot5.Size = New System.Drawing.Size(66, 100)
        Me.ImgTarot5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot5.TabIndex = 59
        Me.ImgTarot5.TabStop = False
        '
        'ImgTarot4
        '
        Me.ImgTarot4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot4.Location = New System.Drawing.Point(328, 30)
        Me.ImgTarot4.Name = "ImgTarot4"
        Me.ImgTarot4.Size = New System.Drawing.Size(66, 100)
        Me.ImgTarot4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot4.TabIndex = 58
        Me.ImgTarot4.TabStop = False
        '
        'ImgTarot1
        '
        Me.ImgTarot1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot1.Location = New System.Drawing.Point(88, 30)
        Me.ImgTarot1.Name = "ImgTarot1"
        Me.ImgTarot1.Size = New System.Drawing.Size(66, 100)
        Me.ImgTarot1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot1.TabIndex = 57
        Me.ImgTarot1.TabStop = False
        '
        'ImgTarot2
        '
        Me.ImgTarot2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot2.Location = New System.Drawing.Point(168, 30)
        Me.ImgTarot2.Name = "ImgTarot2"
        Me.ImgTarot2.Size = New System.Drawing.Size(66, 100)
        Me.ImgTarot2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot2.TabIndex = 56
        Me.ImgTarot2.TabStop = False
        '
        'ImgTarot3
        '
        Me.ImgTarot3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot3.Location = New System.Drawing.Point(248, 30)
        Me.ImgTarot3.Name = "ImgTarot3"
        Me.ImgTarot3.Size = New System.Drawing.Size(66, 100)
        Me.ImgTarot3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot3.TabIndex = 55
        Me.ImgTarot3.TabStop = False
        '
        'ImgTarot0
        '
        Me.ImgTarot0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot0.Location = New System.Drawing.Point(8, 30)
        Me.ImgTarot0.Name = "ImgTarot0"
        Me.ImgTarot0.Size = New System.Drawing.Size(66, 100)
        Me.ImgTarot0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot0.TabIndex = 54
        Me.ImgTarot0.TabStop = False
        '
        'lblTarot11
        '
        Me.lblTarot11.Location = New System.Drawing.Point(880, 140)
        Me.lblTarot11.Name = "lblTarot11"
        Me.lblTarot11.Size = New System.Drawing.Size(80, 39)
        Me.lblTarot11.TabIndex = 13
        Me.lblTarot11.Text = "12 - Karta"
        Me.lblTarot11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTarot10
        '
        Me.lblTarot10.Location = New System.Drawing.Point(800, 140)
        Me.lblTarot10.Name = "lblTarot10"
        Me.lblTarot10.Size = New System.Drawing.Size(80, 39)
        Me.lblTarot10.TabIndex = 12
        Me.lblTarot10.Text = "11 - Karta"
        Me.lblTarot10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTarot9
        '
        Me.lblTarot9.Location = New System.Drawing.Point(720, 140)
        Me.lblTarot9.Name = "lblTarot9"
        Me.lblTarot9.Size = New System.Drawing.Size(80, 39)
        Me.lblTarot9.TabIndex = 11
        Me.lblTarot9.Text = "10 - Karta"
        Me.lblTarot9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTarot8
        '
        Me.lblTarot8.Location = New System.Drawing.Point(640, 140)
        Me.lblTarot8.Name = "lblTarot8"
        Me.lblTarot8.Size = New System.Drawing.Size(80, 39)
        Me.lblTarot8.TabIndex = 10
        Me.lblTarot8.Text = "9 - Karta"
        Me.lblTarot8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTarot7
        '
        Me.lblTarot7.Location = New System.Drawing.Point(560, 140)
        Me.lblTarot7.Name = "lblTarot7"
        Me.lblTarot7.Size = New System.Drawing.Size(80, 39)
        Me.lblTarot7.TabIndex = 9
        Me.lblTarot7.Text = "8 - Karta"
        Me.lblTarot7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTarot5
        '
        Me.lblTarot5.Location = New System.Drawing.Point(400, 140)
        Me.lblTarot5.Name = "lblTarot5"
        Me.lblTarot5.Size = New System.Drawing.Size(80, 39)
        Me.lblTarot5.TabIndex = 7
        Me.lblTarot5.Text = "6 - Karta"
        Me.lblTarot5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTarot4
        '
        Me.lblTarot4.Location = New System.Drawing.Point(320, 140)
        Me.lblTarot4.Name = "lblTarot4"
        Me.lblTarot4.Size = New System.Drawing.Size(80, 39)
        Me.lblTarot4.TabIndex = 6
        Me.lblTarot4.Text = "5 - Karta"
        Me.lblTarot4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTarot3
        '
        Me.lblTarot3.Location = New System.Drawing.Point(240, 140)
        Me.lblTarot3.Name = "lblTarot3"
        Me.lblTarot3.Size = New System.Drawing.Size(80, 39)
        Me.lblTarot3.TabIndex = 5
        Me.lblTarot3.Text = "4 - Karta"
        Me.lblTarot3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTarot2
        '
        Me.lblTarot2.Location = New System.Drawing.Point(160, 140)
        Me.lblTarot2.Name = "lblTarot2"
        Me.lblTarot2.Size = New System.Drawing.Size(80, 39)
        Me.lblTarot2.TabIndex = 4
        Me.lblTarot2.Text = "3 - Karta"
        Me.lblTarot2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTarot1
        '
        Me.lblTarot1.Location = New System.Drawing.Point(80, 140)
        Me.lblTarot1.Name = "lblTarot1"
        Me.lblTarot1.Size = New System.Drawing.Size(80, 39)
        Me.lblTarot1.TabIndex = 3
        Me.lblTarot1.Text = "2 - Karta"
        Me.lblTarot1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTarot0
        '
        Me.lblTarot0.Location = New System.Drawing.Point(0, 140)
        Me.lblTarot0.Name = "lblTarot0"
        Me.lblTarot0.Size = New System.Drawing.Size(80, 39)
        Me.lblTarot0.TabIndex = 2
        Me.lblTarot0.Text = "1. Karta"
        Me.lblTarot0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTarot6
        '
        Me.lblTarot6.Location = New System.Drawing.Point(480, 140)
        Me.lblTarot6.Name = "lblTarot6"
        Me.lblTarot6.Size = New System.Drawing.Size(80, 39)
        Me.lblTarot6.TabIndex = 8
        Me.lblTarot6.Text = "7 - Karta"
        Me.lblTarot6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKarta0
        '
        Me.lblKarta0.AutoSize = True
        Me.lblKarta0.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta0.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta0.Location = New System.Drawing.Point(12, 10)
        Me.lblKarta0.Name = "lblKarta0"
        Me.lblKarta0.Size = New System.Drawing.Size(119, 19)
        Me.lblKarta0.TabIndex = 0
        Me.lblKarta0.Text = "S1 - Sygnifikator1"
        '
        'lblKarta1
        '
        Me.lblKarta1.AutoSize = True
        Me.lblKarta1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta1.Location = New System.Drawing.Point(12, 32)
        Me.lblKarta1.Name = "lblKarta1"
        Me.lblKarta1.Size = New System.Drawing.Size(119, 19)
        Me.lblKarta1.TabIndex = 1
        Me.lblKarta1.Text = "S2 - Sygnifikator2"
        '
        'lblKarta2
        '
        Me.lblKarta2.AutoSize = True
        Me.lblKarta2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta2.Location = New System.Drawing.Point(12, 54)
        Me.lblKarta2.Name = "lblKarta2"
        Me.lblKarta2.Size = New System.Drawing.Size(64, 19)
        Me.lblKarta2.TabIndex = 2
        Me.lblKarta2.Text = "1 - Karta"
        '
        'lblKarta3
        '
        Me.lblKarta3.AutoSize = True
        Me.lblKarta3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta3.Location = New System.Drawing.Point(12, 76)
        Me.lblKarta3.Name = "lblKarta3"
        Me.lblKarta3.Size = New System.Drawing.Size(64, 19)
        Me.lblKarta3.TabIndex = 3
        Me.lblKarta3.Text = "2 - Karta"
        '
        'lblKarta4
        '
        Me.lblKarta4.AutoSize = True
        Me.lblKarta4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta4.Location = New System.Drawing.Point(12, 98)
        Me.lblKarta4.Name = "lblKarta4"
        Me.lblKarta4.Size = New System.Drawing.Size(64, 19)
        Me.lblKarta4.TabIndex = 4
        Me.lblKarta4.Text = "3 - Karta"
        '
        'lblKarta5
        '
        Me.lblKarta5.AutoSize = True
        Me.lblKarta5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta5.Location = New System.Drawing.Point(12, 120)
        Me.lblKarta5.Name = "lblKarta5"
        Me.lblKarta5.Size = New System.Drawing.Size(64, 19)
        Me.lblKarta5.TabIndex = 5
        Me.lblKarta5.Text = "4 - Karta"
        '
        'lblKarta6
        '
        Me.lblKarta6.AutoSize = True
        Me.lblKarta6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta6.Location = New System.Drawing.Point(12, 142)
        Me.lblKarta6.Name = "lblKarta6"
        Me.lblKarta6.Size = New System.Drawing.Size(64, 19)
        Me.lblKarta6.TabIndex = 6
        Me.lblKarta6.Text = "5 - Karta"
        '
        'lblKarta7
        '
        Me.lblKarta7.AutoSize = True
        Me.lblKarta7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta7.Location = New System.Drawing.Point(12, 164)
        Me.lblKarta7.Name = "lblKarta7"
        Me.lblKarta7.Size = New System.Drawing.Size(64, 19)
        Me.lblKarta7.TabIndex = 7
        Me.lblKarta7.Text = "6 - Karta"
        '
        'lblKarta8
        '
        Me.lblKarta8.AutoSize = True
        Me.lblKarta8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta8.Location = New System.Drawing.Point(12, 186)
        Me.lblKarta8.Name = "lblKarta8"
        Me.lblKarta8.Size = New System.Drawing.Size(64, 19)
        Me.lblKarta8.TabIndex = 8
        Me.lblKarta8.Text = "7 - Karta"
        '
        'lblKarta9
        '
        Me.lblKarta9.AutoSize = True
        Me.lblKarta9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta9.Location = New System.Drawing.Point(201, 10)
        Me.lblKarta9.Name = "lblKarta9"
        Me.lblKarta9.Size = New System.Drawing.Size(64, 19)
        Me.lblKarta9.TabIndex = 9
        Me.lblKarta9.Text = "8 - Karta"
        '
        'lblKarta10
        '
        Me.lblKarta10.AutoSize = True
        Me.lblKarta10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta10.Location = New System.Drawing.Point(201, 32)
        Me.lblKarta10.Name = "lblKarta10"
        Me.lblKarta10.Size = New System.Drawing.Size(64, 19)
        Me.lblKarta10.TabIndex = 10
        Me.lblKarta10.Text = "9 - Karta"
        '
        'lblKarta11
        '
        Me.lblKarta11.AutoSize = True
        Me.lblKarta11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta11.Location = New System.Drawing.Point(201, 54)
        Me.lblKarta11.Name = "lblKarta11"
        Me.lblKarta11.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta11.TabIndex = 11
        Me.lblKarta11.Text = "10 - Karta"
        '
        'lblKarta12
        '
        Me.lblKarta12.AutoSize = True
        Me.lblKarta12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta12.Location = New System.Drawing.Point(201, 76)
        Me.lblKarta12.Name = "lblKarta12"
        Me.lblKarta12.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta12.TabIndex = 12
        Me.lblKarta12.Text = "11 - Karta"
        '
        'lblKarta13
        '
        Me.lblKarta13.AutoSize = True
        Me.lblKarta13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta13.Location = New System.Drawing.Point(201, 98)
        Me.lblKarta13.Name = "lblKarta13"
        Me.lblKarta13.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta13.TabIndex = 13
        Me.lblKarta13.Text = "12 - Karta"
        '
        'lblKarta14
        '
        Me.lblKarta14.AutoSize = True
        Me.lblKarta14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta14.Location = New System.Drawing.Point(201, 120)
        Me.lblKarta14.Name = "lblKarta14"
        Me.lblKarta14.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta14.TabIndex = 14
        Me.lblKarta14.Text = "13 - Karta"
        '
        'lblKarta15
        '
        Me.lblKarta15.AutoSize = True
        Me.lblKarta15.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta15.Location = New System.Drawing.Point(201, 140)
        Me.lblKarta15.Name = "lblKarta15"
        Me.lblKarta15.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta15.TabIndex = 15
        Me.lblKarta15.Text = "14 - Karta"
        '
        'lblKarta16
        '
        Me.lblKarta16.AutoSize = True
        Me.lblKarta16.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta16.Location = New System.Drawing.Point(201, 164)
        Me.lblKarta16.Name = "lblKarta16"
        Me.lblKarta16.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta16.TabIndex = 16
        Me.lblKarta16.Text = "15 - Karta"
        '
        'lblKarta17
        '
        Me.lblKarta17.AutoSize = True
        Me.lblKarta17.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta17.Location = New System.Drawing.Point(201, 186)
        Me.lblKarta17.Name = "lblKarta17"
        Me.lblKarta17.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta17.TabIndex = 17
        Me.lblKarta17.Text = "16 - Karta"
        '
        'lblKarta18
        '
        Me.lblKarta18.AutoSize = True
        Me.lblKarta18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta18.Location = New System.Drawing.Point(389, 10)
        Me.lblKarta18.Name = "lblKarta18"
        Me.lblKarta18.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta18.TabIndex = 18
        Me.lblKarta18.Text = "17 - Karta"
        '
        'lblKarta19
        '
        Me.lblKarta19.AutoSize = True
        Me.lblKarta19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta19.Location = New System.Drawing.Point(389, 30)
        Me.lblKarta19.Name = "lblKarta19"
        Me.lblKarta19.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta19.TabIndex = 19
        Me.lblKarta19.Text = "18 - Karta"
        '
        'lblKarta20
        '
        Me.lblKarta20.AutoSize = True
        Me.lblKarta20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta20.Location = New System.Drawing.Point(389, 54)
        Me.lblKarta20.Name = "lblKarta20"
        Me.lblKarta20.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta20.TabIndex = 20
        Me.lblKarta20.Text = "19 - Karta"
        '
        'lblKarta21
        '
        Me.lblKarta21.AutoSize = True
        Me.lblKarta21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta21.Location = New System.Drawing.Point(389, 76)
        Me.lblKarta21.Name = "lblKarta21"
        Me.lblKarta21.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta21.TabIndex = 21
        Me.lblKarta21.Text = "20 - Karta"
        '
        'lblKarta22
        '
        Me.lblKarta22.AutoSize = True
        Me.lblKarta22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta22.Location = New System.Drawing.Point(389, 98)
        Me.lblKarta22.Name = "lblKarta22"
        Me.lblKarta22.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta22.TabIndex = 22
        Me.lblKarta22.Text = "21 - Karta"
        '
        'lblKarta23
        '
        Me.lblKarta23.AutoSize = True
        Me.lblKarta23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta23.Location = New System.Drawing.Point(389, 120)
        Me.lblKarta23.Name = "lblKarta23"
        Me.lblKarta23.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta23.TabIndex = 23
        Me.lblKarta23.Text = "22 - Karta"
        '
        'lblKarta24
        '
        Me.lblKarta24.AutoSize = True
        Me.lblKarta24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta24.Location = New System.Drawing.Point(389, 142)
        Me.lblKarta24.Name = "lblKarta24"
        Me.lblKarta24.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta24.TabIndex = 24
        Me.lblKarta24.Text = "23 - Karta"
        '
        'lblKarta25
        '
        Me.lblKarta25.AutoSize = True
        Me.lblKarta25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta25.Location = New System.Drawing.Point(389, 164)
        Me.lblKarta25.Name = "lblKarta25"
        Me.lblKarta25.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta25.TabIndex = 25
        Me.lblKarta25.Text = "24 - Karta"
        '
        'lblKarta26
        '
        Me.lblKarta26.AutoSize = True
        Me.lblKarta26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta26.Location = New System.Drawing.Point(389, 186)
        Me.lblKarta26.Name = "lblKarta26"
        Me.lblKarta26.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta26.TabIndex = 26
        Me.lblKarta26.Text = "25 - Karta"
        '
        'lblKarta27
        '
        Me.lblKarta27.AutoSize = True
        Me.lblKarta27.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta27.Location = New System.Drawing.Point(577, 10)
        Me.lblKarta27.Name = "lblKarta27"
        Me.lblKarta27.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta27.TabIndex = 27
        Me.lblKarta27.Text = "26 - Karta"
        '
        'lblKarta28
        '
        Me.lblKarta28.AutoSize = True
        Me.lblKarta28.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta28.Location = New System.Drawing.Point(577, 32)
        Me.lblKarta28.Name = "lblKarta28"
        Me.lblKarta28.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta28.TabIndex = 28
        Me.lblKarta28.Text = "27 - Karta"
        '
        'lblKarta29
        '
        Me.lblKarta29.AutoSize = True
        Me.lblKarta29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta29.Location = New System.Drawing.Point(577, 54)
        Me.lblKarta29.Name = "lblKarta29"
        Me.lblKarta29.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta29.TabIndex = 29
        Me.lblKarta29.Text = "28 - Karta"
        '
        'lblKarta30
        '
        Me.lblKarta30.AutoSize = True
        Me.lblKarta30.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta30.Location = New System.Drawing.Point(577, 76)
        Me.lblKarta30.Name = "lblKarta30"
        Me.lblKarta30.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta30.TabIndex = 30
        Me.lblKarta30.Text = "29 - Karta"
        '
        'lblKarta31
        '
        Me.lblKarta31.AutoSize = True
        Me.lblKarta31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta31.Location = New System.Drawing.Point(577, 98)
        Me.lblKarta31.Name = "lblKarta31"
        Me.lblKarta31.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta31.TabIndex = 31
        Me.lblKarta31.Text = "30 - Karta"
        '
        'lblKarta32
        '
        Me.lblKarta32.AutoSize = True
        Me.lblKarta32.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta32.Location = New System.Drawing.Point(577, 120)
        Me.lblKarta32.Name = "lblKarta32"
        Me.lblKarta32.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta32.TabIndex = 32
        Me.lblKarta32.Text = "31 - Karta"
        '
        'lblKarta33
        '
        Me.lblKarta33.AutoSize = True
        Me.lblKarta33.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta33.Location = New System.Drawing.Point(577, 142)
        Me.lblKarta33.Name = "lblKarta33"
        Me.lblKarta33.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta33.TabIndex = 33
        Me.lblKarta33.Text = "32 - Karta"
        '
        'lblKarta34
        '
        Me.lblKarta34.AutoSize = True
        Me.lblKarta34.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta34.Location = New System.Drawing.Point(577, 164)
        Me.lblKarta34.Name = "lblKarta34"
        Me.lblKarta34.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta34.TabIndex = 34
        Me.lblKarta34.Text = "33 - Karta"
        '
        'lblKarta35
        '
        Me.lblKarta35.AutoSize = True
        Me.lblKarta35.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta35.Location = New System.Drawing.Point(577, 186)
        Me.lblKarta35.Name = "lblKarta35"
        Me.lblKarta35.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta35.TabIndex = 35
        Me.lblKarta35.Text = "34 - Karta"
        '
        'lblKarta36
        '
        Me.lblKarta36.AutoSize = True
        Me.lblKarta36.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta36.Location = New System.Drawing.Point(765, 10)
        Me.lblKarta36.Name = "lblKarta36"
        Me.lblKarta36.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta36.TabIndex = 36
        Me.lblKarta36.Text = "35 - Karta"
        '
        'lblKarta37
        '
        Me.lblKarta37.AutoSize = True
        Me.lblKarta37.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta37.Location = New System.Drawing.Point(765, 32)
        Me.lblKarta37.Name = "lblKarta37"
        Me.lblKarta37.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta37.TabIndex = 37
        Me.lblKarta37.Text = "36 - Karta"
        '
        'lblKarta38
        '
        Me.lblKarta38.AutoSize = True
        Me.lblKarta38.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta38.Location = New System.Drawing.Point(765, 54)
        Me.lblKarta38.Name = "lblKarta38"
        Me.lblKarta38.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta38.TabIndex = 38
        Me.lblKarta38.Text = "37 - Karta"
        '
        'lblKarta39
        '
        Me.lblKarta39.AutoSize = True
        Me.lblKarta39.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta39.Location = New System.Drawing.Point(765, 76)
        Me.lblKarta39.Name = "lblKarta39"
        Me.lblKarta39.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta39.TabIndex = 39
        Me.lblKarta39.Text = "38 - Karta"
        '
        'lblKarta40
        '
        Me.lblKarta40.AutoSize = True
        Me.lblKarta40.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta40.Location = New System.Drawing.Point(765, 98)
        Me.lblKarta40.Name = "lblKarta40"
        Me.lblKarta40.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta40.TabIndex = 40
        Me.lblKarta40.Text = "39 - Karta"
        '
        'lblKarta41
        '
        Me.lblKarta41.AutoSize = True
        Me.lblKarta41.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta41.Location = New System.Drawing.Point(765, 120)
        Me.lblKarta41.Name = "lblKarta41"
        Me.lblKarta41.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta41.TabIndex = 41
        Me.lblKarta41.Text = "40 - Karta"
        '
        'lblKarta42
        '
        Me.lblKarta42.AutoSize = True
        Me.lblKarta42.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta42.Location = New System.Drawing.Point(765, 142)
        Me.lblKarta42.Name = "lblKarta42"
        Me.lblKarta42.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta42.TabIndex = 42
        Me.lblKarta42.Text = "41 - Karta"
        '
        'lblKarta43
        '
        Me.lblKarta43.AutoSize = True
        Me.lblKarta43.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta43.Location = New System.Drawing.Point(765, 164)
        Me.lblKarta43.Name = "lblKarta43"
        Me.lblKarta43.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta43.TabIndex = 43
        Me.lblKarta43.Text = "42 - Karta"
        '
        'lblKarta44
        '
        Me.lblKarta44.AutoSize = True
        Me.lblKarta44.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKarta44.Location = New System.Drawing.Point(765, 186)
        Me.lblKarta44.Name = "lblKarta44"
        Me.lblKarta44.Size = New System.Drawing.Size(72, 19)
        Me.lblKarta44.TabIndex = 44
        Me.lblKarta44.Text = "43 - Karta"
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel32.Controls.Add(Me.lblKarta44)
        Me.Panel32.Controls.Add(Me.lblKarta43)
        Me.Panel32.Controls.Add(Me.lblKarta42)
        Me.Panel32.Controls.Add(Me.lblKarta41)
        Me.Panel32.Controls.Add(Me.lblKarta40)
        Me.Panel32.Controls.Add(Me.lblKarta39)
        Me.Panel32.Controls.Add(Me.lblKarta38)
        Me.Panel32.Controls.Add(Me.lblKarta37)
        Me.Panel32.Controls.Add(Me.lblKarta36)
        Me.Panel32.Controls.Add(Me.lblKarta35)
        Me.Panel32.Controls.Add(Me.lblKarta34)
        Me.Panel32.Controls.Add(Me.lblKarta33)
        Me.Panel32.Controls.Add(Me.lblKarta32)
        Me.Panel32.Controls.Add(Me.lblKarta31)
        Me.Panel32.Controls.Add(Me.lblKarta30)
        Me.Panel32.Controls.Add(Me.lblKarta29)
        Me.Panel32.Controls.Add(Me.lblKarta28)
        Me.Panel32.Controls.Add(Me.lblKarta27)
        Me.Panel32.Controls.Add(Me.lblKarta26)
        Me.Panel32.Controls.Add(Me.lblKarta25)
        Me.Panel32.Controls.Add(Me.lblKarta24)
        Me.Panel32.Controls.Add(Me.lblKarta23)
        Me.Panel32.Controls.Add(Me.lblKarta22)
        Me.Panel32.Controls.Add(Me.lblKarta21)
        Me.Panel32.Controls.Add(Me.lblKarta20)
        Me.Panel32.Controls.Add(Me.lblKarta19)
        Me.Panel32.Controls.Add(Me.lblKarta18)
        Me.Panel32.Controls.Add(Me.lblKarta17)
        Me.Panel32.Controls.Add(Me.lblKarta16)
        Me.Panel32.Controls.Add(Me.lblKarta15)
        Me.Panel32.Controls.Add(Me.lblKarta14)
        Me.Panel32.Controls.Add(Me.lblKarta13)
        Me.Panel32.Controls.Add(Me.lblKarta12)
        Me.Panel32.Controls.Add(Me.lblKarta11)
        Me.Panel32.Controls.Add(Me.lblKarta10)
        Me.Panel32.Controls.Add(Me.lblKarta9)
        Me.Panel32.Controls.Add(Me.lblKarta8)
        Me.Panel32.Controls.Add(Me.lblKarta7)
        Me.Panel32.Controls.Add(Me.lblKarta6)
        Me.Panel32.Controls.Add(Me.lblKarta5)
        Me.Panel32.Controls.Add(Me.lblKarta4)
        Me.Panel32.Controls.Add(Me.lblKarta3)
        Me.Panel32.Controls.Add(Me.lblKarta2)
        Me.Panel32.Controls.Add(Me.lblKarta1)
        Me.Panel32.Controls.Add(Me.lblKarta0)
        Me.Panel32.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Panel32.Location = New System.Drawing.Point(12, 382)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(966, 213)
        Me.Panel32.TabIndex = 152
        '
        'frmArch_Tarot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 609)
        Me.Controls.Add(Me.lblWybor)
        Me.Controls.Add(Me.lblWybór)
        Me.Controls.Add(Me.lblUklad)
        Me.Controls.Add(Me.lblUkład)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.lblRozklad)
        Me.Controls.Add(Me.txtPytanie)
        Me.Controls.Add(Me.lblDatanew)
        Me.Controls.Add(Me.lblRozkład)
        Me.Controls.Add(Me.lblPytanie)
        Me.Controls.Add(Me.lblData)
        Me.Controls.Add(Me.dgvArchiwum)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel32)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmArch_Tarot"
        Me.Text = "wi"
        CType(Me.dgvArchiwum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        CType(Me.imgTar23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTar0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        CType(Me.ImgTarot11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
