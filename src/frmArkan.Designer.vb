<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArkan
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
        Me.lblZnaczenie = New System.Windows.Forms.Label
        Me.imgArkan = New System.Windows.Forms.PictureBox
        CType(Me.imgArkan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblZnaczenie
        '
        Me.lblZnaczenie.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblZnaczenie.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZnaczenie.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZnaczenie.ForeColor = System.Drawing.Color.White
        Me.lblZnaczenie.Location = New System.Drawing.Point(0, 350)
        Me.lblZnaczenie.Name = "lblZnaczenie"
        Me.lblZnaczenie.Size = New System.Drawing.Size(200, 90)
        Me.lblZnaczenie.TabIndex = 0
        '
        'imgArkan
        '
        Me.imgArkan.BackColor = System.Drawing.Color.Transparent
        Me.imgArkan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.imgArkan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgArkan.InitialImage = Nothing
        Me.imgArkan.Location = New System.Drawing.Point(0, 0)
        Me.imgArkan.Name = "imgArkan"
        Me.imgArkan.Size = New System.Drawing.Size(200, 350)
        Me.imgArkan.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgArkan.TabIndex = 1
        Me.imgArkan.TabStop = False
        '
        'frmArkan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(200, 439)
        Me.ControlBox = False
        Me.Controls.Add(Me.imgArkan)
        Me.Controls.Add(Me.lblZnaczenie)
        Me.Name = "frmArkan"
        Me.Text = "Arkan"
        CType(Me.imgArkan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblZnaczenie As System.Windows.Forms.Label
    Friend WithEvents imgArkan As System.Windows.Forms.PictureBox
End Class
