<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSygni1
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
        Me.imgSyg2 = New System.Windows.Forms.PictureBox()
        Me.imgSyg1 = New System.Windows.Forms.PictureBox()
        Me.imgSyg0 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picAstro = New System.Windows.Forms.PictureBox()
        Me.lblCartamundi = New System.Windows.Forms.Label()
        CType(Me.imgSyg2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSyg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSyg0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAstro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgSyg2
        '
        Me.imgSyg2.BackColor = System.Drawing.Color.Transparent
        Me.imgSyg2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgSyg2.Location = New System.Drawing.Point(640, 132)
        Me.imgSyg2.Name = "imgSyg2"
        Me.imgSyg2.Size = New System.Drawing.Size(200, 350)
        Me.imgSyg2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgSyg2.TabIndex = 5
        Me.imgSyg2.TabStop = False
        '
        'imgSyg1
        '
        Me.imgSyg1.BackColor = System.Drawing.Color.Transparent
        Me.imgSyg1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgSyg1.Location = New System.Drawing.Point(395, 132)
        Me.imgSyg1.Name = "imgSyg1"
        Me.imgSyg1.Size = New System.Drawing.Size(200, 350)
        Me.imgSyg1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgSyg1.TabIndex = 4
        Me.imgSyg1.TabStop = False
        '
        'imgSyg0
        '
        Me.imgSyg0.BackColor = System.Drawing.Color.Transparent
        Me.imgSyg0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgSyg0.Location = New System.Drawing.Point(150, 132)
        Me.imgSyg0.Name = "imgSyg0"
        Me.imgSyg0.Size = New System.Drawing.Size(200, 350)
        Me.imgSyg0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgSyg0.TabIndex = 3
        Me.imgSyg0.TabStop = False
        '
        'picAstro
        '
        Me.picAstro.BackColor = System.Drawing.Color.Transparent
        Me.picAstro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picAstro.Image = My.Resources.Resources.Logo3Silver
        Me.picAstro.Location = New System.Drawing.Point(12, 615)
        Me.picAstro.Name = "picAstro"
        Me.picAstro.Size = New System.Drawing.Size(12, 15)
        Me.picAstro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAstro.TabIndex = 324
        Me.picAstro.TabStop = False
        '
        'lblCartamundi
        '
        Me.lblCartamundi.AutoSize = True
        Me.lblCartamundi.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCartamundi.ForeColor = System.Drawing.Color.Silver
        Me.lblCartamundi.Location = New System.Drawing.Point(30, 615)
        Me.lblCartamundi.Name = "lblCartamundi"
        Me.lblCartamundi.Size = New System.Drawing.Size(533, 12)
        Me.lblCartamundi.TabIndex = 323
        Me.lblCartamundi.Text = "Użyty wzór kart Tarot Polski jest własnością Wydawnictwo Przykładowe Sp. z o.o. ul. Przyk" &
    "ładowa 1, 00-000 Miasto, www.wydawca.example"
        '
        'frmSygni1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 636)
        Me.ControlBox = False
        Me.Controls.Add(Me.picAstro)
        Me.Controls.Add(Me.lblCartamundi)
        Me.Controls.Add(Me.imgSyg2)
        Me.Controls.Add(Me.imgSyg1)
        Me.Controls.Add(Me.imgSyg0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSygni1"
        CType(Me.imgSyg2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSyg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSyg0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAstro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgSyg2 As PictureBox
    Friend WithEvents imgSyg1 As PictureBox
    Friend WithEvents imgSyg0 As PictureBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents picAstro As PictureBox
    Friend WithEvents lblCartamundi As Label
End Class
