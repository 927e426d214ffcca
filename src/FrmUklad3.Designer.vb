<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUklad3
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
        Me.ImgTarot0 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot1 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot2 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot3 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot4 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot5 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot6 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot12 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot11 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot10 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot9 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot8 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot7 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot19 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot18 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot17 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot16 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot15 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot14 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot13 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot20 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblCartamundi = New System.Windows.Forms.Label()
        Me.picAstro = New System.Windows.Forms.PictureBox()
        CType(Me.ImgTarot0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAstro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImgTarot0
        '
        Me.ImgTarot0.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot0.Location = New System.Drawing.Point(112, 20)
        Me.ImgTarot0.Name = "ImgTarot0"
        Me.ImgTarot0.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot0.TabIndex = 1
        Me.ImgTarot0.TabStop = False
        Me.ImgTarot0.Visible = False
        '
        'ImgTarot1
        '
        Me.ImgTarot1.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot1.Location = New System.Drawing.Point(223, 20)
        Me.ImgTarot1.Name = "ImgTarot1"
        Me.ImgTarot1.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot1.TabIndex = 2
        Me.ImgTarot1.TabStop = False
        Me.ImgTarot1.Visible = False
        '
        'ImgTarot2
        '
        Me.ImgTarot2.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot2.Location = New System.Drawing.Point(334, 20)
        Me.ImgTarot2.Name = "ImgTarot2"
        Me.ImgTarot2.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot2.TabIndex = 3
        Me.ImgTarot2.TabStop = False
        Me.ImgTarot2.Visible = False
        '
        'ImgTarot3
        '
        Me.ImgTarot3.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot3.Location = New System.Drawing.Point(445, 20)
        Me.ImgTarot3.Name = "ImgTarot3"
        Me.ImgTarot3.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot3.TabIndex = 4
        Me.ImgTarot3.TabStop = False
        Me.ImgTarot3.Visible = False
        '
        'ImgTarot4
        '
        Me.ImgTarot4.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot4.Location = New System.Drawing.Point(556, 20)
        Me.ImgTarot4.Name = "ImgTarot4"
        Me.ImgTarot4.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot4.TabIndex = 5
        Me.ImgTarot4.TabStop = False
        Me.ImgTarot4.Visible = False
        '
        'ImgTarot5
        '
        Me.ImgTarot5.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot5.Location = New System.Drawing.Point(667, 20)
        Me.ImgTarot5.Name = "ImgTarot5"
        Me.ImgTarot5.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot5.TabIndex = 6
        Me.ImgTarot5.TabStop = False
        Me.ImgTarot5.Visible = False
        '
        'ImgTarot6
        '
        Me.ImgTarot6.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot6.Location = New System.Drawing.Point(778, 20)
        Me.ImgTarot6.Name = "ImgTarot6"
        Me.ImgTarot6.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot6.TabIndex = 7
        Me.ImgTarot6.TabStop = False
        Me.ImgTarot6.Visible = False
        '
        'ImgTarot12
        '
        Me.ImgTarot12.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot12.Location = New System.Drawing.Point(667, 216)
        Me.ImgTarot12.Name = "ImgTarot12"
        Me.ImgTarot12.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot12.TabIndex = 13
        Me.ImgTarot12.TabStop = False
        Me.ImgTarot12.Visible = False
        '
        'ImgTarot11
        '
        Me.ImgTarot11.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot11.Location = New System.Drawing.Point(556, 216)
        Me.ImgTarot11.Name = "ImgTarot11"
        Me.ImgTarot11.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot11.TabIndex = 12
        Me.ImgTarot11.TabStop = False
        Me.ImgTarot11.Visible = False
        '
        'ImgTarot10
        '
        Me.ImgTarot10.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot10.Location = New System.Drawing.Point(445, 216)
        Me.ImgTarot10.Name = "ImgTarot10"
        Me.ImgTarot10.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot10.TabIndex = 11
        Me.ImgTarot10.TabStop = False
        Me.ImgTarot10.Visible = False
        '
        'ImgTarot9
        '
        Me.ImgTarot9.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot9.Location = New System.Drawing.Point(334, 216)
        Me.ImgTarot9.Name = "ImgTarot9"
        Me.ImgTarot9.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot9.TabIndex = 10
        Me.ImgTarot9.TabStop = False
        Me.ImgTarot9.Visible = False
        '
        'ImgTarot8
        '
        Me.ImgTarot8.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot8.Location = New System.Drawing.Point(223, 216)
        Me.ImgTarot8.Name = "ImgTarot8"
        Me.ImgTarot8.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot8.TabIndex = 9
        Me.ImgTarot8.TabStop = False
        Me.ImgTarot8.Visible = False
        '
        'ImgTarot7
        '
        Me.ImgTarot7.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot7.Location = New System.Drawing.Point(112, 216)
        Me.ImgTarot7.Name = "ImgTarot7"
        Me.ImgTarot7.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot7.TabIndex = 8
        Me.ImgTarot7.TabStop = False
        Me.ImgTarot7.Visible = False
        '
        'ImgTarot19
        '
        Me.ImgTarot19.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot19.Location = New System.Drawing.Point(667, 412)
        Me.ImgTarot19.Name = "ImgTarot19"
        Me.ImgTarot19.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot19.TabIndex = 19
        Me.ImgTarot19.TabStop = False
        Me.ImgTarot19.Visible = False
        '
        'ImgTarot18
        '
        Me.ImgTarot18.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot18.Location = New System.Drawing.Point(556, 412)
        Me.ImgTarot18.Name = "ImgTarot18"
        Me.ImgTarot18.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot18.TabIndex = 18
        Me.ImgTarot18.TabStop = False
        Me.ImgTarot18.Visible = False
        '
        'ImgTarot17
        '
        Me.ImgTarot17.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot17.Location = New System.Drawing.Point(445, 412)
        Me.ImgTarot17.Name = "ImgTarot17"
        Me.ImgTarot17.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot17.TabIndex = 17
        Me.ImgTarot17.TabStop = False
        Me.ImgTarot17.Visible = False
        '
        'ImgTarot16
        '
        Me.ImgTarot16.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot16.Location = New System.Drawing.Point(334, 412)
        Me.ImgTarot16.Name = "ImgTarot16"
        Me.ImgTarot16.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot16.TabIndex = 16
        Me.ImgTarot16.TabStop = False
        Me.ImgTarot16.Visible = False
        '
        'ImgTarot15
        '
        Me.ImgTarot15.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot15.Location = New System.Drawing.Point(223, 412)
        Me.ImgTarot15.Name = "ImgTarot15"
        Me.ImgTarot15.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot15.TabIndex = 15
        Me.ImgTarot15.TabStop = False
        Me.ImgTarot15.Visible = False
        '
        'ImgTarot14
        '
        Me.ImgTarot14.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot14.Location = New System.Drawing.Point(112, 412)
        Me.ImgTarot14.Name = "ImgTarot14"
        Me.ImgTarot14.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot14.TabIndex = 14
        Me.ImgTarot14.TabStop = False
        Me.ImgTarot14.Visible = False
        '
        'ImgTarot13
        '
        Me.ImgTarot13.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot13.Location = New System.Drawing.Point(778, 216)
        Me.ImgTarot13.Name = "ImgTarot13"
        Me.ImgTarot13.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot13.TabIndex = 20
        Me.ImgTarot13.TabStop = False
        Me.ImgTarot13.Visible = False
        '
        'ImgTarot20
        '
        Me.ImgTarot20.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgTarot20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot20.Location = New System.Drawing.Point(778, 412)
        Me.ImgTarot20.Name = "ImgTarot20"
        Me.ImgTarot20.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot20.TabIndex = 21
        Me.ImgTarot20.TabStop = False
        Me.ImgTarot20.Visible = False
        '
        'lblCartamundi
        '
        Me.lblCartamundi.AutoSize = True
        Me.lblCartamundi.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCartamundi.ForeColor = System.Drawing.Color.Silver
        Me.lblCartamundi.Location = New System.Drawing.Point(24, 592)
        Me.lblCartamundi.Name = "lblCartamundi"
        Me.lblCartamundi.Size = New System.Drawing.Size(533, 12)
        Me.lblCartamundi.TabIndex = 38
        Me.lblCartamundi.Text = "Użyty wzór kart Tarot Polski jest własnością Wydawnictwo Przykładowe, ul. Przykładowa" & _
    " 1, 00-001 Miasto, www.wydawnictwo.example"
        '
        'picAstro
        '
        Me.picAstro.BackColor = System.Drawing.Color.Transparent
        Me.picAstro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picAstro.Image = My.Resources.Resources.Logo
        Me.picAstro.Location = New System.Drawing.Point(6, 592)
        Me.picAstro.Name = "picAstro"
        Me.picAstro.Size = New System.Drawing.Size(12, 15)
        Me.picAstro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAstro.TabIndex = 42
        Me.picAstro.TabStop = False
        '
        'FrmUklad3
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DarkGreen
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 609)
        Me.Controls.Add(Me.picAstro)
        Me.Controls.Add(Me.lblCartamundi)
        Me.Controls.Add(Me.ImgTarot20)
        Me.Controls.Add(Me.ImgTarot13)
        Me.Controls.Add(Me.ImgTarot19)
        Me.Controls.Add(Me.ImgTarot18)
        Me.Controls.Add(Me.ImgTarot17)
        Me.Controls.Add(Me.ImgTarot16)
        Me.Controls.Add(Me.ImgTarot15)
        Me.Controls.Add(Me.ImgTarot14)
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
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmUklad3"
        Me.Text = "Uklad3"
        CType(Me.ImgTarot0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAstro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImgTarot0 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot2 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot3 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot4 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot5 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot6 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot12 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot11 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot10 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot9 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot8 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot7 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot19 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot18 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot17 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot16 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot15 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot14 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot13 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot20 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblCartamundi As System.Windows.Forms.Label
    Friend WithEvents picAstro As System.Windows.Forms.PictureBox
End Class
