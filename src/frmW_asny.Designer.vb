<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWłasny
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWłasny))
        Me.imgKarta = New System.Windows.Forms.PictureBox()
        Me.vscTalia = New System.Windows.Forms.VScrollBar()
        Me.lblKarta = New System.Windows.Forms.Label()
        Me.chkOdwrót = New System.Windows.Forms.CheckBox()
        Me.lblWybór = New System.Windows.Forms.Label()
        Me.lblKarty = New System.Windows.Forms.Label()
        Me.linWłasne = New System.Windows.Forms.Splitter()
        CType(Me.imgKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgKarta
        '
        Me.imgKarta.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgKarta.Image = CType(resources.GetObject("imgKarta.Image"), System.Drawing.Image)
        Me.imgKarta.Location = New System.Drawing.Point(23, 144)
        Me.imgKarta.Name = "imgKarta"
        Me.imgKarta.Size = New System.Drawing.Size(200, 350)
        Me.imgKarta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta.TabIndex = 6
        Me.imgKarta.TabStop = False
        '
        'vscTalia
        '
        Me.vscTalia.LargeChange = 1
        Me.vscTalia.Location = New System.Drawing.Point(242, 23)
        Me.vscTalia.Maximum = 32
        Me.vscTalia.Minimum = 1
        Me.vscTalia.Name = "vscTalia"
        Me.vscTalia.Size = New System.Drawing.Size(19, 559)
        Me.vscTalia.TabIndex = 7
        Me.vscTalia.Value = 1
        '
        'lblKarta
        '
        Me.lblKarta.AutoSize = True
        Me.lblKarta.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarta.ForeColor = System.Drawing.Color.White
        Me.lblKarta.Location = New System.Drawing.Point(21, 509)
        Me.lblKarta.Name = "lblKarta"
        Me.lblKarta.Size = New System.Drawing.Size(110, 24)
        Me.lblKarta.TabIndex = 8
        Me.lblKarta.Text = " 0  Głupiec"
        Me.lblKarta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkOdwrót
        '
        Me.chkOdwrót.AutoSize = True
        Me.chkOdwrót.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkOdwrót.ForeColor = System.Drawing.Color.White
        Me.chkOdwrót.Location = New System.Drawing.Point(23, 115)
        Me.chkOdwrót.Name = "chkOdwrót"
        Me.chkOdwrót.Size = New System.Drawing.Size(148, 22)
        Me.chkOdwrót.TabIndex = 192
        Me.chkOdwrót.Text = "Odwrócenie karty"
        Me.chkOdwrót.UseVisualStyleBackColor = True
        '
        'lblWybór
        '
        Me.lblWybór.AutoSize = True
        Me.lblWybór.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblWybór.ForeColor = System.Drawing.Color.White
        Me.lblWybór.Location = New System.Drawing.Point(21, 23)
        Me.lblWybór.Name = "lblWybór"
        Me.lblWybór.Size = New System.Drawing.Size(145, 22)
        Me.lblWybór.TabIndex = 193
        Me.lblWybór.Text = "Wybrane karty : "
        Me.lblWybór.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKarty
        '
        Me.lblKarty.AutoSize = True
        Me.lblKarty.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarty.ForeColor = System.Drawing.Color.White
        Me.lblKarty.Location = New System.Drawing.Point(21, 46)
        Me.lblKarty.Name = "lblKarty"
        Me.lblKarty.Size = New System.Drawing.Size(117, 22)
        Me.lblKarty.TabIndex = 195
        Me.lblKarty.Text = "Arkana Duże"
        Me.lblKarty.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'linWłasne
        '
        Me.linWłasne.BackColor = System.Drawing.Color.DarkGray
        Me.linWłasne.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.linWłasne.Location = New System.Drawing.Point(0, 0)
        Me.linWłasne.Name = "linWłasne"
        Me.linWłasne.Size = New System.Drawing.Size(2, 609)
        Me.linWłasne.TabIndex = 265
        Me.linWłasne.TabStop = False
        '
        'frmWłasny
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGreen
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(280, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.linWłasne)
        Me.Controls.Add(Me.lblKarty)
        Me.Controls.Add(Me.lblWybór)
        Me.Controls.Add(Me.chkOdwrót)
        Me.Controls.Add(Me.lblKarta)
        Me.Controls.Add(Me.vscTalia)
        Me.Controls.Add(Me.imgKarta)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmWłasny"
        CType(Me.imgKarta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents imgKarta As System.Windows.Forms.PictureBox
    Friend WithEvents vscTalia As System.Windows.Forms.VScrollBar
    Friend WithEvents lblKarta As System.Windows.Forms.Label
    Friend WithEvents chkOdwrót As System.Windows.Forms.CheckBox
    Friend WithEvents lblWybór As System.Windows.Forms.Label
    Friend WithEvents lblKarty As System.Windows.Forms.Label
    Friend WithEvents linWłasne As System.Windows.Forms.Splitter
End Class
