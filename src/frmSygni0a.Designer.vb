<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSygni0a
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.picAstro = New System.Windows.Forms.PictureBox()
        Me.lblCartamundi = New System.Windows.Forms.Label()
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
        'ImgTarot21
        '
        Me.ImgTarot21.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot21.Image = My.Resources.Resources.TarotL21o
        Me.ImgTarot21.Location = New System.Drawing.Point(785, 450)
        Me.ImgTarot21.Name = "ImgTarot21"
        Me.ImgTarot21.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot21.TabIndex = 22
        Me.ImgTarot21.TabStop = False
        '
        'ImgTarot20
        '
        Me.ImgTarot20.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot20.Image = My.Resources.Resources.TarotL20o
        Me.ImgTarot20.Location = New System.Drawing.Point(653, 450)
        Me.ImgTarot20.Name = "ImgTarot20"
        Me.ImgTarot20.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot20.TabIndex = 21
        Me.ImgTarot20.TabStop = False
        '
        'ImgTarot19
        '
        Me.ImgTarot19.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot19.Image = My.Resources.Resources.TarotL19o
        Me.ImgTarot19.Location = New System.Drawing.Point(521, 450)
        Me.ImgTarot19.Name = "ImgTarot19"
        Me.ImgTarot19.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot19.TabIndex = 20
        Me.ImgTarot19.TabStop = False
        '
        'ImgTarot18
        '
        Me.ImgTarot18.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot18.Image = My.Resources.Resources.TarotL18o
        Me.ImgTarot18.Location = New System.Drawing.Point(389, 450)
        Me.ImgTarot18.Name = "ImgTarot18"
        Me.ImgTarot18.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot18.TabIndex = 19
        Me.ImgTarot18.TabStop = False
        '
        'ImgTarot17
        '
        Me.ImgTarot17.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot17.Image = My.Resources.Resources.TarotL17o
        Me.ImgTarot17.Location = New System.Drawing.Point(257, 450)
        Me.ImgTarot17.Name = "ImgTarot17"
        Me.ImgTarot17.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot17.TabIndex = 18
        Me.ImgTarot17.TabStop = False
        '
        'ImgTarot16
        '
        Me.ImgTarot16.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot16.Image = My.Resources.Resources.TarotL16o
        Me.ImgTarot16.Location = New System.Drawing.Point(125, 450)
        Me.ImgTarot16.Name = "ImgTarot16"
        Me.ImgTarot16.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot16.TabIndex = 17
        Me.ImgTarot16.TabStop = False
        '
        'ImgTarot15
        '
        Me.ImgTarot15.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot15.Image = My.Resources.Resources.TarotL15o
        Me.ImgTarot15.Location = New System.Drawing.Point(719, 305)
        Me.ImgTarot15.Name = "ImgTarot15"
        Me.ImgTarot15.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot15.TabIndex = 16
        Me.ImgTarot15.TabStop = False
        '
        'ImgTarot14
        '
        Me.ImgTarot14.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot14.Image = My.Resources.Resources.TarotL14o
        Me.ImgTarot14.Location = New System.Drawing.Point(587, 305)
        Me.ImgTarot14.Name = "ImgTarot14"
        Me.ImgTarot14.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot14.TabIndex = 15
        Me.ImgTarot14.TabStop = False
        '
        'ImgTarot13
        '
        Me.ImgTarot13.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot13.Image = My.Resources.Resources.TarotL13o
        Me.ImgTarot13.Location = New System.Drawing.Point(455, 305)
        Me.ImgTarot13.Name = "ImgTarot13"
        Me.ImgTarot13.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot13.TabIndex = 14
        Me.ImgTarot13.TabStop = False
        '
        'ImgTarot12
        '
        Me.ImgTarot12.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot12.Image = My.Resources.Resources.TarotL12o
        Me.ImgTarot12.Location = New System.Drawing.Point(323, 305)
        Me.ImgTarot12.Name = "ImgTarot12"
        Me.ImgTarot12.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot12.TabIndex = 14
        Me.ImgTarot12.TabStop = False
        '
        'ImgTarot11
        '
        Me.ImgTarot11.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot11.Image = My.Resources.Resources.TarotL11o
        Me.ImgTarot11.Location = New System.Drawing.Point(191, 305)
        Me.ImgTarot11.Name = "ImgTarot11"
        Me.ImgTarot11.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot11.TabIndex = 13
        Me.ImgTarot11.TabStop = False
        '
        'ImgTarot10
        '
        Me.ImgTarot10.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot10.Image = My.Resources.Resources.TarotL10o
        Me.ImgTarot10.Location = New System.Drawing.Point(785, 161)
        Me.ImgTarot10.Name = "ImgTarot10"
        Me.ImgTarot10.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot10.TabIndex = 12
        Me.ImgTarot10.TabStop = False
        '
        'ImgTarot9
        '
        Me.ImgTarot9.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot9.Image = My.Resources.Resources.TarotL9o
        Me.ImgTarot9.Location = New System.Drawing.Point(653, 161)
        Me.ImgTarot9.Name = "ImgTarot9"
        Me.ImgTarot9.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot9.TabIndex = 11
        Me.ImgTarot9.TabStop = False
        '
        'ImgTarot8
        '
        Me.ImgTarot8.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot8.Image = My.Resources.Resources.TarotL8o
        Me.ImgTarot8.Location = New System.Drawing.Point(521, 161)
        Me.ImgTarot8.Name = "ImgTarot8"
        Me.ImgTarot8.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot8.TabIndex = 11
        Me.ImgTarot8.TabStop = False
        '
        'ImgTarot7
        '
        Me.ImgTarot7.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot7.Image = My.Resources.Resources.TarotL7o
        Me.ImgTarot7.Location = New System.Drawing.Point(389, 161)
        Me.ImgTarot7.Name = "ImgTarot7"
        Me.ImgTarot7.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot7.TabIndex = 10
        Me.ImgTarot7.TabStop = False
        '
        'ImgTarot6
        '
        Me.ImgTarot6.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot6.Image = My.Resources.Resources.TarotL6o
        Me.ImgTarot6.Location = New System.Drawing.Point(257, 161)
        Me.ImgTarot6.Name = "ImgTarot6"
        Me.ImgTarot6.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot6.TabIndex = 9
        Me.ImgTarot6.TabStop = False
        '
        'ImgTarot5
        '
        Me.ImgTarot5.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot5.Image = My.Resources.Resources.TarotL5o
        Me.ImgTarot5.Location = New System.Drawing.Point(125, 161)
        Me.ImgTarot5.Name = "ImgTarot5"
        Me.ImgTarot5.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot5.TabIndex = 8
        Me.ImgTarot5.TabStop = False
        '
        'ImgTarot4
        '
        Me.ImgTarot4.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot4.Image = My.Resources.Resources.TarotL4o
        Me.ImgTarot4.Location = New System.Drawing.Point(719, 17)
        Me.ImgTarot4.Name = "ImgTarot4"
        Me.ImgTarot4.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot4.TabIndex = 7
        Me.ImgTarot4.TabStop = False
        '
        'ImgTarot3
        '
        Me.ImgTarot3.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot3.Image = My.Resources.Resources.TarotL3o
        Me.ImgTarot3.Location = New System.Drawing.Point(587, 17)
        Me.ImgTarot3.Name = "ImgTarot3"
        Me.ImgTarot3.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot3.TabIndex = 6
        Me.ImgTarot3.TabStop = False
        '
        'ImgTarot2
        '
        Me.ImgTarot2.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot2.Image = My.Resources.Resources.TarotL2o
        Me.ImgTarot2.Location = New System.Drawing.Point(455, 17)
        Me.ImgTarot2.Name = "ImgTarot2"
        Me.ImgTarot2.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot2.TabIndex = 5
        Me.ImgTarot2.TabStop = False
        '
        'ImgTarot1
        '
        Me.ImgTarot1.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot1.Image = My.Resources.Resources.TarotL1o
        Me.ImgTarot1.Location = New System.Drawing.Point(323, 17)
        Me.ImgTarot1.Name = "ImgTarot1"
        Me.ImgTarot1.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot1.TabIndex = 4
        Me.ImgTarot1.TabStop = False
        '
        'ImgTarot0
        '
        Me.ImgTarot0.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot0.Image = My.Resources.Resources.TarotL0o
        Me.ImgTarot0.Location = New System.Drawing.Point(191, 17)
        Me.ImgTarot0.Name = "ImgTarot0"
        Me.ImgTarot0.Size = New System.Drawing.Size(80, 130)
        Me.ImgTarot0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot0.TabIndex = 3
        Me.ImgTarot0.TabStop = False
        '
        'picAstro
        '
        Me.picAstro.BackColor = System.Drawing.Color.Transparent
        Me.picAstro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picAstro.Image = My.Resources.Resources.Logo1Silver
        Me.picAstro.Location = New System.Drawing.Point(6, 616)
        Me.picAstro.Name = "picAstro"
        Me.picAstro.Size = New System.Drawing.Size(12, 14)
        Me.picAstro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAstro.TabIndex = 322
        Me.picAstro.TabStop = False
        '
        'lblCartamundi
        '
        Me.lblCartamundi.AutoSize = True
        Me.lblCartamundi.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCartamundi.ForeColor = System.Drawing.Color.Silver
        Me.lblCartamundi.Location = New System.Drawing.Point(24, 617)
        Me.lblCartamundi.Name = "lblCartamundi"
        Me.lblCartamundi.Size = New System.Drawing.Size(533, 12)
        Me.lblCartamundi.TabIndex = 321
        Me.lblCartamundi.Text = "Użyty wzór kart Tarot Polski jest własnością PWH Siedmioróg Sp. z o.o. ul. Krakow" &
    "ska 90, 50-427 Wrocław, www.siedmiorog.pl"
        '
        'frmSygni0a
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 636)
        Me.ControlBox = False
        Me.Controls.Add(Me.picAstro)
        Me.Controls.Add(Me.lblCartamundi)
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
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSygni0a"
        Me.Text = "Sygni0"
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
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents picAstro As PictureBox
    Friend WithEvents lblCartamundi As Label
End Class
