<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArch_Runy
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArch_Runy))
        Me.dgvArchiwum = New System.Windows.Forms.DataGridView()
        Me.lp = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.pytanie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.typ_dew = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.własny = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblData = New System.Windows.Forms.Label()
        Me.lblPytanie = New System.Windows.Forms.Label()
        Me.lblUklad = New System.Windows.Forms.Label()
        Me.lblDataNew = New System.Windows.Forms.Label()
        Me.txtPytanie = New System.Windows.Forms.Label()
        Me.lblDewinacja = New System.Windows.Forms.Label()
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
        Me.lblRuna0 = New System.Windows.Forms.Label()
        Me.lblRuna1 = New System.Windows.Forms.Label()
        Me.lblRuna2 = New System.Windows.Forms.Label()
        Me.lblRuna3 = New System.Windows.Forms.Label()
        Me.lblRuna4 = New System.Windows.Forms.Label()
        Me.lblRuna5 = New System.Windows.Forms.Label()
        Me.lblRuna6 = New System.Windows.Forms.Label()
        Me.lblRuna7 = New System.Windows.Forms.Label()
        Me.lblRuna8 = New System.Windows.Forms.Label()
        Me.lblRuna9 = New System.Windows.Forms.Label()
        Me.lblRuna10 = New System.Windows.Forms.Label()
        Me.lblRuna11 = New System.Windows.Forms.Label()
        Me.panRuny = New System.Windows.Forms.Panel()
        Me.imgRuna11 = New System.Windows.Forms.PictureBox()
        Me.imgRuna10 = New System.Windows.Forms.PictureBox()
        Me.imgRuna9 = New System.Windows.Forms.PictureBox()
        Me.imgRuna8 = New System.Windows.Forms.PictureBox()
        Me.imgRuna7 = New System.Windows.Forms.PictureBox()
        Me.imgRuna6 = New System.Windows.Forms.PictureBox()
        Me.imgRuna5 = New System.Windows.Forms.PictureBox()
        Me.imgRuna4 = New System.Windows.Forms.PictureBox()
        Me.imgRuna3 = New System.Windows.Forms.PictureBox()
        Me.imgRuna2 = New System.Windows.Forms.PictureBox()
        Me.imgRuna1 = New System.Windows.Forms.PictureBox()
        Me.imgRuna0 = New System.Windows.Forms.PictureBox()
        Me.lblLos = New System.Windows.Forms.Label()
        Me.lblLosik = New System.Windows.Forms.Label()
        CType(Me.dgvArchiwum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.panRuny.SuspendLayout()
        CType(Me.imgRuna11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvArchiwum
        '
        Me.dgvArchiwum.AllowUserToAddRows = False
        Me.dgvArchiwum.AllowUserToDeleteRows = False
        Me.dgvArchiwum.AllowUserToOrderColumns = True
        Me.dgvArchiwum.AllowUserToResizeColumns = False
        Me.dgvArchiwum.AllowUserToResizeRows = False
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvArchiwum.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle25
        Me.dgvArchiwum.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvArchiwum.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvArchiwum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvArchiwum.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.dgvArchiwum.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvArchiwum.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.lp, Me.pytanie, Me.data, Me.typ_dew, Me.własny})
        Me.dgvArchiwum.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvArchiwum.DefaultCellStyle = DataGridViewCellStyle27
        Me.dgvArchiwum.Location = New System.Drawing.Point(12, 12)
        Me.dgvArchiwum.Name = "dgvArchiwum"
        Me.dgvArchiwum.ReadOnly = True
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvArchiwum.RowHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.dgvArchiwum.RowHeadersVisible = False
        Me.dgvArchiwum.RowHeadersWidth = 4
        Me.dgvArchiwum.RowTemplate.ReadOnly = True
        Me.dgvArchiwum.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvArchiwum.Size = New System.Drawing.Size(966, 270)
        Me.dgvArchiwum.TabIndex = 16
        '
        'lp
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.lp.DefaultCellStyle = DataGridViewCellStyle29
        Me.lp.Frozen = True
        Me.lp.HeaderText = "lp."
        Me.lp.Name = "lp"
        Me.lp.ReadOnly = True
        Me.lp.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.lp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.lp.Width = 45
        '
        'pytanie
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.pytanie.DefaultCellStyle = DataGridViewCellStyle30
        Me.pytanie.HeaderText = "pytanie"
        Me.pytanie.MaxInputLength = 64
        Me.pytanie.Name = "pytanie"
        Me.pytanie.ReadOnly = True
        Me.pytanie.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.pytanie.Width = 400
        '
        'data
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.data.DefaultCellStyle = DataGridViewCellStyle31
        Me.data.HeaderText = "data"
        Me.data.MaxInputLength = 17
        Me.data.Name = "data"
        Me.data.ReadOnly = True
        Me.data.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'typ_dew
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.typ_dew.DefaultCellStyle = DataGridViewCellStyle32
        Me.typ_dew.HeaderText = "układ run"
        Me.typ_dew.Name = "typ_dew"
        Me.typ_dew.ReadOnly = True
        Me.typ_dew.Width = 320
        '
        'własny
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.własny.DefaultCellStyle = DataGridViewCellStyle33
        Me.własny.HeaderText = "wybór run"
        Me.własny.Name = "własny"
        Me.własny.ReadOnly = True
        Me.własny.Width = 90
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
        'lblUklad
        '
        Me.lblUklad.AutoSize = True
        Me.lblUklad.BackColor = System.Drawing.Color.Transparent
        Me.lblUklad.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUklad.ForeColor = System.Drawing.Color.DarkRed
        Me.lblUklad.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUklad.Location = New System.Drawing.Point(566, 326)
        Me.lblUklad.Name = "lblUklad"
        Me.lblUklad.Size = New System.Drawing.Size(71, 19)
        Me.lblUklad.TabIndex = 167
        Me.lblUklad.Text = "Układ run"
        '
        'lblDataNew
        '
        Me.lblDataNew.AutoSize = True
        Me.lblDataNew.BackColor = System.Drawing.Color.Transparent
        Me.lblDataNew.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDataNew.ForeColor = System.Drawing.Color.Black
        Me.lblDataNew.Location = New System.Drawing.Point(12, 346)
        Me.lblDataNew.Name = "lblDataNew"
        Me.lblDataNew.Size = New System.Drawing.Size(38, 19)
        Me.lblDataNew.TabIndex = 171
        Me.lblDataNew.Text = "data"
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
        'lblDewinacja
        '
        Me.lblDewinacja.AutoSize = True
        Me.lblDewinacja.BackColor = System.Drawing.Color.Transparent
        Me.lblDewinacja.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDewinacja.ForeColor = System.Drawing.Color.Black
        Me.lblDewinacja.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDewinacja.Location = New System.Drawing.Point(566, 346)
        Me.lblDewinacja.Name = "lblDewinacja"
        Me.lblDewinacja.Size = New System.Drawing.Size(44, 19)
        Me.lblDewinacja.TabIndex = 173
        Me.lblDewinacja.Text = "układ"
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
        Me.BindingNavigator1.Location = New System.Drawing.Point(12, 295)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(958, 25)
        Me.BindingNavigator1.TabIndex = 175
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
        Me.BindingNavigatorCurrentIndex.Font = New System.Drawing.Font("Segoe UI", 9.0!)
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
        'lblRuna0
        '
        Me.lblRuna0.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna0.Location = New System.Drawing.Point(11, 133)
        Me.lblRuna0.Name = "lblRuna0"
        Me.lblRuna0.Size = New System.Drawing.Size(73, 57)
        Me.lblRuna0.TabIndex = 0
        Me.lblRuna0.Text = "1 - Runa"
        Me.lblRuna0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRuna1
        '
        Me.lblRuna1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna1.Location = New System.Drawing.Point(86, 133)
        Me.lblRuna1.Name = "lblRuna1"
        Me.lblRuna1.Size = New System.Drawing.Size(73, 57)
        Me.lblRuna1.TabIndex = 1
        Me.lblRuna1.Text = "2 - Runa"
        Me.lblRuna1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRuna2
        '
        Me.lblRuna2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna2.Location = New System.Drawing.Point(165, 133)
        Me.lblRuna2.Name = "lblRuna2"
        Me.lblRuna2.Size = New System.Drawing.Size(73, 57)
        Me.lblRuna2.TabIndex = 2
        Me.lblRuna2.Text = "3 - Runa"
        Me.lblRuna2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRuna3
        '
        Me.lblRuna3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna3.Location = New System.Drawing.Point(244, 133)
        Me.lblRuna3.Name = "lblRuna3"
        Me.lblRuna3.Size = New System.Drawing.Size(73, 57)
        Me.lblRuna3.TabIndex = 3
        Me.lblRuna3.Text = "4 - Runa"
        Me.lblRuna3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRuna4
        '
        Me.lblRuna4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna4.Location = New System.Drawing.Point(323, 133)
        Me.lblRuna4.Name = "lblRuna4"
        Me.lblRuna4.Size = New System.Drawing.Size(73, 57)
        Me.lblRuna4.TabIndex = 4
        Me.lblRuna4.Text = "5 - Runa"
        Me.lblRuna4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRuna5
        '
        Me.lblRuna5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna5.Location = New System.Drawing.Point(402, 133)
        Me.lblRuna5.Name = "lblRuna5"
        Me.lblRuna5.Size = New System.Drawing.Size(73, 57)
        Me.lblRuna5.TabIndex = 5
        Me.lblRuna5.Text = "6 - Runa"
        Me.lblRuna5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRuna6
        '
        Me.lblRuna6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna6.Location = New System.Drawing.Point(485, 133)
        Me.lblRuna6.Name = "lblRuna6"
        Me.lblRuna6.Size = New System.Drawing.Size(73, 57)
        Me.lblRuna6.TabIndex = 6
        Me.lblRuna6.Text = "7 - Runa"
        Me.lblRuna6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRuna7
        '
        Me.lblRuna7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna7.Location = New System.Drawing.Point(564, 133)
        Me.lblRuna7.Name = "lblRuna7"
        Me.lblRuna7.Size = New System.Drawing.Size(73, 57)
        Me.lblRuna7.TabIndex = 7
        Me.lblRuna7.Text = "8 - Runa"
        Me.lblRuna7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRuna8
        '
        Me.lblRuna8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna8.Location = New System.Drawing.Point(639, 133)
        Me.lblRuna8.Name = "lblRuna8"
        Me.lblRuna8.Size = New System.Drawing.Size(73, 57)
        Me.lblRuna8.TabIndex = 8
        Me.lblRuna8.Text = "9 - Runa"
        Me.lblRuna8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRuna9
        '
        Me.lblRuna9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna9.Location = New System.Drawing.Point(722, 133)
        Me.lblRuna9.Name = "lblRuna9"
        Me.lblRuna9.Size = New System.Drawing.Size(73, 57)
        Me.lblRuna9.TabIndex = 9
        Me.lblRuna9.Text = "10 - Runa"
        Me.lblRuna9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRuna10
        '
        Me.lblRuna10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna10.Location = New System.Drawing.Point(801, 133)
        Me.lblRuna10.Name = "lblRuna10"
        Me.lblRuna10.Size = New System.Drawing.Size(73, 57)
        Me.lblRuna10.TabIndex = 10
        Me.lblRuna10.Text = "11 - Runa"
        Me.lblRuna10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRuna11
        '
        Me.lblRuna11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna11.Location = New System.Drawing.Point(880, 133)
        Me.lblRuna11.Name = "lblRuna11"
        Me.lblRuna11.Size = New System.Drawing.Size(73, 57)
        Me.lblRuna11.TabIndex = 11
        Me.lblRuna11.Text = "12 - Runa"
        Me.lblRuna11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'panRuny
        '
        Me.panRuny.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.panRuny.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panRuny.Controls.Add(Me.imgRuna11)
        Me.panRuny.Controls.Add(Me.imgRuna10)
        Me.panRuny.Controls.Add(Me.imgRuna9)
        Me.panRuny.Controls.Add(Me.imgRuna8)
        Me.panRuny.Controls.Add(Me.imgRuna7)
        Me.panRuny.Controls.Add(Me.imgRuna6)
        Me.panRuny.Controls.Add(Me.imgRuna5)
        Me.panRuny.Controls.Add(Me.imgRuna4)
        Me.panRuny.Controls.Add(Me.imgRuna3)
        Me.panRuny.Controls.Add(Me.imgRuna2)
        Me.panRuny.Controls.Add(Me.imgRuna1)
        Me.panRuny.Controls.Add(Me.imgRuna0)
        Me.panRuny.Controls.Add(Me.lblRuna11)
        Me.panRuny.Controls.Add(Me.lblRuna10)
        Me.panRuny.Controls.Add(Me.lblRuna9)
        Me.panRuny.Controls.Add(Me.lblRuna8)
        Me.panRuny.Controls.Add(Me.lblRuna7)
        Me.panRuny.Controls.Add(Me.lblRuna6)
        Me.panRuny.Controls.Add(Me.lblRuna5)
        Me.panRuny.Controls.Add(Me.lblRuna4)
        Me.panRuny.Controls.Add(Me.lblRuna3)
        Me.panRuny.Controls.Add(Me.lblRuna2)
        Me.panRuny.Controls.Add(Me.lblRuna1)
        Me.panRuny.Controls.Add(Me.lblRuna0)
        Me.panRuny.Location = New System.Drawing.Point(12, 382)
        Me.panRuny.Name = "panRuny"
        Me.panRuny.Size = New System.Drawing.Size(966, 213)
        Me.panRuny.TabIndex = 152
        '
        'imgRuna11
        '
        Me.imgRuna11.Image = CType(resources.GetObject("imgRuna11.Image"), System.Drawing.Image)
        Me.imgRuna11.Location = New System.Drawing.Point(880, 33)
        Me.imgRuna11.Name = "imgRuna11"
        Me.imgRuna11.Size = New System.Drawing.Size(73, 87)
        Me.imgRuna11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna11.TabIndex = 281
        Me.imgRuna11.TabStop = False
        '
        'imgRuna10
        '
        Me.imgRuna10.Image = CType(resources.GetObject("imgRuna10.Image"), System.Drawing.Image)
        Me.imgRuna10.Location = New System.Drawing.Point(801, 33)
        Me.imgRuna10.Name = "imgRuna10"
        Me.imgRuna10.Size = New System.Drawing.Size(73, 87)
        Me.imgRuna10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna10.TabIndex = 280
        Me.imgRuna10.TabStop = False
        '
        'imgRuna9
        '
        Me.imgRuna9.Image = CType(resources.GetObject("imgRuna9.Image"), System.Drawing.Image)
        Me.imgRuna9.Location = New System.Drawing.Point(722, 33)
        Me.imgRuna9.Name = "imgRuna9"
        Me.imgRuna9.Size = New System.Drawing.Size(73, 87)
        Me.imgRuna9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna9.TabIndex = 279
        Me.imgRuna9.TabStop = False
        '
        'imgRuna8
        '
        Me.imgRuna8.Image = CType(resources.GetObject("imgRuna8.Image"), System.Drawing.Image)
        Me.imgRuna8.Location = New System.Drawing.Point(643, 33)
        Me.imgRuna8.Name = "imgRuna8"
        Me.imgRuna8.Size = New System.Drawing.Size(73, 87)
        Me.imgRuna8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna8.TabIndex = 278
        Me.imgRuna8.TabStop = False
        '
        'imgRuna7
        '
        Me.imgRuna7.Image = CType(resources.GetObject("imgRuna7.Image"), System.Drawing.Image)
        Me.imgRuna7.Location = New System.Drawing.Point(564, 33)
        Me.imgRuna7.Name = "imgRuna7"
        Me.imgRuna7.Size = New System.Drawing.Size(73, 87)
        Me.imgRuna7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna7.TabIndex = 277
        Me.imgRuna7.TabStop = False
        '
        'imgRuna6
        '
        Me.imgRuna6.Image = CType(resources.GetObject("imgRuna6.Image"), System.Drawing.Image)
        Me.imgRuna6.Location = New System.Drawing.Point(485, 33)
        Me.imgRuna6.Name = "imgRuna6"
        Me.imgRuna6.Size = New System.Drawing.Size(73, 87)
        Me.imgRuna6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna6.TabIndex = 276
        Me.imgRuna6.TabStop = False
        '
        'imgRuna5
        '
        Me.imgRuna5.Image = CType(resources.GetObject("imgRuna5.Image"), System.Drawing.Image)
        Me.imgRuna5.Location = New System.Drawing.Point(406, 33)
        Me.imgRuna5.Name = "imgRuna5"
        Me.imgRuna5.Size = New System.Drawing.Size(73, 87)
        Me.imgRuna5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna5.TabIndex = 275
        Me.imgRuna5.TabStop = False
        '
        'imgRuna4
        '
        Me.imgRuna4.Image = CType(resources.GetObject("imgRuna4.Image"), System.Drawing.Image)
        Me.imgRuna4.Location = New System.Drawing.Point(327, 33)
        Me.imgRuna4.Name = "imgRuna4"
        Me.imgRuna4.Size = New System.Drawing.Size(73, 87)
        Me.imgRuna4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna4.TabIndex = 274
        Me.imgRuna4.TabStop = False
        '
        'imgRuna3
        '
        Me.imgRuna3.Image = CType(resources.GetObject("imgRuna3.Image"), System.Drawing.Image)
        Me.imgRuna3.Location = New System.Drawing.Point(248, 33)
        Me.imgRuna3.Name = "imgRuna3"
        Me.imgRuna3.Size = New System.Drawing.Size(73, 87)
        Me.imgRuna3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna3.TabIndex = 273
        Me.imgRuna3.TabStop = False
        '
        'imgRuna2
        '
        Me.imgRuna2.Image = CType(resources.GetObject("imgRuna2.Image"), System.Drawing.Image)
        Me.imgRuna2.Location = New System.Drawing.Point(169, 33)
        Me.imgRuna2.Name = "imgRuna2"
        Me.imgRuna2.Size = New System.Drawing.Size(73, 87)
        Me.imgRuna2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna2.TabIndex = 272
        Me.imgRuna2.TabStop = False
        '
        'imgRuna1
        '
        Me.imgRuna1.Image = CType(resources.GetObject("imgRuna1.Image"), System.Drawing.Image)
        Me.imgRuna1.Location = New System.Drawing.Point(90, 33)
        Me.imgRuna1.Name = "imgRuna1"
        Me.imgRuna1.Size = New System.Drawing.Size(73, 87)
        Me.imgRuna1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna1.TabIndex = 271
        Me.imgRuna1.TabStop = False
        '
        'imgRuna0
        '
        Me.imgRuna0.Image = CType(resources.GetObject("imgRuna0.Image"), System.Drawing.Image)
        Me.imgRuna0.Location = New System.Drawing.Point(11, 33)
        Me.imgRuna0.Name = "imgRuna0"
        Me.imgRuna0.Size = New System.Drawing.Size(73, 87)
        Me.imgRuna0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna0.TabIndex = 270
        Me.imgRuna0.TabStop = False
        '
        'lblLos
        '
        Me.lblLos.AutoSize = True
        Me.lblLos.BackColor = System.Drawing.Color.Transparent
        Me.lblLos.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblLos.ForeColor = System.Drawing.Color.DarkRed
        Me.lblLos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLos.Location = New System.Drawing.Point(890, 326)
        Me.lblLos.Name = "lblLos"
        Me.lblLos.Size = New System.Drawing.Size(76, 19)
        Me.lblLos.TabIndex = 176
        Me.lblLos.Text = "Wybór run"
        '
        'lblLosik
        '
        Me.lblLosik.AutoSize = True
        Me.lblLosik.BackColor = System.Drawing.Color.Transparent
        Me.lblLosik.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblLosik.ForeColor = System.Drawing.Color.Black
        Me.lblLosik.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLosik.Location = New System.Drawing.Point(890, 346)
        Me.lblLosik.Name = "lblLosik"
        Me.lblLosik.Size = New System.Drawing.Size(39, 19)
        Me.lblLosik.TabIndex = 177
        Me.lblLosik.Text = "losik"
        '
        'frmArch_Runy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 609)
        Me.Controls.Add(Me.lblLosik)
        Me.Controls.Add(Me.lblLos)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.lblDewinacja)
        Me.Controls.Add(Me.txtPytanie)
        Me.Controls.Add(Me.lblDataNew)
        Me.Controls.Add(Me.lblUklad)
        Me.Controls.Add(Me.lblPytanie)
        Me.Controls.Add(Me.lblData)
        Me.Controls.Add(Me.dgvArchiwum)
        Me.Controls.Add(Me.panRuny)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmArch_Runy"
        Me.Text = "ICING - ARCHIWUM"
        CType(Me.dgvArchiwum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.panRuny.ResumeLayout(False)
        CType(Me.imgRuna11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvArchiwum As System.Windows.Forms.DataGridView
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents lblPytanie As System.Windows.Forms.Label
    Friend WithEvents lblUklad As System.Windows.Forms.Label
    Friend WithEvents lblDataNew As System.Windows.Forms.Label
    Friend WithEvents txtPytanie As System.Windows.Forms.Label
    Friend WithEvents lblDewinacja As System.Windows.Forms.Label
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorLastIndex As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteIndex As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstIndex As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousIndex As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorCurrentIndex As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextIndex As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastIndex As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripArchiwum As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents lblRuna0 As System.Windows.Forms.Label
    Friend WithEvents lblRuna1 As System.Windows.Forms.Label
    Friend WithEvents lblRuna2 As System.Windows.Forms.Label
    Friend WithEvents lblRuna3 As System.Windows.Forms.Label
    Friend WithEvents lblRuna4 As System.Windows.Forms.Label
    Friend WithEvents lblRuna5 As System.Windows.Forms.Label
    Friend WithEvents lblRuna6 As System.Windows.Forms.Label
    Friend WithEvents lblRuna7 As System.Windows.Forms.Label
    Friend WithEvents lblRuna8 As System.Windows.Forms.Label
    Friend WithEvents lblRuna9 As System.Windows.Forms.Label
    Friend WithEvents lblRuna10 As System.Windows.Forms.Label
    Friend WithEvents lblRuna11 As System.Windows.Forms.Label
    Friend WithEvents panRuny As System.Windows.Forms.Panel
    Friend WithEvents imgRuna11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna9 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna8 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna7 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna6 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna0 As System.Windows.Forms.PictureBox
    Friend WithEvents lblLos As System.Windows.Forms.Label
    Friend WithEvents lblLosik As System.Windows.Forms.Label
    Friend WithEvents lp As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents pytanie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents typ_dew As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents własny As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
