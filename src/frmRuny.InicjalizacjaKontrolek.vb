Partial Public Class frmRuny
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRuny))
        Me.cmdRozloz = New System.Windows.Forms.Button()
        Me.cmdWyjscie = New System.Windows.Forms.Button()
        Me.txtUwagi = New System.Windows.Forms.Label()
        Me.txtPytanie = New System.Windows.Forms.TextBox()
        Me.cboUkłady = New System.Windows.Forms.ComboBox()
        Me.imgRuna0 = New System.Windows.Forms.PictureBox()
        Me.imgRuna1 = New System.Windows.Forms.PictureBox()
        Me.imgRuna2 = New System.Windows.Forms.PictureBox()
        Me.imgRuna3 = New System.Windows.Forms.PictureBox()
        Me.imgRuna4 = New System.Windows.Forms.PictureBox()
        Me.imgRuna5 = New System.Windows.Forms.PictureBox()
        Me.imgRuna6 = New System.Windows.Forms.PictureBox()
        Me.imgRuna7 = New System.Windows.Forms.PictureBox()
        Me.imgRuna8 = New System.Windows.Forms.PictureBox()
        Me.imgRuna9 = New System.Windows.Forms.PictureBox()
        Me.imgRuna10 = New System.Windows.Forms.PictureBox()
        Me.imgRuna11 = New System.Windows.Forms.PictureBox()
        Me.imgRuna12 = New System.Windows.Forms.PictureBox()
        Me.imgRuna13 = New System.Windows.Forms.PictureBox()
        Me.imgRuna14 = New System.Windows.Forms.PictureBox()
        Me.imgRuna15 = New System.Windows.Forms.PictureBox()
        Me.imgRuna16 = New System.Windows.Forms.PictureBox()
        Me.imgRuna17 = New System.Windows.Forms.PictureBox()
        Me.imgRuna18 = New System.Windows.Forms.PictureBox()
        Me.imgRuna19 = New System.Windows.Forms.PictureBox()
        Me.imgRuna20 = New System.Windows.Forms.PictureBox()
        Me.imgRuna21 = New System.Windows.Forms.PictureBox()
        Me.imgRuna22 = New System.Windows.Forms.PictureBox()
        Me.imgRuna23 = New System.Windows.Forms.PictureBox()
        Me.imgRuna24 = New System.Windows.Forms.PictureBox()
        Me.imgRuna25 = New System.Windows.Forms.PictureBox()
        Me.imgRuna26 = New System.Windows.Forms.PictureBox()
        Me.imgRuna27 = New System.Windows.Forms.PictureBox()
        Me.imgRuna28 = New System.Windows.Forms.PictureBox()
        Me.imgRuna29 = New System.Windows.Forms.PictureBox()
        Me.imgRuna30 = New System.Windows.Forms.PictureBox()
        Me.imgRuna31 = New System.Windows.Forms.PictureBox()
        Me.imgRuna32 = New System.Windows.Forms.PictureBox()
        Me.imgRuna33 = New System.Windows.Forms.PictureBox()
        Me.imgRuna34 = New System.Windows.Forms.PictureBox()
        Me.imgRuna35 = New System.Windows.Forms.PictureBox()
        Me.imgRuna36 = New System.Windows.Forms.PictureBox()
        Me.imgRuna37 = New System.Windows.Forms.PictureBox()
        Me.imgRuna38 = New System.Windows.Forms.PictureBox()
        Me.imgRuna39 = New System.Windows.Forms.PictureBox()
        Me.imgRuna40 = New System.Windows.Forms.PictureBox()
        Me.imgRuna41 = New System.Windows.Forms.PictureBox()
        Me.imgRuna42 = New System.Windows.Forms.PictureBox()
        Me.imgRuna43 = New System.Windows.Forms.PictureBox()
        Me.imgRuna44 = New System.Windows.Forms.PictureBox()
        Me.imgRuna45 = New System.Windows.Forms.PictureBox()
        Me.imgRuna46 = New System.Windows.Forms.PictureBox()
        Me.imgRuna47 = New System.Windows.Forms.PictureBox()
        Me.imgRuna48 = New System.Windows.Forms.PictureBox()
        Me.imgRuna49 = New System.Windows.Forms.PictureBox()
        Me.imgRuna50 = New System.Windows.Forms.PictureBox()
        Me.imgRuna51 = New System.Windows.Forms.PictureBox()
        Me.imgRuna52 = New System.Windows.Forms.PictureBox()
        Me.imgRuna53 = New System.Windows.Forms.PictureBox()
        Me.imgRuna54 = New System.Windows.Forms.PictureBox()
        Me.imgRuna55 = New System.Windows.Forms.PictureBox()
        Me.imgRuna58 = New System.Windows.Forms.PictureBox()
        Me.imgRuna56 = New System.Windows.Forms.PictureBox()
        Me.imgRuna57 = New System.Windows.Forms.PictureBox()
        Me.imgRuna59 = New System.Windows.Forms.PictureBox()
        Me.imgRuna60 = New System.Windows.Forms.PictureBox()
        Me.imgRuna61 = New System.Windows.Forms.PictureBox()
        Me.imgRuna62 = New System.Windows.Forms.PictureBox()
        Me.imgRuna63 = New System.Windows.Forms.PictureBox()
        Me.imgRuna64 = New System.Windows.Forms.PictureBox()
        Me.imgRuna65 = New System.Windows.Forms.PictureBox()
        Me.imgRuna66 = New System.Windows.Forms.PictureBox()
        Me.imgRuna67 = New System.Windows.Forms.PictureBox()
        Me.imgRuna68 = New System.Windows.Forms.PictureBox()
        Me.imgRuna69 = New System.Windows.Forms.PictureBox()
        Me.imgRuna70 = New System.Windows.Forms.PictureBox()
        Me.imgRuna71 = New System.Windows.Forms.PictureBox()
        Me.imgRuna72 = New System.Windows.Forms.PictureBox()
        Me.imgRuna73 = New System.Windows.Forms.PictureBox()
        Me.imgRuna74 = New System.Windows.Forms.PictureBox()
        Me.imgRuna75 = New System.Windows.Forms.PictureBox()
        Me.imgRuna76 = New System.Windows.Forms.PictureBox()
        Me.imgRuna77 = New System.Windows.Forms.PictureBox()
        Me.imgRuna78 = New System.Windows.Forms.PictureBox()
        Me.imgRuna79 = New System.Windows.Forms.PictureBox()
        Me.imgRuna80 = New System.Windows.Forms.PictureBox()
        Me.imgRuna81 = New System.Windows.Forms.PictureBox()
        Me.imgRuna82 = New System.Windows.Forms.PictureBox()
        Me.imgRuna83 = New System.Windows.Forms.PictureBox()
        Me.lblPytanie = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.optRozkład = New System.Windows.Forms.RadioButton()
        Me.optZapis = New System.Windows.Forms.RadioButton()
        Me.cboRozkłady = New System.Windows.Forms.ComboBox()
        Me.chkWspak = New System.Windows.Forms.CheckBox()
        Me.chkSort = New System.Windows.Forms.CheckBox()
        Me.picTlo = New System.Windows.Forms.PictureBox()
        CType(Me.imgRuna0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTlo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdRozloz
        '
        Me.cmdRozloz.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRozloz.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRozloz.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdRozloz.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdRozloz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRozloz.Location = New System.Drawing.Point(845, 18)
        Me.cmdRozloz.Name = "cmdRozloz"
        Me.cmdRozloz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRozloz.Size = New System.Drawing.Size(122, 30)
        Me.cmdRozloz.TabIndex = 170
        Me.cmdRozloz.Text = "Rozłóż Runy"
        Me.cmdRozloz.UseVisualStyleBackColor = False
        '
        'cmdWyjscie
        '
        Me.cmdWyjscie.BackColor = System.Drawing.SystemColors.Control
        Me.cmdWyjscie.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWyjscie.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdWyjscie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdWyjscie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWyjscie.Location = New System.Drawing.Point(875, 575)
        Me.cmdWyjscie.Name = "cmdWyjscie"
        Me.cmdWyjscie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWyjscie.Size = New System.Drawing.Size(92, 30)
        Me.cmdWyjscie.TabIndex = 172
        Me.cmdWyjscie.Text = "Zamknij"
        Me.cmdWyjscie.UseVisualStyleBackColor = False
        '
        'txtUwagi
        '
        Me.txtUwagi.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUwagi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtUwagi.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtUwagi.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtUwagi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtUwagi.Location = New System.Drawing.Point(113, 582)
        Me.txtUwagi.Name = "txtUwagi"
        Me.txtUwagi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUwagi.Size = New System.Drawing.Size(555, 23)
        Me.txtUwagi.TabIndex = 173
        Me.txtUwagi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPytanie
        '
        Me.txtPytanie.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPytanie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPytanie.Location = New System.Drawing.Point(89, 18)
        Me.txtPytanie.MaxLength = 64
        Me.txtPytanie.Name = "txtPytanie"
        Me.txtPytanie.Size = New System.Drawing.Size(519, 26)
        Me.txtPytanie.TabIndex = 174
        '
        'cboUkłady
        '
        Me.cboUkłady.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboUkłady.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboUkłady.FormattingEnabled = True
        Me.cboUkłady.Location = New System.Drawing.Point(623, 46)
        Me.cboUkłady.Name = "cboUkłady"
        Me.cboUkłady.Size = New System.Drawing.Size(213, 26)
        Me.cboUkłady.TabIndex = 256
        '
        'imgRuna0
        '
        Me.imgRuna0.Location = New System.Drawing.Point(21, 81)
        Me.imgRuna0.Name = "imgRuna0"
        Me.imgRuna0.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna0.TabIndex = 257
        Me.imgRuna0.TabStop = False
        Me.imgRuna0.Visible = False
        '
        'imgRuna1
        '
        Me.imgRuna1.Location = New System.Drawing.Point(89, 81)
        Me.imgRuna1.Name = "imgRuna1"
        Me.imgRuna1.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna1.TabIndex = 258
        Me.imgRuna1.TabStop = False
        Me.imgRuna1.Visible = False
        '
        'imgRuna2
        '
        Me.imgRuna2.Location = New System.Drawing.Point(157, 81)
        Me.imgRuna2.Name = "imgRuna2"
        Me.imgRuna2.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna2.TabIndex = 259
        Me.imgRuna2.TabStop = False
        Me.imgRuna2.Visible = False
        '
        'imgRuna3
        '
        Me.imgRuna3.Location = New System.Drawing.Point(225, 81)
        Me.imgRuna3.Name = "imgRuna3"
        Me.imgRuna3.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna3.TabIndex = 260
        Me.imgRuna3.TabStop = False
        Me.imgRuna3.Visible = False
        '
        'imgRuna4
        '
        Me.imgRuna4.Location = New System.Drawing.Point(293, 81)
        Me.imgRuna4.Name = "imgRuna4"
        Me.imgRuna4.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna4.TabIndex = 261
        Me.imgRuna4.TabStop = False
        Me.imgRuna4.Visible = False
        '
        'imgRuna5
        '
        Me.imgRuna5.Location = New System.Drawing.Point(361, 81)
        Me.imgRuna5.Name = "imgRuna5"
        Me.imgRuna5.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna5.TabIndex = 262
        Me.imgRuna5.TabStop = False
        Me.imgRuna5.Visible = False
        '
        'imgRuna6
        '
        Me.imgRuna6.Location = New System.Drawing.Point(429, 81)
        Me.imgRuna6.Name = "imgRuna6"
        Me.imgRuna6.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna6.TabIndex = 263
        Me.imgRuna6.TabStop = False
        Me.imgRuna6.Visible = False
        '
        'imgRuna7
        '
        Me.imgRuna7.Location = New System.Drawing.Point(497, 81)
        Me.imgRuna7.Name = "imgRuna7"
        Me.imgRuna7.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna7.TabIndex = 264
        Me.imgRuna7.TabStop = False
        Me.imgRuna7.Visible = False
        '
        'imgRuna8
        '
        Me.imgRuna8.Location = New System.Drawing.Point(565, 81)
        Me.imgRuna8.Name = "imgRuna8"
        Me.imgRuna8.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna8.TabIndex = 265
        Me.imgRuna8.TabStop = False
        Me.imgRuna8.Visible = False
        '
        'imgRuna9
        '
        Me.imgRuna9.Location = New System.Drawing.Point(633, 81)
        Me.imgRuna9.Name = "imgRuna9"
        Me.imgRuna9.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna9.TabIndex = 266
        Me.imgRuna9.TabStop = False
        Me.imgRuna9.Visible = False
        '
        'imgRuna10
        '
        Me.imgRuna10.Location = New System.Drawing.Point(701, 81)
        Me.imgRuna10.Name = "imgRuna10"
        Me.imgRuna10.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna10.TabIndex = 267
        Me.imgRuna10.TabStop = False
        Me.imgRuna10.Visible = False
        '
        'imgRuna11
        '
        Me.imgRuna11.Location = New System.Drawing.Point(769, 81)
        Me.imgRuna11.Name = "imgRuna11"
        Me.imgRuna11.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna11.TabIndex = 268
        Me.imgRuna11.TabStop = False
        Me.imgRuna11.Visible = False
        '
        'imgRuna12
        '
        Me.imgRuna12.Location = New System.Drawing.Point(837, 81)
        Me.imgRuna12.Name = "imgRuna12"
        Me.imgRuna12.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna12.TabIndex = 269
        Me.imgRuna12.TabStop = False
        Me.imgRuna12.Visible = False
        '
        'imgRuna13
        '
        Me.imgRuna13.Location = New System.Drawing.Point(905, 81)
        Me.imgRuna13.Name = "imgRuna13"
        Me.imgRuna13.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna13.TabIndex = 270
        Me.imgRuna13.TabStop = False
        Me.imgRuna13.Visible = False
        '
        'imgRuna14
        '
        Me.imgRuna14.Location = New System.Drawing.Point(21, 161)
        Me.imgRuna14.Name = "imgRuna14"
        Me.imgRuna14.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna14.TabIndex = 271
        Me.imgRuna14.TabStop = False
        Me.imgRuna14.Visible = False
        '
        'imgRuna15
        '
        Me.imgRuna15.Location = New System.Drawing.Point(89, 161)
        Me.imgRuna15.Name = "imgRuna15"
        Me.imgRuna15.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna15.TabIndex = 272
        Me.imgRuna15.TabStop = False
        Me.imgRuna15.Visible = False
        '
        'imgRuna16
        '
        Me.imgRuna16.Location = New System.Drawing.Point(157, 161)
        Me.imgRuna16.Name = "imgRuna16"
        Me.imgRuna16.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna16.TabIndex = 273
        Me.imgRuna16.TabStop = False
        Me.imgRuna16.Visible = False
        '
        'imgRuna17
        '
        Me.imgRuna17.Location = New System.Drawing.Point(225, 161)
        Me.imgRuna17.Name = "imgRuna17"
        Me.imgRuna17.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna17.TabIndex = 274
        Me.imgRuna17.TabStop = False
        Me.imgRuna17.Visible = False
        '
        'imgRuna18
        '
        Me.imgRuna18.Location = New System.Drawing.Point(293, 161)
        Me.imgRuna18.Name = "imgRuna18"
        Me.imgRuna18.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna18.TabIndex = 275
        Me.imgRuna18.TabStop = False
        Me.imgRuna18.Visible = False
        '
        'imgRuna19
        '
        Me.imgRuna19.Location = New System.Drawing.Point(361, 161)
        Me.imgRuna19.Name = "imgRuna19"
        Me.imgRuna19.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna19.TabIndex = 276
        Me.imgRuna19.TabStop = False
        Me.imgRuna19.Visible = False
        '
        'imgRuna20
        '
        Me.imgRuna20.Location = New System.Drawing.Point(429, 161)
        Me.imgRuna20.Name = "imgRuna20"
        Me.imgRuna20.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna20.TabIndex = 277
        Me.imgRuna20.TabStop = False
        Me.imgRuna20.Visible = False
        '
        'imgRuna21
        '
        Me.imgRuna21.Location = New System.Drawing.Point(497, 161)
        Me.imgRuna21.Name = "imgRuna21"
        Me.imgRuna21.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna21.TabIndex = 278
        Me.imgRuna21.TabStop = False
        Me.imgRuna21.Visible = False
        '
        'imgRuna22
        '
        Me.imgRuna22.Location = New System.Drawing.Point(565, 161)
        Me.imgRuna22.Name = "imgRuna22"
        Me.imgRuna22.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna22.TabIndex = 279
        Me.imgRuna22.TabStop = False
        Me.imgRuna22.Visible = False
        '
        'imgRuna23
        '
        Me.imgRuna23.Location = New System.Drawing.Point(633, 161)
        Me.imgRuna23.Name = "imgRuna23"
        Me.imgRuna23.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna23.TabIndex = 280
        Me.imgRuna23.TabStop = False
        Me.imgRuna23.Visible = False
        '
        'imgRuna24
        '
        Me.imgRuna24.Location = New System.Drawing.Point(701, 161)
        Me.imgRuna24.Name = "imgRuna24"
        Me.imgRuna24.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna24.TabIndex = 281
        Me.imgRuna24.TabStop = False
        Me.imgRuna24.Visible = False
        '
        'imgRuna25
        '
        Me.imgRuna25.Location = New System.Drawing.Point(769, 161)
        Me.imgRuna25.Name = "imgRuna25"
        Me.imgRuna25.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna25.TabIndex = 282
        Me.imgRuna25.TabStop = False
        Me.imgRuna25.Visible = False
        '
        'imgRuna26
        '
        Me.imgRuna26.Location = New System.Drawing.Point(837, 161)
        Me.imgRuna26.Name = "imgRuna26"
        Me.imgRuna26.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna26.TabIndex = 283
        Me.imgRuna26.TabStop = False
        Me.imgRuna26.Visible = False
        '
        'imgRuna27
        '
        Me.imgRuna27.Location = New System.Drawing.Point(905, 161)
        Me.imgRuna27.Name = "imgRuna27"
        Me.imgRuna27.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna27.TabIndex = 284
        Me.imgRuna27.TabStop = False
        Me.imgRuna27.Visible = False
        '
        'imgRuna28
        '
        Me.imgRuna28.Location = New System.Drawing.Point(21, 241)
        Me.imgRuna28.Name = "imgRuna28"
        Me.imgRuna28.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna28.TabIndex = 285
        Me.imgRuna28.TabStop = False
        Me.imgRuna28.Visible = False
        '
        'imgRuna29
        '
        Me.imgRuna29.Location = New System.Drawing.Point(89, 241)
        Me.imgRuna29.Name = "imgRuna29"
        Me.imgRuna29.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna29.TabIndex = 286
        Me.imgRuna29.TabStop = False
        Me.imgRuna29.Visible = False
        '
        'imgRuna30
        '
        Me.imgRuna30.Location = New System.Drawing.Point(157, 241)
        Me.imgRuna30.Name = "imgRuna30"
        Me.imgRuna30.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna30.TabIndex = 287
        Me.imgRuna30.TabStop = False
        Me.imgRuna30.Visible = False
        '
        'imgRuna31
        '
        Me.imgRuna31.Location = New System.Drawing.Point(225, 241)
        Me.imgRuna31.Name = "imgRuna31"
        Me.imgRuna31.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna31.TabIndex = 288
        Me.imgRuna31.TabStop = False
        Me.imgRuna31.Visible = False
        '
        'imgRuna32
        '
        Me.imgRuna32.Location = New System.Drawing.Point(293, 241)
        Me.imgRuna32.Name = "imgRuna32"
        Me.imgRuna32.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna32.TabIndex = 289
        Me.imgRuna32.TabStop = False
        Me.imgRuna32.Visible = False
        '
        'imgRuna33
        '
        Me.imgRuna33.Location = New System.Drawing.Point(361, 241)
        Me.imgRuna33.Name = "imgRuna33"
        Me.imgRuna33.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna33.TabIndex = 290
        Me.imgRuna33.TabStop = False
        Me.imgRuna33.Visible = False
        '
        'imgRuna34
        '
        Me.imgRuna34.Location = New System.Drawing.Point(429, 241)
        Me.imgRuna34.Name = "imgRuna34"
        Me.imgRuna34.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna34.TabIndex = 291
        Me.imgRuna34.TabStop = False
        Me.imgRuna34.Visible = False
        '
        'imgRuna35
        '
        Me.imgRuna35.Location = New System.Drawing.Point(497, 241)
        Me.imgRuna35.Name = "imgRuna35"
        Me.imgRuna35.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna35.TabIndex = 292
        Me.imgRuna35.TabStop = False
        Me.imgRuna35.Visible = False
        '
        'imgRuna36
        '
        Me.imgRuna36.Location = New System.Drawing.Point(565, 241)
        Me.imgRuna36.Name = "imgRuna36"
        Me.imgRuna36.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna36.TabIndex = 293
        Me.imgRuna36.TabStop = False
        Me.imgRuna36.Visible = False
        '
        'imgRuna37
        '
        Me.imgRuna37.Location = New System.Drawing.Point(633, 241)
        Me.imgRuna37.Name = "imgRuna37"
        Me.imgRuna37.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna37.TabIndex = 294
        Me.imgRuna37.TabStop = False
        Me.imgRuna37.Visible = False
        '
        'imgRuna38
        '
        Me.imgRuna38.Location = New System.Drawing.Point(701, 241)
        Me.imgRuna38.Name = "imgRuna38"
        Me.imgRuna38.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna38.TabIndex = 295
        Me.imgRuna38.TabStop = False
        Me.imgRuna38.Visible = False
        '
        'imgRuna39
        '
        Me.imgRuna39.Location = New System.Drawing.Point(769, 241)
        Me.imgRuna39.Name = "imgRuna39"
        Me.imgRuna39.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna39.TabIndex = 296
        Me.imgRuna39.TabStop = False
        Me.imgRuna39.Visible = False
        '
        'imgRuna40
        '
        Me.imgRuna40.Location = New System.Drawing.Point(837, 241)
        Me.imgRuna40.Name = "imgRuna40"
        Me.imgRuna40.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna40.TabIndex = 297
        Me.imgRuna40.TabStop = False
        Me.imgRuna40.Visible = False
        '
        'imgRuna41
        '
        Me.imgRuna41.Location = New System.Drawing.Point(905, 241)
        Me.imgRuna41.Name = "imgRuna41"
        Me.imgRuna41.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna41.TabIndex = 298
        Me.imgRuna41.TabStop = False
        Me.imgRuna41.Visible = False
        '
        'imgRuna42
        '
        Me.imgRuna42.Location = New System.Drawing.Point(21, 321)
        Me.imgRuna42.Name = "imgRuna42"
        Me.imgRuna42.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna42.TabIndex = 299
        Me.imgRuna42.TabStop = False
        Me.imgRuna42.Visible = False
        '
        'imgRuna43
        '
        Me.imgRuna43.Location = New System.Drawing.Point(89, 321)
        Me.imgRuna43.Name = "imgRuna43"
        Me.imgRuna43.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna43.TabIndex = 300
        Me.imgRuna43.TabStop = False
        Me.imgRuna43.Visible = False
        '
        'imgRuna44
        '
        Me.imgRuna44.Location = New System.Drawing.Point(157, 321)
        Me.imgRuna44.Name = "imgRuna44"
        Me.imgRuna44.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna44.TabIndex = 301
        Me.imgRuna44.TabStop = False
        Me.imgRuna44.Visible = False
        '
        'imgRuna45
        '
        Me.imgRuna45.Location = New System.Drawing.Point(225, 321)
        Me.imgRuna45.Name = "imgRuna45"
        Me.imgRuna45.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna45.TabIndex = 302
        Me.imgRuna45.TabStop = False
        Me.imgRuna45.Visible = False
        '
        'imgRuna46
        '
        Me.imgRuna46.Location = New System.Drawing.Point(293, 321)
        Me.imgRuna46.Name = "imgRuna46"
        Me.imgRuna46.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna46.TabIndex = 303
        Me.imgRuna46.TabStop = False
        Me.imgRuna46.Visible = False
        '
        'imgRuna47
        '
        Me.imgRuna47.Location = New System.Drawing.Point(361, 321)
        Me.imgRuna47.Name = "imgRuna47"
        Me.imgRuna47.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna47.TabIndex = 304
        Me.imgRuna47.TabStop = False
        Me.imgRuna47.Visible = False
        '
        'imgRuna48
        '
        Me.imgRuna48.Location = New System.Drawing.Point(429, 321)
        Me.imgRuna48.Name = "imgRuna48"
        Me.imgRuna48.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna48.TabIndex = 305
        Me.imgRuna48.TabStop = False
        Me.imgRuna48.Visible = False
        '
        'imgRuna49
        '
        Me.imgRuna49.Location = New System.Drawing.Point(497, 321)
        Me.imgRuna49.Name = "imgRuna49"
        Me.imgRuna49.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna49.TabIndex = 306
        Me.imgRuna49.TabStop = False
        Me.imgRuna49.Visible = False
        '
        'imgRuna50
        '
        Me.imgRuna50.Location = New System.Drawing.Point(565, 321)
        Me.imgRuna50.Name = "imgRuna50"
        Me.imgRuna50.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna50.TabIndex = 307
        Me.imgRuna50.TabStop = False
        Me.imgRuna50.Visible = False
        '
        'imgRuna51
        '
        Me.imgRuna51.Location = New System.Drawing.Point(633, 321)
        Me.imgRuna51.Name = "imgRuna51"
        Me.imgRuna51.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna51.TabIndex = 308
        Me.imgRuna51.TabStop = False
        Me.imgRuna51.Visible = False
        '
        'imgRuna52
        '
        Me.imgRuna52.Location = New System.Drawing.Point(701, 321)
        Me.imgRuna52.Name = "imgRuna52"
        Me.imgRuna52.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna52.TabIndex = 309
        Me.imgRuna52.TabStop = False
        Me.imgRuna52.Visible = False
        '
        'imgRuna53
        '
        Me.imgRuna53.Location = New System.Drawing.Point(769, 321)
        Me.imgRuna53.Name = "imgRuna53"
        Me.imgRuna53.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna53.TabIndex = 310
        Me.imgRuna53.TabStop = False
        Me.imgRuna53.Visible = False
        '
        'imgRuna54
        '
        Me.imgRuna54.Location = New System.Drawing.Point(837, 321)
        Me.imgRuna54.Name = "imgRuna54"
        Me.imgRuna54.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna54.TabIndex = 311
        Me.imgRuna54.TabStop = False
        Me.imgRuna54.Visible = False
        '
        'imgRuna55
        '
        Me.imgRuna55.Location = New System.Drawing.Point(905, 321)
        Me.imgRuna55.Name = "imgRuna55"
        Me.imgRuna55.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna55.TabIndex = 312
        Me.imgRuna55.TabStop = False
        Me.imgRuna55.Visible = False
        '
        'imgRuna58
        '
        Me.imgRuna58.Location = New System.Drawing.Point(157, 401)
        Me.imgRuna58.Name = "imgRuna58"
        Me.imgRuna58.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna58.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna58.TabIndex = 313
        Me.imgRuna58.TabStop = False
        Me.imgRuna58.Visible = False
        '
        'imgRuna56
        '
        Me.imgRuna56.Location = New System.Drawing.Point(21, 401)
        Me.imgRuna56.Name = "imgRuna56"
        Me.imgRuna56.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna56.TabIndex = 313
        Me.imgRuna56.TabStop = False
        Me.imgRuna56.Visible = False
        '
        'imgRuna57
        '
        Me.imgRuna57.Location = New System.Drawing.Point(89, 401)
        Me.imgRuna57.Name = "imgRuna57"
        Me.imgRuna57.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna57.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna57.TabIndex = 314
        Me.imgRuna57.TabStop = False
        Me.imgRuna57.Visible = False
        '
        'imgRuna59
        '
        Me.imgRuna59.Location = New System.Drawing.Point(225, 401)
        Me.imgRuna59.Name = "imgRuna59"
        Me.imgRuna59.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna59.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna59.TabIndex = 315
        Me.imgRuna59.TabStop = False
        Me.imgRuna59.Visible = False
        '
        'imgRuna60
        '
        Me.imgRuna60.Location = New System.Drawing.Point(293, 401)
        Me.imgRuna60.Name = "imgRuna60"
        Me.imgRuna60.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna60.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna60.TabIndex = 316
        Me.imgRuna60.TabStop = False
        Me.imgRuna60.Visible = False
        '
        'imgRuna61
        '
        Me.imgRuna61.Location = New System.Drawing.Point(361, 401)
        Me.imgRuna61.Name = "imgRuna61"
        Me.imgRuna61.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna61.TabIndex = 317
        Me.imgRuna61.TabStop = False
        Me.imgRuna61.Visible = False
        '
        'imgRuna62
        '
        Me.imgRuna62.Location = New System.Drawing.Point(429, 401)
        Me.imgRuna62.Name = "imgRuna62"
        Me.imgRuna62.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna62.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna62.TabIndex = 318
        Me.imgRuna62.TabStop = False
        Me.imgRuna62.Visible = False
        '
        'imgRuna63
        '
        Me.imgRuna63.Location = New System.Drawing.Point(497, 401)
        Me.imgRuna63.Name = "imgRuna63"
        Me.imgRuna63.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna63.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna63.TabIndex = 319
        Me.imgRuna63.TabStop = False
        Me.imgRuna63.Visible = False
        '
        'imgRuna64
        '
        Me.imgRuna64.Location = New System.Drawing.Point(565, 401)
        Me.imgRuna64.Name = "imgRuna64"
        Me.imgRuna64.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna64.TabIndex = 320
        Me.imgRuna64.TabStop = False
        Me.imgRuna64.Visible = False
        '
        'imgRuna65
        '
        Me.imgRuna65.Location = New System.Drawing.Point(633, 401)
        Me.imgRuna65.Name = "imgRuna65"
        Me.imgRuna65.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna65.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna65.TabIndex = 321
        Me.imgRuna65.TabStop = False
        Me.imgRuna65.Visible = False
        '
        'imgRuna66
        '
        Me.imgRuna66.Location = New System.Drawing.Point(701, 401)
        Me.imgRuna66.Name = "imgRuna66"
        Me.imgRuna66.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna66.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna66.TabIndex = 322
        Me.imgRuna66.TabStop = False
        Me.imgRuna66.Visible = False
        '
        'imgRuna67
        '
        Me.imgRuna67.Location = New System.Drawing.Point(769, 401)
        Me.imgRuna67.Name = "imgRuna67"
        Me.imgRuna67.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna67.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna67.TabIndex = 323
        Me.imgRuna67.TabStop = False
        Me.imgRuna67.Visible = False
        '
        'imgRuna68
        '
        Me.imgRuna68.Location = New System.Drawing.Point(837, 401)
        Me.imgRuna68.Name = "imgRuna68"
        Me.imgRuna68.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna68.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna68.TabIndex = 324
        Me.imgRuna68.TabStop = False
        Me.imgRuna68.Visible = False
        '
        'imgRuna69
        '
        Me.imgRuna69.Location = New System.Drawing.Point(905, 401)
        Me.imgRuna69.Name = "imgRuna69"
        Me.imgRuna69.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna69.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna69.TabIndex = 325
        Me.imgRuna69.TabStop = False
        Me.imgRuna69.Visible = False
        '
        'imgRuna70
        '
        Me.imgRuna70.Location = New System.Drawing.Point(21, 481)
        Me.imgRuna70.Name = "imgRuna70"
        Me.imgRuna70.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna70.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna70.TabIndex = 326
        Me.imgRuna70.TabStop = False
        Me.imgRuna70.Visible = False
        '
        'imgRuna71
        '
        Me.imgRuna71.Location = New System.Drawing.Point(89, 481)
        Me.imgRuna71.Name = "imgRuna71"
        Me.imgRuna71.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna71.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna71.TabIndex = 327
        Me.imgRuna71.TabStop = False
        Me.imgRuna71.Visible = False
        '
        'imgRuna72
        '
        Me.imgRuna72.Location = New System.Drawing.Point(157, 481)
        Me.imgRuna72.Name = "imgRuna72"
        Me.imgRuna72.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna72.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna72.TabIndex = 328
        Me.imgRuna72.TabStop = False
        Me.imgRuna72.Visible = False
        '
        'imgRuna73
        '
        Me.imgRuna73.Location = New System.Drawing.Point(225, 481)
        Me.imgRuna73.Name = "imgRuna73"
        Me.imgRuna73.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna73.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna73.TabIndex = 329
        Me.imgRuna73.TabStop = False
        Me.imgRuna73.Visible = False
        '
        'imgRuna74
        '
        Me.imgRuna74.Location = New System.Drawing.Point(293, 481)
        Me.imgRuna74.Name = "imgRuna74"
        Me.imgRuna74.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna74.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna74.TabIndex = 330
        Me.imgRuna74.TabStop = False
        Me.imgRuna74.Visible = False
        '
        'imgRuna75
        '
        Me.imgRuna75.Location = New System.Drawing.Point(361, 481)
        Me.imgRuna75.Name = "imgRuna75"
        Me.imgRuna75.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna75.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna75.TabIndex = 331
        Me.imgRuna75.TabStop = False
        Me.imgRuna75.Visible = False
        '
        'imgRuna76
        '
        Me.imgRuna76.Location = New System.Drawing.Point(429, 481)
        Me.imgRuna76.Name = "imgRuna76"
        Me.imgRuna76.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna76.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna76.TabIndex = 332
        Me.imgRuna76.TabStop = False
        Me.imgRuna76.Visible = False
        '
        'imgRuna77
        '
        Me.imgRuna77.Location = New System.Drawing.Point(497, 481)
        Me.imgRuna77.Name = "imgRuna77"
        Me.imgRuna77.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna77.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna77.TabIndex = 333
        Me.imgRuna77.TabStop = False
        Me.imgRuna77.Visible = False
        '
        'imgRuna78
        '
        Me.imgRuna78.Location = New System.Drawing.Point(565, 481)
        Me.imgRuna78.Name = "imgRuna78"
        Me.imgRuna78.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna78.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna78.TabIndex = 334
        Me.imgRuna78.TabStop = False
        Me.imgRuna78.Visible = False
        '
        'imgRuna79
        '
        Me.imgRuna79.Location = New System.Drawing.Point(633, 481)
        Me.imgRuna79.Name = "imgRuna79"
        Me.imgRuna79.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna79.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna79.TabIndex = 335
        Me.imgRuna79.TabStop = False
        Me.imgRuna79.Visible = False
        '
        'imgRuna80
        '
        Me.imgRuna80.Location = New System.Drawing.Point(701, 481)
        Me.imgRuna80.Name = "imgRuna80"
        Me.imgRuna80.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna80.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna80.TabIndex = 336
        Me.imgRuna80.TabStop = False
        Me.imgRuna80.Visible = False
        '
        'imgRuna81
        '
        Me.imgRuna81.Location = New System.Drawing.Point(769, 481)
        Me.imgRuna81.Name = "imgRuna81"
        Me.imgRuna81.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna81.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna81.TabIndex = 337
        Me.imgRuna81.TabStop = False
        Me.imgRuna81.Visible = False
        '
        'imgRuna82
        '
        Me.imgRuna82.Location = New System.Drawing.Point(837, 481)
        Me.imgRuna82.Name = "imgRuna82"
        Me.imgRuna82.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna82.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna82.TabIndex = 338
        Me.imgRuna82.TabStop = False
        Me.imgRuna82.Visible = False
        '
        'imgRuna83
        '
        Me.imgRuna83.Location = New System.Drawing.Point(905, 481)
        Me.imgRuna83.Name = "imgRuna83"
        Me.imgRuna83.Size = New System.Drawing.Size(62, 74)
        Me.imgRuna83.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna83.TabIndex = 339
        Me.imgRuna83.TabStop = False
        Me.imgRuna83.Visible = False
        '
        'lblPytanie
        '
        Me.lblPytanie.AutoSize = True
        Me.lblPytanie.BackColor = System.Drawing.Color.Transparent
        Me.lblPytanie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPytanie.ForeColor = System.Drawing.Color.Black
        Me.lblPytanie.Location = New System.Drawing.Point(20, 21)
        Me.lblPytanie.Name = "lblPytanie"
        Me.lblPytanie.Size = New System.Drawing.Size(60, 18)
        Me.lblPytanie.TabIndex = 340
        Me.lblPytanie.Text = "Pytanie"
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.Black
        Me.lblInfo.Location = New System.Drawing.Point(12, 584)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(91, 18)
        Me.lblInfo.TabIndex = 341
        Me.lblInfo.Text = "Objaśnienie"
        '
        'optRozkład
        '
        Me.optRozkład.AutoSize = True
        Me.optRozkład.BackColor = System.Drawing.Color.Transparent
        Me.optRozkład.Checked = True
        Me.optRozkład.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optRozkład.ForeColor = System.Drawing.Color.Black
        Me.optRozkład.Location = New System.Drawing.Point(687, 569)
        Me.optRozkład.Name = "optRozkład"
        Me.optRozkład.Size = New System.Drawing.Size(178, 22)
        Me.optRozkład.TabIndex = 342
        Me.optRozkład.TabStop = True
        Me.optRozkład.Text = "Rozkład komputerowy"
        Me.optRozkład.UseVisualStyleBackColor = False
        '
        'optZapis
        '
        Me.optZapis.AutoSize = True
        Me.optZapis.BackColor = System.Drawing.Color.Transparent
        Me.optZapis.Enabled = False
        Me.optZapis.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optZapis.ForeColor = System.Drawing.Color.Black
        Me.optZapis.Location = New System.Drawing.Point(687, 588)
        Me.optZapis.Name = "optZapis"
        Me.optZapis.Size = New System.Drawing.Size(132, 22)
        Me.optZapis.TabIndex = 343
        Me.optZapis.Text = "Rozkład własny"
        Me.optZapis.UseVisualStyleBackColor = False
        '
        'cboRozkłady
        '
        Me.cboRozkłady.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboRozkłady.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboRozkłady.FormattingEnabled = True
        Me.cboRozkłady.Items.AddRange(New Object() {"Rozkłady run Ezoteryka", "Rozkłady run Użytkownika"})
        Me.cboRozkłady.Location = New System.Drawing.Point(623, 18)
        Me.cboRozkłady.Name = "cboRozkłady"
        Me.cboRozkłady.Size = New System.Drawing.Size(213, 26)
        Me.cboRozkłady.TabIndex = 344
        Me.cboRozkłady.Text = "Rozkłady run Ezoteryka"
        '
        'chkWspak
        '
        Me.chkWspak.AutoSize = True
        Me.chkWspak.Checked = True
        Me.chkWspak.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWspak.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkWspak.Location = New System.Drawing.Point(845, 52)
        Me.chkWspak.Name = "chkWspak"
        Me.chkWspak.Size = New System.Drawing.Size(139, 18)
        Me.chkWspak.TabIndex = 345
        Me.chkWspak.Text = "uwzględnij odwracanie"
        Me.chkWspak.UseVisualStyleBackColor = True
        '
        'chkSort
        '
        Me.chkSort.AutoSize = True
        Me.chkSort.Checked = True
        Me.chkSort.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSort.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkSort.Location = New System.Drawing.Point(436, 52)
        Me.chkSort.Name = "chkSort"
        Me.chkSort.Size = New System.Drawing.Size(174, 18)
        Me.chkSort.TabIndex = 346
        Me.chkSort.Text = "sortuj układy run alfabetycznie"
        Me.chkSort.UseVisualStyleBackColor = True
        '
        'picTlo
        '
        Me.picTlo.Image = CType(resources.GetObject("picTlo.Image"), System.Drawing.Image)
        Me.picTlo.InitialImage = Nothing
        Me.picTlo.Location = New System.Drawing.Point(62, 81)
        Me.picTlo.Name = "picTlo"
        Me.picTlo.Size = New System.Drawing.Size(825, 474)
        Me.picTlo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTlo.TabIndex = 347
        Me.picTlo.TabStop = False
        '
        'frmRuny
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.Futhark85
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(990, 636)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkSort)
        Me.Controls.Add(Me.chkWspak)
        Me.Controls.Add(Me.cboRozkłady)
        Me.Controls.Add(Me.optZapis)
        Me.Controls.Add(Me.optRozkład)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.lblPytanie)
        Me.Controls.Add(Me.imgRuna83)
        Me.Controls.Add(Me.imgRuna82)
        Me.Controls.Add(Me.imgRuna80)
        Me.Controls.Add(Me.imgRuna79)
        Me.Controls.Add(Me.imgRuna78)
        Me.Controls.Add(Me.imgRuna77)
        Me.Controls.Add(Me.imgRuna76)
        Me.Controls.Add(Me.imgRuna75)
        Me.Controls.Add(Me.imgRuna74)
        Me.Controls.Add(Me.imgRuna73)
        Me.Controls.Add(Me.imgRuna72)
        Me.Controls.Add(Me.imgRuna71)
        Me.Controls.Add(Me.imgRuna70)
        Me.Controls.Add(Me.imgRuna69)
        Me.Controls.Add(Me.imgRuna68)
        Me.Controls.Add(Me.imgRuna67)
        Me.Controls.Add(Me.imgRuna66)
        Me.Controls.Add(Me.imgRuna65)
        Me.Controls.Add(Me.imgRuna64)
        Me.Controls.Add(Me.imgRuna63)
        Me.Controls.Add(Me.imgRuna62)
        Me.Controls.Add(Me.imgRuna61)
        Me.Controls.Add(Me.imgRuna60)
        Me.Controls.Add(Me.imgRuna57)
        Me.Controls.Add(Me.imgRuna56)
        Me.Controls.Add(Me.imgRuna58)
        Me.Controls.Add(Me.imgRuna55)
        Me.Controls.Add(Me.imgRuna54)
        Me.Controls.Add(Me.imgRuna53)
        Me.Controls.Add(Me.imgRuna52)
        Me.Controls.Add(Me.imgRuna51)
        Me.Controls.Add(Me.imgRuna50)
        Me.Controls.Add(Me.imgRuna49)
        Me.Controls.Add(Me.imgRuna48)
        Me.Controls.Add(Me.imgRuna47)
        Me.Controls.Add(Me.imgRuna46)
        Me.Controls.Add(Me.imgRuna45)
        Me.Controls.Add(Me.imgRuna44)
        Me.Controls.Add(Me.imgRuna43)
        Me.Controls.Add(Me.imgRuna42)
        Me.Controls.Add(Me.imgRuna41)
        Me.Controls.Add(Me.imgRuna40)
        Me.Controls.Add(Me.imgRuna39)
        Me.Controls.Add(Me.imgRuna38)
        Me.Controls.Add(Me.imgRuna37)
        Me.Controls.Add(Me.imgRuna36)
        Me.Controls.Add(Me.imgRuna35)
        Me.Controls.Add(Me.imgRuna34)
        Me.Controls.Add(Me.imgRuna33)
        Me.Controls.Add(Me.imgRuna32)
        Me.Controls.Add(Me.imgRuna31)
        Me.Controls.Add(Me.imgRuna30)
        Me.Controls.Add(Me.imgRuna29)
        Me.Controls.Add(Me.imgRuna28)
        Me.Controls.Add(Me.imgRuna27)
        Me.Controls.Add(Me.imgRuna26)
        Me.Controls.Add(Me.imgRuna25)
        Me.Controls.Add(Me.imgRuna24)
        Me.Controls.Add(Me.imgRuna23)
        Me.Controls.Add(Me.imgRuna22)
        Me.Controls.Add(Me.imgRuna21)
        Me.Controls.Add(Me.imgRuna20)
        Me.Controls.Add(Me.imgRuna19)
        Me.Controls.Add(Me.imgRuna18)
        Me.Controls.Add(Me.imgRuna17)
        Me.Controls.Add(Me.imgRuna16)
        Me.Controls.Add(Me.imgRuna15)
        Me.Controls.Add(Me.imgRuna14)
        Me.Controls.Add(Me.imgRuna11)
        Me.Controls.Add(Me.imgRuna10)
        Me.Controls.Add(Me.imgRuna9)
        Me.Controls.Add(Me.imgRuna8)
        Me.Controls.Add(Me.imgRuna7)
        Me.Controls.Add(Me.imgRuna6)
        Me.Controls.Add(Me.imgRuna5)
        Me.Controls.Add(Me.imgRuna4)
        Me.Controls.Add(Me.imgRuna3)
        Me.Controls.Add(Me.imgRuna2)
        Me.Controls.Add(Me.imgRuna1)
        Me.Controls.Add(Me.imgRuna0)
        Me.Controls.Add(Me.cboUkłady)
        Me.Controls.Add(Me.txtPytanie)
        Me.Controls.Add(Me.txtUwagi)
        Me.Controls.Add(Me.cmdWyjscie)
        Me.Controls.Add(Me.cmdRozloz)
        Me.Controls.Add(Me.imgRuna59)
        Me.Controls.Add(Me.imgRuna81)
        Me.Controls.Add(Me.imgRuna13)
        Me.Controls.Add(Me.imgRuna12)
        Me.Controls.Add(Me.picTlo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmRuny"
        CType(Me.imgRuna0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTlo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
