<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWłasnyRuny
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWłasnyRuny))
        Me.vscTalia = New System.Windows.Forms.VScrollBar()
        Me.lblWybór = New System.Windows.Forms.Label()
        Me.lblRuna = New System.Windows.Forms.Label()
        Me.imgRuna = New System.Windows.Forms.PictureBox()
        Me.chkOdwrót = New System.Windows.Forms.CheckBox()
        Me.linWłasne = New System.Windows.Forms.Splitter()
        CType(Me.imgRuna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'vscTalia
        '
        Me.vscTalia.LargeChange = 1
        Me.vscTalia.Location = New System.Drawing.Point(242, 58)
        Me.vscTalia.Maximum = 24
        Me.vscTalia.Minimum = 1
        Me.vscTalia.Name = "vscTalia"
        Me.vscTalia.Size = New System.Drawing.Size(19, 493)
        Me.vscTalia.TabIndex = 260
        Me.vscTalia.Value = 1
        '
        'lblWybór
        '
        Me.lblWybór.AutoSize = True
        Me.lblWybór.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblWybór.ForeColor = System.Drawing.Color.Black
        Me.lblWybór.Location = New System.Drawing.Point(33, 60)
        Me.lblWybór.Name = "lblWybór"
        Me.lblWybór.Size = New System.Drawing.Size(156, 22)
        Me.lblWybór.TabIndex = 261
        Me.lblWybór.Text = "Wybierana runa : "
        Me.lblWybór.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRuna
        '
        Me.lblRuna.AutoSize = True
        Me.lblRuna.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuna.ForeColor = System.Drawing.Color.Black
        Me.lblRuna.Location = New System.Drawing.Point(33, 430)
        Me.lblRuna.Name = "lblRuna"
        Me.lblRuna.Size = New System.Drawing.Size(83, 24)
        Me.lblRuna.TabIndex = 262
        Me.lblRuna.Text = "1 FEHU"
        Me.lblRuna.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgRuna
        '
        Me.imgRuna.BackColor = System.Drawing.Color.Transparent
        Me.imgRuna.Image = CType(resources.GetObject("imgRuna.Image"), System.Drawing.Image)
        Me.imgRuna.Location = New System.Drawing.Point(21, 170)
        Me.imgRuna.Name = "imgRuna"
        Me.imgRuna.Size = New System.Drawing.Size(202, 240)
        Me.imgRuna.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRuna.TabIndex = 259
        Me.imgRuna.TabStop = False
        '
        'chkOdwrót
        '
        Me.chkOdwrót.AutoSize = True
        Me.chkOdwrót.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkOdwrót.ForeColor = System.Drawing.Color.Black
        Me.chkOdwrót.Location = New System.Drawing.Point(21, 140)
        Me.chkOdwrót.Name = "chkOdwrót"
        Me.chkOdwrót.Size = New System.Drawing.Size(143, 22)
        Me.chkOdwrót.TabIndex = 263
        Me.chkOdwrót.Text = "Odwrócenie runy"
        Me.chkOdwrót.UseVisualStyleBackColor = True
        '
        'linWłasne
        '
        Me.linWłasne.BackColor = System.Drawing.Color.DarkGray
        Me.linWłasne.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.linWłasne.Location = New System.Drawing.Point(0, 0)
        Me.linWłasne.Name = "linWłasne"
        Me.linWłasne.Size = New System.Drawing.Size(2, 609)
        Me.linWłasne.TabIndex = 264
        Me.linWłasne.TabStop = False
        '
        'frmWłasnyRuny
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(280, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.linWłasne)
        Me.Controls.Add(Me.chkOdwrót)
        Me.Controls.Add(Me.lblRuna)
        Me.Controls.Add(Me.lblWybór)
        Me.Controls.Add(Me.vscTalia)
        Me.Controls.Add(Me.imgRuna)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmWłasnyRuny"
        CType(Me.imgRuna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgRuna As System.Windows.Forms.PictureBox
    Friend WithEvents vscTalia As System.Windows.Forms.VScrollBar
    Friend WithEvents lblWybór As System.Windows.Forms.Label
    Friend WithEvents lblRuna As System.Windows.Forms.Label
    Friend WithEvents chkOdwrót As System.Windows.Forms.CheckBox
    Friend WithEvents linWłasne As System.Windows.Forms.Splitter
End Class
