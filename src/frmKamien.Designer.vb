<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKamien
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
        Me.imgKamien = New System.Windows.Forms.PictureBox()
        Me.lblNazwa = New System.Windows.Forms.Label()
        Me.lblKamien = New System.Windows.Forms.Label()
        CType(Me.imgKamien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgKamien
        '
        Me.imgKamien.BackColor = System.Drawing.Color.Transparent
        Me.imgKamien.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.imgKamien.Location = New System.Drawing.Point(0, 0)
        Me.imgKamien.Name = "imgKamien"
        Me.imgKamien.Size = New System.Drawing.Size(210, 250)
        Me.imgKamien.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKamien.TabIndex = 0
        Me.imgKamien.TabStop = False
        '
        'lblNazwa
        '
        Me.lblNazwa.BackColor = System.Drawing.Color.Transparent
        Me.lblNazwa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNazwa.ForeColor = System.Drawing.Color.Black
        Me.lblNazwa.Location = New System.Drawing.Point(0, 250)
        Me.lblNazwa.Name = "lblNazwa"
        Me.lblNazwa.Size = New System.Drawing.Size(210, 22)
        Me.lblNazwa.TabIndex = 1
        Me.lblNazwa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKamien
        '
        Me.lblKamien.BackColor = System.Drawing.Color.Transparent
        Me.lblKamien.ForeColor = System.Drawing.Color.Black
        Me.lblKamien.Location = New System.Drawing.Point(0, 272)
        Me.lblKamien.Name = "lblKamien"
        Me.lblKamien.Size = New System.Drawing.Size(210, 52)
        Me.lblKamien.TabIndex = 2
        Me.lblKamien.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmKamien
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(210, 324)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblKamien)
        Me.Controls.Add(Me.lblNazwa)
        Me.Controls.Add(Me.imgKamien)
        Me.Name = "frmKamien"
        Me.Text = "Runa"
        CType(Me.imgKamien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgKamien As System.Windows.Forms.PictureBox
    Friend WithEvents lblNazwa As System.Windows.Forms.Label
    Friend WithEvents lblKamien As System.Windows.Forms.Label
End Class
