<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKopie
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
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKopie))
        Me.dgvTabela = New System.Windows.Forms.DataGridView()
        Me.colLp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colKopia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFolder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblCopy = New System.Windows.Forms.Label()
        Me.optLista = New System.Windows.Forms.RadioButton()
        Me.optKopie = New System.Windows.Forms.RadioButton()
        Me.optPng = New System.Windows.Forms.RadioButton()
        Me.optPdf = New System.Windows.Forms.RadioButton()
        Me.cmdUsun = New System.Windows.Forms.Button()
        Me.cmdOdswiez = New System.Windows.Forms.Button()
        Me.cmdMenu = New System.Windows.Forms.Button()
        Me.picObraz = New System.Windows.Forms.PictureBox()
        CType(Me.dgvTabela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picObraz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvTabela
        '
        Me.dgvTabela.AllowUserToAddRows = False
        Me.dgvTabela.AllowUserToDeleteRows = False
        Me.dgvTabela.AllowUserToOrderColumns = True
        Me.dgvTabela.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTabela.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvTabela.ColumnHeadersHeight = 24
        Me.dgvTabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colLp, Me.colKopia, Me.colData, Me.colFolder})
        Me.dgvTabela.Location = New System.Drawing.Point(12, 12)
        Me.dgvTabela.Name = "dgvTabela"
        Me.dgvTabela.ReadOnly = True
        Me.dgvTabela.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTabela.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvTabela.RowHeadersVisible = False
        Me.dgvTabela.RowHeadersWidth = 4
        Me.dgvTabela.RowTemplate.Height = 24
        Me.dgvTabela.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvTabela.Size = New System.Drawing.Size(966, 569)
        Me.dgvTabela.TabIndex = 3
        '
        'colLp
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.colLp.DefaultCellStyle = DataGridViewCellStyle18
        Me.colLp.HeaderText = "kopia"
        Me.colLp.Name = "colLp"
        Me.colLp.ReadOnly = True
        Me.colLp.Width = 40
        '
        'colKopia
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.colKopia.DefaultCellStyle = DataGridViewCellStyle19
        Me.colKopia.HeaderText = "kopia ekranowa"
        Me.colKopia.Name = "colKopia"
        Me.colKopia.ReadOnly = True
        Me.colKopia.Width = 848
        '
        'colData
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colData.DefaultCellStyle = DataGridViewCellStyle20
        Me.colData.HeaderText = "data"
        Me.colData.MinimumWidth = 2
        Me.colData.Name = "colData"
        Me.colData.ReadOnly = True
        Me.colData.Width = 2
        '
        'colFolder
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.colFolder.DefaultCellStyle = DataGridViewCellStyle21
        Me.colFolder.HeaderText = "format"
        Me.colFolder.MinimumWidth = 2
        Me.colFolder.Name = "colFolder"
        Me.colFolder.ReadOnly = True
        Me.colFolder.Width = 60
        '
        'lblCopy
        '
        Me.lblCopy.AutoSize = True
        Me.lblCopy.BackColor = System.Drawing.Color.Transparent
        Me.lblCopy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCopy.ForeColor = System.Drawing.Color.White
        Me.lblCopy.Location = New System.Drawing.Point(12, 613)
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.Size = New System.Drawing.Size(447, 15)
        Me.lblCopy.TabIndex = 14
        Me.lblCopy.Text = "Copyright © 1989-2025 Piotr Wiśniewski && Adam Nowak, www.numerology-demo.example"
        '
        'optLista
        '
        Me.optLista.AutoSize = True
        Me.optLista.BackColor = System.Drawing.Color.Transparent
        Me.optLista.Checked = True
        Me.optLista.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optLista.ForeColor = System.Drawing.Color.White
        Me.optLista.Location = New System.Drawing.Point(10, 590)
        Me.optLista.Name = "optLista"
        Me.optLista.Size = New System.Drawing.Size(219, 21)
        Me.optLista.TabIndex = 23
        Me.optLista.TabStop = True
        Me.optLista.Text = "Kopie ekranowe obecnej sesji"
        Me.optLista.UseVisualStyleBackColor = False
        '
        'optKopie
        '
        Me.optKopie.AutoSize = True
        Me.optKopie.BackColor = System.Drawing.Color.Transparent
        Me.optKopie.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optKopie.ForeColor = System.Drawing.Color.White
        Me.optKopie.Location = New System.Drawing.Point(232, 590)
        Me.optKopie.Name = "optKopie"
        Me.optKopie.Size = New System.Drawing.Size(175, 21)
        Me.optKopie.TabIndex = 24
        Me.optKopie.Text = "Folder Kopie ekranowe"
        Me.optKopie.UseVisualStyleBackColor = False
        '
        'optPng
        '
        Me.optPng.AutoSize = True
        Me.optPng.BackColor = System.Drawing.Color.Transparent
        Me.optPng.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optPng.ForeColor = System.Drawing.Color.White
        Me.optPng.Location = New System.Drawing.Point(410, 590)
        Me.optPng.Name = "optPng"
        Me.optPng.Size = New System.Drawing.Size(119, 21)
        Me.optPng.TabIndex = 25
        Me.optPng.Text = "Folder Obrazy"
        Me.optPng.UseVisualStyleBackColor = False
        '
        'optPdf
        '
        Me.optPdf.AutoSize = True
        Me.optPdf.BackColor = System.Drawing.Color.Transparent
        Me.optPdf.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optPdf.ForeColor = System.Drawing.Color.White
        Me.optPdf.Location = New System.Drawing.Point(532, 590)
        Me.optPdf.Name = "optPdf"
        Me.optPdf.Size = New System.Drawing.Size(149, 21)
        Me.optPdf.TabIndex = 26
        Me.optPdf.Text = "Folder Obrazy_Pdf"
        Me.optPdf.UseVisualStyleBackColor = False
        '
        'cmdUsun
        '
        Me.cmdUsun.BackColor = System.Drawing.Color.Transparent
        Me.cmdUsun.BackgroundImage = CType(resources.GetObject("cmdUsun.BackgroundImage"), System.Drawing.Image)
        Me.cmdUsun.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdUsun.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdUsun.FlatAppearance.BorderSize = 2
        Me.cmdUsun.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdUsun.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdUsun.ForeColor = System.Drawing.Color.White
        Me.cmdUsun.Location = New System.Drawing.Point(681, 590)
        Me.cmdUsun.Name = "cmdUsun"
        Me.cmdUsun.Size = New System.Drawing.Size(95, 33)
        Me.cmdUsun.TabIndex = 27
        Me.cmdUsun.Text = "Usuń"
        Me.cmdUsun.UseVisualStyleBackColor = False
        '
        'cmdOdswiez
        '
        Me.cmdOdswiez.BackColor = System.Drawing.Color.Transparent
        Me.cmdOdswiez.BackgroundImage = CType(resources.GetObject("cmdOdswiez.BackgroundImage"), System.Drawing.Image)
        Me.cmdOdswiez.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdOdswiez.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdOdswiez.FlatAppearance.BorderSize = 2
        Me.cmdOdswiez.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOdswiez.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdOdswiez.ForeColor = System.Drawing.Color.White
        Me.cmdOdswiez.Location = New System.Drawing.Point(782, 590)
        Me.cmdOdswiez.Name = "cmdOdswiez"
        Me.cmdOdswiez.Size = New System.Drawing.Size(95, 33)
        Me.cmdOdswiez.TabIndex = 18
        Me.cmdOdswiez.Text = "Odśwież"
        Me.cmdOdswiez.UseVisualStyleBackColor = False
        '
        'cmdMenu
        '
        Me.cmdMenu.BackColor = System.Drawing.Color.Transparent
        Me.cmdMenu.BackgroundImage = CType(resources.GetObject("cmdMenu.BackgroundImage"), System.Drawing.Image)
        Me.cmdMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdMenu.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdMenu.FlatAppearance.BorderSize = 2
        Me.cmdMenu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdMenu.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdMenu.ForeColor = System.Drawing.Color.White
        Me.cmdMenu.Location = New System.Drawing.Point(883, 590)
        Me.cmdMenu.Name = "cmdMenu"
        Me.cmdMenu.Size = New System.Drawing.Size(95, 33)
        Me.cmdMenu.TabIndex = 17
        Me.cmdMenu.Text = "Menu"
        Me.cmdMenu.UseVisualStyleBackColor = False
        '
        'picObraz
        '
        Me.picObraz.BackColor = System.Drawing.Color.Transparent
        Me.picObraz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picObraz.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picObraz.Location = New System.Drawing.Point(554, 236)
        Me.picObraz.Name = "picObraz"
        Me.picObraz.Size = New System.Drawing.Size(408, 327)
        Me.picObraz.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picObraz.TabIndex = 22
        Me.picObraz.TabStop = False
        Me.picObraz.Visible = False
        '
        'frmKopie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.ezo
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 636)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgvTabela)
        Me.Controls.Add(Me.cmdUsun)
        Me.Controls.Add(Me.optPdf)
        Me.Controls.Add(Me.optPng)
        Me.Controls.Add(Me.optKopie)
        Me.Controls.Add(Me.optLista)
        Me.Controls.Add(Me.cmdOdswiez)
        Me.Controls.Add(Me.cmdMenu)
        Me.Controls.Add(Me.lblCopy)
        Me.Controls.Add(Me.picObraz)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmKopie"
        CType(Me.dgvTabela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picObraz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvTabela As DataGridView
    Friend WithEvents lblCopy As Label
    Friend WithEvents cmdMenu As Button
    Friend WithEvents cmdOdswiez As Button
    Friend WithEvents picObraz As PictureBox
    Friend WithEvents optLista As RadioButton
    Friend WithEvents optKopie As RadioButton
    Friend WithEvents optPng As RadioButton
    Friend WithEvents optPdf As RadioButton
    Friend WithEvents cmdUsun As Button
    Friend WithEvents colLp As DataGridViewTextBoxColumn
    Friend WithEvents colKopia As DataGridViewTextBoxColumn
    Friend WithEvents colData As DataGridViewTextBoxColumn
    Friend WithEvents colFolder As DataGridViewTextBoxColumn
End Class
