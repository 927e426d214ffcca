<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUklad2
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
        Me.ImgTarot7 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot8 = New System.Windows.Forms.PictureBox()
        Me.ImgTarot9 = New System.Windows.Forms.PictureBox()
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
        CType(Me.ImgTarot7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTarot9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAstro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImgTarot0
        '
        Me.ImgTarot0.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot0.Location = New System.Drawing.Point(165, 96)
        Me.ImgTarot0.Name = "ImgTarot0"
        Me.ImgTarot0.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot0.TabIndex = 0
        Me.ImgTarot0.TabStop = False
        Me.ImgTarot0.Visible = False
        '
        'ImgTarot1
        '
        Me.ImgTarot1.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot1.Location = New System.Drawing.Point(305, 96)
        Me.ImgTarot1.Name = "ImgTarot1"
        Me.ImgTarot1.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot1.TabIndex = 1
        Me.ImgTarot1.TabStop = False
        Me.ImgTarot1.Visible = False
        '
        'ImgTarot2
        '
        Me.ImgTarot2.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot2.Location = New System.Drawing.Point(445, 96)
        Me.ImgTarot2.Name = "ImgTarot2"
        Me.ImgTarot2.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot2.TabIndex = 2
        Me.ImgTarot2.TabStop = False
        Me.ImgTarot2.Visible = False
        '
        'ImgTarot3
        '
        Me.ImgTarot3.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot3.Location = New System.Drawing.Point(585, 96)
        Me.ImgTarot3.Name = "ImgTarot3"
        Me.ImgTarot3.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot3.TabIndex = 3
        Me.ImgTarot3.TabStop = False
        Me.ImgTarot3.Visible = False
        '
        'ImgTarot4
        '
        Me.ImgTarot4.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot4.Location = New System.Drawing.Point(725, 96)
        Me.ImgTarot4.Name = "ImgTarot4"
        Me.ImgTarot4.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot4.TabIndex = 4
        Me.ImgTarot4.TabStop = False
        Me.ImgTarot4.Visible = False
        '
        'ImgTarot5
        '
        Me.ImgTarot5.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot5.Location = New System.Drawing.Point(165, 335)
        Me.ImgTarot5.Name = "ImgTarot5"
        Me.ImgTarot5.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot5.TabIndex = 5
        Me.ImgTarot5.TabStop = False
        Me.ImgTarot5.Visible = False
        '
        'ImgTarot6
        '
        Me.ImgTarot6.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot6.Location = New System.Drawing.Point(305, 335)
        Me.ImgTarot6.Name = "ImgTarot6"
        Me.ImgTarot6.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot6.TabIndex = 6
        Me.ImgTarot6.TabStop = False
        Me.ImgTarot6.Visible = False
        '
        'ImgTarot7
        '
        Me.ImgTarot7.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot7.Location = New System.Drawing.Point(445, 335)
        Me.ImgTarot7.Name = "ImgTarot7"
        Me.ImgTarot7.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot7.TabIndex = 7
        Me.ImgTarot7.TabStop = False
        Me.ImgTarot7.Visible = False
        '
        'ImgTarot8
        '
        Me.ImgTarot8.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot8.Location = New System.Drawing.Point(585, 335)
        Me.ImgTarot8.Name = "ImgTarot8"
        Me.ImgTarot8.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot8.TabIndex = 7
        Me.ImgTarot8.TabStop = False
        Me.ImgTarot8.Visible = False
        '
        'ImgTarot9
        '
        Me.ImgTarot9.BackColor = System.Drawing.Color.Transparent
        Me.ImgTarot9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgTarot9.Location = New System.Drawing.Point(725, 335)
        Me.ImgTarot9.Name = "ImgTarot9"
        Me.ImgTarot9.Size = New System.Drawing.Size(100, 175)
        Me.ImgTarot9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTarot9.TabIndex = 8
        Me.ImgTarot9.TabStop = False
        Me.ImgTarot9.Visible = False
        '
        'lblCartamundi
        '
        Me.lblCartamundi.AutoSize = True
        Me.lblCartamundi.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCartamundi.ForeColor = System.Drawing.Color.Silver
        Me.lblCartamundi.Location = New System.Drawing.Point(24, 590)
        Me.lblCartamundi.Name = "lblCartamundi"
        Me.lblCartamundi.Size = New System.Drawing.Size(533, 12)
        Me.lblCartamundi.TabIndex = 37
        Me.lblCartamundi.Text = "Użyty wzór kart Tarot Polski jest własnością PWH Siedmioróg Sp. z o.o. ul. Krakow" &
    "ska 90, 50-427 Wrocław, www.siedmiorog.pl"
        '
        'picAstro
        '
        Me.picAstro.BackColor = System.Drawing.Color.Transparent
        Me.picAstro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picAstro.Image = My.Resources.Resources.Logo
        Me.picAstro.Location = New System.Drawing.Point(6, 589)
        Me.picAstro.Name = "picAstro"
        Me.picAstro.Size = New System.Drawing.Size(12, 15)
        Me.picAstro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAstro.TabIndex = 42
        Me.picAstro.TabStop = False
        '
        'FrmUklad2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DarkGreen
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.picAstro)
        Me.Controls.Add(Me.lblCartamundi)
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
        Me.Name = "FrmUklad2"
        Me.Text = "Uklad2"
        CType(Me.ImgTarot0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTarot9, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents lblCartamundi As Label
    Friend WithEvents picAstro As PictureBox
End Class
