<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKarta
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
        Me.imgKarta = New System.Windows.Forms.PictureBox()
        Me.lblZnaczenie = New System.Windows.Forms.Label()
        CType(Me.imgKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgKarta
        '
        Me.imgKarta.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.imgKarta.Location = New System.Drawing.Point(0, 0)
        Me.imgKarta.Name = "imgKarta"
        Me.imgKarta.Size = New System.Drawing.Size(226, 350)
        Me.imgKarta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta.TabIndex = 0
        Me.imgKarta.TabStop = False
        '
        'lblZnaczenie
        '
        Me.lblZnaczenie.BackColor = System.Drawing.Color.Transparent
        Me.lblZnaczenie.ForeColor = System.Drawing.Color.Black
        Me.lblZnaczenie.Location = New System.Drawing.Point(0, 350)
        Me.lblZnaczenie.Name = "lblZnaczenie"
        Me.lblZnaczenie.Size = New System.Drawing.Size(226, 52)
        Me.lblZnaczenie.TabIndex = 1
        '
        'frmKarta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(226, 403)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblZnaczenie)
        Me.Controls.Add(Me.imgKarta)
        Me.Name = "frmKarta"
        Me.Text = "Karta"
        CType(Me.imgKarta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgKarta As System.Windows.Forms.PictureBox
    Friend WithEvents lblZnaczenie As System.Windows.Forms.Label
End Class
