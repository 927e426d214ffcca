<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRuny3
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
        Me.imgRuna2 = New System.Windows.Forms.PictureBox()
        Me.imgRuna0 = New System.Windows.Forms.PictureBox()
        Me.imgRuna1 = New System.Windows.Forms.PictureBox()
        Me.imgRuna3 = New System.Windows.Forms.PictureBox()
        Me.imgRuna4 = New System.Windows.Forms.PictureBox()
        Me.imgRuna5 = New System.Windows.Forms.PictureBox()
        Me.lblRuna0 = New System.Windows.Forms.Label()
        Me.lblRuna1 = New System.Windows.Forms.Label()
        Me.lblRuna2 = New System.Windows.Forms.Label()
        Me.lblRuna3 = New System.Windows.Forms.Label()
        Me.lblRuna4 = New System.Windows.Forms.Label()
        Me.lblRuna5 = New System.Windows.Forms.Label()
        Me.lblM = New System.Windows.Forms.Label()
        Me.lblK = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblPytanie = New System.Windows.Forms.Label()
        Me.lblData = New System.Windows.Forms.Label()
        Me.lblUkład = New System.Windows.Forms.Label()
        CType(Me.imgRuna2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgRuna2
        '
        Me.imgRuna2.Location = New System.Drawing.Point(200, 254)
        Me.imgRuna2.Name = "imgRuna2"
        Me.imgRuna2.Size = New System.Drawing.Size(105, 125)
        Me.imgRuna2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna2.TabIndex = 261
        Me.imgRuna2.TabStop = False
        '
        'imgRuna0
        '
        Me.imgRuna0.Location = New System.Drawing.Point(686, 254)
        Me.imgRuna0.Name = "imgRuna0"
        Me.imgRuna0.Size = New System.Drawing.Size(105, 125)
        Me.imgRuna0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna0.TabIndex = 262
        Me.imgRuna0.TabStop = False
        '
        'imgRuna1
        '
        Me.imgRuna1.Location = New System.Drawing.Point(443, 254)
        Me.imgRuna1.Name = "imgRuna1"
        Me.imgRuna1.Size = New System.Drawing.Size(105, 125)
        Me.imgRuna1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna1.TabIndex = 263
        Me.imgRuna1.TabStop = False
        '
        'imgRuna3
        '
        Me.imgRuna3.Location = New System.Drawing.Point(443, 415)
        Me.imgRuna3.Name = "imgRuna3"
        Me.imgRuna3.Size = New System.Drawing.Size(105, 125)
        Me.imgRuna3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna3.TabIndex = 264
        Me.imgRuna3.TabStop = False
        '
        'imgRuna4
        '
        Me.imgRuna4.Location = New System.Drawing.Point(443, 93)
        Me.imgRuna4.Name = "imgRuna4"
        Me.imgRuna4.Size = New System.Drawing.Size(105, 125)
        Me.imgRuna4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna4.TabIndex = 265
        Me.imgRuna4.TabStop = False
        '
        'imgRuna5
        '
        Me.imgRuna5.Location = New System.Drawing.Point(200, 93)
        Me.imgRuna5.Name = "imgRuna5"
        Me.imgRuna5.Size = New System.Drawing.Size(105, 125)
        Me.imgRuna5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna5.TabIndex = 266
        Me.imgRuna5.TabStop = False
        '
        'lblRuna0
        '
        Me.lblRuna0.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRuna0.Location = New System.Drawing.Point(613, 378)
        Me.lblRuna0.Name = "lblRuna0"
        Me.lblRuna0.Size = New System.Drawing.Size(250, 38)
        Me.lblRuna0.TabIndex = 298
        Me.lblRuna0.Text = "1"
        Me.lblRuna0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRuna1
        '
        Me.lblRuna1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRuna1.Location = New System.Drawing.Point(370, 378)
        Me.lblRuna1.Name = "lblRuna1"
        Me.lblRuna1.Size = New System.Drawing.Size(250, 38)
        Me.lblRuna1.TabIndex = 299
        Me.lblRuna1.Text = "2"
        Me.lblRuna1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRuna2
        '
        Me.lblRuna2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRuna2.Location = New System.Drawing.Point(127, 378)
        Me.lblRuna2.Name = "lblRuna2"
        Me.lblRuna2.Size = New System.Drawing.Size(250, 38)
        Me.lblRuna2.TabIndex = 300
        Me.lblRuna2.Text = "3"
        Me.lblRuna2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRuna3
        '
        Me.lblRuna3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRuna3.Location = New System.Drawing.Point(370, 539)
        Me.lblRuna3.Name = "lblRuna3"
        Me.lblRuna3.Size = New System.Drawing.Size(250, 38)
        Me.lblRuna3.TabIndex = 301
        Me.lblRuna3.Text = "4"
        Me.lblRuna3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRuna4
        '
        Me.lblRuna4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRuna4.Location = New System.Drawing.Point(370, 217)
        Me.lblRuna4.Name = "lblRuna4"
        Me.lblRuna4.Size = New System.Drawing.Size(250, 38)
        Me.lblRuna4.TabIndex = 302
        Me.lblRuna4.Text = "5"
        Me.lblRuna4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRuna5
        '
        Me.lblRuna5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRuna5.Location = New System.Drawing.Point(127, 217)
        Me.lblRuna5.Name = "lblRuna5"
        Me.lblRuna5.Size = New System.Drawing.Size(250, 38)
        Me.lblRuna5.TabIndex = 303
        Me.lblRuna5.Text = "6"
        Me.lblRuna5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM
        '
        Me.lblM.AutoSize = True
        Me.lblM.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblM.Location = New System.Drawing.Point(340, 55)
        Me.lblM.Name = "lblM"
        Me.lblM.Size = New System.Drawing.Size(73, 19)
        Me.lblM.TabIndex = 305
        Me.lblM.Text = "mężczyzna"
        Me.lblM.Visible = False
        '
        'lblK
        '
        Me.lblK.AutoSize = True
        Me.lblK.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblK.Location = New System.Drawing.Point(587, 55)
        Me.lblK.Name = "lblK"
        Me.lblK.Size = New System.Drawing.Size(54, 19)
        Me.lblK.TabIndex = 306
        Me.lblK.Text = "kobieta"
        Me.lblK.Visible = False
        '
        'lblPytanie
        '
        Me.lblPytanie.AutoSize = True
        Me.lblPytanie.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPytanie.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPytanie.Location = New System.Drawing.Point(12, 9)
        Me.lblPytanie.Name = "lblPytanie"
        Me.lblPytanie.Size = New System.Drawing.Size(68, 21)
        Me.lblPytanie.TabIndex = 313
        Me.lblPytanie.Text = "Pytanie:"
        Me.lblPytanie.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblData
        '
        Me.lblData.AutoSize = True
        Me.lblData.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblData.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblData.Location = New System.Drawing.Point(755, 9)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(48, 21)
        Me.lblData.TabIndex = 314
        Me.lblData.Text = "Data:"
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblUkład
        '
        Me.lblUkład.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkład.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblUkład.Location = New System.Drawing.Point(328, 32)
        Me.lblUkład.Name = "lblUkład"
        Me.lblUkład.Size = New System.Drawing.Size(342, 23)
        Me.lblUkład.TabIndex = 315
        Me.lblUkład.Text = "Układ run"
        Me.lblUkład.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmRuny3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(990, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.imgRuna5)
        Me.Controls.Add(Me.imgRuna4)
        Me.Controls.Add(Me.imgRuna3)
        Me.Controls.Add(Me.imgRuna0)
        Me.Controls.Add(Me.imgRuna1)
        Me.Controls.Add(Me.imgRuna2)
        Me.Controls.Add(Me.lblRuna3)
        Me.Controls.Add(Me.lblRuna1)
        Me.Controls.Add(Me.lblRuna0)
        Me.Controls.Add(Me.lblRuna2)
        Me.Controls.Add(Me.lblRuna4)
        Me.Controls.Add(Me.lblRuna5)
        Me.Controls.Add(Me.lblUkład)
        Me.Controls.Add(Me.lblData)
        Me.Controls.Add(Me.lblPytanie)
        Me.Controls.Add(Me.lblK)
        Me.Controls.Add(Me.lblM)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmRuny3"
        CType(Me.imgRuna2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents imgRuna2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna0 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRuna5 As System.Windows.Forms.PictureBox
    Friend WithEvents lblRuna0 As System.Windows.Forms.Label
    Friend WithEvents lblRuna1 As System.Windows.Forms.Label
    Friend WithEvents lblRuna2 As System.Windows.Forms.Label
    Friend WithEvents lblRuna3 As System.Windows.Forms.Label
    Friend WithEvents lblRuna4 As System.Windows.Forms.Label
    Friend WithEvents lblRuna5 As System.Windows.Forms.Label
    Friend WithEvents lblM As System.Windows.Forms.Label
    Friend WithEvents lblK As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblPytanie As System.Windows.Forms.Label
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents lblUkład As System.Windows.Forms.Label
End Class
