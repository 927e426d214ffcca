Partial Public Class frmEzo
    Inherits System.Windows.Forms.Form

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Może być zmodyfikowana przy użyciu programu Projektanta formularzy systemu Windows. Nie należy modyfikować używając edytora code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEzo))
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.MenuEzo2 = New System.Windows.Forms.MenuStrip()
        Me.mnuOtwórz = New System.Windows.Forms.ToolStripButton()
        Me.mnuInterpretacje = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.mnuZapis = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrint = New System.Windows.Forms.ToolStripButton()
        Me.DrukToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripButton()
        Me.mnuPomoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWyjście = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuForm = New System.Windows.Forms.MenuStrip()
        Me.imgDruk = New System.Windows.Forms.ToolStripButton()
        Me.mnuDruk = New System.Windows.Forms.ToolStripMenuItem()
        Me.imgPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKopia = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObraz = New System.Windows.Forms.ToolStripMenuItem()
        Me.imgLupa = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKontynuacja = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInterpretuj = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKobieta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMężczyzna = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNastepny = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKolejne = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCiagnij = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLosuj = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAnaliza = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWykresl = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrzed = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOdtwórz = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNowaBaza = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZapisz = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUsunBaze = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUsunDew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPowrot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNowy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewMenu = New System.Windows.Forms.ToolStripButton()
        Me.PrintMenu = New System.Windows.Forms.ToolStripButton()
        Me.ImageMenu = New System.Windows.Forms.ToolStripButton()
        Me.SaveMenu = New System.Windows.Forms.ToolStripButton()
        Me.mnuInterPor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuChi = New System.Windows.Forms.MenuStrip()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObrazChi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTranzyty = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRadix = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPowrót = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MenuEzo1 = New System.Windows.Forms.MenuStrip()
        Me.mnuNumer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNumInd = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBazaNumer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKonwersja = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSprawdzSpisy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpisImion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChinska = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIcing = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZegar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDewZegar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRzuty = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDewRzutyKomp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDewRzutyKompIni = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDewRzutyWla = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKrwawnik = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDewLiczKomp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDewLiczWla = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTarot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKarty = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRuny = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProjekt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProjektTarot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProjektTalia = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProjektDuze = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProjektMale = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProjektKarty = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProjektTalia24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProjektTalia32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProjektTalia52 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProjektRuny = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArchiwum = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNumerologia = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArch_Icing = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArch_Tarot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArch_Karty = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArch_Runy = New System.Windows.Forms.ToolStripMenuItem()
        Me.BazaProjektówToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKonwersjaDew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBackupZapis = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBackupWczyt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTransferDanych = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdytor = New System.Windows.Forms.ToolStripMenuItem()
        Me.PomocToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInstrukcja = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOdczytPixeli = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUstawienia = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUstawNasze = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWlasne = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpacje = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuEzo2.SuspendLayout()
        Me.MenuForm.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.MenuChi.SuspendLayout()
        Me.MenuEzo1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuEzo2
        '
        Me.MenuEzo2.BackColor = System.Drawing.Color.Transparent
        Me.MenuEzo2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOtwórz, Me.mnuInterpretacje, Me.SaveToolStripButton, Me.mnuZapis, Me.mnuPrint, Me.DrukToolStripMenuItem1, Me.mnuHelp, Me.mnuPomoc, Me.mnuWyjście})
        Me.MenuEzo2.Location = New System.Drawing.Point(0, 28)
        Me.MenuEzo2.Name = "MenuEzo2"
        Me.MenuEzo2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuEzo2.Size = New System.Drawing.Size(994, 27)
        Me.MenuEzo2.TabIndex = 12
        Me.MenuEzo2.Text = "MenuEzo2"
        Me.MenuEzo2.Visible = False
        '
        'mnuOtwórz
        '
        Me.mnuOtwórz.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuOtwórz.Image = CType(resources.GetObject("mnuOtwórz.Image"), System.Drawing.Image)
        Me.mnuOtwórz.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuOtwórz.Name = "mnuOtwórz"
        Me.mnuOtwórz.Size = New System.Drawing.Size(23, 20)
        Me.mnuOtwórz.Text = "Open"
        Me.mnuOtwórz.Visible = False
        '
        'mnuInterpretacje
        '
        Me.mnuInterpretacje.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.mnuInterpretacje.ForeColor = System.Drawing.Color.Black
        Me.mnuInterpretacje.Name = "mnuInterpretacje"
        Me.mnuInterpretacje.Size = New System.Drawing.Size(85, 23)
        Me.mnuInterpretacje.Text = "Interpretacje"
        Me.mnuInterpretacje.Visible = False
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 20)
        Me.SaveToolStripButton.Text = "Save"
        Me.SaveToolStripButton.Visible = False
        '
        'mnuZapis
        '
        Me.mnuZapis.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.mnuZapis.ForeColor = System.Drawing.Color.Black
        Me.mnuZapis.Name = "mnuZapis"
        Me.mnuZapis.Size = New System.Drawing.Size(48, 23)
        Me.mnuZapis.Text = "Zapis"
        Me.mnuZapis.Visible = False
        '
        'mnuPrint
        '
        Me.mnuPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuPrint.Image = CType(resources.GetObject("mnuPrint.Image"), System.Drawing.Image)
        Me.mnuPrint.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.Size = New System.Drawing.Size(23, 20)
        Me.mnuPrint.Text = "Print"
        Me.mnuPrint.Visible = False
        '
        'DrukToolStripMenuItem1
        '
        Me.DrukToolStripMenuItem1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.DrukToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.DrukToolStripMenuItem1.Name = "DrukToolStripMenuItem1"
        Me.DrukToolStripMenuItem1.Size = New System.Drawing.Size(45, 23)
        Me.DrukToolStripMenuItem1.Text = "Druk"
        Me.DrukToolStripMenuItem1.Visible = False
        '
        'mnuHelp
        '
        Me.mnuHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuHelp.Image = CType(resources.GetObject("mnuHelp.Image"), System.Drawing.Image)
        Me.mnuHelp.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(23, 20)
        Me.mnuHelp.Text = "Help"
        '
        'mnuPomoc
        '
        Me.mnuPomoc.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.SearchToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.mnuPomoc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.mnuPomoc.ForeColor = System.Drawing.Color.Black
        Me.mnuPomoc.Name = "mnuPomoc"
        Me.mnuPomoc.Size = New System.Drawing.Size(53, 23)
        Me.mnuPomoc.Text = "&Pomoc"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ContentsToolStripMenuItem.Text = "&Zawartośc"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.IndexToolStripMenuItem.Text = "&Index"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Image = CType(resources.GetObject("SearchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SearchToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SearchToolStripMenuItem.Text = "&Szukanie"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(171, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.AboutToolStripMenuItem.Text = "&O programie..."
        '
        'mnuWyjście
        '
        Me.mnuWyjście.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.mnuWyjście.ForeColor = System.Drawing.Color.Black
        Me.mnuWyjście.Name = "mnuWyjście"
        Me.mnuWyjście.Size = New System.Drawing.Size(58, 23)
        Me.mnuWyjście.Text = "Wyjście"
        '
        'MenuForm
        '
        Me.MenuForm.AutoSize = False
        Me.MenuForm.BackColor = System.Drawing.Color.White
        Me.MenuForm.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MenuForm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.imgDruk, Me.mnuDruk, Me.imgPDF, Me.mnuKopia, Me.mnuObraz, Me.imgLupa, Me.mnuKontynuacja, Me.mnuInterpretuj, Me.mnuNastepny, Me.mnuKolejne, Me.mnuCiagnij, Me.mnuLosuj, Me.mnuAnaliza, Me.mnuWykresl, Me.mnuPrzed, Me.mnuPo, Me.mnuOdtwórz, Me.mnuExcel, Me.mnuNowaBaza, Me.mnuZapisz, Me.mnuUsunBaze, Me.mnuUsunDew, Me.mnuPowrot, Me.mnuNowy, Me.mnuArch, Me.mnuMenu, Me.NewMenu, Me.PrintMenu, Me.ImageMenu, Me.SaveMenu, Me.mnuInterPor})
        Me.MenuForm.Location = New System.Drawing.Point(0, 28)
        Me.MenuForm.Name = "MenuForm"
        Me.MenuForm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuForm.Size = New System.Drawing.Size(994, 27)
        Me.MenuForm.TabIndex = 16
        Me.MenuForm.Text = "MenuForm"
        Me.MenuForm.Visible = False
        '
        'imgDruk
        '
        Me.imgDruk.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.imgDruk.Image = My.Resources.Resources.Drukuj
        Me.imgDruk.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.imgDruk.Name = "imgDruk"
        Me.imgDruk.Size = New System.Drawing.Size(23, 20)
        '
        'mnuDruk
        '
        Me.mnuDruk.Name = "mnuDruk"
        Me.mnuDruk.Size = New System.Drawing.Size(44, 23)
        Me.mnuDruk.Text = "Druk"
        '
        'imgPDF
        '
        Me.imgPDF.AutoSize = False
        Me.imgPDF.Image = My.Resources.Resources.pdf
        Me.imgPDF.Name = "imgPDF"
        Me.imgPDF.Size = New System.Drawing.Size(28, 23)
        '
        'mnuKopia
        '
        Me.mnuKopia.Name = "mnuKopia"
        Me.mnuKopia.Size = New System.Drawing.Size(49, 23)
        Me.mnuKopia.Text = "Kopia"
        '
        'mnuObraz
        '
        Me.mnuObraz.Name = "mnuObraz"
        Me.mnuObraz.Size = New System.Drawing.Size(50, 23)
        Me.mnuObraz.Text = "Obraz"
        '
        'imgLupa
        '
        Me.imgLupa.Image = My.Resources.Resources.Szukaj
        Me.imgLupa.Name = "imgLupa"
        Me.imgLupa.Size = New System.Drawing.Size(28, 23)
        Me.imgLupa.Visible = False
        '
        'mnuKontynuacja
        '
        Me.mnuKontynuacja.Name = "mnuKontynuacja"
        Me.mnuKontynuacja.Size = New System.Drawing.Size(85, 23)
        Me.mnuKontynuacja.Text = "Kontynuacja"
        Me.mnuKontynuacja.Visible = False
        '
        'mnuInterpretuj
        '
        Me.mnuInterpretuj.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKobieta, Me.mnuMężczyzna})
        Me.mnuInterpretuj.Name = "mnuInterpretuj"
        Me.mnuInterpretuj.Size = New System.Drawing.Size(85, 23)
        Me.mnuInterpretuj.Text = "Interpretacje"
        Me.mnuInterpretuj.Visible = False
        '
        'mnuKobieta
        '
        Me.mnuKobieta.Checked = True
        Me.mnuKobieta.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuKobieta.Name = "mnuKobieta"
        Me.mnuKobieta.Size = New System.Drawing.Size(131, 22)
        Me.mnuKobieta.Text = "kobieta"
        Me.mnuKobieta.Visible = False
        '
        'mnuMężczyzna
        '
        Me.mnuMężczyzna.Name = "mnuMężczyzna"
        Me.mnuMężczyzna.Size = New System.Drawing.Size(131, 22)
        Me.mnuMężczyzna.Text = "mężczyzna"
        Me.mnuMężczyzna.Visible = False
        '
        'mnuNastepny
        '
        Me.mnuNastepny.Name = "mnuNastepny"
        Me.mnuNastepny.Size = New System.Drawing.Size(69, 23)
        Me.mnuNastepny.Text = "Następny"
        Me.mnuNastepny.Visible = False
        '
        'mnuKolejne
        '
        Me.mnuKolejne.Name = "mnuKolejne"
        Me.mnuKolejne.Size = New System.Drawing.Size(58, 23)
        Me.mnuKolejne.Text = "Kolejne"
        Me.mnuKolejne.Visible = False
        '
        'mnuCiagnij
        '
        Me.mnuCiagnij.Name = "mnuCiagnij"
        Me.mnuCiagnij.Size = New System.Drawing.Size(56, 23)
        Me.mnuCiagnij.Text = "Ciągnij"
        Me.mnuCiagnij.Visible = False
        '
        'mnuLosuj
        '
        Me.mnuLosuj.Name = "mnuLosuj"
        Me.mnuLosuj.Size = New System.Drawing.Size(47, 23)
        Me.mnuLosuj.Text = "Losuj"
        Me.mnuLosuj.Visible = False
        '
        'mnuAnaliza
        '
        Me.mnuAnaliza.Name = "mnuAnaliza"
        Me.mnuAnaliza.Size = New System.Drawing.Size(57, 23)
        Me.mnuAnaliza.Text = "Analiza"
        Me.mnuAnaliza.Visible = False
        '
        'mnuWykresl
        '
        Me.mnuWykresl.Name = "mnuWykresl"
        Me.mnuWykresl.Size = New System.Drawing.Size(60, 23)
        Me.mnuWykresl.Text = "Wykreśl"
        Me.mnuWykresl.Visible = False
        '
        'mnuPrzed
        '
        Me.mnuPrzed.Image = CType(resources.GetObject("mnuPrzed.Image"), System.Drawing.Image)
        Me.mnuPrzed.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuPrzed.Name = "mnuPrzed"
        Me.mnuPrzed.Size = New System.Drawing.Size(122, 23)
        Me.mnuPrzed.Text = "Przed przemianą"
        Me.mnuPrzed.Visible = False
        '
        'mnuPo
        '
        Me.mnuPo.Image = CType(resources.GetObject("mnuPo.Image"), System.Drawing.Image)
        Me.mnuPo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuPo.Name = "mnuPo"
        Me.mnuPo.Size = New System.Drawing.Size(110, 23)
        Me.mnuPo.Text = "Po przemianie"
        Me.mnuPo.Visible = False
        '
        'mnuOdtwórz
        '
        Me.mnuOdtwórz.Name = "mnuOdtwórz"
        Me.mnuOdtwórz.Size = New System.Drawing.Size(64, 23)
        Me.mnuOdtwórz.Text = "Odtwórz"
        Me.mnuOdtwórz.Visible = False
        '
        'mnuExcel
        '
        Me.mnuExcel.Enabled = False
        Me.mnuExcel.Name = "mnuExcel"
        Me.mnuExcel.Size = New System.Drawing.Size(45, 23)
        Me.mnuExcel.Text = "Excel"
        Me.mnuExcel.Visible = False
        '
        'mnuNowaBaza
        '
        Me.mnuNowaBaza.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuNowaBaza.Name = "mnuNowaBaza"
        Me.mnuNowaBaza.Size = New System.Drawing.Size(106, 23)
        Me.mnuNowaBaza.Text = "Załóż nową bazę"
        Me.mnuNowaBaza.Visible = False
        '
        'mnuZapisz
        '
        Me.mnuZapisz.Name = "mnuZapisz"
        Me.mnuZapisz.Size = New System.Drawing.Size(52, 23)
        Me.mnuZapisz.Text = "Zapisz"
        '
        'mnuUsunBaze
        '
        Me.mnuUsunBaze.Name = "mnuUsunBaze"
        Me.mnuUsunBaze.Size = New System.Drawing.Size(73, 23)
        Me.mnuUsunBaze.Text = "Usuń bazę"
        Me.mnuUsunBaze.Visible = False
        '
        'mnuUsunDew
        '
        Me.mnuUsunDew.Name = "mnuUsunDew"
        Me.mnuUsunDew.Size = New System.Drawing.Size(103, 23)
        Me.mnuUsunDew.Text = "Usuń Dywinację"
        Me.mnuUsunDew.Visible = False
        '
        'mnuPowrot
        '
        Me.mnuPowrot.Name = "mnuPowrot"
        Me.mnuPowrot.Size = New System.Drawing.Size(57, 23)
        Me.mnuPowrot.Text = "Powrót"
        Me.mnuPowrot.Visible = False
        '
        'mnuNowy
        '
        Me.mnuNowy.Name = "mnuNowy"
        Me.mnuNowy.Size = New System.Drawing.Size(50, 23)
        Me.mnuNowy.Text = "Nowy"
        Me.mnuNowy.Visible = False
        '
        'mnuArch
        '
        Me.mnuArch.Name = "mnuArch"
        Me.mnuArch.Size = New System.Drawing.Size(74, 23)
        Me.mnuArch.Text = "Archiwum"
        Me.mnuArch.Visible = False
        '
        'mnuMenu
        '
        Me.mnuMenu.Name = "mnuMenu"
        Me.mnuMenu.Size = New System.Drawing.Size(50, 23)
        Me.mnuMenu.Text = "Menu"
        '
        'NewMenu
        '
        Me.NewMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewMenu.Image = CType(resources.GetObject("NewMenu.Image"), System.Drawing.Image)
        Me.NewMenu.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewMenu.Name = "NewMenu"
        Me.NewMenu.Size = New System.Drawing.Size(23, 20)
        Me.NewMenu.Text = "New"
        Me.NewMenu.Visible = False
        '
        'PrintMenu
        '
        Me.PrintMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintMenu.Image = CType(resources.GetObject("PrintMenu.Image"), System.Drawing.Image)
        Me.PrintMenu.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintMenu.Name = "PrintMenu"
        Me.PrintMenu.Size = New System.Drawing.Size(23, 20)
        Me.PrintMenu.Text = "Print Preview"
        Me.PrintMenu.Visible = False
        '
        'ImageMenu
        '
        Me.ImageMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ImageMenu.Image = CType(resources.GetObject("ImageMenu.Image"), System.Drawing.Image)
        Me.ImageMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ImageMenu.Name = "ImageMenu"
        Me.ImageMenu.Size = New System.Drawing.Size(23, 20)
        Me.ImageMenu.Text = "ToolStripButton1"
        Me.ImageMenu.Visible = False
        '
        'SaveMenu
        '
        Me.SaveMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveMenu.Image = CType(resources.GetObject("SaveMenu.Image"), System.Drawing.Image)
        Me.SaveMenu.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveMenu.Name = "SaveMenu"
        Me.SaveMenu.Size = New System.Drawing.Size(23, 20)
        Me.SaveMenu.Text = "Save"
        Me.SaveMenu.Visible = False
        '
        'mnuInterPor
        '
        Me.mnuInterPor.Name = "mnuInterPor"
        Me.mnuInterPor.Size = New System.Drawing.Size(103, 23)
        Me.mnuInterPor.Text = "Opis Dróg Życia"
        Me.mnuInterPor.Visible = False
        '
        'ToolStrip
        '
        Me.ToolStrip.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton2, Me.PrintPreviewToolStripButton, Me.ToolStripSeparator2, Me.ToolStripButton3, Me.ToolStripButton5})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 28)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(994, 25)
        Me.ToolStrip.TabIndex = 18
        Me.ToolStrip.Text = "ToolStrip"
        Me.ToolStrip.Visible = False
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "New"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "Open"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Print"
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintPreviewToolStripButton.Image = CType(resources.GetObject("PrintPreviewToolStripButton.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        Me.PrintPreviewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintPreviewToolStripButton.Text = "Print Preview"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Help"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "ToolStripButton1"
        '
        'Timer1
        '
        Me.Timer1.Interval = 4
        '
        'MenuChi
        '
        Me.MenuChi.BackColor = System.Drawing.Color.Transparent
        Me.MenuChi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MenuChi.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton4, Me.ToolStripMenuItem1, Me.ToolStripButton6, Me.ToolStripMenuItem2, Me.ToolStripButton7, Me.ToolStripMenuItem3, Me.ToolStripButton8, Me.ToolStripMenuItem5, Me.mnuObrazChi, Me.mnuTranzyty, Me.mnuRadix, Me.mnuChi, Me.mnuPowrót, Me.ToolStripMenuItem10, Me.ToolStripMenuItem4})
        Me.MenuChi.Location = New System.Drawing.Point(0, 28)
        Me.MenuChi.Name = "MenuChi"
        Me.MenuChi.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuChi.Size = New System.Drawing.Size(994, 27)
        Me.MenuChi.TabIndex = 20
        Me.MenuChi.Text = "Chi"
        Me.MenuChi.Visible = False
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton4.Text = "Open"
        Me.ToolStripButton4.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(85, 23)
        Me.ToolStripMenuItem1.Text = "Interpretacje"
        Me.ToolStripMenuItem1.Visible = False
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton6.Text = "Save"
        Me.ToolStripButton6.Visible = False
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(48, 23)
        Me.ToolStripMenuItem2.Text = "Zapis"
        Me.ToolStripMenuItem2.Visible = False
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton7.Text = "Print"
        Me.ToolStripButton7.Visible = False
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(45, 23)
        Me.ToolStripMenuItem3.Text = "Druk"
        Me.ToolStripMenuItem3.Visible = False
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton8.Text = "Help"
        Me.ToolStripButton8.Visible = False
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripSeparator3, Me.ToolStripMenuItem9})
        Me.ToolStripMenuItem5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.ToolStripMenuItem5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(53, 23)
        Me.ToolStripMenuItem5.Text = "&Pomoc"
        Me.ToolStripMenuItem5.Visible = False
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuItem6.Text = "&Contents"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Image = CType(resources.GetObject("ToolStripMenuItem7.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem7.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuItem7.Text = "&Index"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Image = CType(resources.GetObject("ToolStripMenuItem8.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem8.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuItem8.Text = "&Search"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(164, 6)
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuItem9.Text = "&About ..."
        '
        'mnuObrazChi
        '
        Me.mnuObrazChi.ForeColor = System.Drawing.Color.Black
        Me.mnuObrazChi.Name = "mnuObrazChi"
        Me.mnuObrazChi.Size = New System.Drawing.Size(50, 23)
        Me.mnuObrazChi.Text = "Obraz"
        '
        'mnuTranzyty
        '
        Me.mnuTranzyty.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuTranzyty.ForeColor = System.Drawing.Color.Black
        Me.mnuTranzyty.Name = "mnuTranzyty"
        Me.mnuTranzyty.Size = New System.Drawing.Size(124, 23)
        Me.mnuTranzyty.Text = "Trygram tranzytowy"
        Me.mnuTranzyty.Visible = False
        '
        'mnuRadix
        '
        Me.mnuRadix.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuRadix.ForeColor = System.Drawing.Color.Black
        Me.mnuRadix.Name = "mnuRadix"
        Me.mnuRadix.Size = New System.Drawing.Size(133, 23)
        Me.mnuRadix.Text = "Trygran indywidualny"
        Me.mnuRadix.Visible = False
        '
        'mnuChi
        '
        Me.mnuChi.Name = "mnuChi"
        Me.mnuChi.Size = New System.Drawing.Size(50, 23)
        Me.mnuChi.Text = "Menu"
        '
        'mnuPowrót
        '
        Me.mnuPowrót.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuPowrót.ForeColor = System.Drawing.Color.Black
        Me.mnuPowrót.Name = "mnuPowrót"
        Me.mnuPowrót.Size = New System.Drawing.Size(57, 23)
        Me.mnuPowrót.Text = "Powrót"
        Me.mnuPowrót.Visible = False
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(12, 23)
        Me.ToolStripMenuItem10.Visible = False
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripMenuItem4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(59, 23)
        Me.ToolStripMenuItem4.Text = "Wyjście"
        Me.ToolStripMenuItem4.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 1000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.runy
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Location = New System.Drawing.Point(0, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(990, 609)
        Me.Panel1.TabIndex = 22
        '
        'MenuEzo1
        '
        Me.MenuEzo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.MenuEzo1.BackgroundImage = CType(resources.GetObject("MenuEzo1.BackgroundImage"), System.Drawing.Image)
        Me.MenuEzo1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuEzo1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MenuEzo1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNumer, Me.mnuChinska, Me.mnuIcing, Me.mnuTarot, Me.mnuKarty, Me.mnuRuny, Me.mnuProjekt, Me.mnuArchiwum, Me.mnuEdytor, Me.PomocToolStripMenuItem, Me.mnuUstawienia, Me.mnuExit, Me.mnuSpacje})
        Me.MenuEzo1.Location = New System.Drawing.Point(0, 0)
        Me.MenuEzo1.Name = "MenuEzo1"
        Me.MenuEzo1.Padding = New System.Windows.Forms.Padding(2)
        Me.MenuEzo1.ShowItemToolTips = True
        Me.MenuEzo1.Size = New System.Drawing.Size(994, 28)
        Me.MenuEzo1.Stretch = False
        Me.MenuEzo1.TabIndex = 3
        Me.MenuEzo1.Text = "Ustawienia"
        '
        'mnuNumer
        '
        Me.mnuNumer.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNumInd, Me.mnuBazaNumer, Me.mnuKonwersja, Me.mnuSprawdzSpisy, Me.mnuSpisImion})
        Me.mnuNumer.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuNumer.ForeColor = System.Drawing.Color.Gold
        Me.mnuNumer.Name = "mnuNumer"
        Me.mnuNumer.Size = New System.Drawing.Size(109, 24)
        Me.mnuNumer.Text = "Numerologia"
        '
        'mnuNumInd
        '
        Me.mnuNumInd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuNumInd.Name = "mnuNumInd"
        Me.mnuNumInd.Size = New System.Drawing.Size(424, 24)
        Me.mnuNumInd.Text = "Analiza numerologiczna"
        '
        'mnuBazaNumer
        '
        Me.mnuBazaNumer.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuBazaNumer.Name = "mnuBazaNumer"
        Me.mnuBazaNumer.Size = New System.Drawing.Size(424, 24)
        Me.mnuBazaNumer.Text = "Numerologiczna Baza Osób"
        '
        'mnuKonwersja
        '
        Me.mnuKonwersja.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuKonwersja.Enabled = False
        Me.mnuKonwersja.Name = "mnuKonwersja"
        Me.mnuKonwersja.Size = New System.Drawing.Size(424, 24)
        Me.mnuKonwersja.Text = "Konwersja Bazy Numerologicznej Astrologa 3.7 - 3.8"
        '
        'mnuSprawdzSpisy
        '
        Me.mnuSprawdzSpisy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuSprawdzSpisy.Enabled = False
        Me.mnuSprawdzSpisy.Name = "mnuSprawdzSpisy"
        Me.mnuSprawdzSpisy.Size = New System.Drawing.Size(424, 24)
        Me.mnuSprawdzSpisy.Text = "Sprawdzanie i korekta spisów"
        '
        'mnuSpisImion
        '
        Me.mnuSpisImion.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuSpisImion.Name = "mnuSpisImion"
        Me.mnuSpisImion.Size = New System.Drawing.Size(424, 24)
        Me.mnuSpisImion.Text = "Spis Imion"
        '
        'mnuChinska
        '
        Me.mnuChinska.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuChinska.ForeColor = System.Drawing.Color.Gold
        Me.mnuChinska.Name = "mnuChinska"
        Me.mnuChinska.Size = New System.Drawing.Size(134, 24)
        Me.mnuChinska.Text = "Numerol. chińska"
        '
        'mnuIcing
        '
        Me.mnuIcing.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuZegar, Me.mnuDewZegar, Me.mnuRzuty, Me.mnuKrwawnik})
        Me.mnuIcing.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuIcing.ForeColor = System.Drawing.Color.Gold
        Me.mnuIcing.Name = "mnuIcing"
        Me.mnuIcing.Size = New System.Drawing.Size(63, 24)
        Me.mnuIcing.Text = "Yi JIng"
        '
        'mnuZegar
        '
        Me.mnuZegar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuZegar.Name = "mnuZegar"
        Me.mnuZegar.Size = New System.Drawing.Size(246, 24)
        Me.mnuZegar.Text = "Zegar"
        '
        'mnuDewZegar
        '
        Me.mnuDewZegar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuDewZegar.Enabled = False
        Me.mnuDewZegar.Name = "mnuDewZegar"
        Me.mnuDewZegar.Size = New System.Drawing.Size(246, 24)
        Me.mnuDewZegar.Text = "Dywinacje zegarowe"
        '
        'mnuRzuty
        '
        Me.mnuRzuty.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuRzuty.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDewRzutyKomp, Me.mnuDewRzutyKompIni, Me.mnuDewRzutyWla})
        Me.mnuRzuty.Name = "mnuRzuty"
        Me.mnuRzuty.Size = New System.Drawing.Size(246, 24)
        Me.mnuRzuty.Text = "Rzuty monetami"
        '
        'mnuDewRzutyKomp
        '
        Me.mnuDewRzutyKomp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuDewRzutyKomp.Name = "mnuDewRzutyKomp"
        Me.mnuDewRzutyKomp.Size = New System.Drawing.Size(285, 24)
        Me.mnuDewRzutyKomp.Text = "Rzuty komputerowe"
        '
        'mnuDewRzutyKompIni
        '
        Me.mnuDewRzutyKompIni.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuDewRzutyKompIni.Enabled = False
        Me.mnuDewRzutyKompIni.Name = "mnuDewRzutyKompIni"
        Me.mnuDewRzutyKompIni.Size = New System.Drawing.Size(285, 24)
        Me.mnuDewRzutyKompIni.Text = "Rzuty komputerowe inicjowane"
        '
        'mnuDewRzutyWla
        '
        Me.mnuDewRzutyWla.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuDewRzutyWla.Enabled = False
        Me.mnuDewRzutyWla.Name = "mnuDewRzutyWla"
        Me.mnuDewRzutyWla.Size = New System.Drawing.Size(285, 24)
        Me.mnuDewRzutyWla.Text = "Rzuty tradycyjne"
        '
        'mnuKrwawnik
        '
        Me.mnuKrwawnik.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuKrwawnik.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDewLiczKomp, Me.mnuDewLiczWla})
        Me.mnuKrwawnik.Name = "mnuKrwawnik"
        Me.mnuKrwawnik.Size = New System.Drawing.Size(246, 24)
        Me.mnuKrwawnik.Text = "Liczenie łodyg krwawnika"
        '
        'mnuDewLiczKomp
        '
        Me.mnuDewLiczKomp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuDewLiczKomp.Enabled = False
        Me.mnuDewLiczKomp.Name = "mnuDewLiczKomp"
        Me.mnuDewLiczKomp.Size = New System.Drawing.Size(227, 24)
        Me.mnuDewLiczKomp.Text = "Liczenie komputerowe"
        '
        'mnuDewLiczWla
        '
        Me.mnuDewLiczWla.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuDewLiczWla.Enabled = False
        Me.mnuDewLiczWla.Name = "mnuDewLiczWla"
        Me.mnuDewLiczWla.Size = New System.Drawing.Size(227, 24)
        Me.mnuDewLiczWla.Text = "Liczenie tradycyjne"
        '
        'mnuTarot
        '
        Me.mnuTarot.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuTarot.ForeColor = System.Drawing.Color.Gold
        Me.mnuTarot.Name = "mnuTarot"
        Me.mnuTarot.Size = New System.Drawing.Size(54, 24)
        Me.mnuTarot.Text = "Tarot"
        '
        'mnuKarty
        '
        Me.mnuKarty.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuKarty.ForeColor = System.Drawing.Color.Gold
        Me.mnuKarty.Name = "mnuKarty"
        Me.mnuKarty.Size = New System.Drawing.Size(121, 24)
        Me.mnuKarty.Text = "Karty klasyczne"
        '
        'mnuRuny
        '
        Me.mnuRuny.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuRuny.ForeColor = System.Drawing.Color.Gold
        Me.mnuRuny.Name = "mnuRuny"
        Me.mnuRuny.Size = New System.Drawing.Size(53, 24)
        Me.mnuRuny.Text = "Runy"
        '
        'mnuProjekt
        '
        Me.mnuProjekt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProjektTarot, Me.mnuProjektKarty, Me.mnuProjektRuny})
        Me.mnuProjekt.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuProjekt.ForeColor = System.Drawing.Color.Gold
        Me.mnuProjekt.Name = "mnuProjekt"
        Me.mnuProjekt.Size = New System.Drawing.Size(67, 24)
        Me.mnuProjekt.Text = "Projekt"
        '
        'mnuProjektTarot
        '
        Me.mnuProjektTarot.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuProjektTarot.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProjektTalia, Me.mnuProjektDuze, Me.mnuProjektMale})
        Me.mnuProjektTarot.Name = "mnuProjektTarot"
        Me.mnuProjektTarot.Size = New System.Drawing.Size(178, 24)
        Me.mnuProjektTarot.Text = "Tarot"
        '
        'mnuProjektTalia
        '
        Me.mnuProjektTalia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuProjektTalia.Enabled = False
        Me.mnuProjektTalia.Name = "mnuProjektTalia"
        Me.mnuProjektTalia.Size = New System.Drawing.Size(162, 24)
        Me.mnuProjektTalia.Text = "Talia Tarota"
        '
        'mnuProjektDuze
        '
        Me.mnuProjektDuze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuProjektDuze.Enabled = False
        Me.mnuProjektDuze.Name = "mnuProjektDuze"
        Me.mnuProjektDuze.Size = New System.Drawing.Size(162, 24)
        Me.mnuProjektDuze.Text = "Duże Arkana"
        '
        'mnuProjektMale
        '
        Me.mnuProjektMale.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuProjektMale.Enabled = False
        Me.mnuProjektMale.Name = "mnuProjektMale"
        Me.mnuProjektMale.Size = New System.Drawing.Size(162, 24)
        Me.mnuProjektMale.Text = "Małe Arkana"
        '
        'mnuProjektKarty
        '
        Me.mnuProjektKarty.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuProjektKarty.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProjektTalia24, Me.mnuProjektTalia32, Me.mnuProjektTalia52})
        Me.mnuProjektKarty.Name = "mnuProjektKarty"
        Me.mnuProjektKarty.Size = New System.Drawing.Size(178, 24)
        Me.mnuProjektKarty.Text = "Karty klasyczne"
        '
        'mnuProjektTalia24
        '
        Me.mnuProjektTalia24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuProjektTalia24.Enabled = False
        Me.mnuProjektTalia24.Name = "mnuProjektTalia24"
        Me.mnuProjektTalia24.Size = New System.Drawing.Size(157, 24)
        Me.mnuProjektTalia24.Text = "Talia 24 kart"
        '
        'mnuProjektTalia32
        '
        Me.mnuProjektTalia32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuProjektTalia32.Enabled = False
        Me.mnuProjektTalia32.Name = "mnuProjektTalia32"
        Me.mnuProjektTalia32.Size = New System.Drawing.Size(157, 24)
        Me.mnuProjektTalia32.Text = "Talia 32 kart"
        '
        'mnuProjektTalia52
        '
        Me.mnuProjektTalia52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuProjektTalia52.Enabled = False
        Me.mnuProjektTalia52.Name = "mnuProjektTalia52"
        Me.mnuProjektTalia52.Size = New System.Drawing.Size(157, 24)
        Me.mnuProjektTalia52.Text = "Talia 52 kart"
        '
        'mnuProjektRuny
        '
        Me.mnuProjektRuny.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuProjektRuny.Enabled = False
        Me.mnuProjektRuny.Name = "mnuProjektRuny"
        Me.mnuProjektRuny.Size = New System.Drawing.Size(178, 24)
        Me.mnuProjektRuny.Text = "Runy"
        '
        'mnuArchiwum
        '
        Me.mnuArchiwum.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNumerologia, Me.mnuArch_Icing, Me.mnuArch_Tarot, Me.mnuArch_Karty, Me.mnuArch_Runy, Me.BazaProjektówToolStripMenuItem, Me.ListaToolStripMenuItem, Me.mnuKonwersjaDew, Me.mnuBackupZapis, Me.mnuBackupWczyt, Me.mnuTransferDanych})
        Me.mnuArchiwum.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuArchiwum.ForeColor = System.Drawing.Color.Gold
        Me.mnuArchiwum.Name = "mnuArchiwum"
        Me.mnuArchiwum.Size = New System.Drawing.Size(87, 24)
        Me.mnuArchiwum.Text = "Archiwum"
        '
        'mnuNumerologia
        '
        Me.mnuNumerologia.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuNumerologia.Name = "mnuNumerologia"
        Me.mnuNumerologia.Size = New System.Drawing.Size(425, 24)
        Me.mnuNumerologia.Text = "Numerologia"
        '
        'mnuArch_Icing
        '
        Me.mnuArch_Icing.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuArch_Icing.Name = "mnuArch_Icing"
        Me.mnuArch_Icing.Size = New System.Drawing.Size(425, 24)
        Me.mnuArch_Icing.Text = "Yi Jing"
        '
        'mnuArch_Tarot
        '
        Me.mnuArch_Tarot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuArch_Tarot.Name = "mnuArch_Tarot"
        Me.mnuArch_Tarot.Size = New System.Drawing.Size(425, 24)
        Me.mnuArch_Tarot.Text = "Tarot"
        '
        'mnuArch_Karty
        '
        Me.mnuArch_Karty.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuArch_Karty.Name = "mnuArch_Karty"
        Me.mnuArch_Karty.Size = New System.Drawing.Size(425, 24)
        Me.mnuArch_Karty.Text = "Karty klasyczne"
        '
        'mnuArch_Runy
        '
        Me.mnuArch_Runy.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuArch_Runy.Name = "mnuArch_Runy"
        Me.mnuArch_Runy.Size = New System.Drawing.Size(425, 24)
        Me.mnuArch_Runy.Text = "Runy"
        '
        'BazaProjektówToolStripMenuItem
        '
        Me.BazaProjektówToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BazaProjektówToolStripMenuItem.Enabled = False
        Me.BazaProjektówToolStripMenuItem.Name = "BazaProjektówToolStripMenuItem"
        Me.BazaProjektówToolStripMenuItem.Size = New System.Drawing.Size(425, 24)
        Me.BazaProjektówToolStripMenuItem.Text = "Rozkłady projektowane"
        '
        'ListaToolStripMenuItem
        '
        Me.ListaToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListaToolStripMenuItem.Name = "ListaToolStripMenuItem"
        Me.ListaToolStripMenuItem.Size = New System.Drawing.Size(425, 24)
        Me.ListaToolStripMenuItem.Text = "Lista sporządzonych kopii ekranowych"
        '
        'mnuKonwersjaDew
        '
        Me.mnuKonwersjaDew.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuKonwersjaDew.Enabled = False
        Me.mnuKonwersjaDew.Name = "mnuKonwersjaDew"
        Me.mnuKonwersjaDew.Size = New System.Drawing.Size(425, 24)
        Me.mnuKonwersjaDew.Text = "Konwersja dywinacji"
        '
        'mnuBackupZapis
        '
        Me.mnuBackupZapis.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuBackupZapis.Name = "mnuBackupZapis"
        Me.mnuBackupZapis.Size = New System.Drawing.Size(425, 24)
        Me.mnuBackupZapis.Text = "Archiwizacja danych ezoterycznych"
        '
        'mnuBackupWczyt
        '
        Me.mnuBackupWczyt.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuBackupWczyt.Name = "mnuBackupWczyt"
        Me.mnuBackupWczyt.Size = New System.Drawing.Size(425, 24)
        Me.mnuBackupWczyt.Text = "Wczytanie danych archiwizacyjnych z folderu Backup"
        '
        'mnuTransferDanych
        '
        Me.mnuTransferDanych.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuTransferDanych.Name = "mnuTransferDanych"
        Me.mnuTransferDanych.Size = New System.Drawing.Size(425, 24)
        Me.mnuTransferDanych.Text = "Wczytanie danych z folderu Ezoteryk_Kopia_Danych"
        '
        'mnuEdytor
        '
        Me.mnuEdytor.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuEdytor.ForeColor = System.Drawing.Color.Gold
        Me.mnuEdytor.Name = "mnuEdytor"
        Me.mnuEdytor.Size = New System.Drawing.Size(64, 24)
        Me.mnuEdytor.Text = "Edytor"
        '
        'PomocToolStripMenuItem
        '
        Me.PomocToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInstrukcja, Me.mnuInfo, Me.mnuOdczytPixeli})
        Me.PomocToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.PomocToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.PomocToolStripMenuItem.Name = "PomocToolStripMenuItem"
        Me.PomocToolStripMenuItem.Size = New System.Drawing.Size(66, 24)
        Me.PomocToolStripMenuItem.Text = "Pomoc"
        '
        'mnuInstrukcja
        '
        Me.mnuInstrukcja.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuInstrukcja.Name = "mnuInstrukcja"
        Me.mnuInstrukcja.Size = New System.Drawing.Size(221, 24)
        Me.mnuInstrukcja.Text = "Opis programu"
        '
        'mnuInfo
        '
        Me.mnuInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuInfo.Name = "mnuInfo"
        Me.mnuInfo.Size = New System.Drawing.Size(221, 24)
        Me.mnuInfo.Text = "O Programie"
        '
        'mnuOdczytPixeli
        '
        Me.mnuOdczytPixeli.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuOdczytPixeli.Name = "mnuOdczytPixeli"
        Me.mnuOdczytPixeli.Size = New System.Drawing.Size(221, 24)
        Me.mnuOdczytPixeli.Text = "Odczyt rozdzielczości"
        '
        'mnuUstawienia
        '
        Me.mnuUstawienia.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUstawNasze, Me.mnuWlasne})
        Me.mnuUstawienia.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuUstawienia.ForeColor = System.Drawing.Color.Gold
        Me.mnuUstawienia.Name = "mnuUstawienia"
        Me.mnuUstawienia.Size = New System.Drawing.Size(93, 24)
        Me.mnuUstawienia.Text = "Ustawienia"
        '
        'mnuUstawNasze
        '
        Me.mnuUstawNasze.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuUstawNasze.Name = "mnuUstawNasze"
        Me.mnuUstawNasze.Size = New System.Drawing.Size(166, 24)
        Me.mnuUstawNasze.Text = "Standardowe"
        '
        'mnuWlasne
        '
        Me.mnuWlasne.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuWlasne.Name = "mnuWlasne"
        Me.mnuWlasne.Size = New System.Drawing.Size(166, 24)
        Me.mnuWlasne.Text = "Użytkownika"
        '
        'mnuExit
        '
        Me.mnuExit.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuExit.ForeColor = System.Drawing.Color.Gold
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mnuExit.Size = New System.Drawing.Size(66, 24)
        Me.mnuExit.Text = "Koniec"
        '
        'mnuSpacje
        '
        Me.mnuSpacje.Name = "mnuSpacje"
        Me.mnuSpacje.Size = New System.Drawing.Size(69, 24)
        Me.mnuSpacje.Text = " Spacje"
        '
        'frmEzo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(994, 640)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuForm)
        Me.Controls.Add(Me.MenuEzo2)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuChi)
        Me.Controls.Add(Me.MenuEzo1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmEzo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EZOTERYK 2.0 DEMO"
        Me.MenuEzo2.ResumeLayout(False)
        Me.MenuEzo2.PerformLayout()
        Me.MenuForm.ResumeLayout(False)
        Me.MenuForm.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.MenuChi.ResumeLayout(False)
        Me.MenuChi.PerformLayout()
        Me.MenuEzo1.ResumeLayout(False)
        Me.MenuEzo1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
