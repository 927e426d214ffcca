Partial Class frmArch_Projekt
    Inherits System.Windows.Forms.Form

    'UWAGA: następująca procedura jest wymagana przez projektanta formularzy systemu Windows
    'Możesz to modyfikować, używając projektanta formularzy systemu Windows.  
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArch_Projekt))
        Me.dgvArchiwum = New System.Windows.Forms.DataGridView()
        Me.lp = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.układ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ilosckart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rozmiar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sygnif = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panArchiwum = New System.Windows.Forms.Panel()
        Me.txtUklad = New System.Windows.Forms.TextBox()
        Me.lblRecord = New System.Windows.Forms.Label()
        Me.lblRekord = New System.Windows.Forms.Label()
        Me.imgSygnif = New System.Windows.Forms.PictureBox()
        Me.lblSygUkł = New System.Windows.Forms.Label()
        Me.lblZnaczenie = New System.Windows.Forms.Label()
        Me.lblIndex = New System.Windows.Forms.Label()
        Me.txtZnaczenie = New System.Windows.Forms.TextBox()
        Me.numKarta = New System.Windows.Forms.NumericUpDown()
        Me.lblSygnif = New System.Windows.Forms.Label()
        Me.lblRozmiar = New System.Windows.Forms.Label()
        Me.lblUklad = New System.Windows.Forms.Label()
        Me.lblRozmiarKart = New System.Windows.Forms.Label()
        Me.lblIle = New System.Windows.Forms.Label()
        Me.lblIlekart = New System.Windows.Forms.Label()
        Me.lblData = New System.Windows.Forms.Label()
        Me.lblDataproj = New System.Windows.Forms.Label()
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
        Me.cboArchiwum = New System.Windows.Forms.ToolStripComboBox()
        Me.cboBaza = New System.Windows.Forms.ComboBox()
        Me.lblBaza = New System.Windows.Forms.Label()
        Me.cmdKorekta = New System.Windows.Forms.Button()
        Me.lblFormataDaty = New System.Windows.Forms.Label()
        Me.cboData = New System.Windows.Forms.ComboBox()
        Me.cmdZapis = New System.Windows.Forms.Button()
        Me.cmdAnuluj = New System.Windows.Forms.Button()
        CType(Me.dgvArchiwum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panArchiwum.SuspendLayout()
        CType(Me.imgSygnif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvArchiwum
        '
        Me.dgvArchiwum.AllowUserToAddRows = False
        Me.dgvArchiwum.AllowUserToDeleteRows = False
        Me.dgvArchiwum.AllowUserToOrderColumns = True
        Me.dgvArchiwum.AllowUserToResizeColumns = False
        Me.dgvArchiwum.AllowUserToResizeRows = False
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
        Me.dgvArchiwum.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.lp, Me.data, Me.układ, Me.ilosckart, Me.rozmiar, Me.sygnif})
        Me.dgvArchiwum.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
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
        Me.dgvArchiwum.Size = New System.Drawing.Size(966, 327)
        Me.dgvArchiwum.TabIndex = 17
        '
        'lp
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.lp.DefaultCellStyle = DataGridViewCellStyle5
        Me.lp.Frozen = True
        Me.lp.HeaderText = " lp."
        Me.lp.Name = "lp"
        Me.lp.ReadOnly = True
        Me.lp.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.lp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.lp.Width = 45
        '
        'data
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.data.DefaultCellStyle = DataGridViewCellStyle6
        Me.data.HeaderText = "data projektu"
        Me.data.MaxInputLength = 10
        Me.data.Name = "data"
        Me.data.ReadOnly = True
        Me.data.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.data.Width = 160
        '
        'układ
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.układ.DefaultCellStyle = DataGridViewCellStyle7
        Me.układ.HeaderText = "uład kart/run"
        Me.układ.MaxInputLength = 64
        Me.układ.Name = "układ"
        Me.układ.ReadOnly = True
        Me.układ.Width = 410
        '
        'ilosckart
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ilosckart.DefaultCellStyle = DataGridViewCellStyle8
        Me.ilosckart.HeaderText = "ilość kart/run"
        Me.ilosckart.MaxInputLength = 2
        Me.ilosckart.Name = "ilosckart"
        Me.ilosckart.ReadOnly = True
        Me.ilosckart.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'rozmiar
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.rozmiar.DefaultCellStyle = DataGridViewCellStyle9
        Me.rozmiar.HeaderText = "rozmiar kart/run"
        Me.rozmiar.MaxInputLength = 6
        Me.rozmiar.Name = "rozmiar"
        Me.rozmiar.ReadOnly = True
        Me.rozmiar.Width = 120
        '
        'sygnif
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sygnif.DefaultCellStyle = DataGridViewCellStyle10
        Me.sygnif.HeaderText = "sygnifikator"
        Me.sygnif.MaxInputLength = 1
        Me.sygnif.Name = "sygnif"
        Me.sygnif.ReadOnly = True
        Me.sygnif.Width = 120
        '
        'panArchiwum
        '
        Me.panArchiwum.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.panArchiwum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panArchiwum.Controls.Add(Me.txtUklad)
        Me.panArchiwum.Controls.Add(Me.lblRecord)
        Me.panArchiwum.Controls.Add(Me.lblRekord)
        Me.panArchiwum.Controls.Add(Me.imgSygnif)
        Me.panArchiwum.Controls.Add(Me.lblSygUkł)
        Me.panArchiwum.Controls.Add(Me.lblZnaczenie)
        Me.panArchiwum.Controls.Add(Me.lblIndex)
        Me.panArchiwum.Controls.Add(Me.txtZnaczenie)
        Me.panArchiwum.Controls.Add(Me.numKarta)
        Me.panArchiwum.Controls.Add(Me.lblSygnif)
        Me.panArchiwum.Controls.Add(Me.lblRozmiar)
        Me.panArchiwum.Controls.Add(Me.lblUklad)
        Me.panArchiwum.Controls.Add(Me.lblRozmiarKart)
        Me.panArchiwum.Controls.Add(Me.lblIle)
        Me.panArchiwum.Controls.Add(Me.lblIlekart)
        Me.panArchiwum.Controls.Add(Me.lblData)
        Me.panArchiwum.Controls.Add(Me.lblDataproj)
        Me.panArchiwum.Location = New System.Drawing.Point(13, 452)
        Me.panArchiwum.Name = "panArchiwum"
        Me.panArchiwum.Size = New System.Drawing.Size(966, 141)
        Me.panArchiwum.TabIndex = 182
        '
        'txtUklad
        '
        Me.txtUklad.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtUklad.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtUklad.Location = New System.Drawing.Point(261, 37)
        Me.txtUklad.MaxLength = 24
        Me.txtUklad.Name = "txtUklad"
        Me.txtUklad.ReadOnly = True
        Me.txtUklad.Size = New System.Drawing.Size(257, 27)
        Me.txtUklad.TabIndex = 203
        '
        'lblRecord
        '
        Me.lblRecord.AutoSize = True
        Me.lblRecord.BackColor = System.Drawing.Color.Transparent
        Me.lblRecord.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRecord.ForeColor = System.Drawing.Color.Black
        Me.lblRecord.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRecord.Location = New System.Drawing.Point(34, 37)
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.Size = New System.Drawing.Size(22, 19)
        Me.lblRecord.TabIndex = 202
        Me.lblRecord.Text = "nr"
        '
        'lblRekord
        '
        Me.lblRekord.AutoSize = True
        Me.lblRekord.BackColor = System.Drawing.Color.Transparent
        Me.lblRekord.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRekord.ForeColor = System.Drawing.Color.DarkRed
        Me.lblRekord.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRekord.Location = New System.Drawing.Point(18, 18)
        Me.lblRekord.Name = "lblRekord"
        Me.lblRekord.Size = New System.Drawing.Size(57, 19)
        Me.lblRekord.TabIndex = 201
        Me.lblRekord.Text = "Rekord:"
        '
        'imgSygnif
        '
        Me.imgSygnif.BackColor = System.Drawing.Color.Transparent
        Me.imgSygnif.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgSygnif.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgSygnif.Location = New System.Drawing.Point(867, 41)
        Me.imgSygnif.Name = "imgSygnif"
        Me.imgSygnif.Size = New System.Drawing.Size(40, 70)
        Me.imgSygnif.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgSygnif.TabIndex = 199
        Me.imgSygnif.TabStop = False
        '
        'lblSygUkł
        '
        Me.lblSygUkł.BackColor = System.Drawing.Color.Transparent
        Me.lblSygUkł.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSygUkł.ForeColor = System.Drawing.Color.Black
        Me.lblSygUkł.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSygUkł.Location = New System.Drawing.Point(816, 113)
        Me.lblSygUkł.Name = "lblSygUkł"
        Me.lblSygUkł.Size = New System.Drawing.Size(136, 19)
        Me.lblSygUkł.TabIndex = 200
        Me.lblSygUkł.Text = "nazwa Sygnifik"
        Me.lblSygUkł.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblZnaczenie
        '
        Me.lblZnaczenie.AutoSize = True
        Me.lblZnaczenie.BackColor = System.Drawing.Color.Transparent
        Me.lblZnaczenie.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZnaczenie.ForeColor = System.Drawing.Color.DarkRed
        Me.lblZnaczenie.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZnaczenie.Location = New System.Drawing.Point(173, 86)
        Me.lblZnaczenie.Name = "lblZnaczenie"
        Me.lblZnaczenie.Size = New System.Drawing.Size(114, 19)
        Me.lblZnaczenie.TabIndex = 198
        Me.lblZnaczenie.Text = "Znaczenie karty:"
        '
        'lblIndex
        '
        Me.lblIndex.AutoSize = True
        Me.lblIndex.BackColor = System.Drawing.Color.Transparent
        Me.lblIndex.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblIndex.ForeColor = System.Drawing.Color.DarkRed
        Me.lblIndex.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIndex.Location = New System.Drawing.Point(18, 86)
        Me.lblIndex.Name = "lblIndex"
        Me.lblIndex.Size = New System.Drawing.Size(92, 19)
        Me.lblIndex.TabIndex = 197
        Me.lblIndex.Text = "Numer karty:"
        '
        'txtZnaczenie
        '
        Me.txtZnaczenie.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZnaczenie.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZnaczenie.Location = New System.Drawing.Point(292, 83)
        Me.txtZnaczenie.MaxLength = 64
        Me.txtZnaczenie.Name = "txtZnaczenie"
        Me.txtZnaczenie.ReadOnly = True
        Me.txtZnaczenie.Size = New System.Drawing.Size(518, 27)
        Me.txtZnaczenie.TabIndex = 196
        '
        'numKarta
        '
        Me.numKarta.BackColor = System.Drawing.SystemColors.ControlLight
        Me.numKarta.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.numKarta.Location = New System.Drawing.Point(107, 83)
        Me.numKarta.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.numKarta.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numKarta.Name = "numKarta"
        Me.numKarta.Size = New System.Drawing.Size(44, 27)
        Me.numKarta.TabIndex = 195
        Me.numKarta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numKarta.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblSygnif
        '
        Me.lblSygnif.BackColor = System.Drawing.Color.Transparent
        Me.lblSygnif.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSygnif.ForeColor = System.Drawing.Color.DarkRed
        Me.lblSygnif.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSygnif.Location = New System.Drawing.Point(839, 0)
        Me.lblSygnif.Name = "lblSygnif"
        Me.lblSygnif.Size = New System.Drawing.Size(98, 42)
        Me.lblSygnif.TabIndex = 193
        Me.lblSygnif.Text = "Sygnifikator układu:"
        Me.lblSygnif.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRozmiar
        '
        Me.lblRozmiar.AutoSize = True
        Me.lblRozmiar.BackColor = System.Drawing.Color.Transparent
        Me.lblRozmiar.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRozmiar.ForeColor = System.Drawing.Color.Black
        Me.lblRozmiar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRozmiar.Location = New System.Drawing.Point(702, 37)
        Me.lblRozmiar.Name = "lblRozmiar"
        Me.lblRozmiar.Size = New System.Drawing.Size(57, 19)
        Me.lblRozmiar.TabIndex = 192
        Me.lblRozmiar.Text = "rozmiar"
        Me.lblRozmiar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblUklad
        '
        Me.lblUklad.AutoSize = True
        Me.lblUklad.BackColor = System.Drawing.Color.Transparent
        Me.lblUklad.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUklad.ForeColor = System.Drawing.Color.DarkRed
        Me.lblUklad.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUklad.Location = New System.Drawing.Point(258, 18)
        Me.lblUklad.Name = "lblUklad"
        Me.lblUklad.Size = New System.Drawing.Size(79, 19)
        Me.lblUklad.TabIndex = 184
        Me.lblUklad.Text = "Układ kart:"
        '
        'lblRozmiarKart
        '
        Me.lblRozmiarKart.AutoSize = True
        Me.lblRozmiarKart.BackColor = System.Drawing.Color.Transparent
        Me.lblRozmiarKart.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRozmiarKart.ForeColor = System.Drawing.Color.DarkRed
        Me.lblRozmiarKart.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRozmiarKart.Location = New System.Drawing.Point(691, 18)
        Me.lblRozmiarKart.Name = "lblRozmiarKart"
        Me.lblRozmiarKart.Size = New System.Drawing.Size(94, 19)
        Me.lblRozmiarKart.TabIndex = 191
        Me.lblRozmiarKart.Text = "Rozmiar kart:"
        '
        'lblIle
        '
        Me.lblIle.AutoSize = True
        Me.lblIle.BackColor = System.Drawing.Color.Transparent
        Me.lblIle.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblIle.ForeColor = System.Drawing.Color.Black
        Me.lblIle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIle.Location = New System.Drawing.Point(582, 37)
        Me.lblIle.Name = "lblIle"
        Me.lblIle.Size = New System.Drawing.Size(25, 19)
        Me.lblIle.TabIndex = 189
        Me.lblIle.Text = "ile"
        Me.lblIle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblIlekart
        '
        Me.lblIlekart.AutoSize = True
        Me.lblIlekart.BackColor = System.Drawing.Color.Transparent
        Me.lblIlekart.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblIlekart.ForeColor = System.Drawing.Color.DarkRed
        Me.lblIlekart.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIlekart.Location = New System.Drawing.Point(555, 18)
        Me.lblIlekart.Name = "lblIlekart"
        Me.lblIlekart.Size = New System.Drawing.Size(72, 19)
        Me.lblIlekart.TabIndex = 190
        Me.lblIlekart.Text = "Ilość kart:"
        '
        'lblData
        '
        Me.lblData.AutoSize = True
        Me.lblData.BackColor = System.Drawing.Color.Transparent
        Me.lblData.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblData.ForeColor = System.Drawing.Color.DarkRed
        Me.lblData.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblData.Location = New System.Drawing.Point(119, 18)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(101, 19)
        Me.lblData.TabIndex = 187
        Me.lblData.Text = "Data projektu:"
        '
        'lblDataproj
        '
        Me.lblDataproj.AutoSize = True
        Me.lblDataproj.BackColor = System.Drawing.Color.Transparent
        Me.lblDataproj.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDataproj.ForeColor = System.Drawing.Color.Black
        Me.lblDataproj.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDataproj.Location = New System.Drawing.Point(119, 37)
        Me.lblDataproj.Name = "lblDataproj"
        Me.lblDataproj.Size = New System.Drawing.Size(38, 19)
        Me.lblDataproj.TabIndex = 188
        Me.lblDataproj.Text = "data"
        '
        'BindingNavigator1
        '
        ' The navigator has no BindingSource and owns none of its buttons: the form's handlers move
        ' between the records, and under Mono a navigator that owns them disables them at each click.
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.CountItemFormat = "z {0}"
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstIndex, Me.BindingNavigatorMovePreviousIndex, Me.BindingNavigatorSeparator, Me.BindingNavigatorCurrentIndex, Me.BindingNavigatorLastIndex, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextIndex, Me.BindingNavigatorMoveLastIndex, Me.BindingNavigatorSeparator2, Me.BindingNavigatorDeleteIndex, Me.cboArchiwum})
        Me.BindingNavigator1.Location = New System.Drawing.Point(9, 360)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(958, 25)
        Me.BindingNavigator1.TabIndex = 183
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorLastIndex
        '
        Me.BindingNavigatorLastIndex.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BindingNavigatorLastIndex.Enabled = False
        Me.BindingNavigatorLastIndex.Name = "BindingNavigatorLastIndex"
        Me.BindingNavigatorLastIndex.Size = New System.Drawing.Size(29, 22)
        Me.BindingNavigatorLastIndex.Text = "z {0}"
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
        'cboArchiwum
        '
        Me.cboArchiwum.AutoSize = False
        Me.cboArchiwum.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboArchiwum.DropDownWidth = 600
        Me.cboArchiwum.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboArchiwum.Name = "cboArchiwum"
        Me.cboArchiwum.Size = New System.Drawing.Size(730, 23)
        Me.cboArchiwum.Sorted = True
        '
        'cboBaza
        '
        Me.cboBaza.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboBaza.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboBaza.FormattingEnabled = True
        Me.cboBaza.Items.AddRange(New Object() {"Karty klasyczne 24", "Karty klasyczne 32", "Karty klasyczne 52", "Runy", "Tarot Arkana Duże", "Tarot Arkana Małe", "Tarot Talia Tarota"})
        Me.cboBaza.Location = New System.Drawing.Point(138, 403)
        Me.cboBaza.Name = "cboBaza"
        Me.cboBaza.Size = New System.Drawing.Size(271, 26)
        Me.cboBaza.TabIndex = 186
        '
        'lblBaza
        '
        Me.lblBaza.AutoSize = True
        Me.lblBaza.BackColor = System.Drawing.Color.Transparent
        Me.lblBaza.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblBaza.ForeColor = System.Drawing.Color.DarkRed
        Me.lblBaza.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBaza.Location = New System.Drawing.Point(12, 407)
        Me.lblBaza.Name = "lblBaza"
        Me.lblBaza.Size = New System.Drawing.Size(120, 19)
        Me.lblBaza.TabIndex = 188
        Me.lblBaza.Text = "Baza projektowa:"
        '
        'cmdKorekta
        '
        Me.cmdKorekta.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdKorekta.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdKorekta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdKorekta.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKorekta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKorekta.Location = New System.Drawing.Point(708, 403)
        Me.cmdKorekta.Name = "cmdKorekta"
        Me.cmdKorekta.Size = New System.Drawing.Size(81, 27)
        Me.cmdKorekta.TabIndex = 190
        Me.cmdKorekta.Text = "Koryguj"
        Me.cmdKorekta.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdKorekta.UseVisualStyleBackColor = False
        '
        'lblFormataDaty
        '
        Me.lblFormataDaty.AutoSize = True
        Me.lblFormataDaty.BackColor = System.Drawing.Color.Transparent
        Me.lblFormataDaty.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFormataDaty.ForeColor = System.Drawing.Color.DarkRed
        Me.lblFormataDaty.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFormataDaty.Location = New System.Drawing.Point(442, 407)
        Me.lblFormataDaty.Name = "lblFormataDaty"
        Me.lblFormataDaty.Size = New System.Drawing.Size(90, 19)
        Me.lblFormataDaty.TabIndex = 191
        Me.lblFormataDaty.Text = "Format daty:"
        '
        'cboData
        '
        Me.cboData.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboData.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboData.FormattingEnabled = True
        Me.cboData.Items.AddRange(New Object() {"YYYY.MM.DD", "DD.MM.YYYY"})
        Me.cboData.Location = New System.Drawing.Point(539, 403)
        Me.cboData.Name = "cboData"
        Me.cboData.Size = New System.Drawing.Size(118, 27)
        Me.cboData.TabIndex = 192
        Me.cboData.Text = "YYYY.MM.DD"
        '
        'cmdZapis
        '
        Me.cmdZapis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdZapis.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdZapis.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdZapis.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdZapis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdZapis.Location = New System.Drawing.Point(795, 403)
        Me.cmdZapis.Name = "cmdZapis"
        Me.cmdZapis.Size = New System.Drawing.Size(81, 27)
        Me.cmdZapis.TabIndex = 193
        Me.cmdZapis.Text = "Zapisz"
        Me.cmdZapis.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdZapis.UseVisualStyleBackColor = False
        '
        'cmdAnuluj
        '
        Me.cmdAnuluj.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdAnuluj.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdAnuluj.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAnuluj.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAnuluj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAnuluj.Location = New System.Drawing.Point(882, 403)
        Me.cmdAnuluj.Name = "cmdAnuluj"
        Me.cmdAnuluj.Size = New System.Drawing.Size(81, 27)
        Me.cmdAnuluj.TabIndex = 194
        Me.cmdAnuluj.Text = "Anuluj"
        Me.cmdAnuluj.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAnuluj.UseVisualStyleBackColor = False
        '
        'frmArch_Projekt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(990, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdAnuluj)
        Me.Controls.Add(Me.cmdZapis)
        Me.Controls.Add(Me.cboData)
        Me.Controls.Add(Me.lblFormataDaty)
        Me.Controls.Add(Me.cmdKorekta)
        Me.Controls.Add(Me.lblBaza)
        Me.Controls.Add(Me.cboBaza)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.panArchiwum)
        Me.Controls.Add(Me.dgvArchiwum)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmArch_Projekt"
        CType(Me.dgvArchiwum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panArchiwum.ResumeLayout(False)
        Me.panArchiwum.PerformLayout()
        CType(Me.imgSygnif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
