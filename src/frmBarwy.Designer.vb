<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmBarwy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBarwy))
        Me.cmdKolor1 = New System.Windows.Forms.Button
        Me.cmdKolor3 = New System.Windows.Forms.Button
        Me.cmdKolor2 = New System.Windows.Forms.Button
        Me.cmdKolor4 = New System.Windows.Forms.Button
        Me.cmdKolor5 = New System.Windows.Forms.Button
        Me.cmdKolor6 = New System.Windows.Forms.Button
        Me.cmdAkceptuj = New System.Windows.Forms.Button
        Me.cmdAnuluj = New System.Windows.Forms.Button
        Me.pic61 = New System.Windows.Forms.PictureBox
        Me.pic63 = New System.Windows.Forms.PictureBox
        Me.pic64 = New System.Windows.Forms.PictureBox
        Me.pic62 = New System.Windows.Forms.PictureBox
        Me.pic51 = New System.Windows.Forms.PictureBox
        Me.pic53 = New System.Windows.Forms.PictureBox
        Me.pic54 = New System.Windows.Forms.PictureBox
        Me.pic52 = New System.Windows.Forms.PictureBox
        Me.pic41 = New System.Windows.Forms.PictureBox
        Me.pic43 = New System.Windows.Forms.PictureBox
        Me.pic44 = New System.Windows.Forms.PictureBox
        Me.pic42 = New System.Windows.Forms.PictureBox
        Me.pic31 = New System.Windows.Forms.PictureBox
        Me.pic33 = New System.Windows.Forms.PictureBox
        Me.pic34 = New System.Windows.Forms.PictureBox
        Me.pic32 = New System.Windows.Forms.PictureBox
        Me.pic21 = New System.Windows.Forms.PictureBox
        Me.pic23 = New System.Windows.Forms.PictureBox
        Me.pic24 = New System.Windows.Forms.PictureBox
        Me.pic22 = New System.Windows.Forms.PictureBox
        Me.pic11 = New System.Windows.Forms.PictureBox
        Me.pic13 = New System.Windows.Forms.PictureBox
        Me.pic14 = New System.Windows.Forms.PictureBox
        Me.pic12 = New System.Windows.Forms.PictureBox
        Me.picKolor6 = New System.Windows.Forms.PictureBox
        Me.picKolor5 = New System.Windows.Forms.PictureBox
        Me.picKolor4 = New System.Windows.Forms.PictureBox
        Me.picKolor3 = New System.Windows.Forms.PictureBox
        Me.picKolor2 = New System.Windows.Forms.PictureBox
        Me.picKolor1 = New System.Windows.Forms.PictureBox
        Me.picMono = New System.Windows.Forms.PictureBox
        CType(Me.pic61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picKolor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picKolor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picKolor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picKolor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picKolor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picKolor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMono, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdKolor1
        '
        Me.cmdKolor1.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdKolor1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKolor1.ForeColor = System.Drawing.Color.White
        Me.cmdKolor1.Location = New System.Drawing.Point(260, 240)
        Me.cmdKolor1.Name = "cmdKolor1"
        Me.cmdKolor1.Size = New System.Drawing.Size(44, 41)
        Me.cmdKolor1.TabIndex = 49
        Me.cmdKolor1.Text = "1"
        Me.cmdKolor1.UseVisualStyleBackColor = False
        '
        'cmdKolor3
        '
        Me.cmdKolor3.BackColor = System.Drawing.Color.MidnightBlue
        Me.cmdKolor3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKolor3.ForeColor = System.Drawing.Color.White
        Me.cmdKolor3.Location = New System.Drawing.Point(587, 240)
        Me.cmdKolor3.Name = "cmdKolor3"
        Me.cmdKolor3.Size = New System.Drawing.Size(46, 41)
        Me.cmdKolor3.TabIndex = 50
        Me.cmdKolor3.Text = "3"
        Me.cmdKolor3.UseVisualStyleBackColor = False
        '
        'cmdKolor2
        '
        Me.cmdKolor2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdKolor2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKolor2.ForeColor = System.Drawing.Color.White
        Me.cmdKolor2.Location = New System.Drawing.Point(260, 535)
        Me.cmdKolor2.Name = "cmdKolor2"
        Me.cmdKolor2.Size = New System.Drawing.Size(44, 41)
        Me.cmdKolor2.TabIndex = 51
        Me.cmdKolor2.Text = "2"
        Me.cmdKolor2.UseVisualStyleBackColor = False
        '
        'cmdKolor4
        '
        Me.cmdKolor4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdKolor4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKolor4.ForeColor = System.Drawing.Color.White
        Me.cmdKolor4.Location = New System.Drawing.Point(587, 535)
        Me.cmdKolor4.Name = "cmdKolor4"
        Me.cmdKolor4.Size = New System.Drawing.Size(46, 41)
        Me.cmdKolor4.TabIndex = 52
        Me.cmdKolor4.Text = "4"
        Me.cmdKolor4.UseVisualStyleBackColor = False
        '
        'cmdKolor5
        '
        Me.cmdKolor5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdKolor5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKolor5.ForeColor = System.Drawing.Color.White
        Me.cmdKolor5.Location = New System.Drawing.Point(914, 240)
        Me.cmdKolor5.Name = "cmdKolor5"
        Me.cmdKolor5.Size = New System.Drawing.Size(46, 41)
        Me.cmdKolor5.TabIndex = 53
        Me.cmdKolor5.Text = "5"
        Me.cmdKolor5.UseVisualStyleBackColor = False
        '
        'cmdKolor6
        '
        Me.cmdKolor6.BackColor = System.Drawing.Color.Black
        Me.cmdKolor6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKolor6.ForeColor = System.Drawing.Color.White
        Me.cmdKolor6.Location = New System.Drawing.Point(914, 535)
        Me.cmdKolor6.Name = "cmdKolor6"
        Me.cmdKolor6.Size = New System.Drawing.Size(46, 41)
        Me.cmdKolor6.TabIndex = 54
        Me.cmdKolor6.Text = "6"
        Me.cmdKolor6.UseVisualStyleBackColor = False
        '
        'cmdAkceptuj
        '
        Me.cmdAkceptuj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAkceptuj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAkceptuj.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAkceptuj.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAkceptuj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAkceptuj.Location = New System.Drawing.Point(886, 596)
        Me.cmdAkceptuj.Name = "cmdAkceptuj"
        Me.cmdAkceptuj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAkceptuj.Size = New System.Drawing.Size(92, 30)
        Me.cmdAkceptuj.TabIndex = 174
        Me.cmdAkceptuj.Text = "Akceptuj"
        Me.cmdAkceptuj.UseVisualStyleBackColor = False
        '
        'cmdAnuluj
        '
        Me.cmdAnuluj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAnuluj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAnuluj.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAnuluj.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAnuluj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAnuluj.Location = New System.Drawing.Point(788, 596)
        Me.cmdAnuluj.Name = "cmdAnuluj"
        Me.cmdAnuluj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAnuluj.Size = New System.Drawing.Size(92, 30)
        Me.cmdAnuluj.TabIndex = 175
        Me.cmdAnuluj.Text = "Anuluj"
        Me.cmdAnuluj.UseVisualStyleBackColor = False
        '
        'pic61
        '
        Me.pic61.Image = CType(resources.GetObject("pic61.Image"), System.Drawing.Image)
        Me.pic61.Location = New System.Drawing.Point(710, 449)
        Me.pic61.Name = "pic61"
        Me.pic61.Size = New System.Drawing.Size(60, 105)
        Me.pic61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic61.TabIndex = 48
        Me.pic61.TabStop = False
        '
        'pic63
        '
        Me.pic63.Image = CType(resources.GetObject("pic63.Image"), System.Drawing.Image)
        Me.pic63.Location = New System.Drawing.Point(802, 449)
        Me.pic63.Name = "pic63"
        Me.pic63.Size = New System.Drawing.Size(60, 105)
        Me.pic63.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic63.TabIndex = 47
        Me.pic63.TabStop = False
        '
        'pic64
        '
        Me.pic64.Image = CType(resources.GetObject("pic64.Image"), System.Drawing.Image)
        Me.pic64.Location = New System.Drawing.Point(845, 326)
        Me.pic64.Name = "pic64"
        Me.pic64.Size = New System.Drawing.Size(60, 105)
        Me.pic64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic64.TabIndex = 46
        Me.pic64.TabStop = False
        '
        'pic62
        '
        Me.pic62.Image = CType(resources.GetObject("pic62.Image"), System.Drawing.Image)
        Me.pic62.Location = New System.Drawing.Point(753, 326)
        Me.pic62.Name = "pic62"
        Me.pic62.Size = New System.Drawing.Size(60, 105)
        Me.pic62.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic62.TabIndex = 45
        Me.pic62.TabStop = False
        '
        'pic51
        '
        Me.pic51.Image = CType(resources.GetObject("pic51.Image"), System.Drawing.Image)
        Me.pic51.Location = New System.Drawing.Point(383, 449)
        Me.pic51.Name = "pic51"
        Me.pic51.Size = New System.Drawing.Size(60, 105)
        Me.pic51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic51.TabIndex = 44
        Me.pic51.TabStop = False
        '
        'pic53
        '
        Me.pic53.Image = CType(resources.GetObject("pic53.Image"), System.Drawing.Image)
        Me.pic53.Location = New System.Drawing.Point(475, 449)
        Me.pic53.Name = "pic53"
        Me.pic53.Size = New System.Drawing.Size(60, 105)
        Me.pic53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic53.TabIndex = 43
        Me.pic53.TabStop = False
        '
        'pic54
        '
        Me.pic54.Image = CType(resources.GetObject("pic54.Image"), System.Drawing.Image)
        Me.pic54.Location = New System.Drawing.Point(518, 326)
        Me.pic54.Name = "pic54"
        Me.pic54.Size = New System.Drawing.Size(60, 105)
        Me.pic54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic54.TabIndex = 42
        Me.pic54.TabStop = False
        '
        'pic52
        '
        Me.pic52.Image = CType(resources.GetObject("pic52.Image"), System.Drawing.Image)
        Me.pic52.Location = New System.Drawing.Point(426, 326)
        Me.pic52.Name = "pic52"
        Me.pic52.Size = New System.Drawing.Size(60, 105)
        Me.pic52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic52.TabIndex = 41
        Me.pic52.TabStop = False
        '
        'pic41
        '
        Me.pic41.Image = CType(resources.GetObject("pic41.Image"), System.Drawing.Image)
        Me.pic41.Location = New System.Drawing.Point(56, 449)
        Me.pic41.Name = "pic41"
        Me.pic41.Size = New System.Drawing.Size(60, 105)
        Me.pic41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic41.TabIndex = 40
        Me.pic41.TabStop = False
        '
        'pic43
        '
        Me.pic43.Image = CType(resources.GetObject("pic43.Image"), System.Drawing.Image)
        Me.pic43.Location = New System.Drawing.Point(148, 449)
        Me.pic43.Name = "pic43"
        Me.pic43.Size = New System.Drawing.Size(60, 105)
        Me.pic43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic43.TabIndex = 39
        Me.pic43.TabStop = False
        '
        'pic44
        '
        Me.pic44.Image = CType(resources.GetObject("pic44.Image"), System.Drawing.Image)
        Me.pic44.Location = New System.Drawing.Point(190, 326)
        Me.pic44.Name = "pic44"
        Me.pic44.Size = New System.Drawing.Size(60, 105)
        Me.pic44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic44.TabIndex = 38
        Me.pic44.TabStop = False
        '
        'pic42
        '
        Me.pic42.Image = CType(resources.GetObject("pic42.Image"), System.Drawing.Image)
        Me.pic42.Location = New System.Drawing.Point(98, 326)
        Me.pic42.Name = "pic42"
        Me.pic42.Size = New System.Drawing.Size(60, 105)
        Me.pic42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic42.TabIndex = 37
        Me.pic42.TabStop = False
        '
        'pic31
        '
        Me.pic31.Image = CType(resources.GetObject("pic31.Image"), System.Drawing.Image)
        Me.pic31.Location = New System.Drawing.Point(710, 154)
        Me.pic31.Name = "pic31"
        Me.pic31.Size = New System.Drawing.Size(60, 105)
        Me.pic31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic31.TabIndex = 36
        Me.pic31.TabStop = False
        '
        'pic33
        '
        Me.pic33.Image = CType(resources.GetObject("pic33.Image"), System.Drawing.Image)
        Me.pic33.Location = New System.Drawing.Point(802, 154)
        Me.pic33.Name = "pic33"
        Me.pic33.Size = New System.Drawing.Size(60, 105)
        Me.pic33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic33.TabIndex = 35
        Me.pic33.TabStop = False
        '
        'pic34
        '
        Me.pic34.Image = CType(resources.GetObject("pic34.Image"), System.Drawing.Image)
        Me.pic34.Location = New System.Drawing.Point(845, 31)
        Me.pic34.Name = "pic34"
        Me.pic34.Size = New System.Drawing.Size(60, 105)
        Me.pic34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic34.TabIndex = 34
        Me.pic34.TabStop = False
        '
        'pic32
        '
        Me.pic32.Image = CType(resources.GetObject("pic32.Image"), System.Drawing.Image)
        Me.pic32.Location = New System.Drawing.Point(753, 31)
        Me.pic32.Name = "pic32"
        Me.pic32.Size = New System.Drawing.Size(60, 105)
        Me.pic32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic32.TabIndex = 33
        Me.pic32.TabStop = False
        '
        'pic21
        '
        Me.pic21.Image = CType(resources.GetObject("pic21.Image"), System.Drawing.Image)
        Me.pic21.Location = New System.Drawing.Point(383, 154)
        Me.pic21.Name = "pic21"
        Me.pic21.Size = New System.Drawing.Size(60, 105)
        Me.pic21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic21.TabIndex = 32
        Me.pic21.TabStop = False
        '
        'pic23
        '
        Me.pic23.Image = CType(resources.GetObject("pic23.Image"), System.Drawing.Image)
        Me.pic23.Location = New System.Drawing.Point(475, 154)
        Me.pic23.Name = "pic23"
        Me.pic23.Size = New System.Drawing.Size(60, 105)
        Me.pic23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic23.TabIndex = 31
        Me.pic23.TabStop = False
        '
        'pic24
        '
        Me.pic24.Image = CType(resources.GetObject("pic24.Image"), System.Drawing.Image)
        Me.pic24.Location = New System.Drawing.Point(518, 31)
        Me.pic24.Name = "pic24"
        Me.pic24.Size = New System.Drawing.Size(60, 105)
        Me.pic24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic24.TabIndex = 30
        Me.pic24.TabStop = False
        '
        'pic22
        '
        Me.pic22.Image = CType(resources.GetObject("pic22.Image"), System.Drawing.Image)
        Me.pic22.Location = New System.Drawing.Point(426, 31)
        Me.pic22.Name = "pic22"
        Me.pic22.Size = New System.Drawing.Size(60, 105)
        Me.pic22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic22.TabIndex = 29
        Me.pic22.TabStop = False
        '
        'pic11
        '
        Me.pic11.Image = CType(resources.GetObject("pic11.Image"), System.Drawing.Image)
        Me.pic11.Location = New System.Drawing.Point(56, 154)
        Me.pic11.Name = "pic11"
        Me.pic11.Size = New System.Drawing.Size(60, 105)
        Me.pic11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic11.TabIndex = 28
        Me.pic11.TabStop = False
        '
        'pic13
        '
        Me.pic13.Image = CType(resources.GetObject("pic13.Image"), System.Drawing.Image)
        Me.pic13.Location = New System.Drawing.Point(148, 154)
        Me.pic13.Name = "pic13"
        Me.pic13.Size = New System.Drawing.Size(60, 105)
        Me.pic13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic13.TabIndex = 27
        Me.pic13.TabStop = False
        '
        'pic14
        '
        Me.pic14.Image = CType(resources.GetObject("pic14.Image"), System.Drawing.Image)
        Me.pic14.Location = New System.Drawing.Point(190, 31)
        Me.pic14.Name = "pic14"
        Me.pic14.Size = New System.Drawing.Size(60, 105)
        Me.pic14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic14.TabIndex = 16
        Me.pic14.TabStop = False
        '
        'pic12
        '
        Me.pic12.Image = CType(resources.GetObject("pic12.Image"), System.Drawing.Image)
        Me.pic12.Location = New System.Drawing.Point(98, 31)
        Me.pic12.Name = "pic12"
        Me.pic12.Size = New System.Drawing.Size(60, 105)
        Me.pic12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic12.TabIndex = 15
        Me.pic12.TabStop = False
        '
        'picKolor6
        '
        Me.picKolor6.BackColor = System.Drawing.Color.Black
        Me.picKolor6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picKolor6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picKolor6.Location = New System.Drawing.Point(662, 301)
        Me.picKolor6.Name = "picKolor6"
        Me.picKolor6.Size = New System.Drawing.Size(322, 289)
        Me.picKolor6.TabIndex = 7
        Me.picKolor6.TabStop = False
        '
        'picKolor5
        '
        Me.picKolor5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.picKolor5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picKolor5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picKolor5.Location = New System.Drawing.Point(662, 6)
        Me.picKolor5.Name = "picKolor5"
        Me.picKolor5.Size = New System.Drawing.Size(322, 289)
        Me.picKolor5.TabIndex = 6
        Me.picKolor5.TabStop = False
        '
        'picKolor4
        '
        Me.picKolor4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.picKolor4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picKolor4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picKolor4.InitialImage = Nothing
        Me.picKolor4.Location = New System.Drawing.Point(334, 301)
        Me.picKolor4.Name = "picKolor4"
        Me.picKolor4.Size = New System.Drawing.Size(322, 289)
        Me.picKolor4.TabIndex = 5
        Me.picKolor4.TabStop = False
        '
        'picKolor3
        '
        Me.picKolor3.BackColor = System.Drawing.Color.MidnightBlue
        Me.picKolor3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picKolor3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picKolor3.Location = New System.Drawing.Point(334, 6)
        Me.picKolor3.Name = "picKolor3"
        Me.picKolor3.Size = New System.Drawing.Size(322, 289)
        Me.picKolor3.TabIndex = 4
        Me.picKolor3.TabStop = False
        '
        'picKolor2
        '
        Me.picKolor2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.picKolor2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picKolor2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picKolor2.Location = New System.Drawing.Point(6, 301)
        Me.picKolor2.Name = "picKolor2"
        Me.picKolor2.Size = New System.Drawing.Size(322, 289)
        Me.picKolor2.TabIndex = 1
        Me.picKolor2.TabStop = False
        '
        'picKolor1
        '
        Me.picKolor1.BackColor = System.Drawing.Color.DarkGreen
        Me.picKolor1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picKolor1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picKolor1.Location = New System.Drawing.Point(6, 6)
        Me.picKolor1.Name = "picKolor1"
        Me.picKolor1.Size = New System.Drawing.Size(322, 289)
        Me.picKolor1.TabIndex = 0
        Me.picKolor1.TabStop = False
        '
        'picMono
        '
        Me.picMono.BackColor = System.Drawing.Color.DarkGreen
        Me.picMono.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picMono.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picMono.Location = New System.Drawing.Point(6, 6)
        Me.picMono.Name = "picMono"
        Me.picMono.Size = New System.Drawing.Size(254, 272)
        Me.picMono.TabIndex = 0
        Me.picMono.TabStop = False
        '
        'frmBarwy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(990, 636)
        Me.Controls.Add(Me.cmdAnuluj)
        Me.Controls.Add(Me.cmdAkceptuj)
        Me.Controls.Add(Me.cmdKolor6)
        Me.Controls.Add(Me.cmdKolor5)
        Me.Controls.Add(Me.cmdKolor4)
        Me.Controls.Add(Me.cmdKolor2)
        Me.Controls.Add(Me.cmdKolor3)
        Me.Controls.Add(Me.cmdKolor1)
        Me.Controls.Add(Me.pic61)
        Me.Controls.Add(Me.pic63)
        Me.Controls.Add(Me.pic64)
        Me.Controls.Add(Me.pic62)
        Me.Controls.Add(Me.pic51)
        Me.Controls.Add(Me.pic53)
        Me.Controls.Add(Me.pic54)
        Me.Controls.Add(Me.pic52)
        Me.Controls.Add(Me.pic41)
        Me.Controls.Add(Me.pic43)
        Me.Controls.Add(Me.pic44)
        Me.Controls.Add(Me.pic42)
        Me.Controls.Add(Me.pic31)
        Me.Controls.Add(Me.pic33)
        Me.Controls.Add(Me.pic34)
        Me.Controls.Add(Me.pic32)
        Me.Controls.Add(Me.pic21)
        Me.Controls.Add(Me.pic23)
        Me.Controls.Add(Me.pic24)
        Me.Controls.Add(Me.pic22)
        Me.Controls.Add(Me.pic11)
        Me.Controls.Add(Me.pic13)
        Me.Controls.Add(Me.pic14)
        Me.Controls.Add(Me.pic12)
        Me.Controls.Add(Me.picKolor6)
        Me.Controls.Add(Me.picKolor5)
        Me.Controls.Add(Me.picKolor4)
        Me.Controls.Add(Me.picKolor3)
        Me.Controls.Add(Me.picKolor2)
        Me.Controls.Add(Me.picKolor1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmBarwy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wybór koloru ekranu"
        CType(Me.pic61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKolor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKolor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKolor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKolor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKolor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKolor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMono, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picKolor1 As System.Windows.Forms.PictureBox
    Friend WithEvents picKolor2 As System.Windows.Forms.PictureBox
    Friend WithEvents picKolor3 As System.Windows.Forms.PictureBox
    Friend WithEvents picKolor4 As System.Windows.Forms.PictureBox
    Friend WithEvents picKolor5 As System.Windows.Forms.PictureBox
    Friend WithEvents picKolor6 As System.Windows.Forms.PictureBox
    Friend WithEvents pic12 As System.Windows.Forms.PictureBox
    Friend WithEvents pic14 As System.Windows.Forms.PictureBox
    Friend WithEvents pic13 As System.Windows.Forms.PictureBox
    Friend WithEvents pic11 As System.Windows.Forms.PictureBox
    Friend WithEvents pic23 As System.Windows.Forms.PictureBox
    Friend WithEvents pic24 As System.Windows.Forms.PictureBox
    Friend WithEvents pic22 As System.Windows.Forms.PictureBox
    Friend WithEvents pic21 As System.Windows.Forms.PictureBox
    Friend WithEvents pic31 As System.Windows.Forms.PictureBox
    Friend WithEvents pic33 As System.Windows.Forms.PictureBox
    Friend WithEvents pic34 As System.Windows.Forms.PictureBox
    Friend WithEvents pic32 As System.Windows.Forms.PictureBox
    Friend WithEvents pic41 As System.Windows.Forms.PictureBox
    Friend WithEvents pic43 As System.Windows.Forms.PictureBox
    Friend WithEvents pic44 As System.Windows.Forms.PictureBox
    Friend WithEvents pic42 As System.Windows.Forms.PictureBox
    Friend WithEvents pic51 As System.Windows.Forms.PictureBox
    Friend WithEvents pic53 As System.Windows.Forms.PictureBox
    Friend WithEvents pic54 As System.Windows.Forms.PictureBox
    Friend WithEvents pic52 As System.Windows.Forms.PictureBox
    Friend WithEvents pic61 As System.Windows.Forms.PictureBox
    Friend WithEvents pic63 As System.Windows.Forms.PictureBox
    Friend WithEvents pic64 As System.Windows.Forms.PictureBox
    Friend WithEvents pic62 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdKolor1 As System.Windows.Forms.Button
    Friend WithEvents cmdKolor3 As System.Windows.Forms.Button
    Friend WithEvents cmdKolor2 As System.Windows.Forms.Button
    Friend WithEvents cmdKolor4 As System.Windows.Forms.Button
    Friend WithEvents cmdKolor5 As System.Windows.Forms.Button
    Friend WithEvents cmdKolor6 As System.Windows.Forms.Button
    Friend WithEvents picMono As System.Windows.Forms.PictureBox
    Public WithEvents cmdAkceptuj As System.Windows.Forms.Button
    Public WithEvents cmdAnuluj As System.Windows.Forms.Button
End Class
