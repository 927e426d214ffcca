<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRuny1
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
        Me.lblRuna1 = New System.Windows.Forms.Label()
        Me.lblRuna0 = New System.Windows.Forms.Label()
        Me.lblRuna2 = New System.Windows.Forms.Label()
        Me.imgRuna2 = New System.Windows.Forms.PictureBox()
        Me.imgRuna1 = New System.Windows.Forms.PictureBox()
        Me.imgRuna0 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblData = New System.Windows.Forms.Label()
        Me.lblUkład = New System.Windows.Forms.Label()
        Me.lblPytanie = New System.Windows.Forms.Label()
        CType(Me.imgRuna2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRuna0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblRuna1
        '
        Me.lblRuna1.BackColor = System.Drawing.Color.Transparent
        Me.lblRuna1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna1.ForeColor = System.Drawing.Color.Black
        Me.lblRuna1.Location = New System.Drawing.Point(374, 420)
        Me.lblRuna1.Name = "lblRuna1"
        Me.lblRuna1.Size = New System.Drawing.Size(240, 19)
        Me.lblRuna1.TabIndex = 294
        Me.lblRuna1.Text = "2"
        Me.lblRuna1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRuna0
        '
        Me.lblRuna0.BackColor = System.Drawing.Color.Transparent
        Me.lblRuna0.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna0.ForeColor = System.Drawing.Color.Black
        Me.lblRuna0.Location = New System.Drawing.Point(722, 420)
        Me.lblRuna0.Name = "lblRuna0"
        Me.lblRuna0.Size = New System.Drawing.Size(240, 19)
        Me.lblRuna0.TabIndex = 295
        Me.lblRuna0.Text = "1"
        Me.lblRuna0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRuna2
        '
        Me.lblRuna2.BackColor = System.Drawing.Color.Transparent
        Me.lblRuna2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna2.ForeColor = System.Drawing.Color.Black
        Me.lblRuna2.Location = New System.Drawing.Point(28, 420)
        Me.lblRuna2.Name = "lblRuna2"
        Me.lblRuna2.Size = New System.Drawing.Size(240, 19)
        Me.lblRuna2.TabIndex = 296
        Me.lblRuna2.Text = "3"
        Me.lblRuna2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgRuna2
        '
        Me.imgRuna2.BackColor = System.Drawing.Color.Transparent
        Me.imgRuna2.Location = New System.Drawing.Point(50, 160)
        Me.imgRuna2.Name = "imgRuna2"
        Me.imgRuna2.Size = New System.Drawing.Size(202, 240)
        Me.imgRuna2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna2.TabIndex = 260
        Me.imgRuna2.TabStop = False
        '
        'imgRuna1
        '
        Me.imgRuna1.BackColor = System.Drawing.Color.Transparent
        Me.imgRuna1.Location = New System.Drawing.Point(393, 160)
        Me.imgRuna1.Name = "imgRuna1"
        Me.imgRuna1.Size = New System.Drawing.Size(202, 240)
        Me.imgRuna1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna1.TabIndex = 259
        Me.imgRuna1.TabStop = False
        '
        'imgRuna0
        '
        Me.imgRuna0.BackColor = System.Drawing.Color.Transparent
        Me.imgRuna0.Location = New System.Drawing.Point(736, 160)
        Me.imgRuna0.Name = "imgRuna0"
        Me.imgRuna0.Size = New System.Drawing.Size(202, 240)
        Me.imgRuna0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna0.TabIndex = 258
        Me.imgRuna0.TabStop = False
        '
        'lblData
        '
        Me.lblData.AutoSize = True
        Me.lblData.BackColor = System.Drawing.Color.Transparent
        Me.lblData.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblData.ForeColor = System.Drawing.Color.Black
        Me.lblData.Location = New System.Drawing.Point(732, 16)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(48, 21)
        Me.lblData.TabIndex = 297
        Me.lblData.Text = "Data:"
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblUkład
        '
        Me.lblUkład.BackColor = System.Drawing.Color.Transparent
        Me.lblUkład.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkład.ForeColor = System.Drawing.Color.Black
        Me.lblUkład.Location = New System.Drawing.Point(323, 58)
        Me.lblUkład.Name = "lblUkład"
        Me.lblUkład.Size = New System.Drawing.Size(342, 23)
        Me.lblUkład.TabIndex = 298
        Me.lblUkład.Text = "Układ run"
        Me.lblUkład.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPytanie
        '
        Me.lblPytanie.AutoSize = True
        Me.lblPytanie.BackColor = System.Drawing.Color.Transparent
        Me.lblPytanie.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPytanie.ForeColor = System.Drawing.Color.Black
        Me.lblPytanie.Location = New System.Drawing.Point(46, 16)
        Me.lblPytanie.Name = "lblPytanie"
        Me.lblPytanie.Size = New System.Drawing.Size(68, 21)
        Me.lblPytanie.TabIndex = 299
        Me.lblPytanie.Text = "Pytanie:"
        Me.lblPytanie.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmRuny1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblPytanie)
        Me.Controls.Add(Me.lblUkład)
        Me.Controls.Add(Me.lblData)
        Me.Controls.Add(Me.lblRuna2)
        Me.Controls.Add(Me.lblRuna0)
        Me.Controls.Add(Me.lblRuna1)
        Me.Controls.Add(Me.imgRuna2)
        Me.Controls.Add(Me.imgRuna1)
        Me.Controls.Add(Me.imgRuna0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmRuny1"
        CType(Me.imgRuna2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRuna0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgRuna0 As PictureBox
    Friend WithEvents imgRuna1 As PictureBox
    Friend WithEvents imgRuna2 As PictureBox
    Friend WithEvents lblRuna1 As Label
    Friend WithEvents lblRuna0 As Label
    Friend WithEvents lblRuna2 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents lblData As Label
    Friend WithEvents lblUkład As Label
    Friend WithEvents lblPytanie As Label
End Class
