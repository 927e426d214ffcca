Partial Public Class frmProjekt
    Inherits System.Windows.Forms.Form

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Możesz to modyfikować, używając Projektanta formularzy systemu Windows. 
    'Nie należy modyfikować za pomocą edytora kodu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProjekt))
        Me.vscPion = New System.Windows.Forms.VScrollBar()
        Me.hscPoziom = New System.Windows.Forms.HScrollBar()
        Me.vscRozmiar = New System.Windows.Forms.VScrollBar()
        Me.imgKarta0 = New System.Windows.Forms.PictureBox()
        Me.txtX = New System.Windows.Forms.TextBox()
        Me.lblX = New System.Windows.Forms.Label()
        Me.lblY = New System.Windows.Forms.Label()
        Me.txtY = New System.Windows.Forms.TextBox()
        Me.lblPołożenie = New System.Windows.Forms.Label()
        Me.lblRozmiar = New System.Windows.Forms.Label()
        Me.txtWidth = New System.Windows.Forms.TextBox()
        Me.txtHeight = New System.Windows.Forms.TextBox()
        Me.lblNa = New System.Windows.Forms.Label()
        Me.fraKarta = New System.Windows.Forms.GroupBox()
        Me.imgError = New System.Windows.Forms.PictureBox()
        Me.txtIndex = New System.Windows.Forms.TextBox()
        Me.imgKarta1 = New System.Windows.Forms.PictureBox()
        Me.imgKarta2 = New System.Windows.Forms.PictureBox()
        Me.imgKarta3 = New System.Windows.Forms.PictureBox()
        Me.imgKarta4 = New System.Windows.Forms.PictureBox()
        Me.imgKarta5 = New System.Windows.Forms.PictureBox()
        Me.imgKarta6 = New System.Windows.Forms.PictureBox()
        Me.imgKarta7 = New System.Windows.Forms.PictureBox()
        Me.imgKarta8 = New System.Windows.Forms.PictureBox()
        Me.imgKarta9 = New System.Windows.Forms.PictureBox()
        Me.imgKarta10 = New System.Windows.Forms.PictureBox()
        Me.imgKarta11 = New System.Windows.Forms.PictureBox()
        Me.imgKarta12 = New System.Windows.Forms.PictureBox()
        Me.imgKarta13 = New System.Windows.Forms.PictureBox()
        Me.imgKarta14 = New System.Windows.Forms.PictureBox()
        Me.imgKarta15 = New System.Windows.Forms.PictureBox()
        Me.imgKarta16 = New System.Windows.Forms.PictureBox()
        Me.imgKarta17 = New System.Windows.Forms.PictureBox()
        Me.imgKarta18 = New System.Windows.Forms.PictureBox()
        Me.imgKarta19 = New System.Windows.Forms.PictureBox()
        Me.imgKarta20 = New System.Windows.Forms.PictureBox()
        Me.imgKarta21 = New System.Windows.Forms.PictureBox()
        Me.imgKarta22 = New System.Windows.Forms.PictureBox()
        Me.imgKarta23 = New System.Windows.Forms.PictureBox()
        Me.imgKarta24 = New System.Windows.Forms.PictureBox()
        Me.imgKarta25 = New System.Windows.Forms.PictureBox()
        Me.imgKarta26 = New System.Windows.Forms.PictureBox()
        Me.imgKarta27 = New System.Windows.Forms.PictureBox()
        Me.imgKarta28 = New System.Windows.Forms.PictureBox()
        Me.imgKarta29 = New System.Windows.Forms.PictureBox()
        Me.imgKarta30 = New System.Windows.Forms.PictureBox()
        Me.imgKarta31 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.panKarty = New System.Windows.Forms.Panel()
        Me.cmdZamknij = New System.Windows.Forms.Button()
        Me.cmdZapisz = New System.Windows.Forms.Button()
        Me.cmdAkceptuj = New System.Windows.Forms.Button()
        Me.txtZnaczenie = New System.Windows.Forms.TextBox()
        Me.lblUkład = New System.Windows.Forms.Label()
        Me.numZnaczenie = New System.Windows.Forms.NumericUpDown()
        Me.lblZnaczenie = New System.Windows.Forms.Label()
        Me.numKarta = New System.Windows.Forms.NumericUpDown()
        Me.cmdKarta = New System.Windows.Forms.Button()
        Me.cmdNie = New System.Windows.Forms.Button()
        Me.cmdTak = New System.Windows.Forms.Button()
        Me.txtNazwa = New System.Windows.Forms.TextBox()
        Me.lblNazwa = New System.Windows.Forms.Label()
        Me.chkUkład = New System.Windows.Forms.CheckBox()
        Me.chkPartner = New System.Windows.Forms.CheckBox()
        Me.chkSygnif = New System.Windows.Forms.CheckBox()
        Me.lblSygnifikator = New System.Windows.Forms.Label()
        Me.imgKarta32 = New System.Windows.Forms.PictureBox()
        Me.imgKarta43 = New System.Windows.Forms.PictureBox()
        Me.imgKarta44 = New System.Windows.Forms.PictureBox()
        Me.imgKarta45 = New System.Windows.Forms.PictureBox()
        Me.imgKarta46 = New System.Windows.Forms.PictureBox()
        Me.imgKarta47 = New System.Windows.Forms.PictureBox()
        Me.imgKarta48 = New System.Windows.Forms.PictureBox()
        Me.imgKarta49 = New System.Windows.Forms.PictureBox()
        Me.imgKarta50 = New System.Windows.Forms.PictureBox()
        Me.imgKarta33 = New System.Windows.Forms.PictureBox()
        Me.imgKarta34 = New System.Windows.Forms.PictureBox()
        Me.imgKarta35 = New System.Windows.Forms.PictureBox()
        Me.imgKarta36 = New System.Windows.Forms.PictureBox()
        Me.imgKarta37 = New System.Windows.Forms.PictureBox()
        Me.imgKarta38 = New System.Windows.Forms.PictureBox()
        Me.imgKarta39 = New System.Windows.Forms.PictureBox()
        Me.imgKarta40 = New System.Windows.Forms.PictureBox()
        Me.imgKarta41 = New System.Windows.Forms.PictureBox()
        Me.imgKarta42 = New System.Windows.Forms.PictureBox()
        Me.imgKarta51 = New System.Windows.Forms.PictureBox()
        Me.imgKarta62 = New System.Windows.Forms.PictureBox()
        Me.imgKarta71 = New System.Windows.Forms.PictureBox()
        Me.imgKarta72 = New System.Windows.Forms.PictureBox()
        Me.imgKarta73 = New System.Windows.Forms.PictureBox()
        Me.imgKarta74 = New System.Windows.Forms.PictureBox()
        Me.imgKarta75 = New System.Windows.Forms.PictureBox()
        Me.imgKarta76 = New System.Windows.Forms.PictureBox()
        Me.imgKarta77 = New System.Windows.Forms.PictureBox()
        Me.imgKarta52 = New System.Windows.Forms.PictureBox()
        Me.imgKarta53 = New System.Windows.Forms.PictureBox()
        Me.imgKarta54 = New System.Windows.Forms.PictureBox()
        Me.imgKarta55 = New System.Windows.Forms.PictureBox()
        Me.imgKarta56 = New System.Windows.Forms.PictureBox()
        Me.imgKarta57 = New System.Windows.Forms.PictureBox()
        Me.imgKarta58 = New System.Windows.Forms.PictureBox()
        Me.imgKarta59 = New System.Windows.Forms.PictureBox()
        Me.imgKarta60 = New System.Windows.Forms.PictureBox()
        Me.imgKarta61 = New System.Windows.Forms.PictureBox()
        Me.imgKarta63 = New System.Windows.Forms.PictureBox()
        Me.imgKarta64 = New System.Windows.Forms.PictureBox()
        Me.imgKarta65 = New System.Windows.Forms.PictureBox()
        Me.imgKarta66 = New System.Windows.Forms.PictureBox()
        Me.imgKarta67 = New System.Windows.Forms.PictureBox()
        Me.imgKarta68 = New System.Windows.Forms.PictureBox()
        Me.imgKarta69 = New System.Windows.Forms.PictureBox()
        Me.imgKarta70 = New System.Windows.Forms.PictureBox()
        Me.lblUwaga = New System.Windows.Forms.Label()
        Me.lblPytanie = New System.Windows.Forms.Label()
        Me.lblData = New System.Windows.Forms.Label()
        Me.lblUklad = New System.Windows.Forms.Label()
        Me.lblBelka = New System.Windows.Forms.Label()
        Me.picAstro = New System.Windows.Forms.PictureBox()
        Me.lblCartamundi = New System.Windows.Forms.Label()
        CType(Me.imgKarta0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraKarta.SuspendLayout()
        CType(Me.imgError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panKarty.SuspendLayout()
        CType(Me.numZnaczenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKarta70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAstro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'vscPion
        '
        Me.vscPion.Location = New System.Drawing.Point(972, 0)
        Me.vscPion.Maximum = 517
        Me.vscPion.Name = "vscPion"
        Me.vscPion.Size = New System.Drawing.Size(17, 608)
        Me.vscPion.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.vscPion, "Położenie pionowe karty")
        '
        'hscPoziom
        '
        Me.hscPoziom.Location = New System.Drawing.Point(19, 0)
        Me.hscPoziom.Maximum = 904
        Me.hscPoziom.Name = "hscPoziom"
        Me.hscPoziom.Size = New System.Drawing.Size(951, 17)
        Me.hscPoziom.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.hscPoziom, "Położenie poziome karty")
        '
        'vscRozmiar
        '
        Me.vscRozmiar.Location = New System.Drawing.Point(2, 0)
        Me.vscRozmiar.Maximum = 50
        Me.vscRozmiar.Minimum = 4
        Me.vscRozmiar.Name = "vscRozmiar"
        Me.vscRozmiar.Size = New System.Drawing.Size(17, 608)
        Me.vscRozmiar.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.vscRozmiar, "Wielkość karty")
        Me.vscRozmiar.Value = 4
        '
        'imgKarta0
        '
        Me.imgKarta0.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta0.Location = New System.Drawing.Point(470, 270)
        Me.imgKarta0.Name = "imgKarta0"
        Me.imgKarta0.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta0.TabIndex = 14
        Me.imgKarta0.TabStop = False
        Me.imgKarta0.Visible = False
        '
        'txtX
        '
        Me.txtX.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtX.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtX.Location = New System.Drawing.Point(93, 53)
        Me.txtX.Name = "txtX"
        Me.txtX.ReadOnly = True
        Me.txtX.Size = New System.Drawing.Size(47, 29)
        Me.txtX.TabIndex = 41
        Me.txtX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblX
        '
        Me.lblX.AutoSize = True
        Me.lblX.BackColor = System.Drawing.Color.Transparent
        Me.lblX.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblX.ForeColor = System.Drawing.Color.White
        Me.lblX.Location = New System.Drawing.Point(55, 59)
        Me.lblX.Name = "lblX"
        Me.lblX.Size = New System.Drawing.Size(23, 22)
        Me.lblX.TabIndex = 42
        Me.lblX.Text = "X"
        '
        'lblY
        '
        Me.lblY.AutoSize = True
        Me.lblY.BackColor = System.Drawing.Color.Transparent
        Me.lblY.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblY.ForeColor = System.Drawing.Color.White
        Me.lblY.Location = New System.Drawing.Point(55, 91)
        Me.lblY.Name = "lblY"
        Me.lblY.Size = New System.Drawing.Size(22, 22)
        Me.lblY.TabIndex = 43
        Me.lblY.Text = "Y"
        '
        'txtY
        '
        Me.txtY.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtY.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtY.Location = New System.Drawing.Point(93, 88)
        Me.txtY.Name = "txtY"
        Me.txtY.ReadOnly = True
        Me.txtY.Size = New System.Drawing.Size(47, 29)
        Me.txtY.TabIndex = 44
        Me.txtY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPołożenie
        '
        Me.lblPołożenie.AutoSize = True
        Me.lblPołożenie.BackColor = System.Drawing.Color.Transparent
        Me.lblPołożenie.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPołożenie.ForeColor = System.Drawing.Color.White
        Me.lblPołożenie.Location = New System.Drawing.Point(6, 16)
        Me.lblPołożenie.Name = "lblPołożenie"
        Me.lblPołożenie.Size = New System.Drawing.Size(148, 22)
        Me.lblPołożenie.TabIndex = 45
        Me.lblPołożenie.Text = "Położenie karty :"
        '
        'lblRozmiar
        '
        Me.lblRozmiar.AutoSize = True
        Me.lblRozmiar.BackColor = System.Drawing.Color.Transparent
        Me.lblRozmiar.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRozmiar.ForeColor = System.Drawing.Color.White
        Me.lblRozmiar.Location = New System.Drawing.Point(36, 132)
        Me.lblRozmiar.Name = "lblRozmiar"
        Me.lblRozmiar.Size = New System.Drawing.Size(134, 22)
        Me.lblRozmiar.TabIndex = 46
        Me.lblRozmiar.Text = "Rozmiar karty :"
        '
        'txtWidth
        '
        Me.txtWidth.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtWidth.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtWidth.Location = New System.Drawing.Point(40, 165)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.ReadOnly = True
        Me.txtWidth.Size = New System.Drawing.Size(47, 29)
        Me.txtWidth.TabIndex = 47
        Me.txtWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHeight
        '
        Me.txtHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHeight.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtHeight.Location = New System.Drawing.Point(119, 165)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.ReadOnly = True
        Me.txtHeight.Size = New System.Drawing.Size(47, 29)
        Me.txtHeight.TabIndex = 48
        Me.txtHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNa
        '
        Me.lblNa.AutoSize = True
        Me.lblNa.BackColor = System.Drawing.Color.Transparent
        Me.lblNa.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNa.ForeColor = System.Drawing.Color.White
        Me.lblNa.Location = New System.Drawing.Point(93, 170)
        Me.lblNa.Name = "lblNa"
        Me.lblNa.Size = New System.Drawing.Size(19, 18)
        Me.lblNa.TabIndex = 49
        Me.lblNa.Text = "X"
        '
        'fraKarta
        '
        Me.fraKarta.Controls.Add(Me.imgError)
        Me.fraKarta.Controls.Add(Me.txtIndex)
        Me.fraKarta.Controls.Add(Me.lblPołożenie)
        Me.fraKarta.Controls.Add(Me.txtX)
        Me.fraKarta.Controls.Add(Me.lblX)
        Me.fraKarta.Controls.Add(Me.txtHeight)
        Me.fraKarta.Controls.Add(Me.lblNa)
        Me.fraKarta.Controls.Add(Me.txtY)
        Me.fraKarta.Controls.Add(Me.lblY)
        Me.fraKarta.Controls.Add(Me.txtWidth)
        Me.fraKarta.Controls.Add(Me.lblRozmiar)
        Me.fraKarta.Location = New System.Drawing.Point(24, 210)
        Me.fraKarta.Name = "fraKarta"
        Me.fraKarta.Size = New System.Drawing.Size(225, 204)
        Me.fraKarta.TabIndex = 52
        Me.fraKarta.TabStop = False
        '
        'imgError
        '
        Me.imgError.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgError.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imgError.ErrorImage = Nothing
        Me.imgError.Image = CType(resources.GetObject("imgError.Image"), System.Drawing.Image)
        Me.imgError.Location = New System.Drawing.Point(153, 56)
        Me.imgError.Name = "imgError"
        Me.imgError.Size = New System.Drawing.Size(56, 61)
        Me.imgError.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgError.TabIndex = 281
        Me.imgError.TabStop = False
        Me.imgError.Visible = False
        '
        'txtIndex
        '
        Me.txtIndex.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtIndex.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIndex.Location = New System.Drawing.Point(162, 16)
        Me.txtIndex.Name = "txtIndex"
        Me.txtIndex.ReadOnly = True
        Me.txtIndex.Size = New System.Drawing.Size(47, 29)
        Me.txtIndex.TabIndex = 50
        Me.txtIndex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'imgKarta1
        '
        Me.imgKarta1.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta1.Location = New System.Drawing.Point(468, 267)
        Me.imgKarta1.Name = "imgKarta1"
        Me.imgKarta1.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta1.TabIndex = 59
        Me.imgKarta1.TabStop = False
        Me.imgKarta1.Visible = False
        '
        'imgKarta2
        '
        Me.imgKarta2.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta2.Location = New System.Drawing.Point(468, 269)
        Me.imgKarta2.Name = "imgKarta2"
        Me.imgKarta2.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta2.TabIndex = 60
        Me.imgKarta2.TabStop = False
        Me.imgKarta2.Visible = False
        '
        'imgKarta3
        '
        Me.imgKarta3.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta3.Location = New System.Drawing.Point(468, 269)
        Me.imgKarta3.Name = "imgKarta3"
        Me.imgKarta3.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta3.TabIndex = 62
        Me.imgKarta3.TabStop = False
        Me.imgKarta3.Visible = False
        '
        'imgKarta4
        '
        Me.imgKarta4.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta4.Location = New System.Drawing.Point(468, 267)
        Me.imgKarta4.Name = "imgKarta4"
        Me.imgKarta4.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta4.TabIndex = 66
        Me.imgKarta4.TabStop = False
        Me.imgKarta4.Visible = False
        '
        'imgKarta5
        '
        Me.imgKarta5.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta5.Location = New System.Drawing.Point(468, 269)
        Me.imgKarta5.Name = "imgKarta5"
        Me.imgKarta5.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta5.TabIndex = 67
        Me.imgKarta5.TabStop = False
        Me.imgKarta5.Visible = False
        '
        'imgKarta6
        '
        Me.imgKarta6.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta6.Location = New System.Drawing.Point(468, 267)
        Me.imgKarta6.Name = "imgKarta6"
        Me.imgKarta6.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta6.TabIndex = 68
        Me.imgKarta6.TabStop = False
        Me.imgKarta6.Visible = False
        '
        'imgKarta7
        '
        Me.imgKarta7.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta7.Location = New System.Drawing.Point(468, 270)
        Me.imgKarta7.Name = "imgKarta7"
        Me.imgKarta7.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta7.TabIndex = 69
        Me.imgKarta7.TabStop = False
        Me.imgKarta7.Visible = False
        '
        'imgKarta8
        '
        Me.imgKarta8.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta8.Location = New System.Drawing.Point(468, 270)
        Me.imgKarta8.Name = "imgKarta8"
        Me.imgKarta8.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta8.TabIndex = 70
        Me.imgKarta8.TabStop = False
        Me.imgKarta8.Visible = False
        '
        'imgKarta9
        '
        Me.imgKarta9.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta9.Location = New System.Drawing.Point(468, 267)
        Me.imgKarta9.Name = "imgKarta9"
        Me.imgKarta9.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta9.TabIndex = 71
        Me.imgKarta9.TabStop = False
        Me.imgKarta9.Visible = False
        '
        'imgKarta10
        '
        Me.imgKarta10.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta10.Location = New System.Drawing.Point(468, 269)
        Me.imgKarta10.Name = "imgKarta10"
        Me.imgKarta10.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta10.TabIndex = 72
        Me.imgKarta10.TabStop = False
        Me.imgKarta10.Visible = False
        '
        'imgKarta11
        '
        Me.imgKarta11.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta11.Location = New System.Drawing.Point(468, 270)
        Me.imgKarta11.Name = "imgKarta11"
        Me.imgKarta11.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta11.TabIndex = 73
        Me.imgKarta11.TabStop = False
        Me.imgKarta11.Visible = False
        '
        'imgKarta12
        '
        Me.imgKarta12.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta12.Location = New System.Drawing.Point(468, 270)
        Me.imgKarta12.Name = "imgKarta12"
        Me.imgKarta12.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta12.TabIndex = 74
        Me.imgKarta12.TabStop = False
        Me.imgKarta12.Visible = False
        '
        'imgKarta13
        '
        Me.imgKarta13.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta13.Location = New System.Drawing.Point(468, 267)
        Me.imgKarta13.Name = "imgKarta13"
        Me.imgKarta13.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta13.TabIndex = 75
        Me.imgKarta13.TabStop = False
        Me.imgKarta13.Visible = False
        '
        'imgKarta14
        '
        Me.imgKarta14.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta14.Location = New System.Drawing.Point(468, 270)
        Me.imgKarta14.Name = "imgKarta14"
        Me.imgKarta14.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta14.TabIndex = 76
        Me.imgKarta14.TabStop = False
        Me.imgKarta14.Visible = False
        '
        'imgKarta15
        '
        Me.imgKarta15.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta15.Location = New System.Drawing.Point(468, 270)
        Me.imgKarta15.Name = "imgKarta15"
        Me.imgKarta15.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta15.TabIndex = 77
        Me.imgKarta15.TabStop = False
        Me.imgKarta15.Visible = False
        '
        'imgKarta16
        '
        Me.imgKarta16.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta16.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta16.Name = "imgKarta16"
        Me.imgKarta16.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta16.TabIndex = 78
        Me.imgKarta16.TabStop = False
        Me.imgKarta16.Visible = False
        '
        'imgKarta17
        '
        Me.imgKarta17.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta17.Location = New System.Drawing.Point(468, 267)
        Me.imgKarta17.Name = "imgKarta17"
        Me.imgKarta17.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta17.TabIndex = 79
        Me.imgKarta17.TabStop = False
        Me.imgKarta17.Visible = False
        '
        'imgKarta18
        '
        Me.imgKarta18.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta18.Location = New System.Drawing.Point(468, 270)
        Me.imgKarta18.Name = "imgKarta18"
        Me.imgKarta18.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta18.TabIndex = 80
        Me.imgKarta18.TabStop = False
        Me.imgKarta18.Visible = False
        '
        'imgKarta19
        '
        Me.imgKarta19.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta19.Location = New System.Drawing.Point(468, 270)
        Me.imgKarta19.Name = "imgKarta19"
        Me.imgKarta19.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta19.TabIndex = 81
        Me.imgKarta19.TabStop = False
        Me.imgKarta19.Visible = False
        '
        'imgKarta20
        '
        Me.imgKarta20.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta20.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta20.Name = "imgKarta20"
        Me.imgKarta20.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta20.TabIndex = 82
        Me.imgKarta20.TabStop = False
        Me.imgKarta20.Visible = False
        '
        'imgKarta21
        '
        Me.imgKarta21.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta21.Location = New System.Drawing.Point(468, 267)
        Me.imgKarta21.Name = "imgKarta21"
        Me.imgKarta21.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta21.TabIndex = 83
        Me.imgKarta21.TabStop = False
        Me.imgKarta21.Visible = False
        '
        'imgKarta22
        '
        Me.imgKarta22.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta22.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta22.Name = "imgKarta22"
        Me.imgKarta22.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta22.TabIndex = 84
        Me.imgKarta22.TabStop = False
        Me.imgKarta22.Visible = False
        '
        'imgKarta23
        '
        Me.imgKarta23.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta23.Location = New System.Drawing.Point(468, 270)
        Me.imgKarta23.Name = "imgKarta23"
        Me.imgKarta23.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta23.TabIndex = 85
        Me.imgKarta23.TabStop = False
        Me.imgKarta23.Visible = False
        '
        'imgKarta24
        '
        Me.imgKarta24.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta24.Location = New System.Drawing.Point(468, 270)
        Me.imgKarta24.Name = "imgKarta24"
        Me.imgKarta24.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta24.TabIndex = 86
        Me.imgKarta24.TabStop = False
        Me.imgKarta24.Visible = False
        '
        'imgKarta25
        '
        Me.imgKarta25.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta25.Location = New System.Drawing.Point(468, 267)
        Me.imgKarta25.Name = "imgKarta25"
        Me.imgKarta25.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta25.TabIndex = 87
        Me.imgKarta25.TabStop = False
        Me.imgKarta25.Visible = False
        '
        'imgKarta26
        '
        Me.imgKarta26.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta26.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta26.Name = "imgKarta26"
        Me.imgKarta26.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta26.TabIndex = 88
        Me.imgKarta26.TabStop = False
        Me.imgKarta26.Visible = False
        '
        'imgKarta27
        '
        Me.imgKarta27.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta27.Location = New System.Drawing.Point(468, 270)
        Me.imgKarta27.Name = "imgKarta27"
        Me.imgKarta27.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta27.TabIndex = 89
        Me.imgKarta27.TabStop = False
        Me.imgKarta27.Visible = False
        '
        'imgKarta28
        '
        Me.imgKarta28.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta28.Location = New System.Drawing.Point(468, 269)
        Me.imgKarta28.Name = "imgKarta28"
        Me.imgKarta28.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta28.TabIndex = 90
        Me.imgKarta28.TabStop = False
        Me.imgKarta28.Visible = False
        '
        'imgKarta29
        '
        Me.imgKarta29.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta29.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta29.Name = "imgKarta29"
        Me.imgKarta29.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta29.TabIndex = 91
        Me.imgKarta29.TabStop = False
        Me.imgKarta29.Visible = False
        '
        'imgKarta30
        '
        Me.imgKarta30.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta30.Location = New System.Drawing.Point(468, 269)
        Me.imgKarta30.Name = "imgKarta30"
        Me.imgKarta30.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta30.TabIndex = 92
        Me.imgKarta30.TabStop = False
        Me.imgKarta30.Visible = False
        '
        'imgKarta31
        '
        Me.imgKarta31.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta31.Location = New System.Drawing.Point(468, 270)
        Me.imgKarta31.Name = "imgKarta31"
        Me.imgKarta31.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta31.TabIndex = 93
        Me.imgKarta31.TabStop = False
        Me.imgKarta31.Visible = False
        '
        'panKarty
        '
        Me.panKarty.BackColor = System.Drawing.Color.Transparent
        Me.panKarty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panKarty.Controls.Add(Me.cmdZamknij)
        Me.panKarty.Controls.Add(Me.cmdZapisz)
        Me.panKarty.Controls.Add(Me.cmdAkceptuj)
        Me.panKarty.Controls.Add(Me.txtZnaczenie)
        Me.panKarty.Controls.Add(Me.lblUkład)
        Me.panKarty.Controls.Add(Me.numZnaczenie)
        Me.panKarty.Controls.Add(Me.lblZnaczenie)
        Me.panKarty.Controls.Add(Me.numKarta)
        Me.panKarty.Controls.Add(Me.cmdKarta)
        Me.panKarty.Controls.Add(Me.cmdNie)
        Me.panKarty.Controls.Add(Me.cmdTak)
        Me.panKarty.Controls.Add(Me.txtNazwa)
        Me.panKarty.Controls.Add(Me.lblNazwa)
        Me.panKarty.Controls.Add(Me.chkUkład)
        Me.panKarty.Controls.Add(Me.chkPartner)
        Me.panKarty.Controls.Add(Me.chkSygnif)
        Me.panKarty.Controls.Add(Me.lblSygnifikator)
        Me.panKarty.Controls.Add(Me.fraKarta)
        Me.panKarty.ForeColor = System.Drawing.Color.Black
        Me.panKarty.Location = New System.Drawing.Point(992, 3)
        Me.panKarty.Name = "panKarty"
        Me.panKarty.Size = New System.Drawing.Size(275, 630)
        Me.panKarty.TabIndex = 98
        '
        'cmdZamknij
        '
        Me.cmdZamknij.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdZamknij.Location = New System.Drawing.Point(155, 577)
        Me.cmdZamknij.Name = "cmdZamknij"
        Me.cmdZamknij.Size = New System.Drawing.Size(97, 32)
        Me.cmdZamknij.TabIndex = 108
        Me.cmdZamknij.Text = "Zamknij"
        Me.cmdZamknij.UseVisualStyleBackColor = True
        '
        'cmdZapisz
        '
        Me.cmdZapisz.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdZapisz.Location = New System.Drawing.Point(26, 577)
        Me.cmdZapisz.Name = "cmdZapisz"
        Me.cmdZapisz.Size = New System.Drawing.Size(123, 32)
        Me.cmdZapisz.TabIndex = 107
        Me.cmdZapisz.Text = "Zapisz projekt"
        Me.cmdZapisz.UseVisualStyleBackColor = True
        '
        'cmdAkceptuj
        '
        Me.cmdAkceptuj.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAkceptuj.Location = New System.Drawing.Point(26, 527)
        Me.cmdAkceptuj.Name = "cmdAkceptuj"
        Me.cmdAkceptuj.Size = New System.Drawing.Size(226, 43)
        Me.cmdAkceptuj.TabIndex = 106
        Me.cmdAkceptuj.Text = "Zaakceptuj wpisane powyżej znaczenie karty w układzie"
        Me.cmdAkceptuj.UseVisualStyleBackColor = True
        '
        'txtZnaczenie
        '
        Me.txtZnaczenie.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtZnaczenie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZnaczenie.Location = New System.Drawing.Point(26, 457)
        Me.txtZnaczenie.Multiline = True
        Me.txtZnaczenie.Name = "txtZnaczenie"
        Me.txtZnaczenie.Size = New System.Drawing.Size(226, 63)
        Me.txtZnaczenie.TabIndex = 105
        '
        'lblUkład
        '
        Me.lblUkład.AutoSize = True
        Me.lblUkład.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkład.ForeColor = System.Drawing.Color.White
        Me.lblUkład.Location = New System.Drawing.Point(179, 427)
        Me.lblUkład.Name = "lblUkład"
        Me.lblUkład.Size = New System.Drawing.Size(80, 18)
        Me.lblUkład.TabIndex = 104
        Me.lblUkład.Text = "w układzie"
        '
        'numZnaczenie
        '
        Me.numZnaczenie.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.numZnaczenie.Location = New System.Drawing.Point(135, 424)
        Me.numZnaczenie.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.numZnaczenie.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numZnaczenie.Name = "numZnaczenie"
        Me.numZnaczenie.Size = New System.Drawing.Size(38, 22)
        Me.numZnaczenie.TabIndex = 103
        Me.numZnaczenie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numZnaczenie.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblZnaczenie
        '
        Me.lblZnaczenie.AutoSize = True
        Me.lblZnaczenie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZnaczenie.ForeColor = System.Drawing.Color.White
        Me.lblZnaczenie.Location = New System.Drawing.Point(8, 427)
        Me.lblZnaczenie.Name = "lblZnaczenie"
        Me.lblZnaczenie.Size = New System.Drawing.Size(116, 18)
        Me.lblZnaczenie.TabIndex = 102
        Me.lblZnaczenie.Text = "Znaczenie karty"
        '
        'numKarta
        '
        Me.numKarta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.numKarta.Enabled = False
        Me.numKarta.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.numKarta.Location = New System.Drawing.Point(179, 162)
        Me.numKarta.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.numKarta.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numKarta.Name = "numKarta"
        Me.numKarta.ReadOnly = True
        Me.numKarta.Size = New System.Drawing.Size(59, 32)
        Me.numKarta.TabIndex = 101
        Me.numKarta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numKarta.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmdKarta
        '
        Me.cmdKarta.Enabled = False
        Me.cmdKarta.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKarta.ForeColor = System.Drawing.Color.Black
        Me.cmdKarta.Location = New System.Drawing.Point(31, 162)
        Me.cmdKarta.Name = "cmdKarta"
        Me.cmdKarta.Size = New System.Drawing.Size(140, 32)
        Me.cmdKarta.TabIndex = 100
        Me.cmdKarta.Text = "Wprowadź kartę :"
        Me.cmdKarta.UseVisualStyleBackColor = True
        '
        'cmdNie
        '
        Me.cmdNie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdNie.Location = New System.Drawing.Point(135, 121)
        Me.cmdNie.Name = "cmdNie"
        Me.cmdNie.Size = New System.Drawing.Size(56, 32)
        Me.cmdNie.TabIndex = 99
        Me.cmdNie.Text = "NIE"
        Me.cmdNie.UseVisualStyleBackColor = True
        '
        'cmdTak
        '
        Me.cmdTak.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdTak.Location = New System.Drawing.Point(73, 121)
        Me.cmdTak.Name = "cmdTak"
        Me.cmdTak.Size = New System.Drawing.Size(56, 32)
        Me.cmdTak.TabIndex = 98
        Me.cmdTak.Text = "TAK"
        Me.cmdTak.UseVisualStyleBackColor = True
        '
        'txtNazwa
        '
        Me.txtNazwa.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNazwa.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazwa.Location = New System.Drawing.Point(26, 29)
        Me.txtNazwa.MaxLength = 24
        Me.txtNazwa.Multiline = True
        Me.txtNazwa.Name = "txtNazwa"
        Me.txtNazwa.Size = New System.Drawing.Size(226, 27)
        Me.txtNazwa.TabIndex = 97
        '
        'lblNazwa
        '
        Me.lblNazwa.AutoSize = True
        Me.lblNazwa.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNazwa.ForeColor = System.Drawing.Color.White
        Me.lblNazwa.Location = New System.Drawing.Point(27, 6)
        Me.lblNazwa.Name = "lblNazwa"
        Me.lblNazwa.Size = New System.Drawing.Size(227, 18)
        Me.lblNazwa.TabIndex = 96
        Me.lblNazwa.Text = "Nazwa projektowanego układu :"
        '
        'chkUkład
        '
        Me.chkUkład.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkUkład.ForeColor = System.Drawing.Color.White
        Me.chkUkład.Location = New System.Drawing.Point(21, 121)
        Me.chkUkład.Name = "chkUkład"
        Me.chkUkład.Size = New System.Drawing.Size(243, 24)
        Me.chkUkład.TabIndex = 66
        Me.chkUkład.Text = "Sygnifikator Układu (niezmienny)"
        Me.chkUkład.UseVisualStyleBackColor = True
        Me.chkUkład.Visible = False
        '
        'chkPartner
        '
        Me.chkPartner.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkPartner.ForeColor = System.Drawing.Color.White
        Me.chkPartner.Location = New System.Drawing.Point(21, 100)
        Me.chkPartner.Name = "chkPartner"
        Me.chkPartner.Size = New System.Drawing.Size(243, 24)
        Me.chkPartner.TabIndex = 65
        Me.chkPartner.Text = "Sygnifikator Partnera (wybierany)"
        Me.chkPartner.UseVisualStyleBackColor = True
        Me.chkPartner.Visible = False
        '
        'chkSygnif
        '
        Me.chkSygnif.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkSygnif.ForeColor = System.Drawing.Color.White
        Me.chkSygnif.Location = New System.Drawing.Point(21, 80)
        Me.chkSygnif.Name = "chkSygnif"
        Me.chkSygnif.Size = New System.Drawing.Size(249, 24)
        Me.chkSygnif.TabIndex = 64
        Me.chkSygnif.Text = "Sygnifikator Własny (wybierany)"
        Me.chkSygnif.UseVisualStyleBackColor = True
        Me.chkSygnif.Visible = False
        '
        'lblSygnifikator
        '
        Me.lblSygnifikator.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSygnifikator.ForeColor = System.Drawing.Color.White
        Me.lblSygnifikator.Location = New System.Drawing.Point(10, 60)
        Me.lblSygnifikator.Name = "lblSygnifikator"
        Me.lblSygnifikator.Size = New System.Drawing.Size(254, 95)
        Me.lblSygnifikator.TabIndex = 63
        Me.lblSygnifikator.Text = "Czy w układzie jest Sygnifikator?"
        Me.lblSygnifikator.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgKarta32
        '
        Me.imgKarta32.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta32.Location = New System.Drawing.Point(468, 270)
        Me.imgKarta32.Name = "imgKarta32"
        Me.imgKarta32.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta32.TabIndex = 99
        Me.imgKarta32.TabStop = False
        Me.imgKarta32.Visible = False
        '
        'imgKarta43
        '
        Me.imgKarta43.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta43.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta43.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta43.Name = "imgKarta43"
        Me.imgKarta43.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta43.TabIndex = 100
        Me.imgKarta43.TabStop = False
        Me.imgKarta43.Visible = False
        '
        'imgKarta44
        '
        Me.imgKarta44.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta44.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta44.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta44.Name = "imgKarta44"
        Me.imgKarta44.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta44.TabIndex = 101
        Me.imgKarta44.TabStop = False
        Me.imgKarta44.Visible = False
        '
        'imgKarta45
        '
        Me.imgKarta45.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta45.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta45.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta45.Name = "imgKarta45"
        Me.imgKarta45.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta45.TabIndex = 102
        Me.imgKarta45.TabStop = False
        Me.imgKarta45.Visible = False
        '
        'imgKarta46
        '
        Me.imgKarta46.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta46.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta46.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta46.Name = "imgKarta46"
        Me.imgKarta46.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta46.TabIndex = 103
        Me.imgKarta46.TabStop = False
        Me.imgKarta46.Visible = False
        '
        'imgKarta47
        '
        Me.imgKarta47.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta47.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta47.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta47.Name = "imgKarta47"
        Me.imgKarta47.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta47.TabIndex = 104
        Me.imgKarta47.TabStop = False
        Me.imgKarta47.Visible = False
        '
        'imgKarta48
        '
        Me.imgKarta48.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta48.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta48.Name = "imgKarta48"
        Me.imgKarta48.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta48.TabIndex = 105
        Me.imgKarta48.TabStop = False
        Me.imgKarta48.Visible = False
        '
        'imgKarta49
        '
        Me.imgKarta49.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta49.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta49.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta49.Name = "imgKarta49"
        Me.imgKarta49.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta49.TabIndex = 106
        Me.imgKarta49.TabStop = False
        Me.imgKarta49.Visible = False
        '
        'imgKarta50
        '
        Me.imgKarta50.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta50.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta50.Name = "imgKarta50"
        Me.imgKarta50.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta50.TabIndex = 107
        Me.imgKarta50.TabStop = False
        Me.imgKarta50.Visible = False
        '
        'imgKarta33
        '
        Me.imgKarta33.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta33.Location = New System.Drawing.Point(468, 270)
        Me.imgKarta33.Name = "imgKarta33"
        Me.imgKarta33.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta33.TabIndex = 108
        Me.imgKarta33.TabStop = False
        Me.imgKarta33.Visible = False
        '
        'imgKarta34
        '
        Me.imgKarta34.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta34.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta34.Name = "imgKarta34"
        Me.imgKarta34.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta34.TabIndex = 109
        Me.imgKarta34.TabStop = False
        Me.imgKarta34.Visible = False
        '
        'imgKarta35
        '
        Me.imgKarta35.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta35.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta35.Name = "imgKarta35"
        Me.imgKarta35.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta35.TabIndex = 110
        Me.imgKarta35.TabStop = False
        Me.imgKarta35.Visible = False
        '
        'imgKarta36
        '
        Me.imgKarta36.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta36.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta36.Name = "imgKarta36"
        Me.imgKarta36.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta36.TabIndex = 111
        Me.imgKarta36.TabStop = False
        Me.imgKarta36.Visible = False
        '
        'imgKarta37
        '
        Me.imgKarta37.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta37.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta37.Name = "imgKarta37"
        Me.imgKarta37.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta37.TabIndex = 112
        Me.imgKarta37.TabStop = False
        Me.imgKarta37.Visible = False
        '
        'imgKarta38
        '
        Me.imgKarta38.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta38.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta38.Name = "imgKarta38"
        Me.imgKarta38.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta38.TabIndex = 113
        Me.imgKarta38.TabStop = False
        Me.imgKarta38.Visible = False
        '
        'imgKarta39
        '
        Me.imgKarta39.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta39.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta39.Name = "imgKarta39"
        Me.imgKarta39.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta39.TabIndex = 114
        Me.imgKarta39.TabStop = False
        Me.imgKarta39.Visible = False
        '
        'imgKarta40
        '
        Me.imgKarta40.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta40.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta40.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta40.Name = "imgKarta40"
        Me.imgKarta40.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta40.TabIndex = 115
        Me.imgKarta40.TabStop = False
        Me.imgKarta40.Visible = False
        '
        'imgKarta41
        '
        Me.imgKarta41.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta41.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta41.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta41.Name = "imgKarta41"
        Me.imgKarta41.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta41.TabIndex = 116
        Me.imgKarta41.TabStop = False
        Me.imgKarta41.Visible = False
        '
        'imgKarta42
        '
        Me.imgKarta42.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta42.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta42.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta42.Name = "imgKarta42"
        Me.imgKarta42.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta42.TabIndex = 117
        Me.imgKarta42.TabStop = False
        Me.imgKarta42.Visible = False
        '
        'imgKarta51
        '
        Me.imgKarta51.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta51.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta51.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta51.Name = "imgKarta51"
        Me.imgKarta51.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta51.TabIndex = 118
        Me.imgKarta51.TabStop = False
        Me.imgKarta51.Visible = False
        '
        'imgKarta62
        '
        Me.imgKarta62.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta62.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta62.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta62.Name = "imgKarta62"
        Me.imgKarta62.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta62.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta62.TabIndex = 119
        Me.imgKarta62.TabStop = False
        Me.imgKarta62.Visible = False
        '
        'imgKarta71
        '
        Me.imgKarta71.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta71.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta71.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta71.Name = "imgKarta71"
        Me.imgKarta71.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta71.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta71.TabIndex = 120
        Me.imgKarta71.TabStop = False
        Me.imgKarta71.Visible = False
        '
        'imgKarta72
        '
        Me.imgKarta72.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta72.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta72.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta72.Name = "imgKarta72"
        Me.imgKarta72.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta72.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta72.TabIndex = 121
        Me.imgKarta72.TabStop = False
        Me.imgKarta72.Visible = False
        '
        'imgKarta73
        '
        Me.imgKarta73.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta73.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta73.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta73.Name = "imgKarta73"
        Me.imgKarta73.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta73.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta73.TabIndex = 122
        Me.imgKarta73.TabStop = False
        Me.imgKarta73.Visible = False
        '
        'imgKarta74
        '
        Me.imgKarta74.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta74.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta74.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta74.Name = "imgKarta74"
        Me.imgKarta74.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta74.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta74.TabIndex = 123
        Me.imgKarta74.TabStop = False
        Me.imgKarta74.Visible = False
        '
        'imgKarta75
        '
        Me.imgKarta75.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta75.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta75.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta75.Name = "imgKarta75"
        Me.imgKarta75.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta75.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta75.TabIndex = 124
        Me.imgKarta75.TabStop = False
        Me.imgKarta75.Visible = False
        '
        'imgKarta76
        '
        Me.imgKarta76.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta76.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta76.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta76.Name = "imgKarta76"
        Me.imgKarta76.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta76.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta76.TabIndex = 125
        Me.imgKarta76.TabStop = False
        Me.imgKarta76.Visible = False
        '
        'imgKarta77
        '
        Me.imgKarta77.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta77.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta77.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta77.Name = "imgKarta77"
        Me.imgKarta77.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta77.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta77.TabIndex = 126
        Me.imgKarta77.TabStop = False
        Me.imgKarta77.Visible = False
        '
        'imgKarta52
        '
        Me.imgKarta52.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta52.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta52.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta52.Name = "imgKarta52"
        Me.imgKarta52.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta52.TabIndex = 127
        Me.imgKarta52.TabStop = False
        Me.imgKarta52.Visible = False
        '
        'imgKarta53
        '
        Me.imgKarta53.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta53.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta53.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta53.Name = "imgKarta53"
        Me.imgKarta53.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta53.TabIndex = 128
        Me.imgKarta53.TabStop = False
        Me.imgKarta53.Visible = False
        '
        'imgKarta54
        '
        Me.imgKarta54.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta54.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta54.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta54.Name = "imgKarta54"
        Me.imgKarta54.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta54.TabIndex = 129
        Me.imgKarta54.TabStop = False
        Me.imgKarta54.Visible = False
        '
        'imgKarta55
        '
        Me.imgKarta55.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta55.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta55.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta55.Name = "imgKarta55"
        Me.imgKarta55.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta55.TabIndex = 130
        Me.imgKarta55.TabStop = False
        Me.imgKarta55.Visible = False
        '
        'imgKarta56
        '
        Me.imgKarta56.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta56.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta56.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta56.Name = "imgKarta56"
        Me.imgKarta56.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta56.TabIndex = 131
        Me.imgKarta56.TabStop = False
        Me.imgKarta56.Visible = False
        '
        'imgKarta57
        '
        Me.imgKarta57.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta57.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta57.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta57.Name = "imgKarta57"
        Me.imgKarta57.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta57.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta57.TabIndex = 132
        Me.imgKarta57.TabStop = False
        Me.imgKarta57.Visible = False
        '
        'imgKarta58
        '
        Me.imgKarta58.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta58.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta58.Location = New System.Drawing.Point(468, 267)
        Me.imgKarta58.Name = "imgKarta58"
        Me.imgKarta58.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta58.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta58.TabIndex = 133
        Me.imgKarta58.TabStop = False
        Me.imgKarta58.Visible = False
        '
        'imgKarta59
        '
        Me.imgKarta59.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta59.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta59.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta59.Name = "imgKarta59"
        Me.imgKarta59.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta59.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta59.TabIndex = 134
        Me.imgKarta59.TabStop = False
        Me.imgKarta59.Visible = False
        '
        'imgKarta60
        '
        Me.imgKarta60.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta60.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta60.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta60.Name = "imgKarta60"
        Me.imgKarta60.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta60.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta60.TabIndex = 135
        Me.imgKarta60.TabStop = False
        Me.imgKarta60.Visible = False
        '
        'imgKarta61
        '
        Me.imgKarta61.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta61.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta61.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta61.Name = "imgKarta61"
        Me.imgKarta61.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta61.TabIndex = 136
        Me.imgKarta61.TabStop = False
        Me.imgKarta61.Visible = False
        '
        'imgKarta63
        '
        Me.imgKarta63.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta63.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta63.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta63.Name = "imgKarta63"
        Me.imgKarta63.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta63.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta63.TabIndex = 137
        Me.imgKarta63.TabStop = False
        Me.imgKarta63.Visible = False
        '
        'imgKarta64
        '
        Me.imgKarta64.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta64.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta64.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta64.Name = "imgKarta64"
        Me.imgKarta64.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta64.TabIndex = 138
        Me.imgKarta64.TabStop = False
        Me.imgKarta64.Visible = False
        '
        'imgKarta65
        '
        Me.imgKarta65.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta65.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta65.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta65.Name = "imgKarta65"
        Me.imgKarta65.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta65.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta65.TabIndex = 139
        Me.imgKarta65.TabStop = False
        Me.imgKarta65.Visible = False
        '
        'imgKarta66
        '
        Me.imgKarta66.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta66.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta66.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta66.Name = "imgKarta66"
        Me.imgKarta66.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta66.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta66.TabIndex = 140
        Me.imgKarta66.TabStop = False
        Me.imgKarta66.Visible = False
        '
        'imgKarta67
        '
        Me.imgKarta67.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta67.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta67.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta67.Name = "imgKarta67"
        Me.imgKarta67.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta67.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta67.TabIndex = 141
        Me.imgKarta67.TabStop = False
        Me.imgKarta67.Visible = False
        '
        'imgKarta68
        '
        Me.imgKarta68.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta68.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta68.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta68.Name = "imgKarta68"
        Me.imgKarta68.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta68.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta68.TabIndex = 142
        Me.imgKarta68.TabStop = False
        Me.imgKarta68.Visible = False
        '
        'imgKarta69
        '
        Me.imgKarta69.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta69.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta69.Location = New System.Drawing.Point(468, 273)
        Me.imgKarta69.Name = "imgKarta69"
        Me.imgKarta69.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta69.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta69.TabIndex = 143
        Me.imgKarta69.TabStop = False
        Me.imgKarta69.Visible = False
        '
        'imgKarta70
        '
        Me.imgKarta70.BackColor = System.Drawing.Color.Transparent
        Me.imgKarta70.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgKarta70.Location = New System.Drawing.Point(468, 270)
        Me.imgKarta70.Name = "imgKarta70"
        Me.imgKarta70.Size = New System.Drawing.Size(45, 70)
        Me.imgKarta70.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgKarta70.TabIndex = 144
        Me.imgKarta70.TabStop = False
        Me.imgKarta70.Visible = False
        '
        'lblUwaga
        '
        Me.lblUwaga.AutoSize = True
        Me.lblUwaga.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUwaga.ForeColor = System.Drawing.Color.White
        Me.lblUwaga.Location = New System.Drawing.Point(16, 639)
        Me.lblUwaga.Name = "lblUwaga"
        Me.lblUwaga.Size = New System.Drawing.Size(1205, 18)
        Me.lblUwaga.TabIndex = 145
        Me.lblUwaga.Text = "Nie zastosowano skalowania formularza projektowanego ze względu na koniczność zach" &
    "owania dokładnych i oryginalnych   pozycji i rozmiaru kart w rozkładach projektowa" &
    "ych"
        Me.lblUwaga.Visible = False
        '
        'lblPytanie
        '
        Me.lblPytanie.AutoSize = True
        Me.lblPytanie.BackColor = System.Drawing.Color.Transparent
        Me.lblPytanie.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPytanie.ForeColor = System.Drawing.Color.White
        Me.lblPytanie.Location = New System.Drawing.Point(54, 16)
        Me.lblPytanie.Name = "lblPytanie"
        Me.lblPytanie.Size = New System.Drawing.Size(68, 21)
        Me.lblPytanie.TabIndex = 300
        Me.lblPytanie.Text = "Pytanie:"
        Me.lblPytanie.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblData
        '
        Me.lblData.AutoSize = True
        Me.lblData.BackColor = System.Drawing.Color.Transparent
        Me.lblData.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblData.ForeColor = System.Drawing.Color.White
        Me.lblData.Location = New System.Drawing.Point(755, 16)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(48, 21)
        Me.lblData.TabIndex = 318
        Me.lblData.Text = "Data:"
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblUklad
        '
        Me.lblUklad.AutoSize = True
        Me.lblUklad.BackColor = System.Drawing.Color.Transparent
        Me.lblUklad.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUklad.ForeColor = System.Drawing.Color.White
        Me.lblUklad.Location = New System.Drawing.Point(350, 32)
        Me.lblUklad.Name = "lblUklad"
        Me.lblUklad.Size = New System.Drawing.Size(309, 27)
        Me.lblUklad.TabIndex = 319
        Me.lblUklad.Text = "Nazwa układu projektowanego"
        Me.lblUklad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBelka
        '
        Me.lblBelka.BackColor = System.Drawing.SystemColors.Control
        Me.lblBelka.Location = New System.Drawing.Point(2, 609)
        Me.lblBelka.Name = "lblBelka"
        Me.lblBelka.Size = New System.Drawing.Size(987, 25)
        Me.lblBelka.TabIndex = 320
        '
        'picAstro
        '
        Me.picAstro.BackColor = System.Drawing.Color.Transparent
        Me.picAstro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picAstro.Image = My.Resources.Resources.Logo
        Me.picAstro.Location = New System.Drawing.Point(24, 590)
        Me.picAstro.Name = "picAstro"
        Me.picAstro.Size = New System.Drawing.Size(12, 15)
        Me.picAstro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAstro.TabIndex = 322
        Me.picAstro.TabStop = False
        '
        'lblCartamundi
        '
        Me.lblCartamundi.AutoSize = True
        Me.lblCartamundi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCartamundi.ForeColor = System.Drawing.Color.Silver
        Me.lblCartamundi.Location = New System.Drawing.Point(42, 593)
        Me.lblCartamundi.Name = "lblCartamundi"
        Me.lblCartamundi.Size = New System.Drawing.Size(532, 12)
        Me.lblCartamundi.TabIndex = 321
        Me.lblCartamundi.Text = "Użyty wzór kart Tarot Polski jest własnością PWH Siedmioróg Sp. z o.o. ul. Krakow" &
    "ska 90, 50-427 Wrocław, www.siedmiorog.pl"
        '
        'frmProjekt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGreen
        Me.ClientSize = New System.Drawing.Size(1270, 636)
        Me.ControlBox = False
        Me.Controls.Add(Me.hscPoziom)
        Me.Controls.Add(Me.picAstro)
        Me.Controls.Add(Me.lblCartamundi)
        Me.Controls.Add(Me.lblBelka)
        Me.Controls.Add(Me.lblUklad)
        Me.Controls.Add(Me.lblData)
        Me.Controls.Add(Me.lblPytanie)
        Me.Controls.Add(Me.lblUwaga)
        Me.Controls.Add(Me.imgKarta70)
        Me.Controls.Add(Me.imgKarta69)
        Me.Controls.Add(Me.imgKarta68)
        Me.Controls.Add(Me.imgKarta67)
        Me.Controls.Add(Me.imgKarta66)
        Me.Controls.Add(Me.imgKarta65)
        Me.Controls.Add(Me.imgKarta64)
        Me.Controls.Add(Me.imgKarta63)
        Me.Controls.Add(Me.imgKarta61)
        Me.Controls.Add(Me.imgKarta60)
        Me.Controls.Add(Me.imgKarta59)
        Me.Controls.Add(Me.imgKarta58)
        Me.Controls.Add(Me.imgKarta57)
        Me.Controls.Add(Me.imgKarta56)
        Me.Controls.Add(Me.imgKarta55)
        Me.Controls.Add(Me.imgKarta54)
        Me.Controls.Add(Me.imgKarta53)
        Me.Controls.Add(Me.imgKarta52)
        Me.Controls.Add(Me.imgKarta77)
        Me.Controls.Add(Me.imgKarta76)
        Me.Controls.Add(Me.imgKarta75)
        Me.Controls.Add(Me.imgKarta74)
        Me.Controls.Add(Me.imgKarta73)
        Me.Controls.Add(Me.imgKarta72)
        Me.Controls.Add(Me.imgKarta71)
        Me.Controls.Add(Me.imgKarta62)
        Me.Controls.Add(Me.imgKarta51)
        Me.Controls.Add(Me.imgKarta42)
        Me.Controls.Add(Me.imgKarta41)
        Me.Controls.Add(Me.imgKarta40)
        Me.Controls.Add(Me.imgKarta39)
        Me.Controls.Add(Me.imgKarta38)
        Me.Controls.Add(Me.imgKarta37)
        Me.Controls.Add(Me.imgKarta36)
        Me.Controls.Add(Me.imgKarta35)
        Me.Controls.Add(Me.imgKarta34)
        Me.Controls.Add(Me.imgKarta33)
        Me.Controls.Add(Me.imgKarta50)
        Me.Controls.Add(Me.imgKarta49)
        Me.Controls.Add(Me.imgKarta48)
        Me.Controls.Add(Me.imgKarta47)
        Me.Controls.Add(Me.imgKarta46)
        Me.Controls.Add(Me.imgKarta45)
        Me.Controls.Add(Me.imgKarta44)
        Me.Controls.Add(Me.imgKarta43)
        Me.Controls.Add(Me.imgKarta32)
        Me.Controls.Add(Me.imgKarta31)
        Me.Controls.Add(Me.imgKarta30)
        Me.Controls.Add(Me.imgKarta29)
        Me.Controls.Add(Me.imgKarta28)
        Me.Controls.Add(Me.imgKarta27)
        Me.Controls.Add(Me.imgKarta26)
        Me.Controls.Add(Me.imgKarta25)
        Me.Controls.Add(Me.imgKarta24)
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
        Me.Controls.Add(Me.imgKarta13)
        Me.Controls.Add(Me.imgKarta12)
        Me.Controls.Add(Me.imgKarta11)
        Me.Controls.Add(Me.imgKarta10)
        Me.Controls.Add(Me.imgKarta9)
        Me.Controls.Add(Me.imgKarta8)
        Me.Controls.Add(Me.imgKarta7)
        Me.Controls.Add(Me.imgKarta6)
        Me.Controls.Add(Me.imgKarta5)
        Me.Controls.Add(Me.imgKarta4)
        Me.Controls.Add(Me.imgKarta3)
        Me.Controls.Add(Me.imgKarta2)
        Me.Controls.Add(Me.imgKarta1)
        Me.Controls.Add(Me.imgKarta0)
        Me.Controls.Add(Me.vscRozmiar)
        Me.Controls.Add(Me.vscPion)
        Me.Controls.Add(Me.panKarty)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProjekt"
        CType(Me.imgKarta0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraKarta.ResumeLayout(False)
        Me.fraKarta.PerformLayout()
        CType(Me.imgError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panKarty.ResumeLayout(False)
        Me.panKarty.PerformLayout()
        CType(Me.numZnaczenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKarta70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAstro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
