<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKarty2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKarty2))
        Me.imgKarta23 = New System.Windows.Forms.PictureBox()
        Me.imgKarta22 = New System.Windows.Forms.PictureBox()
        Me.imgKarta21 = New System.Windows.Forms.PictureBox()
        Me.imgKarta20 = New System.Windows.Forms.PictureBox()
        Me.imgKarta19 = New System.Windows.Forms.PictureBox()
        Me.imgKarta18 = New System.Windows.Forms.PictureBox()
        Me.imgKarta17 = New System.Windows.Forms.PictureBox()
        Me.imgKarta16 = New System.Windows.Forms.PictureBox()
        Me.imgKarta15 = New System.Windows.Forms.PictureBox()
        Me.imgKarta14 = New System.Windows.Forms.PictureBox()
        Me.imgKarta13 = New System.Windows.Forms.PictureBox()
        Me.imgKarta12 = New System.Windows.Forms.PictureBox()
        Me.imgKarta11 = New System.Windows.Forms.PictureBox()
        Me.imgKarta10 = New System.Windows.Forms.PictureBox()
        Me.imgKarta9 = New System.Windows.Forms.PictureBox()
        Me.imgKarta8 = New System.Windows.Forms.PictureBox()
        Me.imgKarta7 = New System.Windows.Forms.PictureBox()
        Me.imgKarta6 = New System.Windows.Forms.PictureBox()
        Me.imgKarta5 = New System.Windows.Forms.PictureBox()
        Me.imgKarta4 = New System.Windows.Forms.PictureBox()
        Me.imgKarta3 = New System.Windows.Forms.PictureBox()
        Me.imgKarta2 = New System.Windows.Forms.PictureBox()
        Me.imgKarta1 = New System.Windows.Forms.PictureBox()
        Me.imgKarta0 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblCartamundi = New System.Windows.Forms.Label()
        CType(Me.imgKarta23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgKarta23
        '
        Me.imgKarta23.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta23.Image = CType(resources.GetObject("imgKarta23.Image"), System.Drawing.Image)
        Me.imgKarta23.Location = New System.Drawing.Point(691, 458)
        Me.imgKarta23.Name = "imgKarta23"
        Me.imgKarta23.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta23.TabIndex = 56
        Me.imgKarta23.TabStop = False
        '
        'imgKarta22
        '
        Me.imgKarta22.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta22.Image = CType(resources.GetObject("imgKarta22.Image"), System.Drawing.Image)
        Me.imgKarta22.Location = New System.Drawing.Point(590, 458)
        Me.imgKarta22.Name = "imgKarta22"
        Me.imgKarta22.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta22.TabIndex = 55
        Me.imgKarta22.TabStop = False
        '
        'imgKarta21
        '
        Me.imgKarta21.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta21.Image = CType(resources.GetObject("imgKarta21.Image"), System.Drawing.Image)
        Me.imgKarta21.Location = New System.Drawing.Point(489, 458)
        Me.imgKarta21.Name = "imgKarta21"
        Me.imgKarta21.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta21.TabIndex = 54
        Me.imgKarta21.TabStop = False
        '
        'imgKarta20
        '
        Me.imgKarta20.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta20.Image = CType(resources.GetObject("imgKarta20.Image"), System.Drawing.Image)
        Me.imgKarta20.Location = New System.Drawing.Point(388, 458)
        Me.imgKarta20.Name = "imgKarta20"
        Me.imgKarta20.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta20.TabIndex = 53
        Me.imgKarta20.TabStop = False
        '
        'imgKarta19
        '
        Me.imgKarta19.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta19.Image = CType(resources.GetObject("imgKarta19.Image"), System.Drawing.Image)
        Me.imgKarta19.Location = New System.Drawing.Point(287, 458)
        Me.imgKarta19.Name = "imgKarta19"
        Me.imgKarta19.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta19.TabIndex = 52
        Me.imgKarta19.TabStop = False
        '
        'imgKarta18
        '
        Me.imgKarta18.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta18.Image = CType(resources.GetObject("imgKarta18.Image"), System.Drawing.Image)
        Me.imgKarta18.Location = New System.Drawing.Point(186, 458)
        Me.imgKarta18.Name = "imgKarta18"
        Me.imgKarta18.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta18.TabIndex = 51
        Me.imgKarta18.TabStop = False
        '
        'imgKarta17
        '
        Me.imgKarta17.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta17.Image = CType(resources.GetObject("imgKarta17.Image"), System.Drawing.Image)
        Me.imgKarta17.Location = New System.Drawing.Point(691, 311)
        Me.imgKarta17.Name = "imgKarta17"
        Me.imgKarta17.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta17.TabIndex = 50
        Me.imgKarta17.TabStop = False
        '
        'imgKarta16
        '
        Me.imgKarta16.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta16.Image = CType(resources.GetObject("imgKarta16.Image"), System.Drawing.Image)
        Me.imgKarta16.Location = New System.Drawing.Point(590, 311)
        Me.imgKarta16.Name = "imgKarta16"
        Me.imgKarta16.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta16.TabIndex = 49
        Me.imgKarta16.TabStop = False
        '
        'imgKarta15
        '
        Me.imgKarta15.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta15.Image = CType(resources.GetObject("imgKarta15.Image"), System.Drawing.Image)
        Me.imgKarta15.Location = New System.Drawing.Point(489, 311)
        Me.imgKarta15.Name = "imgKarta15"
        Me.imgKarta15.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta15.TabIndex = 48
        Me.imgKarta15.TabStop = False
        '
        'imgKarta14
        '
        Me.imgKarta14.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta14.Image = CType(resources.GetObject("imgKarta14.Image"), System.Drawing.Image)
        Me.imgKarta14.Location = New System.Drawing.Point(388, 311)
        Me.imgKarta14.Name = "imgKarta14"
        Me.imgKarta14.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta14.TabIndex = 47
        Me.imgKarta14.TabStop = False
        '
        'imgKarta13
        '
        Me.imgKarta13.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta13.Image = CType(resources.GetObject("imgKarta13.Image"), System.Drawing.Image)
        Me.imgKarta13.Location = New System.Drawing.Point(287, 311)
        Me.imgKarta13.Name = "imgKarta13"
        Me.imgKarta13.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta13.TabIndex = 46
        Me.imgKarta13.TabStop = False
        '
        'imgKarta12
        '
        Me.imgKarta12.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta12.Image = CType(resources.GetObject("imgKarta12.Image"), System.Drawing.Image)
        Me.imgKarta12.Location = New System.Drawing.Point(186, 311)
        Me.imgKarta12.Name = "imgKarta12"
        Me.imgKarta12.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta12.TabIndex = 45
        Me.imgKarta12.TabStop = False
        '
        'imgKarta11
        '
        Me.imgKarta11.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta11.Image = CType(resources.GetObject("imgKarta11.Image"), System.Drawing.Image)
        Me.imgKarta11.Location = New System.Drawing.Point(691, 164)
        Me.imgKarta11.Name = "imgKarta11"
        Me.imgKarta11.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta11.TabIndex = 44
        Me.imgKarta11.TabStop = False
        '
        'imgKarta10
        '
        Me.imgKarta10.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta10.Image = CType(resources.GetObject("imgKarta10.Image"), System.Drawing.Image)
        Me.imgKarta10.Location = New System.Drawing.Point(590, 164)
        Me.imgKarta10.Name = "imgKarta10"
        Me.imgKarta10.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta10.TabIndex = 43
        Me.imgKarta10.TabStop = False
        '
        'imgKarta9
        '
        Me.imgKarta9.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta9.Image = CType(resources.GetObject("imgKarta9.Image"), System.Drawing.Image)
        Me.imgKarta9.Location = New System.Drawing.Point(489, 164)
        Me.imgKarta9.Name = "imgKarta9"
        Me.imgKarta9.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta9.TabIndex = 42
        Me.imgKarta9.TabStop = False
        '
        'imgKarta8
        '
        Me.imgKarta8.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta8.Image = CType(resources.GetObject("imgKarta8.Image"), System.Drawing.Image)
        Me.imgKarta8.Location = New System.Drawing.Point(388, 164)
        Me.imgKarta8.Name = "imgKarta8"
        Me.imgKarta8.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta8.TabIndex = 41
        Me.imgKarta8.TabStop = False
        '
        'imgKarta7
        '
        Me.imgKarta7.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta7.Image = CType(resources.GetObject("imgKarta7.Image"), System.Drawing.Image)
        Me.imgKarta7.Location = New System.Drawing.Point(287, 164)
        Me.imgKarta7.Name = "imgKarta7"
        Me.imgKarta7.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta7.TabIndex = 40
        Me.imgKarta7.TabStop = False
        '
        'imgKarta6
        '
        Me.imgKarta6.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta6.Image = CType(resources.GetObject("imgKarta6.Image"), System.Drawing.Image)
        Me.imgKarta6.Location = New System.Drawing.Point(186, 164)
        Me.imgKarta6.Name = "imgKarta6"
        Me.imgKarta6.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta6.TabIndex = 39
        Me.imgKarta6.TabStop = False
        '
        'imgKarta5
        '
        Me.imgKarta5.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta5.Image = CType(resources.GetObject("imgKarta5.Image"), System.Drawing.Image)
        Me.imgKarta5.Location = New System.Drawing.Point(691, 17)
        Me.imgKarta5.Name = "imgKarta5"
        Me.imgKarta5.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta5.TabIndex = 38
        Me.imgKarta5.TabStop = False
        '
        'imgKarta4
        '
        Me.imgKarta4.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta4.Image = CType(resources.GetObject("imgKarta4.Image"), System.Drawing.Image)
        Me.imgKarta4.Location = New System.Drawing.Point(590, 17)
        Me.imgKarta4.Name = "imgKarta4"
        Me.imgKarta4.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta4.TabIndex = 37
        Me.imgKarta4.TabStop = False
        '
        'imgKarta3
        '
        Me.imgKarta3.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta3.Image = CType(resources.GetObject("imgKarta3.Image"), System.Drawing.Image)
        Me.imgKarta3.Location = New System.Drawing.Point(489, 17)
        Me.imgKarta3.Name = "imgKarta3"
        Me.imgKarta3.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta3.TabIndex = 36
        Me.imgKarta3.TabStop = False
        '
        'imgKarta2
        '
        Me.imgKarta2.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta2.Image = CType(resources.GetObject("imgKarta2.Image"), System.Drawing.Image)
        Me.imgKarta2.Location = New System.Drawing.Point(388, 17)
        Me.imgKarta2.Name = "imgKarta2"
        Me.imgKarta2.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta2.TabIndex = 35
        Me.imgKarta2.TabStop = False
        '
        'imgKarta1
        '
        Me.imgKarta1.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta1.Image = CType(resources.GetObject("imgKarta1.Image"), System.Drawing.Image)
        Me.imgKarta1.Location = New System.Drawing.Point(287, 17)
        Me.imgKarta1.Name = "imgKarta1"
        Me.imgKarta1.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta1.TabIndex = 34
        Me.imgKarta1.TabStop = False
        '
        'imgKarta0
        '
        Me.imgKarta0.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta0.Image = CType(resources.GetObject("imgKarta0.Image"), System.Drawing.Image)
        Me.imgKarta0.Location = New System.Drawing.Point(186, 17)
        Me.imgKarta0.Name = "imgKarta0"
        Me.imgKarta0.Size = New System.Drawing.Size(84, 130)
        Me.imgKarta0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta0.TabIndex = 33
        Me.imgKarta0.TabStop = False
        '
        'lblCartamundi
        '
        Me.lblCartamundi.AutoSize = True
        Me.lblCartamundi.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCartamundi.ForeColor = System.Drawing.Color.Silver
        Me.lblCartamundi.Location = New System.Drawing.Point(6, 592)
        Me.lblCartamundi.Name = "lblCartamundi"
        Me.lblCartamundi.Size = New System.Drawing.Size(502, 12)
        Me.lblCartamundi.TabIndex = 57
        Me.lblCartamundi.Text = "Użyty wzór kart jest własnością Cartamundi Polska sp. z o.o. , ul. Półłanki 18 , 3" & _
    "0-740 Kraków, www.cartamundi.com/pl"
        '
        'frmKarty2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGreen
        Me.ClientSize = New System.Drawing.Size(990, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblCartamundi)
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
        Me.Name = "frmKarty2"
        CType(Me.imgKarta23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents imgKarta23 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta22 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta21 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta20 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta19 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta18 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta17 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta16 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta15 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta14 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta12 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta9 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta8 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta7 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta6 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta0 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblCartamundi As System.Windows.Forms.Label
End Class
