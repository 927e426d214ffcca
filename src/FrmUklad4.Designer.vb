<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUklad4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUklad4))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImgTarot35 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot34 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot33 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot32 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot31 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot30 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot29 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot28 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot27 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot26 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot25 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot24 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot23 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot22 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot21 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot20 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot19 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot18 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot17 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot16 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot15 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot14 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot13 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot12 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot11 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot10 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot9 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot8 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot7 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot6 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot5 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot4 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot3 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot2 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot1 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot0 = New System.Windows.Forms.PictureBox()
        Me.lblCartamundi = New System.Windows.Forms.Label()
        Me.picAstro = New System.Windows.Forms.PictureBox()
        CType(Me.ImgTarot35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAstro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImgTarot35
        '
        Me.ImgTarot35.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot35.Location = New System.Drawing.Point(801, 456)
        Me.ImgTarot35.Name = "ImgTarot35"
        Me.ImgTarot35.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot35.TabIndex = 34
        Me.ImgTarot35.TabStop = False
        Me.ImgTarot35.Visible = False
        '
        'ImgTarot34
        '
        Me.ImgTarot34.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot34.Location = New System.Drawing.Point(715, 456)
        Me.ImgTarot34.Name = "ImgTarot34"
        Me.ImgTarot34.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot34.TabIndex = 33
        Me.ImgTarot34.TabStop = False
        Me.ImgTarot34.Visible = False
        '
        'ImgTarot33
        '
        Me.ImgTarot33.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot33.Location = New System.Drawing.Point(629, 456)
        Me.ImgTarot33.Name = "ImgTarot33"
        Me.ImgTarot33.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot33.TabIndex = 32
        Me.ImgTarot33.TabStop = False
        Me.ImgTarot33.Visible = False
        '
        'ImgTarot32
        '
        Me.ImgTarot32.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot32.Location = New System.Drawing.Point(543, 456)
        Me.ImgTarot32.Name = "ImgTarot32"
        Me.ImgTarot32.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot32.TabIndex = 31
        Me.ImgTarot32.TabStop = False
        Me.ImgTarot32.Visible = False
        '
        'ImgTarot31
        '
        Me.ImgTarot31.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot31.Location = New System.Drawing.Point(457, 456)
        Me.ImgTarot31.Name = "ImgTarot31"
        Me.ImgTarot31.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot31.TabIndex = 30
        Me.ImgTarot31.TabStop = False
        Me.ImgTarot31.Visible = False
        '
        'ImgTarot30
        '
        Me.ImgTarot30.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot30.Location = New System.Drawing.Point(371, 456)
        Me.ImgTarot30.Name = "ImgTarot30"
        Me.ImgTarot30.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot30.TabIndex = 29
        Me.ImgTarot30.TabStop = False
        Me.ImgTarot30.Visible = False
        '
        'ImgTarot29
        '
        Me.ImgTarot29.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot29.Location = New System.Drawing.Point(285, 456)
        Me.ImgTarot29.Name = "ImgTarot29"
        Me.ImgTarot29.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot29.TabIndex = 29
        Me.ImgTarot29.TabStop = False
        Me.ImgTarot29.Visible = False
        '
        'ImgTarot28
        '
        Me.ImgTarot28.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot28.Location = New System.Drawing.Point(199, 456)
        Me.ImgTarot28.Name = "ImgTarot28"
        Me.ImgTarot28.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot28.TabIndex = 28
        Me.ImgTarot28.TabStop = False
        Me.ImgTarot28.Visible = False
        '
        'ImgTarot27
        '
        Me.ImgTarot27.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot27.Location = New System.Drawing.Point(113, 456)
        Me.ImgTarot27.Name = "ImgTarot27"
        Me.ImgTarot27.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot27.TabIndex = 27
        Me.ImgTarot27.TabStop = False
        Me.ImgTarot27.Visible = False
        '
        'ImgTarot26
        '
        Me.ImgTarot26.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot26.Location = New System.Drawing.Point(801, 308)
        Me.ImgTarot26.Name = "ImgTarot26"
        Me.ImgTarot26.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot26.TabIndex = 26
        Me.ImgTarot26.TabStop = False
        Me.ImgTarot26.Visible = False
        '
        'ImgTarot25
        '
        Me.ImgTarot25.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot25.Location = New System.Drawing.Point(715, 308)
        Me.ImgTarot25.Name = "ImgTarot25"
        Me.ImgTarot25.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot25.TabIndex = 26
        Me.ImgTarot25.TabStop = False
        Me.ImgTarot25.Visible = False
        '
        'ImgTarot24
        '
        Me.ImgTarot24.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot24.Location = New System.Drawing.Point(629, 308)
        Me.ImgTarot24.Name = "ImgTarot24"
        Me.ImgTarot24.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot24.TabIndex = 25
        Me.ImgTarot24.TabStop = False
        Me.ImgTarot24.Visible = False
        '
        'ImgTarot23
        '
        Me.ImgTarot23.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot23.Location = New System.Drawing.Point(543, 308)
        Me.ImgTarot23.Name = "ImgTarot23"
        Me.ImgTarot23.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot23.TabIndex = 24
        Me.ImgTarot23.TabStop = False
        Me.ImgTarot23.Visible = False
        '
        'ImgTarot22
        '
        Me.ImgTarot22.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot22.Location = New System.Drawing.Point(457, 308)
        Me.ImgTarot22.Name = "ImgTarot22"
        Me.ImgTarot22.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot22.TabIndex = 23
        Me.ImgTarot22.TabStop = False
        Me.ImgTarot22.Visible = False
        '
        'ImgTarot21
        '
        Me.ImgTarot21.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot21.Location = New System.Drawing.Point(371, 308)
        Me.ImgTarot21.Name = "ImgTarot21"
        Me.ImgTarot21.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot21.TabIndex = 22
        Me.ImgTarot21.TabStop = False
        Me.ImgTarot21.Visible = False
        '
        'ImgTarot20
        '
        Me.ImgTarot20.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot20.Location = New System.Drawing.Point(285, 308)
        Me.ImgTarot20.Name = "ImgTarot20"
        Me.ImgTarot20.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot20.TabIndex = 21
        Me.ImgTarot20.TabStop = False
        Me.ImgTarot20.Visible = False
        '
        'ImgTarot19
        '
        Me.ImgTarot19.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot19.Location = New System.Drawing.Point(199, 308)
        Me.ImgTarot19.Name = "ImgTarot19"
        Me.ImgTarot19.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot19.TabIndex = 20
        Me.ImgTarot19.TabStop = False
        Me.ImgTarot19.Visible = False
        '
        'ImgTarot18
        '
        Me.ImgTarot18.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot18.Location = New System.Drawing.Point(113, 308)
        Me.ImgTarot18.Name = "ImgTarot18"
        Me.ImgTarot18.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot18.TabIndex = 19
        Me.ImgTarot18.TabStop = False
        Me.ImgTarot18.Visible = False
        '
        'ImgTarot17
        '
        Me.ImgTarot17.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot17.Location = New System.Drawing.Point(801, 160)
        Me.ImgTarot17.Name = "ImgTarot17"
        Me.ImgTarot17.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot17.TabIndex = 18
        Me.ImgTarot17.TabStop = False
        Me.ImgTarot17.Visible = False
        '
        'ImgTarot16
        '
        Me.ImgTarot16.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot16.Location = New System.Drawing.Point(715, 160)
        Me.ImgTarot16.Name = "ImgTarot16"
        Me.ImgTarot16.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot16.TabIndex = 17
        Me.ImgTarot16.TabStop = False
        Me.ImgTarot16.Visible = False
        '
        'ImgTarot15
        '
        Me.ImgTarot15.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot15.Location = New System.Drawing.Point(629, 160)
        Me.ImgTarot15.Name = "ImgTarot15"
        Me.ImgTarot15.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot15.TabIndex = 17
        Me.ImgTarot15.TabStop = False
        Me.ImgTarot15.Visible = False
        '
        'ImgTarot14
        '
        Me.ImgTarot14.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot14.Location = New System.Drawing.Point(543, 160)
        Me.ImgTarot14.Name = "ImgTarot14"
        Me.ImgTarot14.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot14.TabIndex = 16
        Me.ImgTarot14.TabStop = False
        Me.ImgTarot14.Visible = False
        '
        'ImgTarot13
        '
        Me.ImgTarot13.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot13.Location = New System.Drawing.Point(457, 160)
        Me.ImgTarot13.Name = "ImgTarot13"
        Me.ImgTarot13.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot13.TabIndex = 15
        Me.ImgTarot13.TabStop = False
        Me.ImgTarot13.Visible = False
        '
        'ImgTarot12
        '
        Me.ImgTarot12.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot12.Location = New System.Drawing.Point(371, 160)
        Me.ImgTarot12.Name = "ImgTarot12"
        Me.ImgTarot12.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot12.TabIndex = 14
        Me.ImgTarot12.TabStop = False
        Me.ImgTarot12.Visible = False
        '
        'ImgTarot11
        '
        Me.ImgTarot11.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot11.Location = New System.Drawing.Point(285, 160)
        Me.ImgTarot11.Name = "ImgTarot11"
        Me.ImgTarot11.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot11.TabIndex = 13
        Me.ImgTarot11.TabStop = False
        Me.ImgTarot11.Visible = False
        '
        'ImgTarot10
        '
        Me.ImgTarot10.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot10.Location = New System.Drawing.Point(199, 160)
        Me.ImgTarot10.Name = "ImgTarot10"
        Me.ImgTarot10.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot10.TabIndex = 12
        Me.ImgTarot10.TabStop = False
        Me.ImgTarot10.Visible = False
        '
        'ImgTarot9
        '
        Me.ImgTarot9.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot9.Location = New System.Drawing.Point(113, 160)
        Me.ImgTarot9.Name = "ImgTarot9"
        Me.ImgTarot9.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot9.TabIndex = 11
        Me.ImgTarot9.TabStop = False
        Me.ImgTarot9.Visible = False
        '
        'ImgTarot8
        '
        Me.ImgTarot8.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot8.Location = New System.Drawing.Point(801, 12)
        Me.ImgTarot8.Name = "ImgTarot8"
        Me.ImgTarot8.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot8.TabIndex = 10
        Me.ImgTarot8.TabStop = False
        Me.ImgTarot8.Visible = False
        '
        'ImgTarot7
        '
        Me.ImgTarot7.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot7.Location = New System.Drawing.Point(715, 12)
        Me.ImgTarot7.Name = "ImgTarot7"
        Me.ImgTarot7.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot7.TabIndex = 9
        Me.ImgTarot7.TabStop = False
        Me.ImgTarot7.Visible = False
        '
        'ImgTarot6
        '
        Me.ImgTarot6.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot6.Location = New System.Drawing.Point(629, 12)
        Me.ImgTarot6.Name = "ImgTarot6"
        Me.ImgTarot6.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot6.TabIndex = 8
        Me.ImgTarot6.TabStop = False
        Me.ImgTarot6.Visible = False
        '
        'ImgTarot5
        '
        Me.ImgTarot5.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot5.Location = New System.Drawing.Point(543, 12)
        Me.ImgTarot5.Name = "ImgTarot5"
        Me.ImgTarot5.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot5.TabIndex = 7
        Me.ImgTarot5.TabStop = False
        Me.ImgTarot5.Visible = False
        '
        'ImgTarot4
        '
        Me.ImgTarot4.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot4.Location = New System.Drawing.Point(457, 12)
        Me.ImgTarot4.Name = "ImgTarot4"
        Me.ImgTarot4.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot4.TabIndex = 6
        Me.ImgTarot4.TabStop = False
        Me.ImgTarot4.Visible = False
        '
        'ImgTarot3
        '
        Me.ImgTarot3.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot3.Location = New System.Drawing.Point(371, 12)
        Me.ImgTarot3.Name = "ImgTarot3"
        Me.ImgTarot3.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot3.TabIndex = 5
        Me.ImgTarot3.TabStop = False
        Me.ImgTarot3.Visible = False
        '
        'ImgTarot2
        '
        Me.ImgTarot2.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot2.Location = New System.Drawing.Point(285, 12)
        Me.ImgTarot2.Name = "ImgTarot2"
        Me.ImgTarot2.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot2.TabIndex = 4
        Me.ImgTarot2.TabStop = False
        Me.ImgTarot2.Visible = False
        '
        'ImgTarot1
        '
        Me.ImgTarot1.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot1.Location = New System.Drawing.Point(199, 12)
        Me.ImgTarot1.Name = "ImgTarot1"
        Me.ImgTarot1.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot1.TabIndex = 3
        Me.ImgTarot1.TabStop = False
        Me.ImgTarot1.Visible = False
        '
        'ImgTarot0
        '
        Me.ImgTarot0.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot0.Location = New System.Drawing.Point(113, 12)
        Me.ImgTarot0.Name = "ImgTarot0"
        Me.ImgTarot0.Size = New System.Drawing.Size(75, 131)
        Me.ImgTarot0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot0.TabIndex = 2
        Me.ImgTarot0.TabStop = False
        Me.ImgTarot0.Visible = False
        '
        'lblCartamundi
        '
        Me.lblCartamundi.AutoSize = True
        Me.lblCartamundi.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCartamundi.ForeColor = System.Drawing.Color.Silver
        Me.lblCartamundi.Location = New System.Drawing.Point(24, 594)
        Me.lblCartamundi.Name = "lblCartamundi"
        Me.lblCartamundi.Size = New System.Drawing.Size(533, 12)
        Me.lblCartamundi.TabIndex = 38
        Me.lblCartamundi.Text = "Użyty wzór kart Tarot Polski jest własnością PWH Siedmioróg Sp. z o.o. ul. Krakow" &
            "ska 90, 50-427 Wrocław, www.siedmiorog.pl"
        '
        'picAstro
        '
        Me.picAstro.BackColor = System.Drawing.Color.Transparent
        Me.picAstro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picAstro.Image = CType(resources.GetObject("picAstro.Image"), System.Drawing.Image)
        Me.picAstro.Location = New System.Drawing.Point(6, 591)
        Me.picAstro.Name = "picAstro"
        Me.picAstro.Size = New System.Drawing.Size(12, 15)
        Me.picAstro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAstro.TabIndex = 41
        Me.picAstro.TabStop = False
        '
        'FrmUklad4
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DarkGreen
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.picAstro)
        Me.Controls.Add(Me.ImgTarot35)
        Me.Controls.Add(Me.ImgTarot34)
        Me.Controls.Add(Me.ImgTarot33)
        Me.Controls.Add(Me.ImgTarot32)
        Me.Controls.Add(Me.ImgTarot31)
        Me.Controls.Add(Me.ImgTarot30)
        Me.Controls.Add(Me.ImgTarot29)
        Me.Controls.Add(Me.ImgTarot28)
        Me.Controls.Add(Me.ImgTarot27)
        Me.Controls.Add(Me.ImgTarot26)
        Me.Controls.Add(Me.ImgTarot25)
        Me.Controls.Add(Me.ImgTarot24)
        Me.Controls.Add(Me.ImgTarot23)
        Me.Controls.Add(Me.ImgTarot22)
        Me.Controls.Add(Me.ImgTarot21)
        Me.Controls.Add(Me.ImgTarot20)
        Me.Controls.Add(Me.ImgTarot19)
        Me.Controls.Add(Me.ImgTarot18)
        Me.Controls.Add(Me.ImgTarot17)
        Me.Controls.Add(Me.ImgTarot16)
        Me.Controls.Add(Me.ImgTarot15)
        Me.Controls.Add(Me.ImgTarot14)
        Me.Controls.Add(Me.ImgTarot13)
        Me.Controls.Add(Me.ImgTarot12)
        Me.Controls.Add(Me.ImgTarot11)
        Me.Controls.Add(Me.ImgTarot10)
        Me.Controls.Add(Me.ImgTarot9)
        Me.Controls.Add(Me.ImgTarot8)
        Me.Controls.Add(Me.ImgTarot7)
        Me.Controls.Add(Me.ImgTarot6)
        Me.Controls.Add(Me.ImgTarot5)
        Me.Controls.Add(Me.ImgTarot4)
        Me.Controls.Add(Me.ImgTarot3)
        Me.Controls.Add(Me.ImgTarot2)
        Me.Controls.Add(Me.ImgTarot1)
        Me.Controls.Add(Me.ImgTarot0)
        Me.Controls.Add(Me.lblCartamundi)
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmUklad4"
        CType(Me.ImgTarot35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAstro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ImgTarot0 As PictureBox
    Friend WithEvents ImgTarot1 As PictureBox
    Friend WithEvents ImgTarot2 As PictureBox
    Friend WithEvents ImgTarot3 As PictureBox
    Friend WithEvents ImgTarot4 As PictureBox
    Friend WithEvents ImgTarot5 As PictureBox
    Friend WithEvents ImgTarot6 As PictureBox
    Friend WithEvents ImgTarot7 As PictureBox
    Friend WithEvents ImgTarot8 As PictureBox
    Friend WithEvents ImgTarot9 As PictureBox
    Friend WithEvents ImgTarot10 As PictureBox
    Friend WithEvents ImgTarot11 As PictureBox
    Friend WithEvents ImgTarot12 As PictureBox
    Friend WithEvents ImgTarot13 As PictureBox
    Friend WithEvents ImgTarot14 As PictureBox
    Friend WithEvents ImgTarot15 As PictureBox
    Friend WithEvents ImgTarot16 As PictureBox
    Friend WithEvents ImgTarot17 As PictureBox
    Friend WithEvents ImgTarot18 As PictureBox
    Friend WithEvents ImgTarot19 As PictureBox
    Friend WithEvents ImgTarot20 As PictureBox
    Friend WithEvents ImgTarot21 As PictureBox
    Friend WithEvents ImgTarot22 As PictureBox
    Friend WithEvents ImgTarot23 As PictureBox
    Friend WithEvents ImgTarot24 As PictureBox
    Friend WithEvents ImgTarot25 As PictureBox
    Friend WithEvents ImgTarot26 As PictureBox
    Friend WithEvents ImgTarot27 As PictureBox
    Friend WithEvents ImgTarot28 As PictureBox
    Friend WithEvents ImgTarot29 As PictureBox
    Friend WithEvents ImgTarot30 As PictureBox
    Friend WithEvents ImgTarot31 As PictureBox
    Friend WithEvents ImgTarot32 As PictureBox
    Friend WithEvents ImgTarot33 As PictureBox
    Friend WithEvents ImgTarot34 As PictureBox
    Friend WithEvents ImgTarot35 As PictureBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents lblCartamundi As Label
    Friend WithEvents picAstro As PictureBox
End Class
