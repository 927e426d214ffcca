Partial Class frmUstawienia
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim dgvDefinCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dgvDefinCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dgvDefinCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.panKarty = New System.Windows.Forms.Panel()
        Me.chkOdwrót = New System.Windows.Forms.CheckBox()
        Me.fraTaliaKarty = New System.Windows.Forms.GroupBox()
        Me.opt24 = New System.Windows.Forms.RadioButton()
        Me.opt32 = New System.Windows.Forms.RadioButton()
        Me.opt52 = New System.Windows.Forms.RadioButton()
        Me.cmdKartyKolor = New System.Windows.Forms.Button()
        Me.fraTempoKarty = New System.Windows.Forms.GroupBox()
        Me.optSK = New System.Windows.Forms.RadioButton()
        Me.optNK = New System.Windows.Forms.RadioButton()
        Me.optWK = New System.Windows.Forms.RadioButton()
        Me.lblKarty = New System.Windows.Forms.Label()
        Me.lblTarot = New System.Windows.Forms.Label()
        Me.panNumer = New System.Windows.Forms.Panel()
        Me.chkPodliczby = New System.Windows.Forms.CheckBox()
        Me.cmdDefinicje = New System.Windows.Forms.Button()
        Me.optKwadrat = New System.Windows.Forms.RadioButton()
        Me.optDiagram = New System.Windows.Forms.RadioButton()
        Me.cboDiament = New System.Windows.Forms.ComboBox()
        Me.lblDiament = New System.Windows.Forms.Label()
        Me.chkLiczby = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblDŻ = New System.Windows.Forms.Label()
        Me.cboDŻ = New System.Windows.Forms.ComboBox()
        Me.chkY = New System.Windows.Forms.CheckBox()
        Me.cmdAlfabet = New System.Windows.Forms.Button()
        Me.panYiJing = New System.Windows.Forms.Panel()
        Me.fraMonety = New System.Windows.Forms.GroupBox()
        Me.optChiny = New System.Windows.Forms.RadioButton()
        Me.optPolska = New System.Windows.Forms.RadioButton()
        Me.fraTempoYiJing = New System.Windows.Forms.GroupBox()
        Me.optSY = New System.Windows.Forms.RadioButton()
        Me.optNY = New System.Windows.Forms.RadioButton()
        Me.optWY = New System.Windows.Forms.RadioButton()
        Me.panRuny = New System.Windows.Forms.Panel()
        Me.chkRuny = New System.Windows.Forms.CheckBox()
        Me.lblForma = New System.Windows.Forms.Label()
        Me.lblNumer = New System.Windows.Forms.Label()
        Me.lblYiJing = New System.Windows.Forms.Label()
        Me.lblRuny = New System.Windows.Forms.Label()
        Me.cmdAkceptuj = New System.Windows.Forms.Button()
        Me.cmdAnuluj = New System.Windows.Forms.Button()
        Me.fraTempoTarot = New System.Windows.Forms.GroupBox()
        Me.optST = New System.Windows.Forms.RadioButton()
        Me.optNT = New System.Windows.Forms.RadioButton()
        Me.optWT = New System.Windows.Forms.RadioButton()
        Me.fraTaliaTarot = New System.Windows.Forms.GroupBox()
        Me.optAD = New System.Windows.Forms.RadioButton()
        Me.optAM = New System.Windows.Forms.RadioButton()
        Me.optTT = New System.Windows.Forms.RadioButton()
        Me.cmdTarotKolor = New System.Windows.Forms.Button()
        Me.panTarot = New System.Windows.Forms.Panel()
        Me.fraTaliaWybrana = New System.Windows.Forms.GroupBox()
        Me.optPolski = New System.Windows.Forms.RadioButton()
        Me.optZłoty = New System.Windows.Forms.RadioButton()
        Me.optLich = New System.Windows.Forms.RadioButton()
        Me.panAlfabet = New System.Windows.Forms.Panel()
        Me.lblZ2 = New System.Windows.Forms.Label()
        Me.lblZ1 = New System.Windows.Forms.Label()
        Me.lblS1 = New System.Windows.Forms.Label()
        Me.lblO1 = New System.Windows.Forms.Label()
        Me.lblN1 = New System.Windows.Forms.Label()
        Me.lblL1 = New System.Windows.Forms.Label()
        Me.lblE1 = New System.Windows.Forms.Label()
        Me.lblC1 = New System.Windows.Forms.Label()
        Me.lblA1 = New System.Windows.Forms.Label()
        Me.lblAnd = New System.Windows.Forms.Label()
        Me.lblZ = New System.Windows.Forms.Label()
        Me.lblY = New System.Windows.Forms.Label()
        Me.lblX = New System.Windows.Forms.Label()
        Me.lblW = New System.Windows.Forms.Label()
        Me.lblV = New System.Windows.Forms.Label()
        Me.lblU = New System.Windows.Forms.Label()
        Me.lblT = New System.Windows.Forms.Label()
        Me.lblS = New System.Windows.Forms.Label()
        Me.lblR = New System.Windows.Forms.Label()
        Me.lblQ = New System.Windows.Forms.Label()
        Me.lblP = New System.Windows.Forms.Label()
        Me.lblO = New System.Windows.Forms.Label()
        Me.lblN = New System.Windows.Forms.Label()
        Me.lblM = New System.Windows.Forms.Label()
        Me.lblL = New System.Windows.Forms.Label()
        Me.lblK = New System.Windows.Forms.Label()
        Me.lblJ = New System.Windows.Forms.Label()
        Me.txtZ2 = New System.Windows.Forms.TextBox()
        Me.txtZ1 = New System.Windows.Forms.TextBox()
        Me.txtS1 = New System.Windows.Forms.TextBox()
        Me.txtO1 = New System.Windows.Forms.TextBox()
        Me.txtN1 = New System.Windows.Forms.TextBox()
        Me.txtL1 = New System.Windows.Forms.TextBox()
        Me.txtE1 = New System.Windows.Forms.TextBox()
        Me.txtC1 = New System.Windows.Forms.TextBox()
        Me.txtA1 = New System.Windows.Forms.TextBox()
        Me.txtAnd = New System.Windows.Forms.TextBox()
        Me.txtZ = New System.Windows.Forms.TextBox()
        Me.txtY = New System.Windows.Forms.TextBox()
        Me.txtX = New System.Windows.Forms.TextBox()
        Me.txtW = New System.Windows.Forms.TextBox()
        Me.txtV = New System.Windows.Forms.TextBox()
        Me.txtU = New System.Windows.Forms.TextBox()
        Me.txtT = New System.Windows.Forms.TextBox()
        Me.txtS = New System.Windows.Forms.TextBox()
        Me.txtR = New System.Windows.Forms.TextBox()
        Me.txtQ = New System.Windows.Forms.TextBox()
        Me.txtP = New System.Windows.Forms.TextBox()
        Me.txtO = New System.Windows.Forms.TextBox()
        Me.txtN = New System.Windows.Forms.TextBox()
        Me.txtM = New System.Windows.Forms.TextBox()
        Me.txtL = New System.Windows.Forms.TextBox()
        Me.txtK = New System.Windows.Forms.TextBox()
        Me.txtJ = New System.Windows.Forms.TextBox()
        Me.lblI = New System.Windows.Forms.Label()
        Me.lblH = New System.Windows.Forms.Label()
        Me.lblG = New System.Windows.Forms.Label()
        Me.lblF = New System.Windows.Forms.Label()
        Me.lblE = New System.Windows.Forms.Label()
        Me.lblD = New System.Windows.Forms.Label()
        Me.lblC = New System.Windows.Forms.Label()
        Me.lblB = New System.Windows.Forms.Label()
        Me.lblA = New System.Windows.Forms.Label()
        Me.txtI = New System.Windows.Forms.TextBox()
        Me.txtH = New System.Windows.Forms.TextBox()
        Me.txtG = New System.Windows.Forms.TextBox()
        Me.txtF = New System.Windows.Forms.TextBox()
        Me.txtE = New System.Windows.Forms.TextBox()
        Me.txtD = New System.Windows.Forms.TextBox()
        Me.txtC = New System.Windows.Forms.TextBox()
        Me.txtB = New System.Windows.Forms.TextBox()
        Me.txtA = New System.Windows.Forms.TextBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.panForma = New System.Windows.Forms.Panel()
        Me.fraOffice = New System.Windows.Forms.GroupBox()
        Me.optOpen = New System.Windows.Forms.RadioButton()
        Me.optWord = New System.Windows.Forms.RadioButton()
        Me.chkStylXP = New System.Windows.Forms.CheckBox()
        Me.fraDruk = New System.Windows.Forms.GroupBox()
        Me.chkPDF = New System.Windows.Forms.CheckBox()
        Me.optKolor = New System.Windows.Forms.RadioButton()
        Me.optMono = New System.Windows.Forms.RadioButton()
        Me.chkCentruj = New System.Windows.Forms.CheckBox()
        Me.fraOrientacja = New System.Windows.Forms.GroupBox()
        Me.optPion = New System.Windows.Forms.RadioButton()
        Me.optPoziom = New System.Windows.Forms.RadioButton()
        Me.panDefin = New System.Windows.Forms.Panel()
        Me.lblDefin = New System.Windows.Forms.Label()
        Me.cmdWyjdź = New System.Windows.Forms.Button()
        Me.dgvDefin = New System.Windows.Forms.DataGridView()
        Me.autor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.diament = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panKarty.SuspendLayout()
        Me.fraTaliaKarty.SuspendLayout()
        Me.fraTempoKarty.SuspendLayout()
        Me.panNumer.SuspendLayout()
        Me.panYiJing.SuspendLayout()
        Me.fraMonety.SuspendLayout()
        Me.fraTempoYiJing.SuspendLayout()
        Me.panRuny.SuspendLayout()
        Me.fraTempoTarot.SuspendLayout()
        Me.fraTaliaTarot.SuspendLayout()
        Me.panTarot.SuspendLayout()
        Me.fraTaliaWybrana.SuspendLayout()
        Me.panAlfabet.SuspendLayout()
        Me.panForma.SuspendLayout()
        Me.fraOffice.SuspendLayout()
        Me.fraDruk.SuspendLayout()
        Me.fraOrientacja.SuspendLayout()
        Me.panDefin.SuspendLayout()
        CType(Me.dgvDefin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panKarty
        '
        Me.panKarty.BackColor = System.Drawing.Color.Green
        Me.panKarty.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panKarty.Controls.Add(Me.chkOdwrót)
        Me.panKarty.Controls.Add(Me.fraTaliaKarty)
        Me.panKarty.Controls.Add(Me.cmdKartyKolor)
        Me.panKarty.Controls.Add(Me.fraTempoKarty)
        Me.panKarty.Location = New System.Drawing.Point(335, 330)
        Me.panKarty.Name = "panKarty"
        Me.panKarty.Size = New System.Drawing.Size(318, 260)
        Me.panKarty.TabIndex = 59
        '
        'chkOdwrót
        '
        Me.chkOdwrót.AutoSize = True
        Me.chkOdwrót.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkOdwrót.ForeColor = System.Drawing.Color.White
        Me.chkOdwrót.Location = New System.Drawing.Point(14, 230)
        Me.chkOdwrót.Name = "chkOdwrót"
        Me.chkOdwrót.Size = New System.Drawing.Size(305, 21)
        Me.chkOdwrót.TabIndex = 15
        Me.chkOdwrót.Text = "Rozróżniaj karty identyczne po odwróceniu"
        Me.chkOdwrót.UseVisualStyleBackColor = True
        '
        'fraTaliaKarty
        '
        Me.fraTaliaKarty.Controls.Add(Me.opt24)
        Me.fraTaliaKarty.Controls.Add(Me.opt32)
        Me.fraTaliaKarty.Controls.Add(Me.opt52)
        Me.fraTaliaKarty.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraTaliaKarty.ForeColor = System.Drawing.Color.White
        Me.fraTaliaKarty.Location = New System.Drawing.Point(14, 138)
        Me.fraTaliaKarty.Name = "fraTaliaKarty"
        Me.fraTaliaKarty.Size = New System.Drawing.Size(282, 86)
        Me.fraTaliaKarty.TabIndex = 14
        Me.fraTaliaKarty.TabStop = False
        Me.fraTaliaKarty.Text = "Wybrana talia Kart Klasycznych"
        '
        'opt24
        '
        Me.opt24.AutoSize = True
        Me.opt24.Enabled = False
        Me.opt24.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.opt24.Location = New System.Drawing.Point(24, 19)
        Me.opt24.Name = "opt24"
        Me.opt24.Size = New System.Drawing.Size(77, 21)
        Me.opt24.TabIndex = 5
        Me.opt24.Text = "24 karty"
        Me.opt24.UseVisualStyleBackColor = True
        '
        'opt32
        '
        Me.opt32.AutoSize = True
        Me.opt32.Checked = True
        Me.opt32.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.opt32.Location = New System.Drawing.Point(24, 39)
        Me.opt32.Name = "opt32"
        Me.opt32.Size = New System.Drawing.Size(77, 21)
        Me.opt32.TabIndex = 6
        Me.opt32.TabStop = True
        Me.opt32.Text = "32 karty"
        Me.opt32.UseVisualStyleBackColor = True
        '
        'opt52
        '
        Me.opt52.AutoSize = True
        Me.opt52.Enabled = False
        Me.opt52.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.opt52.Location = New System.Drawing.Point(24, 59)
        Me.opt52.Name = "opt52"
        Me.opt52.Size = New System.Drawing.Size(77, 21)
        Me.opt52.TabIndex = 7
        Me.opt52.Text = "52 karty"
        Me.opt52.UseVisualStyleBackColor = True
        '
        'cmdKartyKolor
        '
        Me.cmdKartyKolor.BackColor = System.Drawing.Color.Green
        Me.cmdKartyKolor.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKartyKolor.ForeColor = System.Drawing.Color.White
        Me.cmdKartyKolor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdKartyKolor.Location = New System.Drawing.Point(14, 105)
        Me.cmdKartyKolor.Name = "cmdKartyKolor"
        Me.cmdKartyKolor.Size = New System.Drawing.Size(282, 27)
        Me.cmdKartyKolor.TabIndex = 13
        Me.cmdKartyKolor.Text = "Wybór koloru tła rozkładów Kart: 1"
        Me.cmdKartyKolor.UseVisualStyleBackColor = False
        '
        'fraTempoKarty
        '
        Me.fraTempoKarty.Controls.Add(Me.optSK)
        Me.fraTempoKarty.Controls.Add(Me.optNK)
        Me.fraTempoKarty.Controls.Add(Me.optWK)
        Me.fraTempoKarty.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraTempoKarty.ForeColor = System.Drawing.Color.White
        Me.fraTempoKarty.Location = New System.Drawing.Point(14, 12)
        Me.fraTempoKarty.Name = "fraTempoKarty"
        Me.fraTempoKarty.Size = New System.Drawing.Size(282, 86)
        Me.fraTempoKarty.TabIndex = 11
        Me.fraTempoKarty.TabStop = False
        Me.fraTempoKarty.Text = "Tempo układania Kart Klasycznych"
        '
        'optSK
        '
        Me.optSK.AutoSize = True
        Me.optSK.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optSK.Location = New System.Drawing.Point(24, 19)
        Me.optSK.Name = "optSK"
        Me.optSK.Size = New System.Drawing.Size(77, 21)
        Me.optSK.TabIndex = 5
        Me.optSK.Text = "Szybkie"
        Me.optSK.UseVisualStyleBackColor = True
        '
        'optNK
        '
        Me.optNK.AutoSize = True
        Me.optNK.Checked = True
        Me.optNK.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optNK.Location = New System.Drawing.Point(24, 39)
        Me.optNK.Name = "optNK"
        Me.optNK.Size = New System.Drawing.Size(89, 21)
        Me.optNK.TabIndex = 6
        Me.optNK.TabStop = True
        Me.optNK.Text = "Normalne"
        Me.optNK.UseVisualStyleBackColor = True
        '
        'optWK
        '
        Me.optWK.AutoSize = True
        Me.optWK.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optWK.Location = New System.Drawing.Point(24, 59)
        Me.optWK.Name = "optWK"
        Me.optWK.Size = New System.Drawing.Size(68, 21)
        Me.optWK.TabIndex = 7
        Me.optWK.Text = "Wolne"
        Me.optWK.UseVisualStyleBackColor = True
        '
        'lblKarty
        '
        Me.lblKarty.AutoSize = True
        Me.lblKarty.BackColor = System.Drawing.Color.Transparent
        Me.lblKarty.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKarty.ForeColor = System.Drawing.Color.White
        Me.lblKarty.Location = New System.Drawing.Point(335, 304)
        Me.lblKarty.Name = "lblKarty"
        Me.lblKarty.Size = New System.Drawing.Size(161, 24)
        Me.lblKarty.TabIndex = 60
        Me.lblKarty.Text = "Karty Klasyczne"
        '
        'lblTarot
        '
        Me.lblTarot.AutoSize = True
        Me.lblTarot.BackColor = System.Drawing.Color.Transparent
        Me.lblTarot.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTarot.ForeColor = System.Drawing.Color.White
        Me.lblTarot.Location = New System.Drawing.Point(12, 304)
        Me.lblTarot.Name = "lblTarot"
        Me.lblTarot.Size = New System.Drawing.Size(57, 24)
        Me.lblTarot.TabIndex = 62
        Me.lblTarot.Text = "Tarot"
        '
        'panNumer
        '
        Me.panNumer.BackColor = System.Drawing.Color.Navy
        Me.panNumer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.panNumer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panNumer.Controls.Add(Me.chkPodliczby)
        Me.panNumer.Controls.Add(Me.cmdDefinicje)
        Me.panNumer.Controls.Add(Me.optKwadrat)
        Me.panNumer.Controls.Add(Me.optDiagram)
        Me.panNumer.Controls.Add(Me.cboDiament)
        Me.panNumer.Controls.Add(Me.lblDiament)
        Me.panNumer.Controls.Add(Me.chkLiczby)
        Me.panNumer.Controls.Add(Me.Label5)
        Me.panNumer.Controls.Add(Me.lblDŻ)
        Me.panNumer.Controls.Add(Me.cboDŻ)
        Me.panNumer.Controls.Add(Me.chkY)
        Me.panNumer.Controls.Add(Me.cmdAlfabet)
        Me.panNumer.Location = New System.Drawing.Point(9, 36)
        Me.panNumer.Name = "panNumer"
        Me.panNumer.Size = New System.Drawing.Size(318, 260)
        Me.panNumer.TabIndex = 63
        '
        'chkPodliczby
        '
        Me.chkPodliczby.Checked = True
        Me.chkPodliczby.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPodliczby.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkPodliczby.ForeColor = System.Drawing.Color.White
        Me.chkPodliczby.Location = New System.Drawing.Point(206, 60)
        Me.chkPodliczby.Name = "chkPodliczby"
        Me.chkPodliczby.Size = New System.Drawing.Size(98, 63)
        Me.chkPodliczby.TabIndex = 14
        Me.chkPodliczby.Text = "Uwzględnij wszystkie podliczby"
        Me.chkPodliczby.UseVisualStyleBackColor = True
        '
        'cmdDefinicje
        '
        Me.cmdDefinicje.BackColor = System.Drawing.Color.Transparent
        Me.cmdDefinicje.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdDefinicje.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdDefinicje.ForeColor = System.Drawing.Color.White
        Me.cmdDefinicje.Location = New System.Drawing.Point(14, 222)
        Me.cmdDefinicje.Name = "cmdDefinicje"
        Me.cmdDefinicje.Size = New System.Drawing.Size(282, 27)
        Me.cmdDefinicje.TabIndex = 13
        Me.cmdDefinicje.Text = "Terminologia wibracji numerologicznych"
        Me.cmdDefinicje.UseVisualStyleBackColor = False
        '
        'optKwadrat
        '
        Me.optKwadrat.AutoSize = True
        Me.optKwadrat.Checked = True
        Me.optKwadrat.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optKwadrat.ForeColor = System.Drawing.Color.White
        Me.optKwadrat.Location = New System.Drawing.Point(14, 161)
        Me.optKwadrat.Name = "optKwadrat"
        Me.optKwadrat.Size = New System.Drawing.Size(155, 21)
        Me.optKwadrat.TabIndex = 11
        Me.optKwadrat.TabStop = True
        Me.optKwadrat.Text = "Kwadrat mantyczny"
        Me.optKwadrat.UseVisualStyleBackColor = True
        '
        'optDiagram
        '
        Me.optDiagram.AutoSize = True
        Me.optDiagram.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optDiagram.ForeColor = System.Drawing.Color.White
        Me.optDiagram.Location = New System.Drawing.Point(167, 161)
        Me.optDiagram.Name = "optDiagram"
        Me.optDiagram.Size = New System.Drawing.Size(134, 21)
        Me.optDiagram.TabIndex = 10
        Me.optDiagram.Text = "Diagram Shine'a"
        Me.optDiagram.UseVisualStyleBackColor = True
        '
        'cboDiament
        '
        Me.cboDiament.AutoCompleteCustomSource.AddRange(New String() {"Metoda wertykalna", "Metoda horyzontalna", "Metoda liczb", "Metoda sumaryczna"})
        Me.cboDiament.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboDiament.FormattingEnabled = True
        Me.cboDiament.Items.AddRange(New Object() {"Diament Życia Kabalistyczny", "Diament Kabalistyczny i Rozszerzony", "Diament Kabalistyczny z podliczbami", "Diament Rozszerzony z podliczbami"})
        Me.cboDiament.Location = New System.Drawing.Point(14, 128)
        Me.cboDiament.Name = "cboDiament"
        Me.cboDiament.Size = New System.Drawing.Size(282, 25)
        Me.cboDiament.TabIndex = 9
        Me.cboDiament.Text = "Diament Życia Kabalistyczny"
        '
        'lblDiament
        '
        Me.lblDiament.AutoSize = True
        Me.lblDiament.BackColor = System.Drawing.Color.Transparent
        Me.lblDiament.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDiament.ForeColor = System.Drawing.Color.White
        Me.lblDiament.Location = New System.Drawing.Point(14, 108)
        Me.lblDiament.Name = "lblDiament"
        Me.lblDiament.Size = New System.Drawing.Size(101, 17)
        Me.lblDiament.TabIndex = 8
        Me.lblDiament.Text = "Diament Życia"
        '
        'chkLiczby
        '
        Me.chkLiczby.Checked = True
        Me.chkLiczby.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLiczby.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkLiczby.ForeColor = System.Drawing.Color.White
        Me.chkLiczby.Location = New System.Drawing.Point(14, 184)
        Me.chkLiczby.Name = "chkLiczby"
        Me.chkLiczby.Size = New System.Drawing.Size(300, 34)
        Me.chkLiczby.TabIndex = 7
        Me.chkLiczby.Text = "Uwzględnij  w tabeli i opisach liczby mistrzowskie, karmiczne i szczególne w imionach" &
    " i nazwiskach"
        Me.chkLiczby.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(2, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 17)
        Me.Label5.TabIndex = 6
        '
        'lblDŻ
        '
        Me.lblDŻ.AutoSize = True
        Me.lblDŻ.BackColor = System.Drawing.Color.Transparent
        Me.lblDŻ.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDŻ.ForeColor = System.Drawing.Color.White
        Me.lblDŻ.Location = New System.Drawing.Point(14, 58)
        Me.lblDŻ.Name = "lblDŻ"
        Me.lblDŻ.Size = New System.Drawing.Size(154, 17)
        Me.lblDŻ.TabIndex = 3
        Me.lblDŻ.Text = "Obliczanie Drogi Zycia"
        '
        'cboDŻ
        '
        Me.cboDŻ.AutoCompleteCustomSource.AddRange(New String() {"Metoda wertykalna", "Metoda horyzontalna", "Metoda liczb", "Metoda sumaryczna"})
        Me.cboDŻ.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboDŻ.FormattingEnabled = True
        Me.cboDŻ.Items.AddRange(New Object() {"Metoda wertykalna", "Metoda horyzontalna", "Metoda redukcyjna", "Metoda sumaryczna"})
        Me.cboDŻ.Location = New System.Drawing.Point(14, 78)
        Me.cboDŻ.Name = "cboDŻ"
        Me.cboDŻ.Size = New System.Drawing.Size(180, 25)
        Me.cboDŻ.TabIndex = 2
        Me.cboDŻ.Text = "Metoda sumaryczna"
        '
        'chkY
        '
        Me.chkY.AutoSize = True
        Me.chkY.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkY.ForeColor = System.Drawing.Color.White
        Me.chkY.Location = New System.Drawing.Point(14, 35)
        Me.chkY.Name = "chkY"
        Me.chkY.Size = New System.Drawing.Size(206, 21)
        Me.chkY.TabIndex = 1
        Me.chkY.Text = "Zdefiniuj Y jako samogloskę"
        Me.chkY.UseVisualStyleBackColor = True
        '
        'cmdAlfabet
        '
        Me.cmdAlfabet.BackColor = System.Drawing.Color.Transparent
        Me.cmdAlfabet.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAlfabet.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAlfabet.ForeColor = System.Drawing.Color.White
        Me.cmdAlfabet.Location = New System.Drawing.Point(14, 5)
        Me.cmdAlfabet.Name = "cmdAlfabet"
        Me.cmdAlfabet.Size = New System.Drawing.Size(282, 27)
        Me.cmdAlfabet.TabIndex = 0
        Me.cmdAlfabet.Text = "Alfabetyczny Pitagorejski klucz liczbowy"
        Me.cmdAlfabet.UseVisualStyleBackColor = False
        '
        'panYiJing
        '
        Me.panYiJing.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.panYiJing.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.panYiJing.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panYiJing.Controls.Add(Me.fraMonety)
        Me.panYiJing.Controls.Add(Me.fraTempoYiJing)
        Me.panYiJing.Location = New System.Drawing.Point(335, 36)
        Me.panYiJing.Name = "panYiJing"
        Me.panYiJing.Size = New System.Drawing.Size(318, 260)
        Me.panYiJing.TabIndex = 64
        '
        'fraMonety
        '
        Me.fraMonety.Controls.Add(Me.optChiny)
        Me.fraMonety.Controls.Add(Me.optPolska)
        Me.fraMonety.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fraMonety.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraMonety.ForeColor = System.Drawing.Color.Black
        Me.fraMonety.Location = New System.Drawing.Point(19, 134)
        Me.fraMonety.Name = "fraMonety"
        Me.fraMonety.Size = New System.Drawing.Size(140, 100)
        Me.fraMonety.TabIndex = 10
        Me.fraMonety.TabStop = False
        Me.fraMonety.Text = "Wybór monet"
        '
        'optChiny
        '
        Me.optChiny.AutoSize = True
        Me.optChiny.Checked = True
        Me.optChiny.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optChiny.Location = New System.Drawing.Point(24, 30)
        Me.optChiny.Name = "optChiny"
        Me.optChiny.Size = New System.Drawing.Size(82, 21)
        Me.optChiny.TabIndex = 5
        Me.optChiny.TabStop = True
        Me.optChiny.Text = "Chińskie"
        Me.optChiny.UseVisualStyleBackColor = True
        '
        'optPolska
        '
        Me.optPolska.AutoSize = True
        Me.optPolska.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optPolska.Location = New System.Drawing.Point(24, 57)
        Me.optPolska.Name = "optPolska"
        Me.optPolska.Size = New System.Drawing.Size(73, 21)
        Me.optPolska.TabIndex = 6
        Me.optPolska.Text = "Polskie"
        Me.optPolska.UseVisualStyleBackColor = True
        '
        'fraTempoYiJing
        '
        Me.fraTempoYiJing.Controls.Add(Me.optSY)
        Me.fraTempoYiJing.Controls.Add(Me.optNY)
        Me.fraTempoYiJing.Controls.Add(Me.optWY)
        Me.fraTempoYiJing.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraTempoYiJing.ForeColor = System.Drawing.Color.Black
        Me.fraTempoYiJing.Location = New System.Drawing.Point(19, 18)
        Me.fraTempoYiJing.Name = "fraTempoYiJing"
        Me.fraTempoYiJing.Size = New System.Drawing.Size(140, 100)
        Me.fraTempoYiJing.TabIndex = 9
        Me.fraTempoYiJing.TabStop = False
        Me.fraTempoYiJing.Text = "Krok dywinacji"
        '
        'optSY
        '
        Me.optSY.AutoSize = True
        Me.optSY.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optSY.Location = New System.Drawing.Point(24, 19)
        Me.optSY.Name = "optSY"
        Me.optSY.Size = New System.Drawing.Size(69, 21)
        Me.optSY.TabIndex = 5
        Me.optSY.Text = "Szybki"
        Me.optSY.UseVisualStyleBackColor = True
        '
        'optNY
        '
        Me.optNY.AutoSize = True
        Me.optNY.Checked = True
        Me.optNY.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optNY.Location = New System.Drawing.Point(24, 42)
        Me.optNY.Name = "optNY"
        Me.optNY.Size = New System.Drawing.Size(88, 21)
        Me.optNY.TabIndex = 6
        Me.optNY.TabStop = True
        Me.optNY.Text = "Normalny"
        Me.optNY.UseVisualStyleBackColor = True
        '
        'optWY
        '
        Me.optWY.AutoSize = True
        Me.optWY.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optWY.Location = New System.Drawing.Point(26, 65)
        Me.optWY.Name = "optWY"
        Me.optWY.Size = New System.Drawing.Size(67, 21)
        Me.optWY.TabIndex = 7
        Me.optWY.Text = "Wolny"
        Me.optWY.UseVisualStyleBackColor = True
        '
        'panRuny
        '
        Me.panRuny.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.panRuny.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.panRuny.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panRuny.Controls.Add(Me.chkRuny)
        Me.panRuny.Location = New System.Drawing.Point(661, 36)
        Me.panRuny.Name = "panRuny"
        Me.panRuny.Size = New System.Drawing.Size(318, 260)
        Me.panRuny.TabIndex = 65
        '
        'chkRuny
        '
        Me.chkRuny.Enabled = False
        Me.chkRuny.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkRuny.ForeColor = System.Drawing.Color.Black
        Me.chkRuny.Location = New System.Drawing.Point(17, 18)
        Me.chkRuny.Name = "chkRuny"
        Me.chkRuny.Size = New System.Drawing.Size(222, 203)
        Me.chkRuny.TabIndex = 2
        Me.chkRuny.Text = "Uwzględnij odwracanie 9 run nieodwracalnych : "
        Me.chkRuny.UseVisualStyleBackColor = True
        '
        'lblForma
        '
        Me.lblForma.AutoSize = True
        Me.lblForma.BackColor = System.Drawing.Color.Transparent
        Me.lblForma.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblForma.ForeColor = System.Drawing.Color.White
        Me.lblForma.Location = New System.Drawing.Point(666, 304)
        Me.lblForma.Name = "lblForma"
        Me.lblForma.Size = New System.Drawing.Size(169, 24)
        Me.lblForma.TabIndex = 67
        Me.lblForma.Text = "Formularze i druk"
        '
        'lblNumer
        '
        Me.lblNumer.AutoSize = True
        Me.lblNumer.BackColor = System.Drawing.Color.Transparent
        Me.lblNumer.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNumer.ForeColor = System.Drawing.Color.White
        Me.lblNumer.Location = New System.Drawing.Point(12, 9)
        Me.lblNumer.Name = "lblNumer"
        Me.lblNumer.Size = New System.Drawing.Size(126, 24)
        Me.lblNumer.TabIndex = 68
        Me.lblNumer.Text = "Numerologia"
        '
        'lblYiJing
        '
        Me.lblYiJing.AutoSize = True
        Me.lblYiJing.BackColor = System.Drawing.Color.Transparent
        Me.lblYiJing.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblYiJing.ForeColor = System.Drawing.Color.White
        Me.lblYiJing.Location = New System.Drawing.Point(335, 9)
        Me.lblYiJing.Name = "lblYiJing"
        Me.lblYiJing.Size = New System.Drawing.Size(72, 24)
        Me.lblYiJing.TabIndex = 69
        Me.lblYiJing.Text = "Yi Jing"
        '
        'lblRuny
        '
        Me.lblRuny.AutoSize = True
        Me.lblRuny.BackColor = System.Drawing.Color.Transparent
        Me.lblRuny.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRuny.ForeColor = System.Drawing.Color.White
        Me.lblRuny.Location = New System.Drawing.Point(666, 9)
        Me.lblRuny.Name = "lblRuny"
        Me.lblRuny.Size = New System.Drawing.Size(58, 24)
        Me.lblRuny.TabIndex = 70
        Me.lblRuny.Text = "Runy"
        '
        'cmdAkceptuj
        '
        Me.cmdAkceptuj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAkceptuj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAkceptuj.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAkceptuj.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAkceptuj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAkceptuj.Location = New System.Drawing.Point(886, 596)
        Me.cmdAkceptuj.Name = "cmdAkceptuj"
        Me.cmdAkceptuj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAkceptuj.Size = New System.Drawing.Size(92, 30)
        Me.cmdAkceptuj.TabIndex = 173
        Me.cmdAkceptuj.Text = "Akceptuj"
        Me.cmdAkceptuj.UseVisualStyleBackColor = False
        '
        'cmdAnuluj
        '
        Me.cmdAnuluj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAnuluj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAnuluj.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAnuluj.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAnuluj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAnuluj.Location = New System.Drawing.Point(788, 596)
        Me.cmdAnuluj.Name = "cmdAnuluj"
        Me.cmdAnuluj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAnuluj.Size = New System.Drawing.Size(92, 30)
        Me.cmdAnuluj.TabIndex = 174
        Me.cmdAnuluj.Text = "Anuluj"
        Me.cmdAnuluj.UseVisualStyleBackColor = False
        '
        'fraTempoTarot
        '
        Me.fraTempoTarot.Controls.Add(Me.optST)
        Me.fraTempoTarot.Controls.Add(Me.optNT)
        Me.fraTempoTarot.Controls.Add(Me.optWT)
        Me.fraTempoTarot.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraTempoTarot.ForeColor = System.Drawing.Color.White
        Me.fraTempoTarot.Location = New System.Drawing.Point(12, 150)
        Me.fraTempoTarot.Name = "fraTempoTarot"
        Me.fraTempoTarot.Size = New System.Drawing.Size(131, 98)
        Me.fraTempoTarot.TabIndex = 10
        Me.fraTempoTarot.TabStop = False
        Me.fraTempoTarot.Text = "Tempo układania"
        '
        'optST
        '
        Me.optST.AutoSize = True
        Me.optST.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optST.Location = New System.Drawing.Point(12, 19)
        Me.optST.Name = "optST"
        Me.optST.Size = New System.Drawing.Size(77, 21)
        Me.optST.TabIndex = 5
        Me.optST.Text = "Szybkie"
        Me.optST.UseVisualStyleBackColor = True
        '
        'optNT
        '
        Me.optNT.AutoSize = True
        Me.optNT.Checked = True
        Me.optNT.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optNT.Location = New System.Drawing.Point(12, 42)
        Me.optNT.Name = "optNT"
        Me.optNT.Size = New System.Drawing.Size(89, 21)
        Me.optNT.TabIndex = 6
        Me.optNT.TabStop = True
        Me.optNT.Text = "Normalne"
        Me.optNT.UseVisualStyleBackColor = True
        '
        'optWT
        '
        Me.optWT.AutoSize = True
        Me.optWT.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optWT.Location = New System.Drawing.Point(12, 65)
        Me.optWT.Name = "optWT"
        Me.optWT.Size = New System.Drawing.Size(68, 21)
        Me.optWT.TabIndex = 7
        Me.optWT.Text = "Wolne"
        Me.optWT.UseVisualStyleBackColor = True
        '
        'fraTaliaTarot
        '
        Me.fraTaliaTarot.Controls.Add(Me.optAD)
        Me.fraTaliaTarot.Controls.Add(Me.optAM)
        Me.fraTaliaTarot.Controls.Add(Me.optTT)
        Me.fraTaliaTarot.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraTaliaTarot.ForeColor = System.Drawing.Color.White
        Me.fraTaliaTarot.Location = New System.Drawing.Point(155, 150)
        Me.fraTaliaTarot.Name = "fraTaliaTarot"
        Me.fraTaliaTarot.Size = New System.Drawing.Size(146, 98)
        Me.fraTaliaTarot.TabIndex = 11
        Me.fraTaliaTarot.TabStop = False
        Me.fraTaliaTarot.Text = "Wybrana talia Tarota"
        '
        'optAD
        '
        Me.optAD.AutoSize = True
        Me.optAD.Checked = True
        Me.optAD.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optAD.Location = New System.Drawing.Point(12, 19)
        Me.optAD.Name = "optAD"
        Me.optAD.Size = New System.Drawing.Size(110, 21)
        Me.optAD.TabIndex = 5
        Me.optAD.TabStop = True
        Me.optAD.Text = "Arkana Duże"
        Me.optAD.UseVisualStyleBackColor = True
        '
        'optAM
        '
        Me.optAM.AutoSize = True
        Me.optAM.Enabled = False
        Me.optAM.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optAM.Location = New System.Drawing.Point(12, 42)
        Me.optAM.Name = "optAM"
        Me.optAM.Size = New System.Drawing.Size(105, 21)
        Me.optAM.TabIndex = 6
        Me.optAM.Text = "Arkana Małe"
        Me.optAM.UseVisualStyleBackColor = True
        '
        'optTT
        '
        Me.optTT.AutoSize = True
        Me.optTT.Enabled = False
        Me.optTT.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optTT.Location = New System.Drawing.Point(12, 65)
        Me.optTT.Name = "optTT"
        Me.optTT.Size = New System.Drawing.Size(133, 21)
        Me.optTT.TabIndex = 7
        Me.optTT.Text = "Cała Talia Tarota"
        Me.optTT.UseVisualStyleBackColor = True
        '
        'cmdTarotKolor
        '
        Me.cmdTarotKolor.BackColor = System.Drawing.Color.Green
        Me.cmdTarotKolor.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdTarotKolor.ForeColor = System.Drawing.Color.White
        Me.cmdTarotKolor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdTarotKolor.Location = New System.Drawing.Point(12, 119)
        Me.cmdTarotKolor.Name = "cmdTarotKolor"
        Me.cmdTarotKolor.Size = New System.Drawing.Size(289, 27)
        Me.cmdTarotKolor.TabIndex = 12
        Me.cmdTarotKolor.Text = "Wybór koloru tła rozkładów Tarota: 1"
        Me.cmdTarotKolor.UseVisualStyleBackColor = False
        '
        'panTarot
        '
        Me.panTarot.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(7, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.panTarot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.panTarot.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panTarot.Controls.Add(Me.fraTaliaWybrana)
        Me.panTarot.Controls.Add(Me.fraTaliaTarot)
        Me.panTarot.Controls.Add(Me.cmdTarotKolor)
        Me.panTarot.Controls.Add(Me.fraTempoTarot)
        Me.panTarot.Location = New System.Drawing.Point(9, 330)
        Me.panTarot.Name = "panTarot"
        Me.panTarot.Size = New System.Drawing.Size(318, 260)
        Me.panTarot.TabIndex = 61
        '
        'fraTaliaWybrana
        '
        Me.fraTaliaWybrana.Controls.Add(Me.optPolski)
        Me.fraTaliaWybrana.Controls.Add(Me.optZłoty)
        Me.fraTaliaWybrana.Controls.Add(Me.optLich)
        Me.fraTaliaWybrana.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraTaliaWybrana.ForeColor = System.Drawing.Color.White
        Me.fraTaliaWybrana.Location = New System.Drawing.Point(17, 12)
        Me.fraTaliaWybrana.Name = "fraTaliaWybrana"
        Me.fraTaliaWybrana.Size = New System.Drawing.Size(282, 100)
        Me.fraTaliaWybrana.TabIndex = 13
        Me.fraTaliaWybrana.TabStop = False
        Me.fraTaliaWybrana.Text = "Wybrana Talia Kart"
        '
        'optPolski
        '
        Me.optPolski.AutoSize = True
        Me.optPolski.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optPolski.Location = New System.Drawing.Point(24, 19)
        Me.optPolski.Name = "optPolski"
        Me.optPolski.Size = New System.Drawing.Size(180, 21)
        Me.optPolski.TabIndex = 5
        Me.optPolski.Text = "Tarot Polski Anny Ligero"
        Me.optPolski.UseVisualStyleBackColor = True
        '
        'optZłoty
        '
        Me.optZłoty.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optZłoty.Location = New System.Drawing.Point(24, 37)
        Me.optZłoty.Name = "optZłoty"
        Me.optZłoty.Size = New System.Drawing.Size(224, 41)
        Me.optZłoty.TabIndex = 6
        Me.optZłoty.Text = "Złoty Tarot Tarocistki Magdy i Wróżbity Soleil"
        Me.optZłoty.UseVisualStyleBackColor = True
        '
        'optLich
        '
        Me.optLich.AutoSize = True
        Me.optLich.Checked = True
        Me.optLich.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optLich.Location = New System.Drawing.Point(24, 75)
        Me.optLich.Name = "optLich"
        Me.optLich.Size = New System.Drawing.Size(244, 21)
        Me.optLich.TabIndex = 7
        Me.optLich.TabStop = True
        Me.optLich.Text = "Tarot Roberta Lichodziejewskiego"
        Me.optLich.UseVisualStyleBackColor = True
        '
        'panAlfabet
        '
        Me.panAlfabet.BackColor = System.Drawing.Color.Navy
        Me.panAlfabet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.panAlfabet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panAlfabet.Controls.Add(Me.lblZ2)
        Me.panAlfabet.Controls.Add(Me.lblZ1)
        Me.panAlfabet.Controls.Add(Me.lblS1)
        Me.panAlfabet.Controls.Add(Me.lblO1)
        Me.panAlfabet.Controls.Add(Me.lblN1)
        Me.panAlfabet.Controls.Add(Me.lblL1)
        Me.panAlfabet.Controls.Add(Me.lblE1)
        Me.panAlfabet.Controls.Add(Me.lblC1)
        Me.panAlfabet.Controls.Add(Me.lblA1)
        Me.panAlfabet.Controls.Add(Me.lblAnd)
        Me.panAlfabet.Controls.Add(Me.lblZ)
        Me.panAlfabet.Controls.Add(Me.lblY)
        Me.panAlfabet.Controls.Add(Me.lblX)
        Me.panAlfabet.Controls.Add(Me.lblW)
        Me.panAlfabet.Controls.Add(Me.lblV)
        Me.panAlfabet.Controls.Add(Me.lblU)
        Me.panAlfabet.Controls.Add(Me.lblT)
        Me.panAlfabet.Controls.Add(Me.lblS)
        Me.panAlfabet.Controls.Add(Me.lblR)
        Me.panAlfabet.Controls.Add(Me.lblQ)
        Me.panAlfabet.Controls.Add(Me.lblP)
        Me.panAlfabet.Controls.Add(Me.lblO)
        Me.panAlfabet.Controls.Add(Me.lblN)
        Me.panAlfabet.Controls.Add(Me.lblM)
        Me.panAlfabet.Controls.Add(Me.lblL)
        Me.panAlfabet.Controls.Add(Me.lblK)
        Me.panAlfabet.Controls.Add(Me.lblJ)
        Me.panAlfabet.Controls.Add(Me.txtZ2)
        Me.panAlfabet.Controls.Add(Me.txtZ1)
        Me.panAlfabet.Controls.Add(Me.txtS1)
        Me.panAlfabet.Controls.Add(Me.txtO1)
        Me.panAlfabet.Controls.Add(Me.txtN1)
        Me.panAlfabet.Controls.Add(Me.txtL1)
        Me.panAlfabet.Controls.Add(Me.txtE1)
        Me.panAlfabet.Controls.Add(Me.txtC1)
        Me.panAlfabet.Controls.Add(Me.txtA1)
        Me.panAlfabet.Controls.Add(Me.txtAnd)
        Me.panAlfabet.Controls.Add(Me.txtZ)
        Me.panAlfabet.Controls.Add(Me.txtY)
        Me.panAlfabet.Controls.Add(Me.txtX)
        Me.panAlfabet.Controls.Add(Me.txtW)
        Me.panAlfabet.Controls.Add(Me.txtV)
        Me.panAlfabet.Controls.Add(Me.txtU)
        Me.panAlfabet.Controls.Add(Me.txtT)
        Me.panAlfabet.Controls.Add(Me.txtS)
        Me.panAlfabet.Controls.Add(Me.txtR)
        Me.panAlfabet.Controls.Add(Me.txtQ)
        Me.panAlfabet.Controls.Add(Me.txtP)
        Me.panAlfabet.Controls.Add(Me.txtO)
        Me.panAlfabet.Controls.Add(Me.txtN)
        Me.panAlfabet.Controls.Add(Me.txtM)
        Me.panAlfabet.Controls.Add(Me.txtL)
        Me.panAlfabet.Controls.Add(Me.txtK)
        Me.panAlfabet.Controls.Add(Me.txtJ)
        Me.panAlfabet.Controls.Add(Me.lblI)
        Me.panAlfabet.Controls.Add(Me.lblH)
        Me.panAlfabet.Controls.Add(Me.lblG)
        Me.panAlfabet.Controls.Add(Me.lblF)
        Me.panAlfabet.Controls.Add(Me.lblE)
        Me.panAlfabet.Controls.Add(Me.lblD)
        Me.panAlfabet.Controls.Add(Me.lblC)
        Me.panAlfabet.Controls.Add(Me.lblB)
        Me.panAlfabet.Controls.Add(Me.lblA)
        Me.panAlfabet.Controls.Add(Me.txtI)
        Me.panAlfabet.Controls.Add(Me.txtH)
        Me.panAlfabet.Controls.Add(Me.txtG)
        Me.panAlfabet.Controls.Add(Me.txtF)
        Me.panAlfabet.Controls.Add(Me.txtE)
        Me.panAlfabet.Controls.Add(Me.txtD)
        Me.panAlfabet.Controls.Add(Me.txtC)
        Me.panAlfabet.Controls.Add(Me.txtB)
        Me.panAlfabet.Controls.Add(Me.txtA)
        Me.panAlfabet.Controls.Add(Me.cmdExit)
        Me.panAlfabet.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.panAlfabet.Location = New System.Drawing.Point(9, 36)
        Me.panAlfabet.Name = "panAlfabet"
        Me.panAlfabet.Size = New System.Drawing.Size(318, 260)
        Me.panAlfabet.TabIndex = 176
        Me.panAlfabet.Visible = False
        '
        'lblZ2
        '
        Me.lblZ2.AutoSize = True
        Me.lblZ2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZ2.ForeColor = System.Drawing.Color.White
        Me.lblZ2.Location = New System.Drawing.Point(276, 189)
        Me.lblZ2.Name = "lblZ2"
        Me.lblZ2.Size = New System.Drawing.Size(22, 22)
        Me.lblZ2.TabIndex = 72
        Me.lblZ2.Text = "Ż"
        '
        'lblZ1
        '
        Me.lblZ1.AutoSize = True
        Me.lblZ1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZ1.ForeColor = System.Drawing.Color.White
        Me.lblZ1.Location = New System.Drawing.Point(243, 188)
        Me.lblZ1.Name = "lblZ1"
        Me.lblZ1.Size = New System.Drawing.Size(22, 22)
        Me.lblZ1.TabIndex = 71
        Me.lblZ1.Text = "Ź"
        '
        'lblS1
        '
        Me.lblS1.AutoSize = True
        Me.lblS1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblS1.ForeColor = System.Drawing.Color.White
        Me.lblS1.Location = New System.Drawing.Point(211, 188)
        Me.lblS1.Name = "lblS1"
        Me.lblS1.Size = New System.Drawing.Size(23, 22)
        Me.lblS1.TabIndex = 70
        Me.lblS1.Text = "Ś"
        '
        'lblO1
        '
        Me.lblO1.AutoSize = True
        Me.lblO1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblO1.ForeColor = System.Drawing.Color.White
        Me.lblO1.Location = New System.Drawing.Point(179, 188)
        Me.lblO1.Name = "lblO1"
        Me.lblO1.Size = New System.Drawing.Size(25, 22)
        Me.lblO1.TabIndex = 69
        Me.lblO1.Text = "Ó"
        '
        'lblN1
        '
        Me.lblN1.AutoSize = True
        Me.lblN1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblN1.ForeColor = System.Drawing.Color.White
        Me.lblN1.Location = New System.Drawing.Point(147, 188)
        Me.lblN1.Name = "lblN1"
        Me.lblN1.Size = New System.Drawing.Size(23, 22)
        Me.lblN1.TabIndex = 68
        Me.lblN1.Text = "Ń"
        '
        'lblL1
        '
        Me.lblL1.AutoSize = True
        Me.lblL1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblL1.ForeColor = System.Drawing.Color.White
        Me.lblL1.Location = New System.Drawing.Point(115, 188)
        Me.lblL1.Name = "lblL1"
        Me.lblL1.Size = New System.Drawing.Size(21, 22)
        Me.lblL1.TabIndex = 67
        Me.lblL1.Text = "Ł"
        '
        'lblE1
        '
        Me.lblE1.AutoSize = True
        Me.lblE1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblE1.ForeColor = System.Drawing.Color.White
        Me.lblE1.Location = New System.Drawing.Point(83, 188)
        Me.lblE1.Name = "lblE1"
        Me.lblE1.Size = New System.Drawing.Size(23, 22)
        Me.lblE1.TabIndex = 66
        Me.lblE1.Text = "Ę"
        '
        'lblC1
        '
        Me.lblC1.AutoSize = True
        Me.lblC1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblC1.ForeColor = System.Drawing.Color.White
        Me.lblC1.Location = New System.Drawing.Point(51, 188)
        Me.lblC1.Name = "lblC1"
        Me.lblC1.Size = New System.Drawing.Size(24, 22)
        Me.lblC1.TabIndex = 65
        Me.lblC1.Text = "Ć"
        '
        'lblA1
        '
        Me.lblA1.AutoSize = True
        Me.lblA1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblA1.ForeColor = System.Drawing.Color.White
        Me.lblA1.Location = New System.Drawing.Point(20, 190)
        Me.lblA1.Name = "lblA1"
        Me.lblA1.Size = New System.Drawing.Size(23, 22)
        Me.lblA1.TabIndex = 64
        Me.lblA1.Text = "Ą"
        '
        'lblAnd
        '
        Me.lblAnd.AutoSize = True
        Me.lblAnd.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblAnd.ForeColor = System.Drawing.Color.White
        Me.lblAnd.Location = New System.Drawing.Point(276, 130)
        Me.lblAnd.Name = "lblAnd"
        Me.lblAnd.Size = New System.Drawing.Size(23, 22)
        Me.lblAnd.TabIndex = 63
        Me.lblAnd.Text = "&&"
        '
        'lblZ
        '
        Me.lblZ.AutoSize = True
        Me.lblZ.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZ.ForeColor = System.Drawing.Color.White
        Me.lblZ.Location = New System.Drawing.Point(244, 129)
        Me.lblZ.Name = "lblZ"
        Me.lblZ.Size = New System.Drawing.Size(22, 22)
        Me.lblZ.TabIndex = 62
        Me.lblZ.Text = "Z"
        '
        'lblY
        '
        Me.lblY.AutoSize = True
        Me.lblY.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblY.ForeColor = System.Drawing.Color.White
        Me.lblY.Location = New System.Drawing.Point(212, 129)
        Me.lblY.Name = "lblY"
        Me.lblY.Size = New System.Drawing.Size(22, 22)
        Me.lblY.TabIndex = 61
        Me.lblY.Text = "Y"
        '
        'lblX
        '
        Me.lblX.AutoSize = True
        Me.lblX.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblX.ForeColor = System.Drawing.Color.White
        Me.lblX.Location = New System.Drawing.Point(180, 129)
        Me.lblX.Name = "lblX"
        Me.lblX.Size = New System.Drawing.Size(23, 22)
        Me.lblX.TabIndex = 60
        Me.lblX.Text = "X"
        '
        'lblW
        '
        Me.lblW.AutoSize = True
        Me.lblW.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblW.ForeColor = System.Drawing.Color.White
        Me.lblW.Location = New System.Drawing.Point(148, 129)
        Me.lblW.Name = "lblW"
        Me.lblW.Size = New System.Drawing.Size(29, 22)
        Me.lblW.TabIndex = 59
        Me.lblW.Text = "W"
        '
        'lblV
        '
        Me.lblV.AutoSize = True
        Me.lblV.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblV.ForeColor = System.Drawing.Color.White
        Me.lblV.Location = New System.Drawing.Point(116, 129)
        Me.lblV.Name = "lblV"
        Me.lblV.Size = New System.Drawing.Size(23, 22)
        Me.lblV.TabIndex = 58
        Me.lblV.Text = "V"
        '
        'lblU
        '
        Me.lblU.AutoSize = True
        Me.lblU.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblU.ForeColor = System.Drawing.Color.White
        Me.lblU.Location = New System.Drawing.Point(84, 129)
        Me.lblU.Name = "lblU"
        Me.lblU.Size = New System.Drawing.Size(23, 22)
        Me.lblU.TabIndex = 57
        Me.lblU.Text = "U"
        '
        'lblT
        '
        Me.lblT.AutoSize = True
        Me.lblT.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblT.ForeColor = System.Drawing.Color.White
        Me.lblT.Location = New System.Drawing.Point(52, 129)
        Me.lblT.Name = "lblT"
        Me.lblT.Size = New System.Drawing.Size(22, 22)
        Me.lblT.TabIndex = 56
        Me.lblT.Text = "T"
        '
        'lblS
        '
        Me.lblS.AutoSize = True
        Me.lblS.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblS.ForeColor = System.Drawing.Color.White
        Me.lblS.Location = New System.Drawing.Point(20, 129)
        Me.lblS.Name = "lblS"
        Me.lblS.Size = New System.Drawing.Size(23, 22)
        Me.lblS.TabIndex = 55
        Me.lblS.Text = "S"
        '
        'lblR
        '
        Me.lblR.AutoSize = True
        Me.lblR.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblR.ForeColor = System.Drawing.Color.White
        Me.lblR.Location = New System.Drawing.Point(275, 69)
        Me.lblR.Name = "lblR"
        Me.lblR.Size = New System.Drawing.Size(24, 22)
        Me.lblR.TabIndex = 54
        Me.lblR.Text = "R"
        '
        'lblQ
        '
        Me.lblQ.AutoSize = True
        Me.lblQ.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblQ.ForeColor = System.Drawing.Color.White
        Me.lblQ.Location = New System.Drawing.Point(243, 68)
        Me.lblQ.Name = "lblQ"
        Me.lblQ.Size = New System.Drawing.Size(25, 22)
        Me.lblQ.TabIndex = 53
        Me.lblQ.Text = "Q"
        '
        'lblP
        '
        Me.lblP.AutoSize = True
        Me.lblP.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblP.ForeColor = System.Drawing.Color.White
        Me.lblP.Location = New System.Drawing.Point(211, 68)
        Me.lblP.Name = "lblP"
        Me.lblP.Size = New System.Drawing.Size(23, 22)
        Me.lblP.TabIndex = 52
        Me.lblP.Text = "P"
        '
        'lblO
        '
        Me.lblO.AutoSize = True
        Me.lblO.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblO.ForeColor = System.Drawing.Color.White
        Me.lblO.Location = New System.Drawing.Point(179, 68)
        Me.lblO.Name = "lblO"
        Me.lblO.Size = New System.Drawing.Size(25, 22)
        Me.lblO.TabIndex = 51
        Me.lblO.Text = "O"
        '
        'lblN
        '
        Me.lblN.AutoSize = True
        Me.lblN.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblN.ForeColor = System.Drawing.Color.White
        Me.lblN.Location = New System.Drawing.Point(147, 68)
        Me.lblN.Name = "lblN"
        Me.lblN.Size = New System.Drawing.Size(23, 22)
        Me.lblN.TabIndex = 50
        Me.lblN.Text = "N"
        '
        'lblM
        '
        Me.lblM.AutoSize = True
        Me.lblM.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblM.ForeColor = System.Drawing.Color.White
        Me.lblM.Location = New System.Drawing.Point(115, 68)
        Me.lblM.Name = "lblM"
        Me.lblM.Size = New System.Drawing.Size(25, 22)
        Me.lblM.TabIndex = 49
        Me.lblM.Text = "M"
        '
        'lblL
        '
        Me.lblL.AutoSize = True
        Me.lblL.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblL.ForeColor = System.Drawing.Color.White
        Me.lblL.Location = New System.Drawing.Point(83, 68)
        Me.lblL.Name = "lblL"
        Me.lblL.Size = New System.Drawing.Size(21, 22)
        Me.lblL.TabIndex = 48
        Me.lblL.Text = "L"
        '
        'lblK
        '
        Me.lblK.AutoSize = True
        Me.lblK.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblK.ForeColor = System.Drawing.Color.White
        Me.lblK.Location = New System.Drawing.Point(51, 68)
        Me.lblK.Name = "lblK"
        Me.lblK.Size = New System.Drawing.Size(23, 22)
        Me.lblK.TabIndex = 47
        Me.lblK.Text = "K"
        '
        'lblJ
        '
        Me.lblJ.AutoSize = True
        Me.lblJ.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblJ.ForeColor = System.Drawing.Color.White
        Me.lblJ.Location = New System.Drawing.Point(20, 68)
        Me.lblJ.Name = "lblJ"
        Me.lblJ.Size = New System.Drawing.Size(20, 22)
        Me.lblJ.TabIndex = 46
        Me.lblJ.Text = "J"
        '
        'txtZ2
        '
        Me.txtZ2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZ2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZ2.Location = New System.Drawing.Point(272, 216)
        Me.txtZ2.Name = "txtZ2"
        Me.txtZ2.ReadOnly = True
        Me.txtZ2.Size = New System.Drawing.Size(24, 29)
        Me.txtZ2.TabIndex = 45
        Me.txtZ2.Text = "8"
        Me.txtZ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZ1
        '
        Me.txtZ1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZ1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZ1.Location = New System.Drawing.Point(240, 216)
        Me.txtZ1.Name = "txtZ1"
        Me.txtZ1.ReadOnly = True
        Me.txtZ1.Size = New System.Drawing.Size(24, 29)
        Me.txtZ1.TabIndex = 44
        Me.txtZ1.Text = "8"
        Me.txtZ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtS1
        '
        Me.txtS1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtS1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtS1.Location = New System.Drawing.Point(208, 216)
        Me.txtS1.Name = "txtS1"
        Me.txtS1.ReadOnly = True
        Me.txtS1.Size = New System.Drawing.Size(24, 29)
        Me.txtS1.TabIndex = 43
        Me.txtS1.Text = "1"
        Me.txtS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO1
        '
        Me.txtO1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtO1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtO1.Location = New System.Drawing.Point(176, 216)
        Me.txtO1.Name = "txtO1"
        Me.txtO1.ReadOnly = True
        Me.txtO1.Size = New System.Drawing.Size(24, 29)
        Me.txtO1.TabIndex = 42
        Me.txtO1.Text = "6"
        Me.txtO1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtN1
        '
        Me.txtN1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtN1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtN1.Location = New System.Drawing.Point(144, 216)
        Me.txtN1.Name = "txtN1"
        Me.txtN1.ReadOnly = True
        Me.txtN1.Size = New System.Drawing.Size(24, 29)
        Me.txtN1.TabIndex = 41
        Me.txtN1.Text = "5"
        Me.txtN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtL1
        '
        Me.txtL1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtL1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtL1.Location = New System.Drawing.Point(112, 216)
        Me.txtL1.Name = "txtL1"
        Me.txtL1.ReadOnly = True
        Me.txtL1.Size = New System.Drawing.Size(24, 29)
        Me.txtL1.TabIndex = 40
        Me.txtL1.Text = "3"
        Me.txtL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtE1
        '
        Me.txtE1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtE1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtE1.Location = New System.Drawing.Point(80, 216)
        Me.txtE1.Name = "txtE1"
        Me.txtE1.ReadOnly = True
        Me.txtE1.Size = New System.Drawing.Size(24, 29)
        Me.txtE1.TabIndex = 39
        Me.txtE1.Text = "5"
        Me.txtE1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtC1
        '
        Me.txtC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtC1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtC1.Location = New System.Drawing.Point(48, 216)
        Me.txtC1.Name = "txtC1"
        Me.txtC1.ReadOnly = True
        Me.txtC1.Size = New System.Drawing.Size(26, 29)
        Me.txtC1.TabIndex = 38
        Me.txtC1.Text = "3"
        Me.txtC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA1
        '
        Me.txtA1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtA1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtA1.Location = New System.Drawing.Point(16, 216)
        Me.txtA1.Name = "txtA1"
        Me.txtA1.ReadOnly = True
        Me.txtA1.Size = New System.Drawing.Size(26, 29)
        Me.txtA1.TabIndex = 37
        Me.txtA1.Text = "1"
        Me.txtA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAnd
        '
        Me.txtAnd.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnd.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtAnd.Location = New System.Drawing.Point(272, 156)
        Me.txtAnd.Name = "txtAnd"
        Me.txtAnd.ReadOnly = True
        Me.txtAnd.Size = New System.Drawing.Size(24, 29)
        Me.txtAnd.TabIndex = 36
        Me.txtAnd.Text = "9"
        Me.txtAnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZ
        '
        Me.txtZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZ.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZ.Location = New System.Drawing.Point(240, 156)
        Me.txtZ.Name = "txtZ"
        Me.txtZ.ReadOnly = True
        Me.txtZ.Size = New System.Drawing.Size(24, 29)
        Me.txtZ.TabIndex = 35
        Me.txtZ.Text = "8"
        Me.txtZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtY
        '
        Me.txtY.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtY.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtY.Location = New System.Drawing.Point(208, 156)
        Me.txtY.Name = "txtY"
        Me.txtY.ReadOnly = True
        Me.txtY.Size = New System.Drawing.Size(24, 29)
        Me.txtY.TabIndex = 34
        Me.txtY.Text = "7"
        Me.txtY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtX
        '
        Me.txtX.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtX.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtX.Location = New System.Drawing.Point(176, 156)
        Me.txtX.Name = "txtX"
        Me.txtX.ReadOnly = True
        Me.txtX.Size = New System.Drawing.Size(24, 29)
        Me.txtX.TabIndex = 33
        Me.txtX.Text = "6"
        Me.txtX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtW
        '
        Me.txtW.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtW.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtW.Location = New System.Drawing.Point(144, 156)
        Me.txtW.Name = "txtW"
        Me.txtW.ReadOnly = True
        Me.txtW.Size = New System.Drawing.Size(24, 29)
        Me.txtW.TabIndex = 32
        Me.txtW.Text = "5"
        Me.txtW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtV
        '
        Me.txtV.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtV.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtV.Location = New System.Drawing.Point(112, 156)
        Me.txtV.Name = "txtV"
        Me.txtV.ReadOnly = True
        Me.txtV.Size = New System.Drawing.Size(24, 29)
        Me.txtV.TabIndex = 31
        Me.txtV.Text = "4"
        Me.txtV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtU
        '
        Me.txtU.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtU.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtU.Location = New System.Drawing.Point(80, 156)
        Me.txtU.Name = "txtU"
        Me.txtU.ReadOnly = True
        Me.txtU.Size = New System.Drawing.Size(24, 29)
        Me.txtU.TabIndex = 30
        Me.txtU.Text = "3"
        Me.txtU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtT
        '
        Me.txtT.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtT.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtT.Location = New System.Drawing.Point(48, 156)
        Me.txtT.Name = "txtT"
        Me.txtT.ReadOnly = True
        Me.txtT.Size = New System.Drawing.Size(26, 29)
        Me.txtT.TabIndex = 29
        Me.txtT.Text = "2"
        Me.txtT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtS
        '
        Me.txtS.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtS.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtS.Location = New System.Drawing.Point(16, 156)
        Me.txtS.Name = "txtS"
        Me.txtS.ReadOnly = True
        Me.txtS.Size = New System.Drawing.Size(26, 29)
        Me.txtS.TabIndex = 28
        Me.txtS.Text = "1"
        Me.txtS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR
        '
        Me.txtR.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtR.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtR.Location = New System.Drawing.Point(272, 96)
        Me.txtR.Name = "txtR"
        Me.txtR.ReadOnly = True
        Me.txtR.Size = New System.Drawing.Size(24, 29)
        Me.txtR.TabIndex = 27
        Me.txtR.Text = "9"
        Me.txtR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtQ
        '
        Me.txtQ.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtQ.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtQ.Location = New System.Drawing.Point(240, 96)
        Me.txtQ.Name = "txtQ"
        Me.txtQ.ReadOnly = True
        Me.txtQ.Size = New System.Drawing.Size(24, 29)
        Me.txtQ.TabIndex = 26
        Me.txtQ.Text = "8"
        Me.txtQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtP
        '
        Me.txtP.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtP.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtP.Location = New System.Drawing.Point(208, 96)
        Me.txtP.Name = "txtP"
        Me.txtP.ReadOnly = True
        Me.txtP.Size = New System.Drawing.Size(24, 29)
        Me.txtP.TabIndex = 25
        Me.txtP.Text = "7"
        Me.txtP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO
        '
        Me.txtO.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtO.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtO.Location = New System.Drawing.Point(176, 96)
        Me.txtO.Name = "txtO"
        Me.txtO.ReadOnly = True
        Me.txtO.Size = New System.Drawing.Size(24, 29)
        Me.txtO.TabIndex = 24
        Me.txtO.Text = "6"
        Me.txtO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtN
        '
        Me.txtN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtN.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtN.Location = New System.Drawing.Point(144, 96)
        Me.txtN.Name = "txtN"
        Me.txtN.ReadOnly = True
        Me.txtN.Size = New System.Drawing.Size(24, 29)
        Me.txtN.TabIndex = 23
        Me.txtN.Text = "5"
        Me.txtN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM
        '
        Me.txtM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtM.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtM.Location = New System.Drawing.Point(112, 96)
        Me.txtM.Name = "txtM"
        Me.txtM.ReadOnly = True
        Me.txtM.Size = New System.Drawing.Size(24, 29)
        Me.txtM.TabIndex = 22
        Me.txtM.Text = "4"
        Me.txtM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtL
        '
        Me.txtL.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtL.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtL.Location = New System.Drawing.Point(80, 96)
        Me.txtL.Name = "txtL"
        Me.txtL.ReadOnly = True
        Me.txtL.Size = New System.Drawing.Size(24, 29)
        Me.txtL.TabIndex = 21
        Me.txtL.Text = "3"
        Me.txtL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtK
        '
        Me.txtK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtK.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtK.Location = New System.Drawing.Point(48, 96)
        Me.txtK.Name = "txtK"
        Me.txtK.ReadOnly = True
        Me.txtK.Size = New System.Drawing.Size(26, 29)
        Me.txtK.TabIndex = 20
        Me.txtK.Text = "2"
        Me.txtK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtJ
        '
        Me.txtJ.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJ.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJ.Location = New System.Drawing.Point(16, 96)
        Me.txtJ.Name = "txtJ"
        Me.txtJ.ReadOnly = True
        Me.txtJ.Size = New System.Drawing.Size(26, 29)
        Me.txtJ.TabIndex = 19
        Me.txtJ.Text = "1"
        Me.txtJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblI
        '
        Me.lblI.AutoSize = True
        Me.lblI.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblI.ForeColor = System.Drawing.Color.White
        Me.lblI.Location = New System.Drawing.Point(276, 11)
        Me.lblI.Name = "lblI"
        Me.lblI.Size = New System.Drawing.Size(16, 22)
        Me.lblI.TabIndex = 18
        Me.lblI.Text = "I"
        '
        'lblH
        '
        Me.lblH.AutoSize = True
        Me.lblH.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblH.ForeColor = System.Drawing.Color.White
        Me.lblH.Location = New System.Drawing.Point(244, 10)
        Me.lblH.Name = "lblH"
        Me.lblH.Size = New System.Drawing.Size(23, 22)
        Me.lblH.TabIndex = 17
        Me.lblH.Text = "H"
        '
        'lblG
        '
        Me.lblG.AutoSize = True
        Me.lblG.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblG.ForeColor = System.Drawing.Color.White
        Me.lblG.Location = New System.Drawing.Point(212, 10)
        Me.lblG.Name = "lblG"
        Me.lblG.Size = New System.Drawing.Size(25, 22)
        Me.lblG.TabIndex = 16
        Me.lblG.Text = "G"
        '
        'lblF
        '
        Me.lblF.AutoSize = True
        Me.lblF.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblF.ForeColor = System.Drawing.Color.White
        Me.lblF.Location = New System.Drawing.Point(180, 10)
        Me.lblF.Name = "lblF"
        Me.lblF.Size = New System.Drawing.Size(22, 22)
        Me.lblF.TabIndex = 15
        Me.lblF.Text = "F"
        '
        'lblE
        '
        Me.lblE.AutoSize = True
        Me.lblE.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblE.ForeColor = System.Drawing.Color.White
        Me.lblE.Location = New System.Drawing.Point(148, 10)
        Me.lblE.Name = "lblE"
        Me.lblE.Size = New System.Drawing.Size(23, 22)
        Me.lblE.TabIndex = 14
        Me.lblE.Text = "E"
        '
        'lblD
        '
        Me.lblD.AutoSize = True
        Me.lblD.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblD.ForeColor = System.Drawing.Color.White
        Me.lblD.Location = New System.Drawing.Point(116, 10)
        Me.lblD.Name = "lblD"
        Me.lblD.Size = New System.Drawing.Size(24, 22)
        Me.lblD.TabIndex = 13
        Me.lblD.Text = "D"
        '
        'lblC
        '
        Me.lblC.AutoSize = True
        Me.lblC.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblC.ForeColor = System.Drawing.Color.White
        Me.lblC.Location = New System.Drawing.Point(84, 10)
        Me.lblC.Name = "lblC"
        Me.lblC.Size = New System.Drawing.Size(24, 22)
        Me.lblC.TabIndex = 12
        Me.lblC.Text = "C"
        '
        'lblB
        '
        Me.lblB.AutoSize = True
        Me.lblB.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblB.ForeColor = System.Drawing.Color.White
        Me.lblB.Location = New System.Drawing.Point(52, 10)
        Me.lblB.Name = "lblB"
        Me.lblB.Size = New System.Drawing.Size(23, 22)
        Me.lblB.TabIndex = 11
        Me.lblB.Text = "B"
        '
        'lblA
        '
        Me.lblA.AutoSize = True
        Me.lblA.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblA.ForeColor = System.Drawing.Color.White
        Me.lblA.Location = New System.Drawing.Point(20, 10)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(23, 22)
        Me.lblA.TabIndex = 10
        Me.lblA.Text = "A"
        '
        'txtI
        '
        Me.txtI.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtI.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtI.Location = New System.Drawing.Point(272, 35)
        Me.txtI.Name = "txtI"
        Me.txtI.ReadOnly = True
        Me.txtI.Size = New System.Drawing.Size(26, 29)
        Me.txtI.TabIndex = 9
        Me.txtI.Text = "9"
        Me.txtI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtH
        '
        Me.txtH.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtH.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtH.Location = New System.Drawing.Point(240, 36)
        Me.txtH.Name = "txtH"
        Me.txtH.ReadOnly = True
        Me.txtH.Size = New System.Drawing.Size(26, 29)
        Me.txtH.TabIndex = 8
        Me.txtH.Text = "8"
        Me.txtH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtG
        '
        Me.txtG.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtG.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtG.Location = New System.Drawing.Point(208, 36)
        Me.txtG.Name = "txtG"
        Me.txtG.ReadOnly = True
        Me.txtG.Size = New System.Drawing.Size(26, 29)
        Me.txtG.TabIndex = 7
        Me.txtG.Text = "7"
        Me.txtG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF
        '
        Me.txtF.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtF.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtF.Location = New System.Drawing.Point(176, 36)
        Me.txtF.Name = "txtF"
        Me.txtF.ReadOnly = True
        Me.txtF.Size = New System.Drawing.Size(26, 29)
        Me.txtF.TabIndex = 6
        Me.txtF.Text = "6"
        Me.txtF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtE
        '
        Me.txtE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtE.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtE.Location = New System.Drawing.Point(144, 35)
        Me.txtE.Name = "txtE"
        Me.txtE.ReadOnly = True
        Me.txtE.Size = New System.Drawing.Size(26, 29)
        Me.txtE.TabIndex = 5
        Me.txtE.Text = "5"
        Me.txtE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtD
        '
        Me.txtD.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtD.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtD.Location = New System.Drawing.Point(112, 35)
        Me.txtD.Name = "txtD"
        Me.txtD.ReadOnly = True
        Me.txtD.Size = New System.Drawing.Size(26, 29)
        Me.txtD.TabIndex = 4
        Me.txtD.Text = "4"
        Me.txtD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtC
        '
        Me.txtC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtC.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtC.Location = New System.Drawing.Point(80, 35)
        Me.txtC.Name = "txtC"
        Me.txtC.ReadOnly = True
        Me.txtC.Size = New System.Drawing.Size(26, 29)
        Me.txtC.TabIndex = 3
        Me.txtC.Text = "3"
        Me.txtC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtB
        '
        Me.txtB.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtB.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtB.Location = New System.Drawing.Point(48, 35)
        Me.txtB.Name = "txtB"
        Me.txtB.ReadOnly = True
        Me.txtB.Size = New System.Drawing.Size(26, 29)
        Me.txtB.TabIndex = 2
        Me.txtB.Text = "2"
        Me.txtB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA
        '
        Me.txtA.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtA.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtA.Location = New System.Drawing.Point(16, 36)
        Me.txtA.Name = "txtA"
        Me.txtA.ReadOnly = True
        Me.txtA.Size = New System.Drawing.Size(26, 29)
        Me.txtA.TabIndex = 1
        Me.txtA.Text = "1"
        Me.txtA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdExit
        '
        Me.cmdExit.BackgroundImage = My.Resources.Resources.Wyjdź
        Me.cmdExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdExit.Location = New System.Drawing.Point(290, 0)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(24, 24)
        Me.cmdExit.TabIndex = 73
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'panForma
        '
        Me.panForma.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.panForma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.panForma.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panForma.Controls.Add(Me.fraOffice)
        Me.panForma.Controls.Add(Me.chkStylXP)
        Me.panForma.Controls.Add(Me.fraDruk)
        Me.panForma.Controls.Add(Me.chkCentruj)
        Me.panForma.Controls.Add(Me.fraOrientacja)
        Me.panForma.Location = New System.Drawing.Point(662, 330)
        Me.panForma.Name = "panForma"
        Me.panForma.Size = New System.Drawing.Size(318, 260)
        Me.panForma.TabIndex = 177
        '
        'fraOffice
        '
        Me.fraOffice.Controls.Add(Me.optOpen)
        Me.fraOffice.Controls.Add(Me.optWord)
        Me.fraOffice.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraOffice.ForeColor = System.Drawing.Color.Black
        Me.fraOffice.Location = New System.Drawing.Point(17, 195)
        Me.fraOffice.Name = "fraOffice"
        Me.fraOffice.Size = New System.Drawing.Size(267, 55)
        Me.fraOffice.TabIndex = 15
        Me.fraOffice.TabStop = False
        Me.fraOffice.Text = "Office"
        '
        'optOpen
        '
        Me.optOpen.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optOpen.Location = New System.Drawing.Point(129, 16)
        Me.optOpen.Name = "optOpen"
        Me.optOpen.Size = New System.Drawing.Size(132, 42)
        Me.optOpen.TabIndex = 6
        Me.optOpen.Text = "OpenDocument (odt, ods)"
        Me.optOpen.UseVisualStyleBackColor = True
        '
        'optWord
        '
        Me.optWord.Checked = True
        Me.optWord.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optWord.Location = New System.Drawing.Point(24, 16)
        Me.optWord.Name = "optWord"
        Me.optWord.Size = New System.Drawing.Size(96, 42)
        Me.optWord.TabIndex = 5
        Me.optWord.TabStop = True
        Me.optWord.Text = "Microsoft (docx,xlsx)"
        Me.optWord.UseVisualStyleBackColor = True
        '
        'chkStylXP
        '
        Me.chkStylXP.AutoSize = True
        Me.chkStylXP.Checked = True
        Me.chkStylXP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStylXP.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkStylXP.ForeColor = System.Drawing.Color.Black
        Me.chkStylXP.Location = New System.Drawing.Point(41, 83)
        Me.chkStylXP.Name = "chkStylXP"
        Me.chkStylXP.Size = New System.Drawing.Size(134, 21)
        Me.chkStylXP.TabIndex = 14
        Me.chkStylXP.Text = "Styl wizualny XP"
        Me.chkStylXP.UseVisualStyleBackColor = True
        '
        'fraDruk
        '
        Me.fraDruk.Controls.Add(Me.chkPDF)
        Me.fraDruk.Controls.Add(Me.optKolor)
        Me.fraDruk.Controls.Add(Me.optMono)
        Me.fraDruk.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraDruk.ForeColor = System.Drawing.Color.Black
        Me.fraDruk.Location = New System.Drawing.Point(17, 110)
        Me.fraDruk.Name = "fraDruk"
        Me.fraDruk.Size = New System.Drawing.Size(267, 80)
        Me.fraDruk.TabIndex = 13
        Me.fraDruk.TabStop = False
        Me.fraDruk.Text = "Drukarka"
        '
        'chkPDF
        '
        Me.chkPDF.AutoSize = True
        Me.chkPDF.BackColor = System.Drawing.Color.Transparent
        Me.chkPDF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.chkPDF.Checked = True
        Me.chkPDF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPDF.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkPDF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPDF.Location = New System.Drawing.Point(24, 62)
        Me.chkPDF.Name = "chkPDF"
        Me.chkPDF.Size = New System.Drawing.Size(251, 21)
        Me.chkPDF.TabIndex = 213
        Me.chkPDF.Text = "Nadawaj nazwy plikom PDF i PNG"
        Me.chkPDF.UseVisualStyleBackColor = False
        '
        'optKolor
        '
        Me.optKolor.AutoSize = True
        Me.optKolor.Checked = True
        Me.optKolor.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optKolor.Location = New System.Drawing.Point(24, 22)
        Me.optKolor.Name = "optKolor"
        Me.optKolor.Size = New System.Drawing.Size(137, 21)
        Me.optKolor.TabIndex = 5
        Me.optKolor.TabStop = True
        Me.optKolor.Text = "Wydruk kolorowy"
        Me.optKolor.UseVisualStyleBackColor = True
        '
        'optMono
        '
        Me.optMono.AutoSize = True
        Me.optMono.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optMono.Location = New System.Drawing.Point(24, 42)
        Me.optMono.Name = "optMono"
        Me.optMono.Size = New System.Drawing.Size(159, 21)
        Me.optMono.TabIndex = 6
        Me.optMono.Text = "Wydruk czarno-biały"
        Me.optMono.UseVisualStyleBackColor = True
        '
        'chkCentruj
        '
        Me.chkCentruj.AutoSize = True
        Me.chkCentruj.Checked = True
        Me.chkCentruj.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCentruj.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkCentruj.ForeColor = System.Drawing.Color.Black
        Me.chkCentruj.Location = New System.Drawing.Point(41, 63)
        Me.chkCentruj.Name = "chkCentruj"
        Me.chkCentruj.Size = New System.Drawing.Size(219, 21)
        Me.chkCentruj.TabIndex = 12
        Me.chkCentruj.Text = "Centruj formularze na ekranie"
        Me.chkCentruj.UseVisualStyleBackColor = True
        '
        'fraOrientacja
        '
        Me.fraOrientacja.Controls.Add(Me.optPion)
        Me.fraOrientacja.Controls.Add(Me.optPoziom)
        Me.fraOrientacja.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraOrientacja.ForeColor = System.Drawing.Color.Black
        Me.fraOrientacja.Location = New System.Drawing.Point(17, 12)
        Me.fraOrientacja.Name = "fraOrientacja"
        Me.fraOrientacja.Size = New System.Drawing.Size(267, 45)
        Me.fraOrientacja.TabIndex = 11
        Me.fraOrientacja.TabStop = False
        Me.fraOrientacja.Text = "Orientacja formularzy wykreśleń"
        '
        'optPion
        '
        Me.optPion.AutoSize = True
        Me.optPion.Checked = True
        Me.optPion.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optPion.Location = New System.Drawing.Point(24, 22)
        Me.optPion.Name = "optPion"
        Me.optPion.Size = New System.Drawing.Size(82, 21)
        Me.optPion.TabIndex = 5
        Me.optPion.TabStop = True
        Me.optPion.Text = "Pionowa"
        Me.optPion.UseVisualStyleBackColor = True
        '
        'optPoziom
        '
        Me.optPoziom.AutoSize = True
        Me.optPoziom.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optPoziom.Location = New System.Drawing.Point(137, 22)
        Me.optPoziom.Name = "optPoziom"
        Me.optPoziom.Size = New System.Drawing.Size(84, 21)
        Me.optPoziom.TabIndex = 6
        Me.optPoziom.Text = "Pozioma"
        Me.optPoziom.UseVisualStyleBackColor = True
        '
        'panDefin
        '
        Me.panDefin.BackColor = System.Drawing.Color.Navy
        Me.panDefin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.panDefin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panDefin.Controls.Add(Me.lblDefin)
        Me.panDefin.Controls.Add(Me.cmdWyjdź)
        Me.panDefin.Controls.Add(Me.dgvDefin)
        Me.panDefin.Location = New System.Drawing.Point(9, 36)
        Me.panDefin.Name = "panDefin"
        Me.panDefin.Size = New System.Drawing.Size(318, 260)
        Me.panDefin.TabIndex = 178
        '
        'lblDefin
        '
        Me.lblDefin.AutoSize = True
        Me.lblDefin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblDefin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDefin.ForeColor = System.Drawing.Color.Black
        Me.lblDefin.Location = New System.Drawing.Point(9, 230)
        Me.lblDefin.Name = "lblDefin"
        Me.lblDefin.Size = New System.Drawing.Size(393, 15)
        Me.lblDefin.TabIndex = 77
        Me.lblDefin.Text = "Tłem koloru żółtego oznaczono definicje przyjęte w programie Ezoteryk"
        '
        'cmdWyjdź
        '
        Me.cmdWyjdź.BackColor = System.Drawing.Color.Transparent
        Me.cmdWyjdź.BackgroundImage = My.Resources.Resources.Wyjdź
        Me.cmdWyjdź.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdWyjdź.Location = New System.Drawing.Point(940, 1)
        Me.cmdWyjdź.Name = "cmdWyjdź"
        Me.cmdWyjdź.Size = New System.Drawing.Size(24, 24)
        Me.cmdWyjdź.TabIndex = 75
        Me.cmdWyjdź.UseVisualStyleBackColor = False
        '
        'dgvDefin
        '
        Me.dgvDefin.AllowUserToAddRows = False
        Me.dgvDefin.AllowUserToDeleteRows = False
        dgvDefinCellStyle1.BackColor = System.Drawing.Color.White
        dgvDefinCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        dgvDefinCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        dgvDefinCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgvDefinCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvDefin.AlternatingRowsDefaultCellStyle = dgvDefinCellStyle1
        Me.dgvDefin.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvDefin.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvDefin.BackgroundColor = System.Drawing.Color.Navy
        Me.dgvDefin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        dgvDefinCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dgvDefinCellStyle12.BackColor = System.Drawing.SystemColors.Control
        dgvDefinCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        dgvDefinCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        dgvDefinCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgvDefinCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dgvDefinCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDefin.ColumnHeadersDefaultCellStyle = dgvDefinCellStyle12
        Me.dgvDefin.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDefin.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.autor, Me.LD, Me.LR, Me.CE, Me.LM, Me.PR, Me.diament})
        Me.dgvDefin.Cursor = System.Windows.Forms.Cursors.Default
        dgvDefinCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dgvDefinCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        dgvDefinCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        dgvDefinCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        dgvDefinCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgvDefinCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dgvDefinCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDefin.DefaultCellStyle = dgvDefinCellStyle2
        Me.dgvDefin.Location = New System.Drawing.Point(6, 6)
        Me.dgvDefin.Name = "dgvDefin"
        Me.dgvDefin.ReadOnly = True
        Me.dgvDefin.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvDefin.RowHeadersVisible = False
        Me.dgvDefin.RowHeadersWidth = 4
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDefin.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvDefin.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDefin.RowTemplate.Height = 100
        Me.dgvDefin.RowTemplate.ReadOnly = True
        Me.dgvDefin.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDefin.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvDefin.Size = New System.Drawing.Size(955, 219)
        Me.dgvDefin.TabIndex = 17
        '
        'autor
        '
        Me.autor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.autor.DefaultCellStyle = DataGridViewCellStyle15
        Me.autor.HeaderText = "Autor stosujący daną terminologię wibracji numerologicznej"
        Me.autor.Name = "autor"
        Me.autor.ReadOnly = True
        Me.autor.Width = 135
        '
        'LD
        '
        Me.LD.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.LD.DefaultCellStyle = DataGridViewCellStyle16
        Me.LD.HeaderText = "Suma wibracji samogłosek imion i nazwisk"
        Me.LD.Name = "LD"
        Me.LD.ReadOnly = True
        Me.LD.Width = 135
        '
        'LR
        '
        Me.LR.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.LR.DefaultCellStyle = DataGridViewCellStyle17
        Me.LR.HeaderText = "Suma wibracji spółgłosek imion i nazwisk"
        Me.LR.Name = "LR"
        Me.LR.ReadOnly = True
        Me.LR.Width = 135
        '
        'CE
        '
        Me.CE.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.CE.DefaultCellStyle = DataGridViewCellStyle18
        Me.CE.HeaderText = "Suma wibracji liter imion i nazwisk"
        Me.CE.Name = "CE"
        Me.CE.ReadOnly = True
        Me.CE.Width = 135
        '
        'LM
        '
        Me.LM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.LM.DefaultCellStyle = DataGridViewCellStyle19
        Me.LM.HeaderText = "Suma cyfr daty urodzenia i wibracji liter imion i nazwisk"
        Me.LM.Name = "LM"
        Me.LM.ReadOnly = True
        Me.LM.Width = 110
        '
        'PR
        '
        Me.PR.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PR.DefaultCellStyle = DataGridViewCellStyle20
        Me.PR.HeaderText = "Suma cyfr daty urodzenia i wibracji liter podpisu"
        Me.PR.Name = "PR"
        Me.PR.ReadOnly = True
        Me.PR.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PR.Width = 110
        '
        'diament
        '
        Me.diament.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.diament.DefaultCellStyle = DataGridViewCellStyle21
        Me.diament.HeaderText = "Diament Zycia"
        Me.diament.Name = "diament"
        Me.diament.ReadOnly = True
        Me.diament.Width = 195
        '
        'frmUstawienia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ClientSize = New System.Drawing.Size(990, 636)
        Me.ControlBox = False
        Me.Controls.Add(Me.panForma)
        Me.Controls.Add(Me.cmdAkceptuj)
        Me.Controls.Add(Me.cmdAnuluj)
        Me.Controls.Add(Me.lblRuny)
        Me.Controls.Add(Me.lblYiJing)
        Me.Controls.Add(Me.lblForma)
        Me.Controls.Add(Me.lblTarot)
        Me.Controls.Add(Me.panTarot)
        Me.Controls.Add(Me.lblKarty)
        Me.Controls.Add(Me.panKarty)
        Me.Controls.Add(Me.panRuny)
        Me.Controls.Add(Me.panYiJing)
        Me.Controls.Add(Me.lblNumer)
        Me.Controls.Add(Me.panNumer)
        Me.Controls.Add(Me.panAlfabet)
        Me.Controls.Add(Me.panDefin)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmUstawienia"
        Me.Text = "Form2"
        Me.panKarty.ResumeLayout(False)
        Me.panKarty.PerformLayout()
        Me.fraTaliaKarty.ResumeLayout(False)
        Me.fraTaliaKarty.PerformLayout()
        Me.fraTempoKarty.ResumeLayout(False)
        Me.fraTempoKarty.PerformLayout()
        Me.panNumer.ResumeLayout(False)
        Me.panNumer.PerformLayout()
        Me.panYiJing.ResumeLayout(False)
        Me.fraMonety.ResumeLayout(False)
        Me.fraMonety.PerformLayout()
        Me.fraTempoYiJing.ResumeLayout(False)
        Me.fraTempoYiJing.PerformLayout()
        Me.panRuny.ResumeLayout(False)
        Me.fraTempoTarot.ResumeLayout(False)
        Me.fraTempoTarot.PerformLayout()
        Me.fraTaliaTarot.ResumeLayout(False)
        Me.fraTaliaTarot.PerformLayout()
        Me.panTarot.ResumeLayout(False)
        Me.fraTaliaWybrana.ResumeLayout(False)
        Me.fraTaliaWybrana.PerformLayout()
        Me.panAlfabet.ResumeLayout(False)
        Me.panAlfabet.PerformLayout()
        Me.panForma.ResumeLayout(False)
        Me.panForma.PerformLayout()
        Me.fraOffice.ResumeLayout(False)
        Me.fraDruk.ResumeLayout(False)
        Me.fraDruk.PerformLayout()
        Me.fraOrientacja.ResumeLayout(False)
        Me.fraOrientacja.PerformLayout()
        Me.panDefin.ResumeLayout(False)
        Me.panDefin.PerformLayout()
        CType(Me.dgvDefin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
