Partial Public Class frmTarot
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.fraSygnifikator = New System.Windows.Forms.GroupBox()
		Me.cmdWybór3 = New System.Windows.Forms.Button()
		Me.chkTest = New System.Windows.Forms.CheckBox()
		Me.cmdWybór2 = New System.Windows.Forms.Button()
		Me.cmdWybór0 = New System.Windows.Forms.Button()
		Me.optPartner = New System.Windows.Forms.RadioButton()
		Me.optSygnifikator = New System.Windows.Forms.RadioButton()
		Me.fraLosowo = New System.Windows.Forms.GroupBox()
		Me.cmdWybór1a = New System.Windows.Forms.Button()
		Me.cmdWybór1 = New System.Windows.Forms.Button()
		Me.optCiągnięcie = New System.Windows.Forms.RadioButton()
		Me.optLosowanie = New System.Windows.Forms.RadioButton()
		Me.lblUkład = New System.Windows.Forms.Label()
		Me.imgUkład = New System.Windows.Forms.PictureBox()
		Me.imgPartner = New System.Windows.Forms.PictureBox()
		Me.imgSygnifikator = New System.Windows.Forms.PictureBox()
		Me.chkPartner = New System.Windows.Forms.CheckBox()
		Me.chkSygnifikator = New System.Windows.Forms.CheckBox()
		Me.fraWybór = New System.Windows.Forms.GroupBox()
		Me.optDuże = New System.Windows.Forms.RadioButton()
		Me.optMałe = New System.Windows.Forms.RadioButton()
		Me.optTalia = New System.Windows.Forms.RadioButton()
		Me.fraKarty = New System.Windows.Forms.GroupBox()
		Me.panKarty = New System.Windows.Forms.Panel()
		Me.imgTasuj77 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj76 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj75 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj74 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj73 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj72 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj71 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj70 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj12 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj13 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj14 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj15 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj16 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj17 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj18 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj19 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj20 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj21 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj22 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj23 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj24 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj25 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj26 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj27 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj28 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj29 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj30 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj31 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj32 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj33 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj34 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj35 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj36 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj37 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj38 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj39 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj40 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj41 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj42 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj43 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj44 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj45 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj46 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj47 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj48 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj49 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj50 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj51 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj52 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj53 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj54 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj55 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj56 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj57 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj58 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj59 = New System.Windows.Forms.PictureBox()
		Me.imgtasuj60 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj61 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj62 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj63 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj64 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj65 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj66 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj67 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj68 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj69 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj5 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj6 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj7 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj8 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj9 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj10 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj11 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj3 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj0 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj1 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj2 = New System.Windows.Forms.PictureBox()
		Me.imgTasuj4 = New System.Windows.Forms.PictureBox()
		Me.cmdPrzełóż2 = New System.Windows.Forms.Button()
		Me.cmdPrzełóż3 = New System.Windows.Forms.Button()
		Me.cmdZłóż = New System.Windows.Forms.Button()
		Me.cmdMieszaj = New System.Windows.Forms.Button()
		Me.cmdOdwracanie = New System.Windows.Forms.Button()
		Me.cmdTasuj = New System.Windows.Forms.Button()
		Me.chkWspak = New System.Windows.Forms.CheckBox()
		Me.fraRozkład = New System.Windows.Forms.GroupBox()
		Me.cboSzukaj = New System.Windows.Forms.ComboBox()
		Me.lblSzukaj = New System.Windows.Forms.Label()
		Me.cboUkład = New System.Windows.Forms.ComboBox()
		Me.lblUklad = New System.Windows.Forms.Label()
		Me.cboRozkład = New System.Windows.Forms.ComboBox()
		Me.lblRozkład = New System.Windows.Forms.Label()
		Me.txtPytanie = New System.Windows.Forms.TextBox()
		Me.lblPytanie = New System.Windows.Forms.Label()
		Me.txtUwagi = New System.Windows.Forms.Label()
		Me.cmdRozkład = New System.Windows.Forms.Button()
		Me.cmdExit = New System.Windows.Forms.Button()
		Me.cmdNowaSesja = New System.Windows.Forms.Button()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.fraPodgląd = New System.Windows.Forms.GroupBox()
		Me.txtTalia = New System.Windows.Forms.TextBox()
		Me.txtPrzełożenia = New System.Windows.Forms.TextBox()
		Me.lblPogląd = New System.Windows.Forms.Label()
		Me.lblPrzełożenia = New System.Windows.Forms.Label()
		Me.txtKupki = New System.Windows.Forms.TextBox()
		Me.lblKupki = New System.Windows.Forms.Label()
		Me.lblInfo = New System.Windows.Forms.Label()
		Me.cmdWłasny = New System.Windows.Forms.Button()
		Me.fraSygnifikator.SuspendLayout()
		Me.fraLosowo.SuspendLayout()
		CType(Me.imgUkład, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgPartner, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgSygnifikator, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraWybór.SuspendLayout()
		Me.fraKarty.SuspendLayout()
		Me.panKarty.SuspendLayout()
		CType(Me.imgTasuj77, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj76, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj75, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj74, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj73, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj72, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj71, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj70, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj12, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj13, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj14, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj15, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj16, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj17, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj18, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj19, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj20, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj21, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj22, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj23, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj24, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj25, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj26, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj27, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj28, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj29, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj30, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj31, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj32, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj33, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj34, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj35, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj36, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj37, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj38, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj39, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj40, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj41, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj42, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj43, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj44, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj45, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj46, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj47, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj48, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj49, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj50, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj51, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj52, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj53, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj54, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj55, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj56, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj57, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj58, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj59, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgtasuj60, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj61, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj62, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj63, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj64, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj65, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj66, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj67, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj68, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj69, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTasuj4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraRozkład.SuspendLayout()
		Me.fraPodgląd.SuspendLayout()
		Me.SuspendLayout()
		'
		'fraSygnifikator
		'
		Me.fraSygnifikator.BackColor = System.Drawing.Color.Transparent
		Me.fraSygnifikator.Controls.Add(Me.cmdWybór3)
		Me.fraSygnifikator.Controls.Add(Me.chkTest)
		Me.fraSygnifikator.Controls.Add(Me.cmdWybór2)
		Me.fraSygnifikator.Controls.Add(Me.cmdWybór0)
		Me.fraSygnifikator.Controls.Add(Me.optPartner)
		Me.fraSygnifikator.Controls.Add(Me.optSygnifikator)
		Me.fraSygnifikator.Controls.Add(Me.fraLosowo)
		Me.fraSygnifikator.Controls.Add(Me.lblUkład)
		Me.fraSygnifikator.Controls.Add(Me.imgUkład)
		Me.fraSygnifikator.Controls.Add(Me.imgPartner)
		Me.fraSygnifikator.Controls.Add(Me.imgSygnifikator)
		Me.fraSygnifikator.Controls.Add(Me.chkPartner)
		Me.fraSygnifikator.Controls.Add(Me.chkSygnifikator)
		Me.fraSygnifikator.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.fraSygnifikator.ForeColor = System.Drawing.Color.White
		Me.fraSygnifikator.Location = New System.Drawing.Point(12, 4)
		Me.fraSygnifikator.Name = "fraSygnifikator"
		Me.fraSygnifikator.Size = New System.Drawing.Size(801, 250)
		Me.fraSygnifikator.TabIndex = 0
		Me.fraSygnifikator.TabStop = False
		Me.fraSygnifikator.Text = "Wybór Sygnifikatora"
		'
		'cmdWybór3
		'
		Me.cmdWybór3.BackColor = System.Drawing.SystemColors.Control
		Me.cmdWybór3.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdWybór3.Enabled = False
		Me.cmdWybór3.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdWybór3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdWybór3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdWybór3.Location = New System.Drawing.Point(653, 186)
		Me.cmdWybór3.Name = "cmdWybór3"
		Me.cmdWybór3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdWybór3.Size = New System.Drawing.Size(128, 46)
		Me.cmdWybór3.TabIndex = 116
		Me.cmdWybór3.Text = "Według wieku i Znaku Zodiaku"
		Me.cmdWybór3.UseVisualStyleBackColor = False
		'
		'chkTest
		'
		Me.chkTest.BackColor = System.Drawing.Color.Transparent
		Me.chkTest.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.chkTest.ForeColor = System.Drawing.Color.White
		Me.chkTest.Location = New System.Drawing.Point(657, 52)
		Me.chkTest.Name = "chkTest"
		Me.chkTest.Size = New System.Drawing.Size(109, 26)
		Me.chkTest.TabIndex = 118
		Me.chkTest.Text = "Podgląd"
		Me.chkTest.UseVisualStyleBackColor = False
		Me.chkTest.Visible = False
		'
		'cmdWybór2
		'
		Me.cmdWybór2.BackColor = System.Drawing.SystemColors.Control
		Me.cmdWybór2.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdWybór2.Enabled = False
		Me.cmdWybór2.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdWybór2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdWybór2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdWybór2.Location = New System.Drawing.Point(653, 134)
		Me.cmdWybór2.Name = "cmdWybór2"
		Me.cmdWybór2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdWybór2.Size = New System.Drawing.Size(128, 46)
		Me.cmdWybór2.TabIndex = 115
		Me.cmdWybór2.Text = "Według Znaku Zodiaku"
		Me.cmdWybór2.UseVisualStyleBackColor = False
		'
		'cmdWybór0
		'
		Me.cmdWybór0.BackColor = System.Drawing.SystemColors.Control
		Me.cmdWybór0.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdWybór0.Enabled = False
		Me.cmdWybór0.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdWybór0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdWybór0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdWybór0.Location = New System.Drawing.Point(653, 82)
		Me.cmdWybór0.Name = "cmdWybór0"
		Me.cmdWybór0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdWybór0.Size = New System.Drawing.Size(128, 46)
		Me.cmdWybór0.TabIndex = 114
		Me.cmdWybór0.Text = "Określony Arkan Tarota"
		Me.cmdWybór0.UseVisualStyleBackColor = False
		'
		'optPartner
		'
		Me.optPartner.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.optPartner.Location = New System.Drawing.Point(600, 20)
		Me.optPartner.Name = "optPartner"
		Me.optPartner.Size = New System.Drawing.Size(180, 40)
		Me.optPartner.TabIndex = 107
		Me.optPartner.Text = "Sygnifikator Partnera"
		Me.optPartner.UseVisualStyleBackColor = True
		'
		'optSygnifikator
		'
		Me.optSygnifikator.Checked = True
		Me.optSygnifikator.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.optSygnifikator.Location = New System.Drawing.Point(414, 20)
		Me.optSygnifikator.Name = "optSygnifikator"
		Me.optSygnifikator.Size = New System.Drawing.Size(180, 40)
		Me.optSygnifikator.TabIndex = 106
		Me.optSygnifikator.TabStop = True
		Me.optSygnifikator.Text = "Sygnifikator Własny"
		Me.optSygnifikator.UseVisualStyleBackColor = True
		'
		'fraLosowo
		'
		Me.fraLosowo.BackColor = System.Drawing.Color.Transparent
		Me.fraLosowo.Controls.Add(Me.cmdWybór1a)
		Me.fraLosowo.Controls.Add(Me.cmdWybór1)
		Me.fraLosowo.Controls.Add(Me.optCiągnięcie)
		Me.fraLosowo.Controls.Add(Me.optLosowanie)
		Me.fraLosowo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.fraLosowo.ForeColor = System.Drawing.Color.White
		Me.fraLosowo.Location = New System.Drawing.Point(410, 64)
		Me.fraLosowo.Name = "fraLosowo"
		Me.fraLosowo.Size = New System.Drawing.Size(213, 176)
		Me.fraLosowo.TabIndex = 105
		Me.fraLosowo.TabStop = False
		Me.fraLosowo.Text = "Duże Arkana"
		'
		'cmdWybór1a
		'
		Me.cmdWybór1a.BackColor = System.Drawing.SystemColors.Control
		Me.cmdWybór1a.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdWybór1a.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdWybór1a.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdWybór1a.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdWybór1a.Location = New System.Drawing.Point(20, 121)
		Me.cmdWybór1a.Name = "cmdWybór1a"
		Me.cmdWybór1a.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdWybór1a.Size = New System.Drawing.Size(172, 46)
		Me.cmdWybór1a.TabIndex = 261
		Me.cmdWybór1a.Text = "Wybór jednej z trzech wylosowanych kart"
		Me.cmdWybór1a.UseVisualStyleBackColor = False
		'
		'cmdWybór1
		'
		Me.cmdWybór1.BackColor = System.Drawing.SystemColors.Control
		Me.cmdWybór1.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdWybór1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdWybór1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdWybór1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdWybór1.Location = New System.Drawing.Point(20, 70)
		Me.cmdWybór1.Name = "cmdWybór1"
		Me.cmdWybór1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdWybór1.Size = New System.Drawing.Size(172, 46)
		Me.cmdWybór1.TabIndex = 260
		Me.cmdWybór1.Text = "Losowana jedna karta"
		Me.cmdWybór1.UseVisualStyleBackColor = False
		'
		'optCiągnięcie
		'
		Me.optCiągnięcie.AutoSize = True
		Me.optCiągnięcie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.optCiągnięcie.Location = New System.Drawing.Point(20, 41)
		Me.optCiągnięcie.Name = "optCiągnięcie"
		Me.optCiągnięcie.Size = New System.Drawing.Size(132, 22)
		Me.optCiągnięcie.TabIndex = 1
		Me.optCiągnięcie.Text = "Ciągnięcie kart"
		Me.optCiągnięcie.UseVisualStyleBackColor = True
		'
		'optLosowanie
		'
		Me.optLosowanie.AutoSize = True
		Me.optLosowanie.Checked = True
		Me.optLosowanie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.optLosowanie.Location = New System.Drawing.Point(20, 18)
		Me.optLosowanie.Name = "optLosowanie"
		Me.optLosowanie.Size = New System.Drawing.Size(132, 22)
		Me.optLosowanie.TabIndex = 0
		Me.optLosowanie.TabStop = True
		Me.optLosowanie.Text = "Losowanie kart"
		Me.optLosowanie.UseVisualStyleBackColor = True
		'
		'lblUkład
		'
		Me.lblUkład.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblUkład.ForeColor = System.Drawing.Color.White
		Me.lblUkład.Location = New System.Drawing.Point(274, 20)
		Me.lblUkład.Name = "lblUkład"
		Me.lblUkład.Size = New System.Drawing.Size(100, 44)
		Me.lblUkład.TabIndex = 8
		Me.lblUkład.Text = "Sygnifikator Układu"
		'
		'imgUkład
		'
		Me.imgUkład.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgUkład.Location = New System.Drawing.Point(274, 68)
		Me.imgUkład.Name = "imgUkład"
		Me.imgUkład.Size = New System.Drawing.Size(100, 175)
		Me.imgUkład.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgUkład.TabIndex = 5
		Me.imgUkład.TabStop = False
		'
		'imgPartner
		'
		Me.imgPartner.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgPartner.Location = New System.Drawing.Point(147, 68)
		Me.imgPartner.Name = "imgPartner"
		Me.imgPartner.Size = New System.Drawing.Size(100, 175)
		Me.imgPartner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgPartner.TabIndex = 4
		Me.imgPartner.TabStop = False
		'
		'imgSygnifikator
		'
		Me.imgSygnifikator.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgSygnifikator.Location = New System.Drawing.Point(20, 68)
		Me.imgSygnifikator.Name = "imgSygnifikator"
		Me.imgSygnifikator.Size = New System.Drawing.Size(100, 175)
		Me.imgSygnifikator.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgSygnifikator.TabIndex = 3
		Me.imgSygnifikator.TabStop = False
		'
		'chkPartner
		'
		Me.chkPartner.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.chkPartner.Location = New System.Drawing.Point(147, 20)
		Me.chkPartner.Name = "chkPartner"
		Me.chkPartner.Size = New System.Drawing.Size(116, 44)
		Me.chkPartner.TabIndex = 1
		Me.chkPartner.Text = "Sygnifikator Partnera"
		Me.chkPartner.UseVisualStyleBackColor = True
		'
		'chkSygnifikator
		'
		Me.chkSygnifikator.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.chkSygnifikator.Location = New System.Drawing.Point(20, 20)
		Me.chkSygnifikator.Name = "chkSygnifikator"
		Me.chkSygnifikator.Size = New System.Drawing.Size(116, 44)
		Me.chkSygnifikator.TabIndex = 0
		Me.chkSygnifikator.Text = "Sygnifikator Własny"
		Me.chkSygnifikator.UseVisualStyleBackColor = True
		'
		'fraWybór
		'
		Me.fraWybór.BackColor = System.Drawing.Color.Transparent
		Me.fraWybór.Controls.Add(Me.optDuże)
		Me.fraWybór.Controls.Add(Me.optMałe)
		Me.fraWybór.Controls.Add(Me.optTalia)
		Me.fraWybór.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.fraWybór.ForeColor = System.Drawing.Color.White
		Me.fraWybór.Location = New System.Drawing.Point(833, 68)
		Me.fraWybór.Name = "fraWybór"
		Me.fraWybór.Size = New System.Drawing.Size(134, 186)
		Me.fraWybór.TabIndex = 106
		Me.fraWybór.TabStop = False
		Me.fraWybór.Text = "Wybór Talii"
		'
		'optDuże
		'
		Me.optDuże.Appearance = System.Windows.Forms.Appearance.Button
		Me.optDuże.BackColor = System.Drawing.SystemColors.Control
		Me.optDuże.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.optDuże.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optDuże.Location = New System.Drawing.Point(11, 79)
		Me.optDuże.Name = "optDuże"
		Me.optDuże.Size = New System.Drawing.Size(111, 46)
		Me.optDuże.TabIndex = 2
		Me.optDuże.Text = "Duże Arkana"
		Me.optDuże.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.optDuże.UseVisualStyleBackColor = False
		'
		'optMałe
		'
		Me.optMałe.Appearance = System.Windows.Forms.Appearance.Button
		Me.optMałe.BackgroundImage = My.Resources.Resources.ezo
		Me.optMałe.Enabled = False
		Me.optMałe.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.optMałe.Location = New System.Drawing.Point(11, 130)
		Me.optMałe.Name = "optMałe"
		Me.optMałe.Size = New System.Drawing.Size(111, 46)
		Me.optMałe.TabIndex = 1
		Me.optMałe.Text = "Małe Arkana"
		Me.optMałe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.optMałe.UseVisualStyleBackColor = True
		'
		'optTalia
		'
		Me.optTalia.Appearance = System.Windows.Forms.Appearance.Button
		Me.optTalia.BackColor = System.Drawing.Color.Transparent
		Me.optTalia.BackgroundImage = My.Resources.Resources.ezo
		Me.optTalia.Enabled = False
		Me.optTalia.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.optTalia.Location = New System.Drawing.Point(11, 28)
		Me.optTalia.Name = "optTalia"
		Me.optTalia.Size = New System.Drawing.Size(111, 46)
		Me.optTalia.TabIndex = 0
		Me.optTalia.Text = "Talia Tarota"
		Me.optTalia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.optTalia.UseVisualStyleBackColor = False
		'
		'fraKarty
		'
		Me.fraKarty.BackColor = System.Drawing.Color.Transparent
		Me.fraKarty.Controls.Add(Me.panKarty)
		Me.fraKarty.Controls.Add(Me.cmdPrzełóż2)
		Me.fraKarty.Controls.Add(Me.cmdPrzełóż3)
		Me.fraKarty.Controls.Add(Me.cmdZłóż)
		Me.fraKarty.Controls.Add(Me.cmdMieszaj)
		Me.fraKarty.Controls.Add(Me.cmdOdwracanie)
		Me.fraKarty.Controls.Add(Me.cmdTasuj)
		Me.fraKarty.Controls.Add(Me.chkWspak)
		Me.fraKarty.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.fraKarty.ForeColor = System.Drawing.Color.White
		Me.fraKarty.Location = New System.Drawing.Point(12, 254)
		Me.fraKarty.Name = "fraKarty"
		Me.fraKarty.Size = New System.Drawing.Size(955, 207)
		Me.fraKarty.TabIndex = 107
		Me.fraKarty.TabStop = False
		Me.fraKarty.Text = "Tasowanie i Przekładanie Kart"
		'
		'panKarty
		'
		Me.panKarty.BackColor = System.Drawing.Color.Transparent
		Me.panKarty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.panKarty.Controls.Add(Me.imgTasuj77)
		Me.panKarty.Controls.Add(Me.imgTasuj76)
		Me.panKarty.Controls.Add(Me.imgTasuj75)
		Me.panKarty.Controls.Add(Me.imgTasuj74)
		Me.panKarty.Controls.Add(Me.imgTasuj73)
		Me.panKarty.Controls.Add(Me.imgTasuj72)
		Me.panKarty.Controls.Add(Me.imgTasuj71)
		Me.panKarty.Controls.Add(Me.imgTasuj70)
		Me.panKarty.Controls.Add(Me.imgTasuj12)
		Me.panKarty.Controls.Add(Me.imgTasuj13)
		Me.panKarty.Controls.Add(Me.imgTasuj14)
		Me.panKarty.Controls.Add(Me.imgTasuj15)
		Me.panKarty.Controls.Add(Me.imgTasuj16)
		Me.panKarty.Controls.Add(Me.imgTasuj17)
		Me.panKarty.Controls.Add(Me.imgTasuj18)
		Me.panKarty.Controls.Add(Me.imgTasuj19)
		Me.panKarty.Controls.Add(Me.imgTasuj20)
		Me.panKarty.Controls.Add(Me.imgTasuj21)
		Me.panKarty.Controls.Add(Me.imgTasuj22)
		Me.panKarty.Controls.Add(Me.imgTasuj23)
		Me.panKarty.Controls.Add(Me.imgTasuj24)
		Me.panKarty.Controls.Add(Me.imgTasuj25)
		Me.panKarty.Controls.Add(Me.imgTasuj26)
		Me.panKarty.Controls.Add(Me.imgTasuj27)
		Me.panKarty.Controls.Add(Me.imgTasuj28)
		Me.panKarty.Controls.Add(Me.imgTasuj29)
		Me.panKarty.Controls.Add(Me.imgTasuj30)
		Me.panKarty.Controls.Add(Me.imgTasuj31)
		Me.panKarty.Controls.Add(Me.imgTasuj32)
		Me.panKarty.Controls.Add(Me.imgTasuj33)
		Me.panKarty.Controls.Add(Me.imgTasuj34)
		Me.panKarty.Controls.Add(Me.imgTasuj35)
		Me.panKarty.Controls.Add(Me.imgTasuj36)
		Me.panKarty.Controls.Add(Me.imgTasuj37)
		Me.panKarty.Controls.Add(Me.imgTasuj38)
		Me.panKarty.Controls.Add(Me.imgTasuj39)
		Me.panKarty.Controls.Add(Me.imgTasuj40)
		Me.panKarty.Controls.Add(Me.imgTasuj41)
		Me.panKarty.Controls.Add(Me.imgTasuj42)
		Me.panKarty.Controls.Add(Me.imgTasuj43)
		Me.panKarty.Controls.Add(Me.imgTasuj44)
		Me.panKarty.Controls.Add(Me.imgTasuj45)
		Me.panKarty.Controls.Add(Me.imgTasuj46)
		Me.panKarty.Controls.Add(Me.imgTasuj47)
		Me.panKarty.Controls.Add(Me.imgTasuj48)
		Me.panKarty.Controls.Add(Me.imgTasuj49)
		Me.panKarty.Controls.Add(Me.imgTasuj50)
		Me.panKarty.Controls.Add(Me.imgTasuj51)
		Me.panKarty.Controls.Add(Me.imgTasuj52)
		Me.panKarty.Controls.Add(Me.imgTasuj53)
		Me.panKarty.Controls.Add(Me.imgTasuj54)
		Me.panKarty.Controls.Add(Me.imgTasuj55)
		Me.panKarty.Controls.Add(Me.imgTasuj56)
		Me.panKarty.Controls.Add(Me.imgTasuj57)
		Me.panKarty.Controls.Add(Me.imgTasuj58)
		Me.panKarty.Controls.Add(Me.imgTasuj59)
		Me.panKarty.Controls.Add(Me.imgtasuj60)
		Me.panKarty.Controls.Add(Me.imgTasuj61)
		Me.panKarty.Controls.Add(Me.imgTasuj62)
		Me.panKarty.Controls.Add(Me.imgTasuj63)
		Me.panKarty.Controls.Add(Me.imgTasuj64)
		Me.panKarty.Controls.Add(Me.imgTasuj65)
		Me.panKarty.Controls.Add(Me.imgTasuj66)
		Me.panKarty.Controls.Add(Me.imgTasuj67)
		Me.panKarty.Controls.Add(Me.imgTasuj68)
		Me.panKarty.Controls.Add(Me.imgTasuj69)
		Me.panKarty.Controls.Add(Me.imgTasuj5)
		Me.panKarty.Controls.Add(Me.imgTasuj6)
		Me.panKarty.Controls.Add(Me.imgTasuj7)
		Me.panKarty.Controls.Add(Me.imgTasuj8)
		Me.panKarty.Controls.Add(Me.imgTasuj9)
		Me.panKarty.Controls.Add(Me.imgTasuj10)
		Me.panKarty.Controls.Add(Me.imgTasuj11)
		Me.panKarty.Controls.Add(Me.imgTasuj3)
		Me.panKarty.Controls.Add(Me.imgTasuj0)
		Me.panKarty.Controls.Add(Me.imgTasuj1)
		Me.panKarty.Controls.Add(Me.imgTasuj2)
		Me.panKarty.Controls.Add(Me.imgTasuj4)
		Me.panKarty.Location = New System.Drawing.Point(20, 23)
		Me.panKarty.Name = "panKarty"
		Me.panKarty.Size = New System.Drawing.Size(677, 175)
		Me.panKarty.TabIndex = 191
		'
		'imgTasuj77
		'
		Me.imgTasuj77.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj77.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj77.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj77.Name = "imgTasuj77"
		Me.imgTasuj77.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj77.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj77.TabIndex = 191
		Me.imgTasuj77.TabStop = False
		Me.imgTasuj77.Visible = False
		'
		'imgTasuj76
		'
		Me.imgTasuj76.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj76.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj76.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj76.Name = "imgTasuj76"
		Me.imgTasuj76.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj76.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj76.TabIndex = 189
		Me.imgTasuj76.TabStop = False
		Me.imgTasuj76.Visible = False
		'
		'imgTasuj75
		'
		Me.imgTasuj75.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj75.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj75.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj75.Name = "imgTasuj75"
		Me.imgTasuj75.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj75.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj75.TabIndex = 188
		Me.imgTasuj75.TabStop = False
		Me.imgTasuj75.Visible = False
		'
		'imgTasuj74
		'
		Me.imgTasuj74.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj74.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj74.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj74.Name = "imgTasuj74"
		Me.imgTasuj74.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj74.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj74.TabIndex = 187
		Me.imgTasuj74.TabStop = False
		Me.imgTasuj74.Visible = False
		'
		'imgTasuj73
		'
		Me.imgTasuj73.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj73.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj73.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj73.Name = "imgTasuj73"
		Me.imgTasuj73.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj73.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj73.TabIndex = 186
		Me.imgTasuj73.TabStop = False
		Me.imgTasuj73.Visible = False
		'
		'imgTasuj72
		'
		Me.imgTasuj72.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj72.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj72.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj72.Name = "imgTasuj72"
		Me.imgTasuj72.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj72.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj72.TabIndex = 185
		Me.imgTasuj72.TabStop = False
		Me.imgTasuj72.Visible = False
		'
		'imgTasuj71
		'
		Me.imgTasuj71.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj71.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj71.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj71.Name = "imgTasuj71"
		Me.imgTasuj71.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj71.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj71.TabIndex = 184
		Me.imgTasuj71.TabStop = False
		Me.imgTasuj71.Visible = False
		'
		'imgTasuj70
		'
		Me.imgTasuj70.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj70.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj70.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj70.Name = "imgTasuj70"
		Me.imgTasuj70.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj70.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj70.TabIndex = 183
		Me.imgTasuj70.TabStop = False
		Me.imgTasuj70.Visible = False
		'
		'imgTasuj12
		'
		Me.imgTasuj12.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj12.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj12.Name = "imgTasuj12"
		Me.imgTasuj12.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj12.TabIndex = 125
		Me.imgTasuj12.TabStop = False
		Me.imgTasuj12.Visible = False
		'
		'imgTasuj13
		'
		Me.imgTasuj13.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj13.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj13.Name = "imgTasuj13"
		Me.imgTasuj13.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj13.TabIndex = 126
		Me.imgTasuj13.TabStop = False
		Me.imgTasuj13.Visible = False
		'
		'imgTasuj14
		'
		Me.imgTasuj14.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj14.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj14.Name = "imgTasuj14"
		Me.imgTasuj14.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj14.TabIndex = 127
		Me.imgTasuj14.TabStop = False
		Me.imgTasuj14.Visible = False
		'
		'imgTasuj15
		'
		Me.imgTasuj15.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj15.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj15.Name = "imgTasuj15"
		Me.imgTasuj15.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj15.TabIndex = 128
		Me.imgTasuj15.TabStop = False
		Me.imgTasuj15.Visible = False
		'
		'imgTasuj16
		'
		Me.imgTasuj16.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj16.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj16.Name = "imgTasuj16"
		Me.imgTasuj16.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj16.TabIndex = 129
		Me.imgTasuj16.TabStop = False
		Me.imgTasuj16.Visible = False
		'
		'imgTasuj17
		'
		Me.imgTasuj17.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj17.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj17.Name = "imgTasuj17"
		Me.imgTasuj17.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj17.TabIndex = 130
		Me.imgTasuj17.TabStop = False
		Me.imgTasuj17.Visible = False
		'
		'imgTasuj18
		'
		Me.imgTasuj18.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj18.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj18.Name = "imgTasuj18"
		Me.imgTasuj18.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj18.TabIndex = 131
		Me.imgTasuj18.TabStop = False
		Me.imgTasuj18.Visible = False
		'
		'imgTasuj19
		'
		Me.imgTasuj19.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj19.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj19.Name = "imgTasuj19"
		Me.imgTasuj19.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj19.TabIndex = 132
		Me.imgTasuj19.TabStop = False
		Me.imgTasuj19.Visible = False
		'
		'imgTasuj20
		'
		Me.imgTasuj20.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj20.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj20.Name = "imgTasuj20"
		Me.imgTasuj20.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj20.TabIndex = 133
		Me.imgTasuj20.TabStop = False
		Me.imgTasuj20.Visible = False
		'
		'imgTasuj21
		'
		Me.imgTasuj21.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj21.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj21.Name = "imgTasuj21"
		Me.imgTasuj21.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj21.TabIndex = 134
		Me.imgTasuj21.TabStop = False
		Me.imgTasuj21.Visible = False
		'
		'imgTasuj22
		'
		Me.imgTasuj22.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj22.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj22.Name = "imgTasuj22"
		Me.imgTasuj22.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj22.TabIndex = 135
		Me.imgTasuj22.TabStop = False
		Me.imgTasuj22.Visible = False
		'
		'imgTasuj23
		'
		Me.imgTasuj23.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj23.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj23.Name = "imgTasuj23"
		Me.imgTasuj23.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj23.TabIndex = 136
		Me.imgTasuj23.TabStop = False
		Me.imgTasuj23.Visible = False
		'
		'imgTasuj24
		'
		Me.imgTasuj24.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj24.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj24.Name = "imgTasuj24"
		Me.imgTasuj24.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj24.TabIndex = 137
		Me.imgTasuj24.TabStop = False
		Me.imgTasuj24.Visible = False
		'
		'imgTasuj25
		'
		Me.imgTasuj25.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj25.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj25.Name = "imgTasuj25"
		Me.imgTasuj25.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj25.TabIndex = 138
		Me.imgTasuj25.TabStop = False
		Me.imgTasuj25.Visible = False
		'
		'imgTasuj26
		'
		Me.imgTasuj26.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj26.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj26.Name = "imgTasuj26"
		Me.imgTasuj26.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj26.TabIndex = 139
		Me.imgTasuj26.TabStop = False
		Me.imgTasuj26.Visible = False
		'
		'imgTasuj27
		'
		Me.imgTasuj27.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj27.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj27.Name = "imgTasuj27"
		Me.imgTasuj27.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj27.TabIndex = 140
		Me.imgTasuj27.TabStop = False
		Me.imgTasuj27.Visible = False
		'
		'imgTasuj28
		'
		Me.imgTasuj28.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj28.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj28.Name = "imgTasuj28"
		Me.imgTasuj28.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj28.TabIndex = 141
		Me.imgTasuj28.TabStop = False
		Me.imgTasuj28.Visible = False
		'
		'imgTasuj29
		'
		Me.imgTasuj29.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj29.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj29.Name = "imgTasuj29"
		Me.imgTasuj29.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj29.TabIndex = 142
		Me.imgTasuj29.TabStop = False
		Me.imgTasuj29.Visible = False
		'
		'imgTasuj30
		'
		Me.imgTasuj30.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj30.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj30.Name = "imgTasuj30"
		Me.imgTasuj30.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj30.TabIndex = 143
		Me.imgTasuj30.TabStop = False
		Me.imgTasuj30.Visible = False
		'
		'imgTasuj31
		'
		Me.imgTasuj31.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj31.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj31.Name = "imgTasuj31"
		Me.imgTasuj31.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj31.TabIndex = 144
		Me.imgTasuj31.TabStop = False
		Me.imgTasuj31.Visible = False
		'
		'imgTasuj32
		'
		Me.imgTasuj32.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj32.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj32.Name = "imgTasuj32"
		Me.imgTasuj32.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj32.TabIndex = 145
		Me.imgTasuj32.TabStop = False
		Me.imgTasuj32.Visible = False
		'
		'imgTasuj33
		'
		Me.imgTasuj33.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj33.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj33.Name = "imgTasuj33"
		Me.imgTasuj33.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj33.TabIndex = 146
		Me.imgTasuj33.TabStop = False
		Me.imgTasuj33.Visible = False
		'
		'imgTasuj34
		'
		Me.imgTasuj34.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj34.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj34.Name = "imgTasuj34"
		Me.imgTasuj34.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj34.TabIndex = 147
		Me.imgTasuj34.TabStop = False
		Me.imgTasuj34.Visible = False
		'
		'imgTasuj35
		'
		Me.imgTasuj35.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj35.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj35.Name = "imgTasuj35"
		Me.imgTasuj35.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj35.TabIndex = 148
		Me.imgTasuj35.TabStop = False
		Me.imgTasuj35.Visible = False
		'
		'imgTasuj36
		'
		Me.imgTasuj36.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj36.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj36.Name = "imgTasuj36"
		Me.imgTasuj36.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj36.TabIndex = 149
		Me.imgTasuj36.TabStop = False
		Me.imgTasuj36.Visible = False
		'
		'imgTasuj37
		'
		Me.imgTasuj37.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj37.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj37.Name = "imgTasuj37"
		Me.imgTasuj37.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj37.TabIndex = 150
		Me.imgTasuj37.TabStop = False
		Me.imgTasuj37.Visible = False
		'
		'imgTasuj38
		'
		Me.imgTasuj38.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj38.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj38.Name = "imgTasuj38"
		Me.imgTasuj38.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj38.TabIndex = 151
		Me.imgTasuj38.TabStop = False
		Me.imgTasuj38.Visible = False
		'
		'imgTasuj39
		'
		Me.imgTasuj39.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj39.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj39.Name = "imgTasuj39"
		Me.imgTasuj39.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj39.TabIndex = 152
		Me.imgTasuj39.TabStop = False
		Me.imgTasuj39.Visible = False
		'
		'imgTasuj40
		'
		Me.imgTasuj40.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj40.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj40.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj40.Name = "imgTasuj40"
		Me.imgTasuj40.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj40.TabIndex = 153
		Me.imgTasuj40.TabStop = False
		Me.imgTasuj40.Visible = False
		'
		'imgTasuj41
		'
		Me.imgTasuj41.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj41.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj41.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj41.Name = "imgTasuj41"
		Me.imgTasuj41.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj41.TabIndex = 154
		Me.imgTasuj41.TabStop = False
		Me.imgTasuj41.Visible = False
		'
		'imgTasuj42
		'
		Me.imgTasuj42.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj42.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj42.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj42.Name = "imgTasuj42"
		Me.imgTasuj42.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj42.TabIndex = 155
		Me.imgTasuj42.TabStop = False
		Me.imgTasuj42.Visible = False
		'
		'imgTasuj43
		'
		Me.imgTasuj43.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj43.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj43.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj43.Name = "imgTasuj43"
		Me.imgTasuj43.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj43.TabIndex = 156
		Me.imgTasuj43.TabStop = False
		Me.imgTasuj43.Visible = False
		'
		'imgTasuj44
		'
		Me.imgTasuj44.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj44.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj44.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj44.Name = "imgTasuj44"
		Me.imgTasuj44.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj44.TabIndex = 157
		Me.imgTasuj44.TabStop = False
		Me.imgTasuj44.Visible = False
		'
		'imgTasuj45
		'
		Me.imgTasuj45.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj45.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj45.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj45.Name = "imgTasuj45"
		Me.imgTasuj45.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj45.TabIndex = 158
		Me.imgTasuj45.TabStop = False
		Me.imgTasuj45.Visible = False
		'
		'imgTasuj46
		'
		Me.imgTasuj46.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj46.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj46.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj46.Name = "imgTasuj46"
		Me.imgTasuj46.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj46.TabIndex = 159
		Me.imgTasuj46.TabStop = False
		Me.imgTasuj46.Visible = False
		'
		'imgTasuj47
		'
		Me.imgTasuj47.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj47.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj47.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj47.Name = "imgTasuj47"
		Me.imgTasuj47.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj47.TabIndex = 160
		Me.imgTasuj47.TabStop = False
		Me.imgTasuj47.Visible = False
		'
		'imgTasuj48
		'
		Me.imgTasuj48.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj48.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj48.Name = "imgTasuj48"
		Me.imgTasuj48.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj48.TabIndex = 161
		Me.imgTasuj48.TabStop = False
		Me.imgTasuj48.Visible = False
		'
		'imgTasuj49
		'
		Me.imgTasuj49.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj49.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj49.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj49.Name = "imgTasuj49"
		Me.imgTasuj49.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj49.TabIndex = 162
		Me.imgTasuj49.TabStop = False
		Me.imgTasuj49.Visible = False
		'
		'imgTasuj50
		'
		Me.imgTasuj50.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj50.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj50.Name = "imgTasuj50"
		Me.imgTasuj50.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj50.TabIndex = 163
		Me.imgTasuj50.TabStop = False
		Me.imgTasuj50.Visible = False
		'
		'imgTasuj51
		'
		Me.imgTasuj51.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj51.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj51.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj51.Name = "imgTasuj51"
		Me.imgTasuj51.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj51.TabIndex = 164
		Me.imgTasuj51.TabStop = False
		Me.imgTasuj51.Visible = False
		'
		'imgTasuj52
		'
		Me.imgTasuj52.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj52.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj52.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj52.Name = "imgTasuj52"
		Me.imgTasuj52.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj52.TabIndex = 165
		Me.imgTasuj52.TabStop = False
		Me.imgTasuj52.Visible = False
		'
		'imgTasuj53
		'
		Me.imgTasuj53.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj53.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj53.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj53.Name = "imgTasuj53"
		Me.imgTasuj53.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj53.TabIndex = 166
		Me.imgTasuj53.TabStop = False
		Me.imgTasuj53.Visible = False
		'
		'imgTasuj54
		'
		Me.imgTasuj54.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj54.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj54.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj54.Name = "imgTasuj54"
		Me.imgTasuj54.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj54.TabIndex = 167
		Me.imgTasuj54.TabStop = False
		Me.imgTasuj54.Visible = False
		'
		'imgTasuj55
		'
		Me.imgTasuj55.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj55.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj55.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj55.Name = "imgTasuj55"
		Me.imgTasuj55.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj55.TabIndex = 168
		Me.imgTasuj55.TabStop = False
		Me.imgTasuj55.Visible = False
		'
		'imgTasuj56
		'
		Me.imgTasuj56.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj56.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj56.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj56.Name = "imgTasuj56"
		Me.imgTasuj56.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj56.TabIndex = 169
		Me.imgTasuj56.TabStop = False
		Me.imgTasuj56.Visible = False
		'
		'imgTasuj57
		'
		Me.imgTasuj57.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj57.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj57.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj57.Name = "imgTasuj57"
		Me.imgTasuj57.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj57.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj57.TabIndex = 170
		Me.imgTasuj57.TabStop = False
		Me.imgTasuj57.Visible = False
		'
		'imgTasuj58
		'
		Me.imgTasuj58.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj58.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj58.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj58.Name = "imgTasuj58"
		Me.imgTasuj58.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj58.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj58.TabIndex = 171
		Me.imgTasuj58.TabStop = False
		Me.imgTasuj58.Visible = False
		'
		'imgTasuj59
		'
		Me.imgTasuj59.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj59.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj59.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj59.Name = "imgTasuj59"
		Me.imgTasuj59.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj59.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj59.TabIndex = 172
		Me.imgTasuj59.TabStop = False
		Me.imgTasuj59.Visible = False
		'
		'imgtasuj60
		'
		Me.imgtasuj60.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgtasuj60.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgtasuj60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgtasuj60.Location = New System.Drawing.Point(0, 0)
		Me.imgtasuj60.Name = "imgtasuj60"
		Me.imgtasuj60.Size = New System.Drawing.Size(100, 175)
		Me.imgtasuj60.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgtasuj60.TabIndex = 173
		Me.imgtasuj60.TabStop = False
		Me.imgtasuj60.Visible = False
		'
		'imgTasuj61
		'
		Me.imgTasuj61.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj61.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj61.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj61.Name = "imgTasuj61"
		Me.imgTasuj61.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj61.TabIndex = 174
		Me.imgTasuj61.TabStop = False
		Me.imgTasuj61.Visible = False
		'
		'imgTasuj62
		'
		Me.imgTasuj62.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj62.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj62.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj62.Name = "imgTasuj62"
		Me.imgTasuj62.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj62.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj62.TabIndex = 175
		Me.imgTasuj62.TabStop = False
		Me.imgTasuj62.Visible = False
		'
		'imgTasuj63
		'
		Me.imgTasuj63.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj63.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj63.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj63.Name = "imgTasuj63"
		Me.imgTasuj63.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj63.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj63.TabIndex = 176
		Me.imgTasuj63.TabStop = False
		Me.imgTasuj63.Visible = False
		'
		'imgTasuj64
		'
		Me.imgTasuj64.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj64.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj64.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj64.Name = "imgTasuj64"
		Me.imgTasuj64.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj64.TabIndex = 177
		Me.imgTasuj64.TabStop = False
		Me.imgTasuj64.Visible = False
		'
		'imgTasuj65
		'
		Me.imgTasuj65.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj65.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj65.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj65.Name = "imgTasuj65"
		Me.imgTasuj65.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj65.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj65.TabIndex = 178
		Me.imgTasuj65.TabStop = False
		Me.imgTasuj65.Visible = False
		'
		'imgTasuj66
		'
		Me.imgTasuj66.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj66.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj66.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj66.Name = "imgTasuj66"
		Me.imgTasuj66.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj66.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj66.TabIndex = 179
		Me.imgTasuj66.TabStop = False
		Me.imgTasuj66.Visible = False
		'
		'imgTasuj67
		'
		Me.imgTasuj67.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj67.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj67.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj67.Name = "imgTasuj67"
		Me.imgTasuj67.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj67.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj67.TabIndex = 180
		Me.imgTasuj67.TabStop = False
		Me.imgTasuj67.Visible = False
		'
		'imgTasuj68
		'
		Me.imgTasuj68.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj68.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj68.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj68.Name = "imgTasuj68"
		Me.imgTasuj68.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj68.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj68.TabIndex = 181
		Me.imgTasuj68.TabStop = False
		Me.imgTasuj68.Visible = False
		'
		'imgTasuj69
		'
		Me.imgTasuj69.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj69.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj69.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj69.Name = "imgTasuj69"
		Me.imgTasuj69.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj69.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj69.TabIndex = 182
		Me.imgTasuj69.TabStop = False
		Me.imgTasuj69.Visible = False
		'
		'imgTasuj5
		'
		Me.imgTasuj5.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj5.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj5.Name = "imgTasuj5"
		Me.imgTasuj5.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj5.TabIndex = 118
		Me.imgTasuj5.TabStop = False
		Me.imgTasuj5.Visible = False
		'
		'imgTasuj6
		'
		Me.imgTasuj6.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj6.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj6.Name = "imgTasuj6"
		Me.imgTasuj6.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj6.TabIndex = 119
		Me.imgTasuj6.TabStop = False
		Me.imgTasuj6.Visible = False
		'
		'imgTasuj7
		'
		Me.imgTasuj7.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj7.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj7.Name = "imgTasuj7"
		Me.imgTasuj7.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj7.TabIndex = 120
		Me.imgTasuj7.TabStop = False
		Me.imgTasuj7.Visible = False
		'
		'imgTasuj8
		'
		Me.imgTasuj8.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj8.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj8.Name = "imgTasuj8"
		Me.imgTasuj8.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj8.TabIndex = 121
		Me.imgTasuj8.TabStop = False
		Me.imgTasuj8.Visible = False
		'
		'imgTasuj9
		'
		Me.imgTasuj9.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj9.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj9.Name = "imgTasuj9"
		Me.imgTasuj9.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj9.TabIndex = 122
		Me.imgTasuj9.TabStop = False
		Me.imgTasuj9.Visible = False
		'
		'imgTasuj10
		'
		Me.imgTasuj10.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj10.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj10.Name = "imgTasuj10"
		Me.imgTasuj10.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj10.TabIndex = 123
		Me.imgTasuj10.TabStop = False
		Me.imgTasuj10.Visible = False
		'
		'imgTasuj11
		'
		Me.imgTasuj11.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj11.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj11.Name = "imgTasuj11"
		Me.imgTasuj11.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj11.TabIndex = 124
		Me.imgTasuj11.TabStop = False
		Me.imgTasuj11.Visible = False
		'
		'imgTasuj3
		'
		Me.imgTasuj3.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj3.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj3.Name = "imgTasuj3"
		Me.imgTasuj3.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj3.TabIndex = 116
		Me.imgTasuj3.TabStop = False
		Me.imgTasuj3.Visible = False
		'
		'imgTasuj0
		'
		Me.imgTasuj0.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj0.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj0.Name = "imgTasuj0"
		Me.imgTasuj0.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj0.TabIndex = 190
		Me.imgTasuj0.TabStop = False
		Me.imgTasuj0.Visible = False
		'
		'imgTasuj1
		'
		Me.imgTasuj1.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj1.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj1.Name = "imgTasuj1"
		Me.imgTasuj1.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj1.TabIndex = 114
		Me.imgTasuj1.TabStop = False
		Me.imgTasuj1.Visible = False
		'
		'imgTasuj2
		'
		Me.imgTasuj2.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj2.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj2.Name = "imgTasuj2"
		Me.imgTasuj2.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj2.TabIndex = 115
		Me.imgTasuj2.TabStop = False
		Me.imgTasuj2.Visible = False
		'
		'imgTasuj4
		'
		Me.imgTasuj4.BackgroundImage = My.Resources.Resources.REWERS
		Me.imgTasuj4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.imgTasuj4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgTasuj4.Location = New System.Drawing.Point(0, 0)
		Me.imgTasuj4.Name = "imgTasuj4"
		Me.imgTasuj4.Size = New System.Drawing.Size(100, 175)
		Me.imgTasuj4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTasuj4.TabIndex = 117
		Me.imgTasuj4.TabStop = False
		Me.imgTasuj4.Visible = False
		'
		'cmdPrzełóż2
		'
		Me.cmdPrzełóż2.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrzełóż2.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPrzełóż2.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdPrzełóż2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdPrzełóż2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrzełóż2.Location = New System.Drawing.Point(832, 49)
		Me.cmdPrzełóż2.Name = "cmdPrzełóż2"
		Me.cmdPrzełóż2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPrzełóż2.Size = New System.Drawing.Size(111, 46)
		Me.cmdPrzełóż2.TabIndex = 113
		Me.cmdPrzełóż2.Text = "Przełóż na 2 kupki"
		Me.cmdPrzełóż2.UseVisualStyleBackColor = False
		'
		'cmdPrzełóż3
		'
		Me.cmdPrzełóż3.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrzełóż3.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPrzełóż3.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdPrzełóż3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdPrzełóż3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrzełóż3.Location = New System.Drawing.Point(832, 100)
		Me.cmdPrzełóż3.Name = "cmdPrzełóż3"
		Me.cmdPrzełóż3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPrzełóż3.Size = New System.Drawing.Size(111, 46)
		Me.cmdPrzełóż3.TabIndex = 112
		Me.cmdPrzełóż3.Text = "Przełóż na 3 kupki"
		Me.cmdPrzełóż3.UseVisualStyleBackColor = False
		'
		'cmdZłóż
		'
		Me.cmdZłóż.BackColor = System.Drawing.SystemColors.Control
		Me.cmdZłóż.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdZłóż.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdZłóż.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdZłóż.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdZłóż.Location = New System.Drawing.Point(832, 151)
		Me.cmdZłóż.Name = "cmdZłóż"
		Me.cmdZłóż.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdZłóż.Size = New System.Drawing.Size(111, 46)
		Me.cmdZłóż.TabIndex = 111
		Me.cmdZłóż.Text = "Złóż Karty"
		Me.cmdZłóż.UseVisualStyleBackColor = False
		'
		'cmdMieszaj
		'
		Me.cmdMieszaj.BackColor = System.Drawing.SystemColors.Control
		Me.cmdMieszaj.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdMieszaj.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdMieszaj.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdMieszaj.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdMieszaj.Location = New System.Drawing.Point(715, 151)
		Me.cmdMieszaj.Name = "cmdMieszaj"
		Me.cmdMieszaj.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdMieszaj.Size = New System.Drawing.Size(111, 46)
		Me.cmdMieszaj.TabIndex = 110
		Me.cmdMieszaj.Text = "Mieszaj Karty"
		Me.cmdMieszaj.UseVisualStyleBackColor = False
		'
		'cmdOdwracanie
		'
		Me.cmdOdwracanie.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOdwracanie.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOdwracanie.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdOdwracanie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdOdwracanie.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOdwracanie.Location = New System.Drawing.Point(715, 100)
		Me.cmdOdwracanie.Name = "cmdOdwracanie"
		Me.cmdOdwracanie.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOdwracanie.Size = New System.Drawing.Size(111, 46)
		Me.cmdOdwracanie.TabIndex = 109
		Me.cmdOdwracanie.Text = "Odwróć Karty"
		Me.cmdOdwracanie.UseVisualStyleBackColor = False
		'
		'cmdTasuj
		'
		Me.cmdTasuj.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTasuj.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdTasuj.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdTasuj.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdTasuj.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTasuj.Location = New System.Drawing.Point(715, 49)
		Me.cmdTasuj.Name = "cmdTasuj"
		Me.cmdTasuj.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdTasuj.Size = New System.Drawing.Size(111, 46)
		Me.cmdTasuj.TabIndex = 108
		Me.cmdTasuj.Text = "Tasuj Karty"
		Me.cmdTasuj.UseVisualStyleBackColor = False
		'
		'chkWspak
		'
		Me.chkWspak.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.chkWspak.Location = New System.Drawing.Point(715, 17)
		Me.chkWspak.Name = "chkWspak"
		Me.chkWspak.Size = New System.Drawing.Size(228, 26)
		Me.chkWspak.TabIndex = 107
		Me.chkWspak.Text = "Uwzglednij odwrócenie kart"
		Me.chkWspak.UseVisualStyleBackColor = True
		'
		'fraRozkład
		'
		Me.fraRozkład.BackColor = System.Drawing.Color.Transparent
		Me.fraRozkład.Controls.Add(Me.cboSzukaj)
		Me.fraRozkład.Controls.Add(Me.lblSzukaj)
		Me.fraRozkład.Controls.Add(Me.cboUkład)
		Me.fraRozkład.Controls.Add(Me.lblUklad)
		Me.fraRozkład.Controls.Add(Me.cboRozkład)
		Me.fraRozkład.Controls.Add(Me.lblRozkład)
		Me.fraRozkład.Controls.Add(Me.txtPytanie)
		Me.fraRozkład.Controls.Add(Me.lblPytanie)
		Me.fraRozkład.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.fraRozkład.ForeColor = System.Drawing.Color.White
		Me.fraRozkład.Location = New System.Drawing.Point(12, 461)
		Me.fraRozkład.Name = "fraRozkład"
		Me.fraRozkład.Size = New System.Drawing.Size(826, 131)
		Me.fraRozkład.TabIndex = 108
		Me.fraRozkład.TabStop = False
		Me.fraRozkład.Text = "Wybór Rozkładu Kart"
		'
		'cboSzukaj
		'
		Me.cboSzukaj.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cboSzukaj.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cboSzukaj.FormattingEnabled = True
		Me.cboSzukaj.Location = New System.Drawing.Point(131, 96)
		Me.cboSzukaj.Name = "cboSzukaj"
		Me.cboSzukaj.Size = New System.Drawing.Size(685, 26)
		Me.cboSzukaj.Sorted = True
		Me.cboSzukaj.TabIndex = 134
		Me.cboSzukaj.Text = " Alfabetyczny spis układów kart Tarota"
		'
		'lblSzukaj
		'
		Me.lblSzukaj.AutoSize = True
		Me.lblSzukaj.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblSzukaj.ForeColor = System.Drawing.Color.White
		Me.lblSzukaj.Location = New System.Drawing.Point(16, 99)
		Me.lblSzukaj.Name = "lblSzukaj"
		Me.lblSzukaj.Size = New System.Drawing.Size(103, 18)
		Me.lblSzukaj.TabIndex = 133
		Me.lblSzukaj.Text = "Szukaj układu"
		'
		'cboUkład
		'
		Me.cboUkład.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cboUkład.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cboUkład.FormattingEnabled = True
		Me.cboUkład.Location = New System.Drawing.Point(508, 59)
		Me.cboUkład.Name = "cboUkład"
		Me.cboUkład.Size = New System.Drawing.Size(307, 26)
		Me.cboUkład.TabIndex = 132
		'
		'lblUklad
		'
		Me.lblUklad.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblUklad.ForeColor = System.Drawing.Color.White
		Me.lblUklad.Location = New System.Drawing.Point(421, 51)
		Me.lblUklad.Name = "lblUklad"
		Me.lblUklad.Size = New System.Drawing.Size(81, 42)
		Me.lblUklad.TabIndex = 131
		Me.lblUklad.Text = "Wybrany rozkład"
		'
		'cboRozkład
		'
		Me.cboRozkład.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cboRozkład.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cboRozkład.FormattingEnabled = True
		Me.cboRozkład.Items.AddRange(New Object() {"Talia Tarota [ 0]", "Rozkłady ogólne [ 1]", "Dowolny problem [ 2]", "Uczucia [ 3]", "Praca [ 4]", "Pieniądze [ 5]", "Zdrowie [ 6]", "Podróże [ 7]", "Sprawy rodzinne [ 8]", "Wykształcenie [ 9]", "Analiza osobowości i autoanaliza [10]", "Psychomanipulacje [11]", "Stosunki międzyludzkie [12]", "Rozkłady karmiczne [13]", "Rozkłady astrologiczne [14]", "Rozkłady różne [15]", "Wrózby  [16]", "Rozkłady projektowane [17]"})
		Me.cboRozkład.Location = New System.Drawing.Point(131, 59)
		Me.cboRozkład.Name = "cboRozkład"
		Me.cboRozkład.Size = New System.Drawing.Size(280, 26)
		Me.cboRozkład.TabIndex = 130
		'
		'lblRozkład
		'
		Me.lblRozkład.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblRozkład.ForeColor = System.Drawing.Color.White
		Me.lblRozkład.Location = New System.Drawing.Point(16, 51)
		Me.lblRozkład.Name = "lblRozkład"
		Me.lblRozkład.Size = New System.Drawing.Size(97, 42)
		Me.lblRozkład.TabIndex = 116
		Me.lblRozkład.Text = "Rozkłady tematyczne"
		'
		'txtPytanie
		'
		Me.txtPytanie.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtPytanie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtPytanie.Location = New System.Drawing.Point(131, 25)
		Me.txtPytanie.MaxLength = 64
		Me.txtPytanie.Name = "txtPytanie"
		Me.txtPytanie.Size = New System.Drawing.Size(685, 26)
		Me.txtPytanie.TabIndex = 115
		'
		'lblPytanie
		'
		Me.lblPytanie.AutoSize = True
		Me.lblPytanie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblPytanie.ForeColor = System.Drawing.Color.White
		Me.lblPytanie.Location = New System.Drawing.Point(16, 28)
		Me.lblPytanie.Name = "lblPytanie"
		Me.lblPytanie.Size = New System.Drawing.Size(60, 18)
		Me.lblPytanie.TabIndex = 114
		Me.lblPytanie.Text = "Pytanie"
		'
		'txtUwagi
		'
		Me.txtUwagi.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtUwagi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.txtUwagi.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtUwagi.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtUwagi.ForeColor = System.Drawing.SystemColors.ControlText
		Me.txtUwagi.Location = New System.Drawing.Point(143, 598)
		Me.txtUwagi.Name = "txtUwagi"
		Me.txtUwagi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUwagi.Size = New System.Drawing.Size(685, 26)
		Me.txtUwagi.TabIndex = 112
		Me.txtUwagi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cmdRozkład
		'
		Me.cmdRozkład.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRozkład.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRozkład.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdRozkład.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdRozkład.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRozkład.Location = New System.Drawing.Point(856, 473)
		Me.cmdRozkład.Name = "cmdRozkład"
		Me.cmdRozkład.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRozkład.Size = New System.Drawing.Size(111, 46)
		Me.cmdRozkład.TabIndex = 113
		Me.cmdRozkład.Text = "Rozłóż Karty"
		Me.cmdRozkład.UseVisualStyleBackColor = False
		'
		'cmdExit
		'
		Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
		Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdExit.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdExit.Location = New System.Drawing.Point(856, 577)
		Me.cmdExit.Name = "cmdExit"
		Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdExit.Size = New System.Drawing.Size(111, 46)
		Me.cmdExit.TabIndex = 114
		Me.cmdExit.Text = "Zamknij"
		Me.cmdExit.UseVisualStyleBackColor = False
		'
		'cmdNowaSesja
		'
		Me.cmdNowaSesja.BackColor = System.Drawing.SystemColors.Control
		Me.cmdNowaSesja.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdNowaSesja.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdNowaSesja.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdNowaSesja.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdNowaSesja.Location = New System.Drawing.Point(833, 16)
		Me.cmdNowaSesja.Name = "cmdNowaSesja"
		Me.cmdNowaSesja.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdNowaSesja.Size = New System.Drawing.Size(134, 46)
		Me.cmdNowaSesja.TabIndex = 115
		Me.cmdNowaSesja.Text = "Nowa Sesja"
		Me.cmdNowaSesja.UseVisualStyleBackColor = False
		'
		'fraPodgląd
		'
		Me.fraPodgląd.BackColor = System.Drawing.Color.Transparent
		Me.fraPodgląd.Controls.Add(Me.txtTalia)
		Me.fraPodgląd.Controls.Add(Me.txtPrzełożenia)
		Me.fraPodgląd.Controls.Add(Me.lblPogląd)
		Me.fraPodgląd.Controls.Add(Me.lblPrzełożenia)
		Me.fraPodgląd.Controls.Add(Me.txtKupki)
		Me.fraPodgląd.Controls.Add(Me.lblKupki)
		Me.fraPodgląd.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.fraPodgląd.ForeColor = System.Drawing.Color.White
		Me.fraPodgląd.Location = New System.Drawing.Point(12, 640)
		Me.fraPodgląd.Name = "fraPodgląd"
		Me.fraPodgląd.Size = New System.Drawing.Size(766, 100)
		Me.fraPodgląd.TabIndex = 116
		Me.fraPodgląd.TabStop = False
		Me.fraPodgląd.Text = "Położenie kart w talii"
		Me.fraPodgląd.Visible = False
		'
		'txtTalia
		'
		Me.txtTalia.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtTalia.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtTalia.Location = New System.Drawing.Point(315, 21)
		Me.txtTalia.Multiline = True
		Me.txtTalia.Name = "txtTalia"
		Me.txtTalia.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtTalia.Size = New System.Drawing.Size(446, 69)
		Me.txtTalia.TabIndex = 134
		'
		'txtPrzełożenia
		'
		Me.txtPrzełożenia.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtPrzełożenia.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtPrzełożenia.Location = New System.Drawing.Point(113, 53)
		Me.txtPrzełożenia.Multiline = True
		Me.txtPrzełożenia.Name = "txtPrzełożenia"
		Me.txtPrzełożenia.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtPrzełożenia.Size = New System.Drawing.Size(188, 37)
		Me.txtPrzełożenia.TabIndex = 133
		'
		'lblPogląd
		'
		Me.lblPogląd.AutoSize = True
		Me.lblPogląd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblPogląd.ForeColor = System.Drawing.Color.White
		Me.lblPogląd.Location = New System.Drawing.Point(260, 26)
		Me.lblPogląd.Name = "lblPogląd"
		Me.lblPogląd.Size = New System.Drawing.Size(44, 19)
		Me.lblPogląd.TabIndex = 131
		Me.lblPogląd.Text = "Talia"
		'
		'lblPrzełożenia
		'
		Me.lblPrzełożenia.AutoSize = True
		Me.lblPrzełożenia.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblPrzełożenia.ForeColor = System.Drawing.Color.White
		Me.lblPrzełożenia.Location = New System.Drawing.Point(16, 62)
		Me.lblPrzełożenia.Name = "lblPrzełożenia"
		Me.lblPrzełożenia.Size = New System.Drawing.Size(92, 19)
		Me.lblPrzełożenia.TabIndex = 116
		Me.lblPrzełożenia.Text = "Przełożenia"
		'
		'txtKupki
		'
		Me.txtKupki.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtKupki.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtKupki.Location = New System.Drawing.Point(113, 26)
		Me.txtKupki.Name = "txtKupki"
		Me.txtKupki.Size = New System.Drawing.Size(111, 22)
		Me.txtKupki.TabIndex = 115
		'
		'lblKupki
		'
		Me.lblKupki.AutoSize = True
		Me.lblKupki.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblKupki.ForeColor = System.Drawing.Color.White
		Me.lblKupki.Location = New System.Drawing.Point(16, 26)
		Me.lblKupki.Name = "lblKupki"
		Me.lblKupki.Size = New System.Drawing.Size(50, 19)
		Me.lblKupki.TabIndex = 114
		Me.lblKupki.Text = "Kupki"
		'
		'lblInfo
		'
		Me.lblInfo.AutoSize = True
		Me.lblInfo.BackColor = System.Drawing.Color.Transparent
		Me.lblInfo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblInfo.ForeColor = System.Drawing.Color.White
		Me.lblInfo.Location = New System.Drawing.Point(23, 601)
		Me.lblInfo.Name = "lblInfo"
		Me.lblInfo.Size = New System.Drawing.Size(91, 18)
		Me.lblInfo.TabIndex = 119
		Me.lblInfo.Text = "Objasnienie"
		'
		'cmdWłasny
		'
		Me.cmdWłasny.BackColor = System.Drawing.SystemColors.Control
		Me.cmdWłasny.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdWłasny.Enabled = False
		Me.cmdWłasny.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdWłasny.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdWłasny.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdWłasny.Location = New System.Drawing.Point(856, 525)
		Me.cmdWłasny.Name = "cmdWłasny"
		Me.cmdWłasny.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdWłasny.Size = New System.Drawing.Size(111, 46)
		Me.cmdWłasny.TabIndex = 120
		Me.cmdWłasny.Text = "Zapisz Swój Układ Kart"
		Me.cmdWłasny.UseVisualStyleBackColor = False
		'
		'frmTarot
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.ClientSize = New System.Drawing.Size(990, 636)
		Me.Controls.Add(Me.fraPodgląd)
		Me.Controls.Add(Me.cmdWłasny)
		Me.Controls.Add(Me.lblInfo)
		Me.Controls.Add(Me.fraWybór)
		Me.Controls.Add(Me.cmdNowaSesja)
		Me.Controls.Add(Me.cmdExit)
		Me.Controls.Add(Me.cmdRozkład)
		Me.Controls.Add(Me.txtUwagi)
		Me.Controls.Add(Me.fraRozkład)
		Me.Controls.Add(Me.fraSygnifikator)
		Me.Controls.Add(Me.fraKarty)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Margin = New System.Windows.Forms.Padding(4)
		Me.Name = "frmTarot"
		Me.Text = "Tarot"
		Me.fraSygnifikator.ResumeLayout(False)
		Me.fraLosowo.ResumeLayout(False)
		Me.fraLosowo.PerformLayout()
		CType(Me.imgUkład, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgPartner, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgSygnifikator, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraWybór.ResumeLayout(False)
		Me.fraKarty.ResumeLayout(False)
		Me.panKarty.ResumeLayout(False)
		CType(Me.imgTasuj77, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj76, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj75, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj74, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj73, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj72, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj71, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj70, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj12, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj13, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj14, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj15, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj16, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj17, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj18, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj19, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj20, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj21, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj22, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj23, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj24, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj25, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj26, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj27, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj28, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj29, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj30, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj31, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj32, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj33, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj34, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj35, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj36, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj37, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj38, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj39, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj40, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj41, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj42, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj43, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj44, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj45, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj46, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj47, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj48, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj49, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj50, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj51, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj52, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj53, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj54, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj55, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj56, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj57, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj58, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj59, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgtasuj60, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj61, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj62, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj63, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj64, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj65, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj66, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj67, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj68, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj69, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj10, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj11, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTasuj4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraRozkład.ResumeLayout(False)
		Me.fraRozkład.PerformLayout()
		Me.fraPodgląd.ResumeLayout(False)
		Me.fraPodgląd.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
