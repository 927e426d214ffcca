<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKarty3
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
        Me.lblCartamundi = New System.Windows.Forms.Label()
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
        Me.imgKarta12 = New System.Windows.Forms.PictureBox()
        Me.imgKarta13 = New System.Windows.Forms.PictureBox()
        Me.imgKarta11 = New System.Windows.Forms.PictureBox()
        Me.imgKarta10 = New System.Windows.Forms.PictureBox()
        Me.imgKarta9 = New System.Windows.Forms.PictureBox()
        Me.imgKarta8 = New System.Windows.Forms.PictureBox()
        Me.imgKarta7 = New System.Windows.Forms.PictureBox()
        Me.imgKarta5 = New System.Windows.Forms.PictureBox()
        Me.imgKarta6 = New System.Windows.Forms.PictureBox()
        Me.imgKarta3 = New System.Windows.Forms.PictureBox()
        Me.imgKarta4 = New System.Windows.Forms.PictureBox()
        Me.imgKarta2 = New System.Windows.Forms.PictureBox()
        Me.imgKarta1 = New System.Windows.Forms.PictureBox()
        Me.imgKarta0 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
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
        CType(Me.imgKarta12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCartamundi
        '
        Me.lblCartamundi.AutoSize = True
        Me.lblCartamundi.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCartamundi.ForeColor = System.Drawing.Color.Silver
        Me.lblCartamundi.Location = New System.Drawing.Point(6, 592)
        Me.lblCartamundi.Name = "lblCartamundi"
        Me.lblCartamundi.Size = New System.Drawing.Size(502, 12)
        Me.lblCartamundi.TabIndex = 36
        Me.lblCartamundi.Text = "Użyty wzór kart jest własnością Cartamundi Polska sp. z o.o. , ul. Półłanki 18 , " & _
        "30-740 Kraków, www.cartamundi.com/pl"
        '
        'imgKarta23
        '
        Me.imgKarta23.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta23.Location = New System.Drawing.Point(866, 412)
        Me.imgKarta23.Name = "imgKarta23"
        Me.imgKarta23.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta23.TabIndex = 31
        Me.imgKarta23.TabStop = False
        Me.imgKarta23.Visible = False
        '
        'imgKarta22
        '
        Me.imgKarta22.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta22.Location = New System.Drawing.Point(744, 412)
        Me.imgKarta22.Name = "imgKarta22"
        Me.imgKarta22.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta22.TabIndex = 30
        Me.imgKarta22.TabStop = False
        Me.imgKarta22.Visible = False
        '
        'imgKarta21
        '
        Me.imgKarta21.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta21.Location = New System.Drawing.Point(622, 412)
        Me.imgKarta21.Name = "imgKarta21"
        Me.imgKarta21.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta21.TabIndex = 29
        Me.imgKarta21.TabStop = False
        Me.imgKarta21.Visible = False
        '
        'imgKarta20
        '
        Me.imgKarta20.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta20.Location = New System.Drawing.Point(500, 412)
        Me.imgKarta20.Name = "imgKarta20"
        Me.imgKarta20.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta20.TabIndex = 28
        Me.imgKarta20.TabStop = False
        Me.imgKarta20.Visible = False
        '
        'imgKarta19
        '
        Me.imgKarta19.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta19.Location = New System.Drawing.Point(378, 412)
        Me.imgKarta19.Name = "imgKarta19"
        Me.imgKarta19.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta19.TabIndex = 27
        Me.imgKarta19.TabStop = False
        Me.imgKarta19.Visible = False
        '
        'imgKarta18
        '
        Me.imgKarta18.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta18.Location = New System.Drawing.Point(256, 412)
        Me.imgKarta18.Name = "imgKarta18"
        Me.imgKarta18.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta18.TabIndex = 26
        Me.imgKarta18.TabStop = False
        Me.imgKarta18.Visible = False
        '
        'imgKarta17
        '
        Me.imgKarta17.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta17.Location = New System.Drawing.Point(134, 412)
        Me.imgKarta17.Name = "imgKarta17"
        Me.imgKarta17.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta17.TabIndex = 25
        Me.imgKarta17.TabStop = False
        Me.imgKarta17.Visible = False
        '
        'imgKarta16
        '
        Me.imgKarta16.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta16.Location = New System.Drawing.Point(12, 412)
        Me.imgKarta16.Name = "imgKarta16"
        Me.imgKarta16.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta16.TabIndex = 24
        Me.imgKarta16.TabStop = False
        Me.imgKarta16.Visible = False
        '
        'imgKarta15
        '
        Me.imgKarta15.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta15.Location = New System.Drawing.Point(866, 212)
        Me.imgKarta15.Name = "imgKarta15"
        Me.imgKarta15.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta15.TabIndex = 23
        Me.imgKarta15.TabStop = False
        Me.imgKarta15.Visible = False
        '
        'imgKarta14
        '
        Me.imgKarta14.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta14.Location = New System.Drawing.Point(744, 212)
        Me.imgKarta14.Name = "imgKarta14"
        Me.imgKarta14.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta14.TabIndex = 22
        Me.imgKarta14.TabStop = False
        Me.imgKarta14.Visible = False
        '
        'imgKarta12
        '
        Me.imgKarta12.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta12.Location = New System.Drawing.Point(500, 212)
        Me.imgKarta12.Name = "imgKarta12"
        Me.imgKarta12.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta12.TabIndex = 21
        Me.imgKarta12.TabStop = False
        Me.imgKarta12.Visible = False
        '
        'imgKarta13
        '
        Me.imgKarta13.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta13.Location = New System.Drawing.Point(622, 212)
        Me.imgKarta13.Name = "imgKarta13"
        Me.imgKarta13.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta13.TabIndex = 20
        Me.imgKarta13.TabStop = False
        Me.imgKarta13.Visible = False
        '
        'imgKarta11
        '
        Me.imgKarta11.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta11.Location = New System.Drawing.Point(378, 212)
        Me.imgKarta11.Name = "imgKarta11"
        Me.imgKarta11.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta11.TabIndex = 19
        Me.imgKarta11.TabStop = False
        Me.imgKarta11.Visible = False
        '
        'imgKarta10
        '
        Me.imgKarta10.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta10.Location = New System.Drawing.Point(256, 212)
        Me.imgKarta10.Name = "imgKarta10"
        Me.imgKarta10.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta10.TabIndex = 18
        Me.imgKarta10.TabStop = False
        Me.imgKarta10.Visible = False
        '
        'imgKarta9
        '
        Me.imgKarta9.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta9.Location = New System.Drawing.Point(134, 212)
        Me.imgKarta9.Name = "imgKarta9"
        Me.imgKarta9.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta9.TabIndex = 17
        Me.imgKarta9.TabStop = False
        Me.imgKarta9.Visible = False
        '
        'imgKarta8
        '
        Me.imgKarta8.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta8.Location = New System.Drawing.Point(12, 212)
        Me.imgKarta8.Name = "imgKarta8"
        Me.imgKarta8.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta8.TabIndex = 16
        Me.imgKarta8.TabStop = False
        Me.imgKarta8.Visible = False
        '
        'imgKarta7
        '
        Me.imgKarta7.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta7.Location = New System.Drawing.Point(866, 12)
        Me.imgKarta7.Name = "imgKarta7"
        Me.imgKarta7.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta7.TabIndex = 15
        Me.imgKarta7.TabStop = False
        Me.imgKarta7.Visible = False
        '
        'imgKarta5
        '
        Me.imgKarta5.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta5.Location = New System.Drawing.Point(622, 12)
        Me.imgKarta5.Name = "imgKarta5"
        Me.imgKarta5.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta5.TabIndex = 14
        Me.imgKarta5.TabStop = False
        Me.imgKarta5.Visible = False
        '
        'imgKarta6
        '
        Me.imgKarta6.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta6.Location = New System.Drawing.Point(744, 12)
        Me.imgKarta6.Name = "imgKarta6"
        Me.imgKarta6.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta6.TabIndex = 13
        Me.imgKarta6.TabStop = False
        Me.imgKarta6.Visible = False
        '
        'imgKarta3
        '
        Me.imgKarta3.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta3.Location = New System.Drawing.Point(378, 12)
        Me.imgKarta3.Name = "imgKarta3"
        Me.imgKarta3.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta3.TabIndex = 12
        Me.imgKarta3.TabStop = False
        Me.imgKarta3.Visible = False
        '
        'imgKarta4
        '
        Me.imgKarta4.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta4.Location = New System.Drawing.Point(500, 12)
        Me.imgKarta4.Name = "imgKarta4"
        Me.imgKarta4.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta4.TabIndex = 11
        Me.imgKarta4.TabStop = False
        Me.imgKarta4.Visible = False
        '
        'imgKarta2
        '
        Me.imgKarta2.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta2.Location = New System.Drawing.Point(256, 12)
        Me.imgKarta2.Name = "imgKarta2"
        Me.imgKarta2.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta2.TabIndex = 10
        Me.imgKarta2.TabStop = False
        Me.imgKarta2.Visible = False
        '
        'imgKarta1
        '
        Me.imgKarta1.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta1.Location = New System.Drawing.Point(134, 12)
        Me.imgKarta1.Name = "imgKarta1"
        Me.imgKarta1.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta1.TabIndex = 9
        Me.imgKarta1.TabStop = False
        Me.imgKarta1.Visible = False
        '
        'imgKarta0
        '
        Me.imgKarta0.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgKarta0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta0.Location = New System.Drawing.Point(12, 12)
        Me.imgKarta0.Name = "imgKarta0"
        Me.imgKarta0.Size = New System.Drawing.Size(113, 175)
        Me.imgKarta0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta0.TabIndex = 8
        Me.imgKarta0.TabStop = False
        Me.imgKarta0.Visible = False
        '
        'frmKarty3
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
        Me.Controls.Add(Me.imgKarta12)
        Me.Controls.Add(Me.imgKarta13)
        Me.Controls.Add(Me.imgKarta11)
        Me.Controls.Add(Me.imgKarta10)
        Me.Controls.Add(Me.imgKarta9)
        Me.Controls.Add(Me.imgKarta8)
        Me.Controls.Add(Me.imgKarta7)
        Me.Controls.Add(Me.imgKarta5)
        Me.Controls.Add(Me.imgKarta6)
        Me.Controls.Add(Me.imgKarta3)
        Me.Controls.Add(Me.imgKarta4)
        Me.Controls.Add(Me.imgKarta2)
        Me.Controls.Add(Me.imgKarta1)
        Me.Controls.Add(Me.imgKarta0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmKarty3"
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
        CType(Me.imgKarta12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgKarta0 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta6 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta7 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta8 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta9 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgKarta12 As System.Windows.Forms.PictureBox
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
    Friend WithEvents lblCartamundi As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
