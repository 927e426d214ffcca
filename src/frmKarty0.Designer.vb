<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKarty0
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKarty0))
        Me.imgKarta0 = New System.Windows.Forms.PictureBox
        Me.imgKarta1 = New System.Windows.Forms.PictureBox
        Me.imgKarta2 = New System.Windows.Forms.PictureBox
        Me.imgKarta3 = New System.Windows.Forms.PictureBox
        Me.imgKarta4 = New System.Windows.Forms.PictureBox
        Me.imgKarta5 = New System.Windows.Forms.PictureBox
        Me.imgKarta6 = New System.Windows.Forms.PictureBox
        Me.imgKarta7 = New System.Windows.Forms.PictureBox
        Me.imgKarta8 = New System.Windows.Forms.PictureBox
        Me.imgKarta9 = New System.Windows.Forms.PictureBox
        Me.imgKarta10 = New System.Windows.Forms.PictureBox
        Me.imgKarta11 = New System.Windows.Forms.PictureBox
        Me.imgKarta12 = New System.Windows.Forms.PictureBox
        Me.imgKarta13 = New System.Windows.Forms.PictureBox
        Me.imgKarta14 = New System.Windows.Forms.PictureBox
        Me.imgKarta15 = New System.Windows.Forms.PictureBox
        Me.imgKarta16 = New System.Windows.Forms.PictureBox
        Me.imgKarta17 = New System.Windows.Forms.PictureBox
        Me.imgKarta18 = New System.Windows.Forms.PictureBox
        Me.imgKarta19 = New System.Windows.Forms.PictureBox
        Me.imgKarta20 = New System.Windows.Forms.PictureBox
        Me.imgKarta21 = New System.Windows.Forms.PictureBox
        Me.imgKarta22 = New System.Windows.Forms.PictureBox
        Me.imgKarta23 = New System.Windows.Forms.PictureBox
        Me.imgKarta24 = New System.Windows.Forms.PictureBox
        Me.imgKarta25 = New System.Windows.Forms.PictureBox
        Me.imgKarta26 = New System.Windows.Forms.PictureBox
        Me.imgKarta27 = New System.Windows.Forms.PictureBox
        Me.imgKarta28 = New System.Windows.Forms.PictureBox
        Me.imgKarta29 = New System.Windows.Forms.PictureBox
        Me.imgKarta30 = New System.Windows.Forms.PictureBox
        Me.imgKarta31 = New System.Windows.Forms.PictureBox
        Me.lblCartamundi = New System.Windows.Forms.Label
        Me.PictureBox26 = New System.Windows.Forms.PictureBox
        Me.PictureBox27 = New System.Windows.Forms.PictureBox
        Me.PictureBox28 = New System.Windows.Forms.PictureBox
        Me.PictureBox29 = New System.Windows.Forms.PictureBox
        Me.PictureBox30 = New System.Windows.Forms.PictureBox
        Me.PictureBox31 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.imgKarta0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgKarta0
        '
        Me.imgKarta0.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta0.Image = CType(resources.GetObject("imgKarta0.Image"), System.Drawing.Image)
        Me.imgKarta0.Location = New System.Drawing.Point(100, 12)
        Me.imgKarta0.Name = "imgKarta0"
        Me.imgKarta0.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta0.TabIndex = 3
        Me.imgKarta0.TabStop = False
        '
        'imgKarta1
        '
        Me.imgKarta1.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta1.Image = CType(resources.GetObject("imgKarta1.Image"), System.Drawing.Image)
        Me.imgKarta1.Location = New System.Drawing.Point(201, 12)
        Me.imgKarta1.Name = "imgKarta1"
        Me.imgKarta1.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta1.TabIndex = 4
        Me.imgKarta1.TabStop = False
        '
        'imgKarta2
        '
        Me.imgKarta2.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta2.Image = CType(resources.GetObject("imgKarta2.Image"), System.Drawing.Image)
        Me.imgKarta2.Location = New System.Drawing.Point(302, 12)
        Me.imgKarta2.Name = "imgKarta2"
        Me.imgKarta2.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta2.TabIndex = 5
        Me.imgKarta2.TabStop = False
        '
        'imgKarta3
        '
        Me.imgKarta3.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta3.Image = CType(resources.GetObject("imgKarta3.Image"), System.Drawing.Image)
        Me.imgKarta3.Location = New System.Drawing.Point(403, 12)
        Me.imgKarta3.Name = "imgKarta3"
        Me.imgKarta3.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta3.TabIndex = 6
        Me.imgKarta3.TabStop = False
        '
        'imgKarta4
        '
        Me.imgKarta4.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta4.Image = CType(resources.GetObject("imgKarta4.Image"), System.Drawing.Image)
        Me.imgKarta4.Location = New System.Drawing.Point(504, 12)
        Me.imgKarta4.Name = "imgKarta4"
        Me.imgKarta4.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta4.TabIndex = 7
        Me.imgKarta4.TabStop = False
        '
        'imgKarta5
        '
        Me.imgKarta5.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta5.Image = CType(resources.GetObject("imgKarta5.Image"), System.Drawing.Image)
        Me.imgKarta5.Location = New System.Drawing.Point(605, 12)
        Me.imgKarta5.Name = "imgKarta5"
        Me.imgKarta5.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta5.TabIndex = 8
        Me.imgKarta5.TabStop = False
        '
        'imgKarta6
        '
        Me.imgKarta6.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta6.Image = CType(resources.GetObject("imgKarta6.Image"), System.Drawing.Image)
        Me.imgKarta6.Location = New System.Drawing.Point(706, 12)
        Me.imgKarta6.Name = "imgKarta6"
        Me.imgKarta6.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta6.TabIndex = 9
        Me.imgKarta6.TabStop = False
        '
        'imgKarta7
        '
        Me.imgKarta7.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta7.Image = CType(resources.GetObject("imgKarta7.Image"), System.Drawing.Image)
        Me.imgKarta7.Location = New System.Drawing.Point(807, 12)
        Me.imgKarta7.Name = "imgKarta7"
        Me.imgKarta7.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta7.TabIndex = 10
        Me.imgKarta7.TabStop = False
        '
        'imgKarta8
        '
        Me.imgKarta8.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta8.Image = CType(resources.GetObject("imgKarta8.Image"), System.Drawing.Image)
        Me.imgKarta8.Location = New System.Drawing.Point(100, 160)
        Me.imgKarta8.Name = "imgKarta8"
        Me.imgKarta8.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta8.TabIndex = 11
        Me.imgKarta8.TabStop = False
        '
        'imgKarta9
        '
        Me.imgKarta9.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta9.Image = CType(resources.GetObject("imgKarta9.Image"), System.Drawing.Image)
        Me.imgKarta9.Location = New System.Drawing.Point(201, 160)
        Me.imgKarta9.Name = "imgKarta9"
        Me.imgKarta9.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta9.TabIndex = 12
        Me.imgKarta9.TabStop = False
        '
        'imgKarta10
        '
        Me.imgKarta10.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta10.Image = CType(resources.GetObject("imgKarta10.Image"), System.Drawing.Image)
        Me.imgKarta10.Location = New System.Drawing.Point(302, 160)
        Me.imgKarta10.Name = "imgKarta10"
        Me.imgKarta10.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta10.TabIndex = 13
        Me.imgKarta10.TabStop = False
        '
        'imgKarta11
        '
        Me.imgKarta11.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta11.Image = CType(resources.GetObject("imgKarta11.Image"), System.Drawing.Image)
        Me.imgKarta11.Location = New System.Drawing.Point(403, 160)
        Me.imgKarta11.Name = "imgKarta11"
        Me.imgKarta11.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta11.TabIndex = 14
        Me.imgKarta11.TabStop = False
        '
        'imgKarta12
        '
        Me.imgKarta12.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta12.Image = CType(resources.GetObject("imgKarta12.Image"), System.Drawing.Image)
        Me.imgKarta12.Location = New System.Drawing.Point(504, 160)
        Me.imgKarta12.Name = "imgKarta12"
        Me.imgKarta12.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta12.TabIndex = 15
        Me.imgKarta12.TabStop = False
        '
        'imgKarta13
        '
        Me.imgKarta13.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta13.Image = CType(resources.GetObject("imgKarta13.Image"), System.Drawing.Image)
        Me.imgKarta13.Location = New System.Drawing.Point(605, 160)
        Me.imgKarta13.Name = "imgKarta13"
        Me.imgKarta13.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta13.TabIndex = 16
        Me.imgKarta13.TabStop = False
        '
        'imgKarta14
        '
        Me.imgKarta14.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta14.Image = CType(resources.GetObject("imgKarta14.Image"), System.Drawing.Image)
        Me.imgKarta14.Location = New System.Drawing.Point(706, 160)
        Me.imgKarta14.Name = "imgKarta14"
        Me.imgKarta14.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta14.TabIndex = 17
        Me.imgKarta14.TabStop = False
        '
        'imgKarta15
        '
        Me.imgKarta15.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta15.Image = CType(resources.GetObject("imgKarta15.Image"), System.Drawing.Image)
        Me.imgKarta15.Location = New System.Drawing.Point(807, 160)
        Me.imgKarta15.Name = "imgKarta15"
        Me.imgKarta15.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta15.TabIndex = 18
        Me.imgKarta15.TabStop = False
        '
        'imgKarta16
        '
        Me.imgKarta16.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta16.Image = CType(resources.GetObject("imgKarta16.Image"), System.Drawing.Image)
        Me.imgKarta16.Location = New System.Drawing.Point(100, 308)
        Me.imgKarta16.Name = "imgKarta16"
        Me.imgKarta16.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta16.TabIndex = 19
        Me.imgKarta16.TabStop = False
        '
        'imgKarta17
        '
        Me.imgKarta17.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta17.Image = CType(resources.GetObject("imgKarta17.Image"), System.Drawing.Image)
        Me.imgKarta17.Location = New System.Drawing.Point(201, 308)
        Me.imgKarta17.Name = "imgKarta17"
        Me.imgKarta17.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta17.TabIndex = 20
        Me.imgKarta17.TabStop = False
        '
        'imgKarta18
        '
        Me.imgKarta18.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta18.Image = CType(resources.GetObject("imgKarta18.Image"), System.Drawing.Image)
        Me.imgKarta18.Location = New System.Drawing.Point(302, 308)
        Me.imgKarta18.Name = "imgKarta18"
        Me.imgKarta18.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta18.TabIndex = 21
        Me.imgKarta18.TabStop = False
        '
        'imgKarta19
        '
        Me.imgKarta19.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta19.Image = CType(resources.GetObject("imgKarta19.Image"), System.Drawing.Image)
        Me.imgKarta19.Location = New System.Drawing.Point(403, 308)
        Me.imgKarta19.Name = "imgKarta19"
        Me.imgKarta19.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta19.TabIndex = 22
        Me.imgKarta19.TabStop = False
        '
        'imgKarta20
        '
        Me.imgKarta20.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta20.Image = CType(resources.GetObject("imgKarta20.Image"), System.Drawing.Image)
        Me.imgKarta20.Location = New System.Drawing.Point(504, 308)
        Me.imgKarta20.Name = "imgKarta20"
        Me.imgKarta20.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta20.TabIndex = 23
        Me.imgKarta20.TabStop = False
        '
        'imgKarta21
        '
        Me.imgKarta21.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta21.Image = CType(resources.GetObject("imgKarta21.Image"), System.Drawing.Image)
        Me.imgKarta21.Location = New System.Drawing.Point(605, 308)
        Me.imgKarta21.Name = "imgKarta21"
        Me.imgKarta21.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta21.TabIndex = 24
        Me.imgKarta21.TabStop = False
        '
        'imgKarta22
        '
        Me.imgKarta22.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta22.Image = CType(resources.GetObject("imgKarta22.Image"), System.Drawing.Image)
        Me.imgKarta22.Location = New System.Drawing.Point(706, 308)
        Me.imgKarta22.Name = "imgKarta22"
        Me.imgKarta22.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta22.TabIndex = 25
        Me.imgKarta22.TabStop = False
        '
        'imgKarta23
        '
        Me.imgKarta23.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta23.Image = CType(resources.GetObject("imgKarta23.Image"), System.Drawing.Image)
        Me.imgKarta23.Location = New System.Drawing.Point(807, 308)
        Me.imgKarta23.Name = "imgKarta23"
        Me.imgKarta23.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta23.TabIndex = 26
        Me.imgKarta23.TabStop = False
        '
        'imgKarta24
        '
        Me.imgKarta24.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta24.Image = CType(resources.GetObject("imgKarta24.Image"), System.Drawing.Image)
        Me.imgKarta24.Location = New System.Drawing.Point(100, 456)
        Me.imgKarta24.Name = "imgKarta24"
        Me.imgKarta24.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta24.TabIndex = 27
        Me.imgKarta24.TabStop = False
        '
        'imgKarta25
        '
        Me.imgKarta25.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta25.Image = CType(resources.GetObject("imgKarta25.Image"), System.Drawing.Image)
        Me.imgKarta25.Location = New System.Drawing.Point(201, 456)
        Me.imgKarta25.Name = "imgKarta25"
        Me.imgKarta25.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta25.TabIndex = 28
        Me.imgKarta25.TabStop = False
        '
        'imgKarta26
        '
        Me.imgKarta26.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta26.Image = CType(resources.GetObject("imgKarta26.Image"), System.Drawing.Image)
        Me.imgKarta26.Location = New System.Drawing.Point(302, 456)
        Me.imgKarta26.Name = "imgKarta26"
        Me.imgKarta26.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta26.TabIndex = 29
        Me.imgKarta26.TabStop = False
        '
        'imgKarta27
        '
        Me.imgKarta27.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta27.Image = CType(resources.GetObject("imgKarta27.Image"), System.Drawing.Image)
        Me.imgKarta27.Location = New System.Drawing.Point(403, 456)
        Me.imgKarta27.Name = "imgKarta27"
        Me.imgKarta27.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta27.TabIndex = 30
        Me.imgKarta27.TabStop = False
        '
        'imgKarta28
        '
        Me.imgKarta28.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta28.Image = CType(resources.GetObject("imgKarta28.Image"), System.Drawing.Image)
        Me.imgKarta28.Location = New System.Drawing.Point(504, 456)
        Me.imgKarta28.Name = "imgKarta28"
        Me.imgKarta28.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta28.TabIndex = 31
        Me.imgKarta28.TabStop = False
        '
        'imgKarta29
        '
        Me.imgKarta29.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta29.Image = CType(resources.GetObject("imgKarta29.Image"), System.Drawing.Image)
        Me.imgKarta29.Location = New System.Drawing.Point(605, 456)
        Me.imgKarta29.Name = "imgKarta29"
        Me.imgKarta29.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta29.TabIndex = 32
        Me.imgKarta29.TabStop = False
        '
        'imgKarta30
        '
        Me.imgKarta30.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta30.Image = CType(resources.GetObject("imgKarta30.Image"), System.Drawing.Image)
        Me.imgKarta30.Location = New System.Drawing.Point(706, 456)
        Me.imgKarta30.Name = "imgKarta30"
        Me.imgKarta30.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta30.TabIndex = 33
        Me.imgKarta30.TabStop = False
        '
        'imgKarta31
        '
        Me.imgKarta31.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta31.Image = CType(resources.GetObject("imgKarta31.Image"), System.Drawing.Image)
        Me.imgKarta31.Location = New System.Drawing.Point(807, 456)
        Me.imgKarta31.Name = "imgKarta31"
        Me.imgKarta31.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta31.TabIndex = 34
        Me.imgKarta31.TabStop = False
        '
        'lblCartamundi
        '
        Me.lblCartamundi.AutoSize = True
        Me.lblCartamundi.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCartamundi.ForeColor = System.Drawing.Color.Silver
        Me.lblCartamundi.Location = New System.Drawing.Point(6, 592)
        Me.lblCartamundi.Name = "lblCartamundi"
        Me.lblCartamundi.Size = New System.Drawing.Size(502, 12)
        Me.lblCartamundi.TabIndex = 35
        Me.lblCartamundi.Text = "Użyty wzór kart jest własnością Cartamundi Polska sp. z o.o. , ul. Półłanki 18 , 3" & _
            "0-740 Kraków, www.cartamundi.com/pl"
        '
        'PictureBox26
        '
        Me.PictureBox26.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox26.Image = CType(resources.GetObject("PictureBox26.Image"), System.Drawing.Image)
        Me.PictureBox26.Location = New System.Drawing.Point(299, 454)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(84, 130)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox26.TabIndex = 29
        Me.PictureBox26.TabStop = False
        Me.PictureBox26.Visible = False
        '
        'PictureBox27
        '
        Me.PictureBox27.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox27.Image = CType(resources.GetObject("PictureBox27.Image"), System.Drawing.Image)
        Me.PictureBox27.Location = New System.Drawing.Point(405, 454)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(84, 130)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox27.TabIndex = 30
        Me.PictureBox27.TabStop = False
        Me.PictureBox27.Visible = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BackColor = System.Drawing.Color.LawnGreen
        Me.PictureBox28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox28.Image = CType(resources.GetObject("PictureBox28.Image"), System.Drawing.Image)
        Me.PictureBox28.Location = New System.Drawing.Point(507, 454)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(84, 130)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox28.TabIndex = 31
        Me.PictureBox28.TabStop = False
        Me.PictureBox28.Visible = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox29.Location = New System.Drawing.Point(608, 454)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(84, 130)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox29.TabIndex = 32
        Me.PictureBox29.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.BackColor = System.Drawing.Color.White
        Me.PictureBox30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox30.Image = CType(resources.GetObject("PictureBox30.Image"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(710, 454)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(84, 130)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox30.TabIndex = 33
        Me.PictureBox30.TabStop = False
        Me.PictureBox30.Visible = False
        '
        'PictureBox31
        '
        Me.PictureBox31.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox31.Image = CType(resources.GetObject("PictureBox31.Image"), System.Drawing.Image)
        Me.PictureBox31.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(84, 130)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox31.TabIndex = 34
        Me.PictureBox31.TabStop = False
        Me.PictureBox31.Visible = False
        '
        'frmKarty0
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGreen
        Me.ClientSize = New System.Drawing.Size(990, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.imgKarta30)
        Me.Controls.Add(Me.lblCartamundi)
        Me.Controls.Add(Me.imgKarta31)
        Me.Controls.Add(Me.imgKarta29)
        Me.Controls.Add(Me.imgKarta28)
        Me.Controls.Add(Me.imgKarta27)
        Me.Controls.Add(Me.imgKarta26)
        Me.Controls.Add(Me.imgKarta25)
        Me.Controls.Add(Me.imgKarta24)
        Me.Controls.Add(Me.imgKarta23)
        Me.Controls.Add(Me.imgKarta22)
        Me.Controls.Add(Me.imgKarta21)
        Me.Controls.Add(Me.imgKarta20)
        Me.Controls.Add(Me.imgKarta19)
        Me.Controls.Add(Me.imgKarta18)
        Me.Controls.Add(Me.imgKarta17)
        Me.Controls.Add(Me.imgKarta16)
        Me.Controls.Add(Me.imgKarta15)
        Me.Controls.Add(Me.imgKarta14)
        Me.Controls.Add(Me.imgKarta13)
        Me.Controls.Add(Me.imgKarta12)
        Me.Controls.Add(Me.imgKarta11)
        Me.Controls.Add(Me.imgKarta10)
        Me.Controls.Add(Me.imgKarta9)
        Me.Controls.Add(Me.imgKarta8)
        Me.Controls.Add(Me.imgKarta7)
        Me.Controls.Add(Me.imgKarta6)
        Me.Controls.Add(Me.imgKarta5)
        Me.Controls.Add(Me.imgKarta4)
        Me.Controls.Add(Me.imgKarta3)
        Me.Controls.Add(Me.imgKarta2)
        Me.Controls.Add(Me.imgKarta1)
        Me.Controls.Add(Me.imgKarta0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmKarty0"
        CType(Me.imgKarta0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgKarta0 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta6 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta7 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta8 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta9 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta12 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta14 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta15 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta16 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta17 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta18 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta19 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta20 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta21 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta22 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta23 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta24 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta25 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta26 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta27 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta28 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta29 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta30 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta31 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCartamundi As System.Windows.Forms.Label
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
