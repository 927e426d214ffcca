Partial Class frmSpisImion
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSpisImion))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvImionaM = New System.Windows.Forms.DataGridView()
        Me.IdM = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.imieM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WibraM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fraSpis = New System.Windows.Forms.GroupBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblWibracja = New System.Windows.Forms.Label()
        Me.cmdAnuluj = New System.Windows.Forms.Button()
        Me.txtWibracja = New System.Windows.Forms.TextBox()
        Me.lblImię = New System.Windows.Forms.Label()
        Me.txtRecord = New System.Windows.Forms.TextBox()
        Me.lblRecord = New System.Windows.Forms.Label()
        Me.cboImiona = New System.Windows.Forms.ComboBox()
        Me.chkBłogosławieni = New System.Windows.Forms.CheckBox()
        Me.chkŚwięci = New System.Windows.Forms.CheckBox()
        Me.cmdKoryguj = New System.Windows.Forms.Button()
        Me.cmdUsuń = New System.Windows.Forms.Button()
        Me.cmdDodaj = New System.Windows.Forms.Button()
        Me.cmdSort = New System.Windows.Forms.Button()
        Me.cmdLista = New System.Windows.Forms.Button()
        Me.optBierzmowanie = New System.Windows.Forms.RadioButton()
        Me.optUrodzenie = New System.Windows.Forms.RadioButton()
        Me.optAnalizaM = New System.Windows.Forms.RadioButton()
        Me.optAnalizaK = New System.Windows.Forms.RadioButton()
        Me.cmdPowrót = New System.Windows.Forms.Button()
        Me.cmdAnaliza = New System.Windows.Forms.Button()
        Me.dgvImionaK = New System.Windows.Forms.DataGridView()
        Me.IdK = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ImieK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WibraK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvBierzmoM = New System.Windows.Forms.DataGridView()
        Me.idBM = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ImieBM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WibraBM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SBM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvBierzmoK = New System.Windows.Forms.DataGridView()
        Me.idBK = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ImieBK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WibraBK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SBK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fraImiona = New System.Windows.Forms.GroupBox()
        Me.chkWord = New System.Windows.Forms.CheckBox()
        Me.chkTabele = New System.Windows.Forms.CheckBox()
        Me.chkKsiazka = New System.Windows.Forms.CheckBox()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveFirstIndex = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousIndex = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCurrentIndex = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingnavigatorLastIndex = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextIndex = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastIndex = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorAddNewIndex = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripImiona = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        CType(Me.dgvImionaM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSpis.SuspendLayout()
        CType(Me.dgvImionaK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvBierzmoM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvBierzmoK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraImiona.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvImionaM
        '
        Me.dgvImionaM.AllowUserToAddRows = False
        Me.dgvImionaM.AllowUserToDeleteRows = False
        Me.dgvImionaM.AllowUserToOrderColumns = True
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvImionaM.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvImionaM.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvImionaM.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvImionaM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvImionaM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvImionaM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdM, Me.imieM, Me.WibraM})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvImionaM.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvImionaM.Location = New System.Drawing.Point(23, 50)
        Me.dgvImionaM.MultiSelect = False
        Me.dgvImionaM.Name = "dgvImionaM"
        Me.dgvImionaM.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvImionaM.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvImionaM.RowHeadersVisible = False
        Me.dgvImionaM.RowHeadersWidth = 4
        Me.dgvImionaM.RowTemplate.ReadOnly = True
        Me.dgvImionaM.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvImionaM.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvImionaM.Size = New System.Drawing.Size(463, 364)
        Me.dgvImionaM.TabIndex = 0
        '
        'IdM
        '
        Me.IdM.HeaderText = "lp."
        Me.IdM.Name = "IdM"
        Me.IdM.ReadOnly = True
        Me.IdM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.IdM.Width = 50
        '
        'imieM
        '
        Me.imieM.HeaderText = "Imię"
        Me.imieM.Name = "imieM"
        Me.imieM.ReadOnly = True
        Me.imieM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.imieM.Width = 320
        '
        'WibraM
        '
        Me.WibraM.HeaderText = "Wibracja"
        Me.WibraM.Name = "WibraM"
        Me.WibraM.ReadOnly = True
        Me.WibraM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.WibraM.Width = 90
        '
        'fraSpis
        '
        Me.fraSpis.BackColor = System.Drawing.Color.Transparent
        Me.fraSpis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.fraSpis.Controls.Add(Me.cmdOK)
        Me.fraSpis.Controls.Add(Me.lblWibracja)
        Me.fraSpis.Controls.Add(Me.cmdAnuluj)
        Me.fraSpis.Controls.Add(Me.txtWibracja)
        Me.fraSpis.Controls.Add(Me.lblImię)
        Me.fraSpis.Controls.Add(Me.txtRecord)
        Me.fraSpis.Controls.Add(Me.lblRecord)
        Me.fraSpis.Controls.Add(Me.cboImiona)
        Me.fraSpis.Controls.Add(Me.chkBłogosławieni)
        Me.fraSpis.Controls.Add(Me.chkŚwięci)
        Me.fraSpis.ForeColor = System.Drawing.Color.White
        Me.fraSpis.Location = New System.Drawing.Point(23, 427)
        Me.fraSpis.Name = "fraSpis"
        Me.fraSpis.Size = New System.Drawing.Size(590, 133)
        Me.fraSpis.TabIndex = 163
        Me.fraSpis.TabStop = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Enabled = False
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdOK.Location = New System.Drawing.Point(439, 35)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(122, 27)
        Me.cmdOK.TabIndex = 176
        Me.cmdOK.Text = "Potwierdź"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'lblWibracja
        '
        Me.lblWibracja.AutoSize = True
        Me.lblWibracja.BackColor = System.Drawing.Color.Transparent
        Me.lblWibracja.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblWibracja.ForeColor = System.Drawing.Color.White
        Me.lblWibracja.Location = New System.Drawing.Point(211, 27)
        Me.lblWibracja.Name = "lblWibracja"
        Me.lblWibracja.Size = New System.Drawing.Size(66, 17)
        Me.lblWibracja.TabIndex = 172
        Me.lblWibracja.Text = "Wibracja"
        '
        'cmdAnuluj
        '
        Me.cmdAnuluj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAnuluj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAnuluj.Enabled = False
        Me.cmdAnuluj.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAnuluj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAnuluj.Image = CType(resources.GetObject("cmdAnuluj.Image"), System.Drawing.Image)
        Me.cmdAnuluj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAnuluj.Location = New System.Drawing.Point(439, 69)
        Me.cmdAnuluj.Name = "cmdAnuluj"
        Me.cmdAnuluj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAnuluj.Size = New System.Drawing.Size(122, 27)
        Me.cmdAnuluj.TabIndex = 177
        Me.cmdAnuluj.Text = "Anuluj"
        Me.cmdAnuluj.UseVisualStyleBackColor = False
        '
        'txtWibracja
        '
        Me.txtWibracja.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtWibracja.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtWibracja.Location = New System.Drawing.Point(309, 22)
        Me.txtWibracja.MaxLength = 2
        Me.txtWibracja.Name = "txtWibracja"
        Me.txtWibracja.ReadOnly = True
        Me.txtWibracja.Size = New System.Drawing.Size(59, 29)
        Me.txtWibracja.TabIndex = 171
        Me.txtWibracja.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblImię
        '
        Me.lblImię.AutoSize = True
        Me.lblImię.BackColor = System.Drawing.Color.Transparent
        Me.lblImię.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImię.ForeColor = System.Drawing.Color.White
        Me.lblImię.Location = New System.Drawing.Point(32, 62)
        Me.lblImię.Name = "lblImię"
        Me.lblImię.Size = New System.Drawing.Size(35, 17)
        Me.lblImię.TabIndex = 161
        Me.lblImię.Text = "Imię"
        '
        'txtRecord
        '
        Me.txtRecord.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRecord.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtRecord.Location = New System.Drawing.Point(108, 22)
        Me.txtRecord.MaxLength = 2
        Me.txtRecord.Name = "txtRecord"
        Me.txtRecord.ReadOnly = True
        Me.txtRecord.Size = New System.Drawing.Size(59, 29)
        Me.txtRecord.TabIndex = 160
        Me.txtRecord.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRecord
        '
        Me.lblRecord.AutoSize = True
        Me.lblRecord.BackColor = System.Drawing.Color.Transparent
        Me.lblRecord.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRecord.ForeColor = System.Drawing.Color.White
        Me.lblRecord.Location = New System.Drawing.Point(32, 27)
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.Size = New System.Drawing.Size(55, 17)
        Me.lblRecord.TabIndex = 159
        Me.lblRecord.Text = "Rekord"
        '
        'cboImiona
        '
        Me.cboImiona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboImiona.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboImiona.FormattingEnabled = True
        Me.cboImiona.Location = New System.Drawing.Point(108, 55)
        Me.cboImiona.Name = "cboImiona"
        Me.cboImiona.Size = New System.Drawing.Size(260, 30)
        Me.cboImiona.Sorted = True
        Me.cboImiona.TabIndex = 2
        '
        'chkBłogosławieni
        '
        Me.chkBłogosławieni.AutoSize = True
        Me.chkBłogosławieni.Enabled = False
        Me.chkBłogosławieni.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkBłogosławieni.Location = New System.Drawing.Point(238, 88)
        Me.chkBłogosławieni.Name = "chkBłogosławieni"
        Me.chkBłogosławieni.Size = New System.Drawing.Size(120, 21)
        Me.chkBłogosławieni.TabIndex = 1
        Me.chkBłogosławieni.Text = "Błogosławiony"
        Me.chkBłogosławieni.UseVisualStyleBackColor = True
        '
        'chkŚwięci
        '
        Me.chkŚwięci.AutoSize = True
        Me.chkŚwięci.Enabled = False
        Me.chkŚwięci.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkŚwięci.Location = New System.Drawing.Point(108, 88)
        Me.chkŚwięci.Name = "chkŚwięci"
        Me.chkŚwięci.Size = New System.Drawing.Size(70, 21)
        Me.chkŚwięci.TabIndex = 0
        Me.chkŚwięci.Text = "Święty"
        Me.chkŚwięci.UseVisualStyleBackColor = True
        '
        'cmdKoryguj
        '
        Me.cmdKoryguj.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdKoryguj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKoryguj.Enabled = False
        Me.cmdKoryguj.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKoryguj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKoryguj.Image = CType(resources.GetObject("cmdKoryguj.Image"), System.Drawing.Image)
        Me.cmdKoryguj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdKoryguj.Location = New System.Drawing.Point(843, 484)
        Me.cmdKoryguj.Name = "cmdKoryguj"
        Me.cmdKoryguj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKoryguj.Size = New System.Drawing.Size(122, 27)
        Me.cmdKoryguj.TabIndex = 174
        Me.cmdKoryguj.Text = "   Koryguj Imię"
        Me.cmdKoryguj.UseVisualStyleBackColor = False
        '
        'cmdUsuń
        '
        Me.cmdUsuń.BackColor = System.Drawing.Color.White
        Me.cmdUsuń.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUsuń.Enabled = False
        Me.cmdUsuń.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdUsuń.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUsuń.Image = CType(resources.GetObject("cmdUsuń.Image"), System.Drawing.Image)
        Me.cmdUsuń.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdUsuń.Location = New System.Drawing.Point(843, 516)
        Me.cmdUsuń.Name = "cmdUsuń"
        Me.cmdUsuń.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUsuń.Size = New System.Drawing.Size(122, 27)
        Me.cmdUsuń.TabIndex = 167
        Me.cmdUsuń.Text = "Usuń Imię"
        Me.cmdUsuń.UseVisualStyleBackColor = False
        '
        'cmdDodaj
        '
        Me.cmdDodaj.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdDodaj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDodaj.Enabled = False
        Me.cmdDodaj.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdDodaj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDodaj.Image = CType(resources.GetObject("cmdDodaj.Image"), System.Drawing.Image)
        Me.cmdDodaj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDodaj.Location = New System.Drawing.Point(843, 453)
        Me.cmdDodaj.Name = "cmdDodaj"
        Me.cmdDodaj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDodaj.Size = New System.Drawing.Size(122, 27)
        Me.cmdDodaj.TabIndex = 168
        Me.cmdDodaj.Text = "  Dodaj Imię"
        Me.cmdDodaj.UseVisualStyleBackColor = False
        '
        'cmdSort
        '
        Me.cmdSort.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSort.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSort.Enabled = False
        Me.cmdSort.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSort.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdSort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSort.Location = New System.Drawing.Point(502, 15)
        Me.cmdSort.Name = "cmdSort"
        Me.cmdSort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSort.Size = New System.Drawing.Size(270, 27)
        Me.cmdSort.TabIndex = 170
        Me.cmdSort.Text = "Lista imion wg ich wibracji w Wordzie"
        Me.cmdSort.UseVisualStyleBackColor = False
        '
        'cmdLista
        '
        Me.cmdLista.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLista.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLista.Enabled = False
        Me.cmdLista.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdLista.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdLista.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLista.Location = New System.Drawing.Point(216, 15)
        Me.cmdLista.Name = "cmdLista"
        Me.cmdLista.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLista.Size = New System.Drawing.Size(270, 27)
        Me.cmdLista.TabIndex = 169
        Me.cmdLista.Text = "Alfabetyczna lista imion w Wordzie"
        Me.cmdLista.UseVisualStyleBackColor = False
        '
        'optBierzmowanie
        '
        Me.optBierzmowanie.Appearance = System.Windows.Forms.Appearance.Button
        Me.optBierzmowanie.BackColor = System.Drawing.Color.Navy
        Me.optBierzmowanie.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.optBierzmowanie.FlatAppearance.BorderSize = 2
        Me.optBierzmowanie.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.optBierzmowanie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optBierzmowanie.ForeColor = System.Drawing.Color.White
        Me.optBierzmowanie.Location = New System.Drawing.Point(30, 68)
        Me.optBierzmowanie.Name = "optBierzmowanie"
        Me.optBierzmowanie.Size = New System.Drawing.Size(122, 28)
        Me.optBierzmowanie.TabIndex = 163
        Me.optBierzmowanie.Text = " Bierzmowania"
        Me.optBierzmowanie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optBierzmowanie.UseVisualStyleBackColor = False
        '
        'optUrodzenie
        '
        Me.optUrodzenie.Appearance = System.Windows.Forms.Appearance.Button
        Me.optUrodzenie.BackColor = System.Drawing.Color.Transparent
        Me.optUrodzenie.Checked = True
        Me.optUrodzenie.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.optUrodzenie.FlatAppearance.BorderSize = 2
        Me.optUrodzenie.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.optUrodzenie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optUrodzenie.ForeColor = System.Drawing.Color.Navy
        Me.optUrodzenie.Location = New System.Drawing.Point(29, 35)
        Me.optUrodzenie.Name = "optUrodzenie"
        Me.optUrodzenie.Size = New System.Drawing.Size(122, 28)
        Me.optUrodzenie.TabIndex = 162
        Me.optUrodzenie.TabStop = True
        Me.optUrodzenie.Text = "Urodzenia"
        Me.optUrodzenie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optUrodzenie.UseVisualStyleBackColor = True
        '
        'optAnalizaM
        '
        Me.optAnalizaM.AutoSize = True
        Me.optAnalizaM.BackColor = System.Drawing.Color.Transparent
        Me.optAnalizaM.Checked = True
        Me.optAnalizaM.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optAnalizaM.ForeColor = System.Drawing.Color.White
        Me.optAnalizaM.Location = New System.Drawing.Point(23, 18)
        Me.optAnalizaM.Name = "optAnalizaM"
        Me.optAnalizaM.Size = New System.Drawing.Size(127, 22)
        Me.optAnalizaM.TabIndex = 164
        Me.optAnalizaM.TabStop = True
        Me.optAnalizaM.Text = "Imiona Męskie"
        Me.optAnalizaM.UseVisualStyleBackColor = False
        '
        'optAnalizaK
        '
        Me.optAnalizaK.AutoSize = True
        Me.optAnalizaK.BackColor = System.Drawing.Color.Transparent
        Me.optAnalizaK.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optAnalizaK.ForeColor = System.Drawing.Color.White
        Me.optAnalizaK.Location = New System.Drawing.Point(828, 18)
        Me.optAnalizaK.Name = "optAnalizaK"
        Me.optAnalizaK.Size = New System.Drawing.Size(131, 22)
        Me.optAnalizaK.TabIndex = 165
        Me.optAnalizaK.Text = "Imiona Żeńskie"
        Me.optAnalizaK.UseVisualStyleBackColor = False
        '
        'cmdPowrót
        '
        Me.cmdPowrót.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPowrót.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPowrót.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPowrót.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPowrót.Image = CType(resources.GetObject("cmdPowrót.Image"), System.Drawing.Image)
        Me.cmdPowrót.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPowrót.Location = New System.Drawing.Point(843, 582)
        Me.cmdPowrót.Name = "cmdPowrót"
        Me.cmdPowrót.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPowrót.Size = New System.Drawing.Size(122, 27)
        Me.cmdPowrót.TabIndex = 166
        Me.cmdPowrót.Text = "Zamknij"
        Me.cmdPowrót.UseVisualStyleBackColor = False
        '
        'cmdAnaliza
        '
        Me.cmdAnaliza.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAnaliza.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAnaliza.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAnaliza.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAnaliza.Image = CType(resources.GetObject("cmdAnaliza.Image"), System.Drawing.Image)
        Me.cmdAnaliza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAnaliza.Location = New System.Drawing.Point(586, 582)
        Me.cmdAnaliza.Name = "cmdAnaliza"
        Me.cmdAnaliza.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAnaliza.Size = New System.Drawing.Size(126, 27)
        Me.cmdAnaliza.TabIndex = 169
        Me.cmdAnaliza.Text = "    Analizuj Imię"
        Me.cmdAnaliza.UseVisualStyleBackColor = False
        '
        'dgvImionaK
        '
        Me.dgvImionaK.AllowUserToAddRows = False
        Me.dgvImionaK.AllowUserToDeleteRows = False
        Me.dgvImionaK.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvImionaK.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvImionaK.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvImionaK.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvImionaK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvImionaK.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvImionaK.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvImionaK.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdK, Me.ImieK, Me.WibraK})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightPink
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvImionaK.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvImionaK.Location = New System.Drawing.Point(502, 50)
        Me.dgvImionaK.Name = "dgvImionaK"
        Me.dgvImionaK.ReadOnly = True
        Me.dgvImionaK.RowHeadersVisible = False
        Me.dgvImionaK.RowHeadersWidth = 4
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvImionaK.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvImionaK.RowTemplate.ReadOnly = True
        Me.dgvImionaK.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvImionaK.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvImionaK.Size = New System.Drawing.Size(463, 364)
        Me.dgvImionaK.TabIndex = 170
        '
        'IdK
        '
        Me.IdK.HeaderText = "lp."
        Me.IdK.Name = "IdK"
        Me.IdK.ReadOnly = True
        Me.IdK.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.IdK.Width = 50
        '
        'ImieK
        '
        Me.ImieK.HeaderText = "Imię"
        Me.ImieK.Name = "ImieK"
        Me.ImieK.ReadOnly = True
        Me.ImieK.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ImieK.Width = 320
        '
        'WibraK
        '
        Me.WibraK.HeaderText = "Wibracja"
        Me.WibraK.Name = "WibraK"
        Me.WibraK.ReadOnly = True
        Me.WibraK.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.WibraK.Width = 90
        '
        'dgvBierzmoM
        '
        Me.dgvBierzmoM.AllowUserToAddRows = False
        Me.dgvBierzmoM.AllowUserToDeleteRows = False
        Me.dgvBierzmoM.AllowUserToOrderColumns = True
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvBierzmoM.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvBierzmoM.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvBierzmoM.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvBierzmoM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBierzmoM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBierzmoM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idBM, Me.ImieBM, Me.WibraBM, Me.SBM})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBierzmoM.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvBierzmoM.Location = New System.Drawing.Point(23, 50)
        Me.dgvBierzmoM.MultiSelect = False
        Me.dgvBierzmoM.Name = "dgvBierzmoM"
        Me.dgvBierzmoM.ReadOnly = True
        Me.dgvBierzmoM.RowHeadersWidth = 4
        Me.dgvBierzmoM.RowTemplate.ReadOnly = True
        Me.dgvBierzmoM.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBierzmoM.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvBierzmoM.Size = New System.Drawing.Size(463, 364)
        Me.dgvBierzmoM.TabIndex = 172
        '
        'idBM
        '
        Me.idBM.HeaderText = "lp."
        Me.idBM.Name = "idBM"
        Me.idBM.ReadOnly = True
        Me.idBM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.idBM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.idBM.Width = 50
        '
        'ImieBM
        '
        Me.ImieBM.HeaderText = "Imię"
        Me.ImieBM.Name = "ImieBM"
        Me.ImieBM.ReadOnly = True
        Me.ImieBM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ImieBM.Width = 245
        '
        'WibraBM
        '
        Me.WibraBM.HeaderText = "Wibracja"
        Me.WibraBM.Name = "WibraBM"
        Me.WibraBM.ReadOnly = True
        Me.WibraBM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.WibraBM.Width = 80
        '
        'SBM
        '
        Me.SBM.HeaderText = "Św i Bł"
        Me.SBM.Name = "SBM"
        Me.SBM.ReadOnly = True
        Me.SBM.Width = 85
        '
        'dgvBierzmoK
        '
        Me.dgvBierzmoK.AllowUserToAddRows = False
        Me.dgvBierzmoK.AllowUserToDeleteRows = False
        Me.dgvBierzmoK.AllowUserToOrderColumns = True
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvBierzmoK.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvBierzmoK.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvBierzmoK.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvBierzmoK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBierzmoK.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBierzmoK.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idBK, Me.ImieBK, Me.WibraBK, Me.SBK})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.LightPink
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBierzmoK.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgvBierzmoK.Location = New System.Drawing.Point(502, 50)
        Me.dgvBierzmoK.MultiSelect = False
        Me.dgvBierzmoK.Name = "dgvBierzmoK"
        Me.dgvBierzmoK.ReadOnly = True
        Me.dgvBierzmoK.RowHeadersVisible = False
        Me.dgvBierzmoK.RowHeadersWidth = 4
        Me.dgvBierzmoK.RowTemplate.ReadOnly = True
        Me.dgvBierzmoK.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBierzmoK.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvBierzmoK.Size = New System.Drawing.Size(463, 364)
        Me.dgvBierzmoK.StandardTab = True
        Me.dgvBierzmoK.TabIndex = 173
        '
        'idBK
        '
        Me.idBK.HeaderText = "lp."
        Me.idBK.Name = "idBK"
        Me.idBK.ReadOnly = True
        Me.idBK.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.idBK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.idBK.Width = 50
        '
        'ImieBK
        '
        Me.ImieBK.HeaderText = "Imię"
        Me.ImieBK.Name = "ImieBK"
        Me.ImieBK.ReadOnly = True
        Me.ImieBK.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ImieBK.Width = 245
        '
        'WibraBK
        '
        Me.WibraBK.HeaderText = "Wibracja"
        Me.WibraBK.Name = "WibraBK"
        Me.WibraBK.ReadOnly = True
        Me.WibraBK.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.WibraBK.Width = 80
        '
        'SBK
        '
        Me.SBK.HeaderText = "Św i Bł"
        Me.SBK.Name = "SBK"
        Me.SBK.ReadOnly = True
        Me.SBK.Width = 85
        '
        'fraImiona
        '
        Me.fraImiona.BackColor = System.Drawing.Color.Transparent
        Me.fraImiona.Controls.Add(Me.optBierzmowanie)
        Me.fraImiona.Controls.Add(Me.optUrodzenie)
        Me.fraImiona.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraImiona.ForeColor = System.Drawing.Color.White
        Me.fraImiona.Location = New System.Drawing.Point(632, 427)
        Me.fraImiona.Name = "fraImiona"
        Me.fraImiona.Size = New System.Drawing.Size(180, 133)
        Me.fraImiona.TabIndex = 174
        Me.fraImiona.TabStop = False
        Me.fraImiona.Text = "Wybierz Imiona"
        '
        'chkWord
        '
        Me.chkWord.AutoSize = True
        Me.chkWord.BackColor = System.Drawing.Color.Transparent
        Me.chkWord.Enabled = False
        Me.chkWord.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkWord.ForeColor = System.Drawing.Color.White
        Me.chkWord.Location = New System.Drawing.Point(718, 576)
        Me.chkWord.Name = "chkWord"
        Me.chkWord.Size = New System.Drawing.Size(100, 22)
        Me.chkWord.TabIndex = 175
        Me.chkWord.Text = "w Wordzie"
        Me.chkWord.UseVisualStyleBackColor = False
        '
        'chkTabele
        '
        Me.chkTabele.AutoSize = True
        Me.chkTabele.BackColor = System.Drawing.Color.Transparent
        Me.chkTabele.Checked = True
        Me.chkTabele.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTabele.Enabled = False
        Me.chkTabele.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkTabele.ForeColor = System.Drawing.Color.White
        Me.chkTabele.Location = New System.Drawing.Point(718, 594)
        Me.chkTabele.Name = "chkTabele"
        Me.chkTabele.Size = New System.Drawing.Size(73, 22)
        Me.chkTabele.TabIndex = 176
        Me.chkTabele.Text = "Tabele"
        Me.chkTabele.UseVisualStyleBackColor = False
        '
        'chkKsiazka
        '
        Me.chkKsiazka.AutoSize = True
        Me.chkKsiazka.BackColor = System.Drawing.Color.Transparent
        Me.chkKsiazka.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkKsiazka.ForeColor = System.Drawing.Color.White
        Me.chkKsiazka.Location = New System.Drawing.Point(785, 603)
        Me.chkKsiazka.Name = "chkKsiazka"
        Me.chkKsiazka.Size = New System.Drawing.Size(180, 22)
        Me.chkKsiazka.TabIndex = 177
        Me.chkKsiazka.Text = "Generuj Słownik Imion"
        Me.chkKsiazka.UseVisualStyleBackColor = False
        Me.chkKsiazka.Visible = False
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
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
        'BindingNavigatorCurrentIndex
        '
        Me.BindingNavigatorCurrentIndex.AccessibleName = "Position"
        Me.BindingNavigatorCurrentIndex.AutoSize = False
        Me.BindingNavigatorCurrentIndex.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BindingNavigatorCurrentIndex.Name = "BindingNavigatorCurrentIndex"
        Me.BindingNavigatorCurrentIndex.Size = New System.Drawing.Size(50, 25)
        Me.BindingNavigatorCurrentIndex.Text = "0"
        Me.BindingNavigatorCurrentIndex.ToolTipText = "Aktualny rekord"
        '
        'BindingnavigatorLastIndex
        '
        Me.BindingnavigatorLastIndex.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BindingnavigatorLastIndex.Name = "BindingnavigatorLastIndex"
        Me.BindingnavigatorLastIndex.Size = New System.Drawing.Size(38, 22)
        Me.BindingnavigatorLastIndex.Text = "z {0}"
        Me.BindingnavigatorLastIndex.ToolTipText = "Liczba rekordów"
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
        'BindingNavigatorAddNewIndex
        '
        Me.BindingNavigatorAddNewIndex.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewIndex.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BindingNavigatorAddNewIndex.Image = CType(resources.GetObject("BindingNavigatorAddNewIndex.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewIndex.ImageTransparentColor = System.Drawing.Color.White
        Me.BindingNavigatorAddNewIndex.Name = "BindingNavigatorAddNewIndex"
        Me.BindingNavigatorAddNewIndex.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewIndex.Text = "Dodaj rekord"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Skoryguj rekord"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Usuń rekord"
        '
        'ToolStripImiona
        '
        Me.ToolStripImiona.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripImiona.Name = "ToolStripImiona"
        Me.ToolStripImiona.Size = New System.Drawing.Size(200, 25)
        Me.ToolStripImiona.Sorted = True
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.Visible = False
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator, Me.BindingNavigatorMoveFirstIndex, Me.BindingNavigatorMovePreviousIndex, Me.BindingNavigatorCurrentIndex, Me.BindingnavigatorLastIndex, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextIndex, Me.BindingNavigatorMoveLastIndex, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewIndex, Me.ToolStripButton3, Me.ToolStripButton1, Me.ToolStripImiona, Me.ToolStripButton2})
        Me.BindingNavigator1.Location = New System.Drawing.Point(23, 582)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(483, 25)
        Me.BindingNavigator1.Stretch = True
        Me.BindingNavigator1.TabIndex = 171
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'frmSpisImion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Navy
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 636)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkTabele)
        Me.Controls.Add(Me.cmdDodaj)
        Me.Controls.Add(Me.chkWord)
        Me.Controls.Add(Me.cmdKoryguj)
        Me.Controls.Add(Me.fraImiona)
        Me.Controls.Add(Me.cmdUsuń)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.cmdSort)
        Me.Controls.Add(Me.cmdLista)
        Me.Controls.Add(Me.cmdAnaliza)
        Me.Controls.Add(Me.cmdPowrót)
        Me.Controls.Add(Me.optAnalizaK)
        Me.Controls.Add(Me.optAnalizaM)
        Me.Controls.Add(Me.fraSpis)
        Me.Controls.Add(Me.dgvBierzmoK)
        Me.Controls.Add(Me.dgvImionaK)
        Me.Controls.Add(Me.dgvBierzmoM)
        Me.Controls.Add(Me.dgvImionaM)
        Me.Controls.Add(Me.chkKsiazka)
        Me.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmSpisImion"
        Me.Text = "SpisImion"
        CType(Me.dgvImionaM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSpis.ResumeLayout(False)
        Me.fraSpis.PerformLayout()
        CType(Me.dgvImionaK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvBierzmoM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvBierzmoK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraImiona.ResumeLayout(False)
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
