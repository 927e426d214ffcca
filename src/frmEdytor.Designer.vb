<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEdytor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEdytor))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.cboIching = New System.Windows.Forms.ComboBox()
        Me.cboNumer = New System.Windows.Forms.ComboBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.fraDruk = New System.Windows.Forms.GroupBox()
        Me.txtDo = New System.Windows.Forms.NumericUpDown()
        Me.txtOd = New System.Windows.Forms.NumericUpDown()
        Me.Anuluj = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.optOdDo = New System.Windows.Forms.RadioButton()
        Me.optCałość = New System.Windows.Forms.RadioButton()
        Me.optKobieta = New System.Windows.Forms.RadioButton()
        Me.optMezczyzna = New System.Windows.Forms.RadioButton()
        Me.mnuEditDeselectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEditCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEditFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditRename = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditEnd = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWidok = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKolorTła = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKolorTekstu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDomyuśłne = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpisy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNumer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIching = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKorekta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNumerologiczne = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIchingowe = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWord = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFilePrinter = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFilePrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStrony = New System.Windows.Forms.ToolStripMenuItem()
        Me.imgFilePrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUstawienia = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUstawStandard = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFilePreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.lblFind = New System.Windows.Forms.Label()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.lblRename = New System.Windows.Forms.Label()
        Me.txtRename = New System.Windows.Forms.TextBox()
        Me.cmdRename = New System.Windows.Forms.Button()
        Me.cmdRenameAll = New System.Windows.Forms.Button()
        Me.cmdFind = New System.Windows.Forms.Button()
        Me.cmdFindAll = New System.Windows.Forms.Button()
        Me.chkFind = New System.Windows.Forms.CheckBox()
        Me.flbKomentarz = New System.Windows.Forms.ListBox()
        Me.fraDruk.SuspendLayout()
        CType(Me.txtDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.SelectedPath = "pplication.StartupPath & ""\opisy"""
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "txt"
        Me.SaveFileDialog1.Filter = "Pliki tekstowe (*.txt)|*.txt"
        Me.SaveFileDialog1.Title = "Zapisz plik opisu"
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'cboIching
        '
        Me.cboIching.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboIching.FormattingEnabled = True
        Me.cboIching.Location = New System.Drawing.Point(18, 26)
        Me.cboIching.Margin = New System.Windows.Forms.Padding(4)
        Me.cboIching.Name = "cboIching"
        Me.cboIching.Size = New System.Drawing.Size(185, 24)
        Me.cboIching.TabIndex = 2
        Me.cboIching.Text = "spis Yi Jing"
        Me.cboIching.Visible = False
        '
        'cboNumer
        '
        Me.cboNumer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNumer.FormattingEnabled = True
        Me.cboNumer.Location = New System.Drawing.Point(18, 26)
        Me.cboNumer.Margin = New System.Windows.Forms.Padding(4)
        Me.cboNumer.Name = "cboNumer"
        Me.cboNumer.Size = New System.Drawing.Size(185, 24)
        Me.cboNumer.TabIndex = 5
        Me.cboNumer.Text = "spis numerologiczny"
        Me.cboNumer.Visible = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(20, 55)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(752, 496)
        Me.RichTextBox1.TabIndex = 8
        Me.RichTextBox1.Text = ""
        '
        'fraDruk
        '
        Me.fraDruk.Controls.Add(Me.txtDo)
        Me.fraDruk.Controls.Add(Me.txtOd)
        Me.fraDruk.Controls.Add(Me.Anuluj)
        Me.fraDruk.Controls.Add(Me.cmdOK)
        Me.fraDruk.Controls.Add(Me.optOdDo)
        Me.fraDruk.Controls.Add(Me.optCałość)
        Me.fraDruk.Location = New System.Drawing.Point(260, 57)
        Me.fraDruk.Margin = New System.Windows.Forms.Padding(4)
        Me.fraDruk.Name = "fraDruk"
        Me.fraDruk.Padding = New System.Windows.Forms.Padding(4)
        Me.fraDruk.Size = New System.Drawing.Size(255, 124)
        Me.fraDruk.TabIndex = 9
        Me.fraDruk.TabStop = False
        Me.fraDruk.Visible = False
        '
        'txtDo
        '
        Me.txtDo.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDo.Location = New System.Drawing.Point(199, 52)
        Me.txtDo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtDo.Name = "txtDo"
        Me.txtDo.Size = New System.Drawing.Size(40, 25)
        Me.txtDo.TabIndex = 7
        Me.txtDo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtOd
        '
        Me.txtOd.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOd.Location = New System.Drawing.Point(108, 51)
        Me.txtOd.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtOd.Name = "txtOd"
        Me.txtOd.Size = New System.Drawing.Size(40, 25)
        Me.txtOd.TabIndex = 6
        Me.txtOd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOd.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Anuluj
        '
        Me.Anuluj.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Anuluj.Location = New System.Drawing.Point(155, 85)
        Me.Anuluj.Margin = New System.Windows.Forms.Padding(4)
        Me.Anuluj.Name = "Anuluj"
        Me.Anuluj.Size = New System.Drawing.Size(84, 28)
        Me.Anuluj.TabIndex = 5
        Me.Anuluj.Text = "Anuluj"
        Me.Anuluj.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdOK.Location = New System.Drawing.Point(21, 85)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(84, 28)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'optOdDo
        '
        Me.optOdDo.AutoSize = True
        Me.optOdDo.Checked = True
        Me.optOdDo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optOdDo.Location = New System.Drawing.Point(21, 53)
        Me.optOdDo.Margin = New System.Windows.Forms.Padding(4)
        Me.optOdDo.Name = "optOdDo"
        Me.optOdDo.Size = New System.Drawing.Size(165, 20)
        Me.optOdDo.TabIndex = 1
        Me.optOdDo.TabStop = True
        Me.optOdDo.Text = "strony od                  do"
        Me.optOdDo.UseVisualStyleBackColor = True
        '
        'optCałość
        '
        Me.optCałość.AutoSize = True
        Me.optCałość.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optCałość.Location = New System.Drawing.Point(21, 25)
        Me.optCałość.Margin = New System.Windows.Forms.Padding(4)
        Me.optCałość.Name = "optCałość"
        Me.optCałość.Size = New System.Drawing.Size(63, 20)
        Me.optCałość.TabIndex = 0
        Me.optCałość.Text = "całość"
        Me.optCałość.UseVisualStyleBackColor = True
        '
        'optKobieta
        '
        Me.optKobieta.AutoSize = True
        Me.optKobieta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optKobieta.Location = New System.Drawing.Point(602, 28)
        Me.optKobieta.Margin = New System.Windows.Forms.Padding(4)
        Me.optKobieta.Name = "optKobieta"
        Me.optKobieta.Size = New System.Drawing.Size(67, 20)
        Me.optKobieta.TabIndex = 11
        Me.optKobieta.Text = "kobieta"
        Me.optKobieta.UseVisualStyleBackColor = True
        '
        'optMezczyzna
        '
        Me.optMezczyzna.AutoSize = True
        Me.optMezczyzna.Checked = True
        Me.optMezczyzna.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optMezczyzna.Location = New System.Drawing.Point(680, 28)
        Me.optMezczyzna.Margin = New System.Windows.Forms.Padding(4)
        Me.optMezczyzna.Name = "optMezczyzna"
        Me.optMezczyzna.Size = New System.Drawing.Size(92, 20)
        Me.optMezczyzna.TabIndex = 12
        Me.optMezczyzna.TabStop = True
        Me.optMezczyzna.Text = "meżczyzna"
        Me.optMezczyzna.UseVisualStyleBackColor = True
        '
        'mnuEditDeselectAll
        '
        Me.mnuEditDeselectAll.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEditUndo, Me.mnuEditRedo, Me.ToolStripMenuItem3, Me.mnuEditCut, Me.mnuEditCopy, Me.mnuEditPaste, Me.mnuEditDelete, Me.ToolStripMenuItem1, Me.mnuFileSelectAll, Me.ToolStripMenuItem2, Me.mnuEditFind, Me.mnuEditRename, Me.mnuEditEnd})
        Me.mnuEditDeselectAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuEditDeselectAll.Name = "mnuEditDeselectAll"
        Me.mnuEditDeselectAll.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuEditDeselectAll.Size = New System.Drawing.Size(55, 20)
        Me.mnuEditDeselectAll.Text = "&Edycja"
        '
        'mnuEditUndo
        '
        Me.mnuEditUndo.Image = My.Resources.Resources.Cofnij
        Me.mnuEditUndo.Name = "mnuEditUndo"
        Me.mnuEditUndo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.mnuEditUndo.Size = New System.Drawing.Size(210, 22)
        Me.mnuEditUndo.Text = "Cofnij"
        '
        'mnuEditRedo
        '
        Me.mnuEditRedo.Image = My.Resources.Resources.Ponów
        Me.mnuEditRedo.Name = "mnuEditRedo"
        Me.mnuEditRedo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.mnuEditRedo.Size = New System.Drawing.Size(210, 22)
        Me.mnuEditRedo.Text = "Ponów"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(207, 6)
        '
        'mnuEditCut
        '
        Me.mnuEditCut.Image = My.Resources.Resources.Wytnij
        Me.mnuEditCut.Name = "mnuEditCut"
        Me.mnuEditCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuEditCut.Size = New System.Drawing.Size(210, 22)
        Me.mnuEditCut.Text = "Wytnij"
        '
        'mnuEditCopy
        '
        Me.mnuEditCopy.Image = My.Resources.Resources.Kopiuj
        Me.mnuEditCopy.Name = "mnuEditCopy"
        Me.mnuEditCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnuEditCopy.Size = New System.Drawing.Size(210, 22)
        Me.mnuEditCopy.Text = "Kopiuj"
        '
        'mnuEditPaste
        '
        Me.mnuEditPaste.Image = My.Resources.Resources.Wklej
        Me.mnuEditPaste.Name = "mnuEditPaste"
        Me.mnuEditPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.mnuEditPaste.Size = New System.Drawing.Size(210, 22)
        Me.mnuEditPaste.Text = "Wklej"
        '
        'mnuEditDelete
        '
        Me.mnuEditDelete.Image = My.Resources.Resources.Usuń
        Me.mnuEditDelete.Name = "mnuEditDelete"
        Me.mnuEditDelete.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.mnuEditDelete.Size = New System.Drawing.Size(210, 22)
        Me.mnuEditDelete.Text = "Usuń"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(207, 6)
        '
        'mnuFileSelectAll
        '
        Me.mnuFileSelectAll.Image = My.Resources.Resources.ZaznaczWszystko
        Me.mnuFileSelectAll.Name = "mnuFileSelectAll"
        Me.mnuFileSelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuFileSelectAll.Size = New System.Drawing.Size(210, 22)
        Me.mnuFileSelectAll.Text = "Zaznacz wszystko"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(207, 6)
        '
        'mnuEditFind
        '
        Me.mnuEditFind.Image = My.Resources.Resources.Szukaj
        Me.mnuEditFind.Name = "mnuEditFind"
        Me.mnuEditFind.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.mnuEditFind.Size = New System.Drawing.Size(210, 22)
        Me.mnuEditFind.Text = "Znajdź"
        '
        'mnuEditRename
        '
        Me.mnuEditRename.Image = My.Resources.Resources.zamień
        Me.mnuEditRename.Name = "mnuEditRename"
        Me.mnuEditRename.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.mnuEditRename.Size = New System.Drawing.Size(210, 22)
        Me.mnuEditRename.Text = "Zamień"
        '
        'mnuEditEnd
        '
        Me.mnuEditEnd.Image = My.Resources.Resources.Wyjdź
        Me.mnuEditEnd.Name = "mnuEditEnd"
        Me.mnuEditEnd.Size = New System.Drawing.Size(210, 22)
        Me.mnuEditEnd.Text = "Zakończ edycję"
        '
        'mnuWidok
        '
        Me.mnuWidok.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFont, Me.ToolStripMenuItem4, Me.mnuKolorTła, Me.mnuKolorTekstu, Me.ToolStripMenuItem5, Me.mnuDomyuśłne})
        Me.mnuWidok.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuWidok.Name = "mnuWidok"
        Me.mnuWidok.Size = New System.Drawing.Size(53, 20)
        Me.mnuWidok.Text = "&Widok"
        '
        'mnuFont
        '
        Me.mnuFont.Image = CType(resources.GetObject("mnuFont.Image"), System.Drawing.Image)
        Me.mnuFont.Name = "mnuFont"
        Me.mnuFont.Size = New System.Drawing.Size(197, 22)
        Me.mnuFont.Text = "Czcionka"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(194, 6)
        '
        'mnuKolorTła
        '
        Me.mnuKolorTła.Image = CType(resources.GetObject("mnuKolorTła.Image"), System.Drawing.Image)
        Me.mnuKolorTła.Name = "mnuKolorTła"
        Me.mnuKolorTła.Size = New System.Drawing.Size(197, 22)
        Me.mnuKolorTła.Text = "Kolor tła"
        '
        'mnuKolorTekstu
        '
        Me.mnuKolorTekstu.Image = CType(resources.GetObject("mnuKolorTekstu.Image"), System.Drawing.Image)
        Me.mnuKolorTekstu.Name = "mnuKolorTekstu"
        Me.mnuKolorTekstu.Size = New System.Drawing.Size(197, 22)
        Me.mnuKolorTekstu.Text = "Kolor tekstu"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(194, 6)
        '
        'mnuDomyuśłne
        '
        Me.mnuDomyuśłne.Image = CType(resources.GetObject("mnuDomyuśłne.Image"), System.Drawing.Image)
        Me.mnuDomyuśłne.Name = "mnuDomyuśłne"
        Me.mnuDomyuśłne.Size = New System.Drawing.Size(197, 22)
        Me.mnuDomyuśłne.Text = "Powrót do domyślnych"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEditDeselectAll, Me.mnuWidok})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileNew, Me.mnuFileOpen, Me.mnuOpisy, Me.ToolStripMenuItem7, Me.mnuFileSave, Me.mnuFileSaveAs, Me.mnuWord, Me.ToolStripMenuItem8, Me.mnuFilePrinter, Me.ToolStripMenuItem6, Me.mnuFileExit})
        Me.mnuFile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(39, 20)
        Me.mnuFile.Text = "&Plik"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.Image = My.Resources.Resources.Nowy
        Me.mnuFileNew.Name = "mnuFileNew"
        Me.mnuFileNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuFileNew.Size = New System.Drawing.Size(189, 22)
        Me.mnuFileNew.Text = "Nowy"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Image = My.Resources.Resources.Otwórz
        Me.mnuFileOpen.Name = "mnuFileOpen"
        Me.mnuFileOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuFileOpen.Size = New System.Drawing.Size(189, 22)
        Me.mnuFileOpen.Text = "Otwórz plik txt"
        '
        'mnuOpisy
        '
        Me.mnuOpisy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNumer, Me.mnuIching, Me.mnuKorekta})
        Me.mnuOpisy.Image = My.Resources.Resources.Opis_źródłowy
        Me.mnuOpisy.Name = "mnuOpisy"
        Me.mnuOpisy.Size = New System.Drawing.Size(189, 22)
        Me.mnuOpisy.Text = "Opisy źródłowe"
        '
        'mnuNumer
        '
        Me.mnuNumer.Name = "mnuNumer"
        Me.mnuNumer.Size = New System.Drawing.Size(164, 22)
        Me.mnuNumer.Text = "Numerologiczne"
        '
        'mnuIching
        '
        Me.mnuIching.Name = "mnuIching"
        Me.mnuIching.Size = New System.Drawing.Size(164, 22)
        Me.mnuIching.Text = "Ichingowe"
        '
        'mnuKorekta
        '
        Me.mnuKorekta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNumerologiczne, Me.mnuIchingowe})
        Me.mnuKorekta.Name = "mnuKorekta"
        Me.mnuKorekta.Size = New System.Drawing.Size(164, 22)
        Me.mnuKorekta.Text = "Korekta opisów"
        '
        'mnuNumerologiczne
        '
        Me.mnuNumerologiczne.Name = "mnuNumerologiczne"
        Me.mnuNumerologiczne.Size = New System.Drawing.Size(175, 22)
        Me.mnuNumerologiczne.Text = "Numerologicznych"
        '
        'mnuIchingowe
        '
        Me.mnuIchingowe.Name = "mnuIchingowe"
        Me.mnuIchingowe.Size = New System.Drawing.Size(175, 22)
        Me.mnuIchingowe.Text = "Ichingowych"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(186, 6)
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Enabled = False
        Me.mnuFileSave.Image = My.Resources.Resources.Zapisz
        Me.mnuFileSave.Name = "mnuFileSave"
        Me.mnuFileSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuFileSave.Size = New System.Drawing.Size(189, 22)
        Me.mnuFileSave.Text = "Zapisz"
        '
        'mnuFileSaveAs
        '
        Me.mnuFileSaveAs.Image = My.Resources.Resources.Zapisz_jako
        Me.mnuFileSaveAs.Name = "mnuFileSaveAs"
        Me.mnuFileSaveAs.Size = New System.Drawing.Size(189, 22)
        Me.mnuFileSaveAs.Text = "Zapisz jako"
        '
        'mnuWord
        '
        Me.mnuWord.Image = CType(resources.GetObject("mnuWord.Image"), System.Drawing.Image)
        Me.mnuWord.Name = "mnuWord"
        Me.mnuWord.Size = New System.Drawing.Size(189, 22)
        Me.mnuWord.Text = "Zapisz do Worda"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(186, 6)
        '
        'mnuFilePrinter
        '
        Me.mnuFilePrinter.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFilePrint, Me.mnuStrony, Me.imgFilePrint, Me.mnuUstawienia, Me.mnuUstawStandard, Me.mnuFilePreview})
        Me.mnuFilePrinter.Image = My.Resources.Resources.Drukuj
        Me.mnuFilePrinter.Name = "mnuFilePrinter"
        Me.mnuFilePrinter.Size = New System.Drawing.Size(189, 22)
        Me.mnuFilePrinter.Text = "Drukuj"
        '
        'mnuFilePrint
        '
        Me.mnuFilePrint.Image = My.Resources.Resources.Drukuj
        Me.mnuFilePrint.Name = "mnuFilePrint"
        Me.mnuFilePrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuFilePrint.Size = New System.Drawing.Size(223, 22)
        Me.mnuFilePrint.Text = "Wybór drukarki"
        '
        'mnuStrony
        '
        Me.mnuStrony.Image = My.Resources.Resources.Wydruk_strony
        Me.mnuStrony.Name = "mnuStrony"
        Me.mnuStrony.Size = New System.Drawing.Size(223, 22)
        Me.mnuStrony.Text = "Wybór stron"
        Me.mnuStrony.Visible = False
        '
        'imgFilePrint
        '
        Me.imgFilePrint.Image = My.Resources.Resources.Druk_domyślny
        Me.imgFilePrint.Name = "imgFilePrint"
        Me.imgFilePrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.imgFilePrint.Size = New System.Drawing.Size(223, 22)
        Me.imgFilePrint.Text = "Drukarka domyślna"
        '
        'mnuUstawienia
        '
        Me.mnuUstawienia.Image = My.Resources.Resources.Otwórz_źródło
        Me.mnuUstawienia.Name = "mnuUstawienia"
        Me.mnuUstawienia.Size = New System.Drawing.Size(223, 22)
        Me.mnuUstawienia.Text = "Ustawienia wydruku"
        '
        'mnuUstawStandard
        '
        Me.mnuUstawStandard.Image = My.Resources.Resources.Otwórz_źródło
        Me.mnuUstawStandard.Name = "mnuUstawStandard"
        Me.mnuUstawStandard.Size = New System.Drawing.Size(223, 22)
        Me.mnuUstawStandard.Text = "Ustawienia standardowe"
        '
        'mnuFilePreview
        '
        Me.mnuFilePreview.Image = My.Resources.Resources.Podgląd
        Me.mnuFilePreview.Name = "mnuFilePreview"
        Me.mnuFilePreview.Size = New System.Drawing.Size(223, 22)
        Me.mnuFilePreview.Text = "Podgląd wydruku"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(186, 6)
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Image = My.Resources.Resources.Wyjdź
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.mnuFileExit.Size = New System.Drawing.Size(189, 22)
        Me.mnuFileExit.Text = "Zamknij"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "txt"
        Me.OpenFileDialog1.Filter = "Pliki tekstowe (*.txt)|*.txt"
        Me.OpenFileDialog1.Title = "Otwórz plik opisu"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'lblFind
        '
        Me.lblFind.AutoSize = True
        Me.lblFind.Location = New System.Drawing.Point(15, 29)
        Me.lblFind.Name = "lblFind"
        Me.lblFind.Size = New System.Drawing.Size(50, 16)
        Me.lblFind.TabIndex = 13
        Me.lblFind.Text = "Znajdź:"
        Me.lblFind.Visible = False
        '
        'txtFind
        '
        Me.txtFind.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtFind.Location = New System.Drawing.Point(63, 27)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(160, 22)
        Me.txtFind.TabIndex = 15
        Me.txtFind.Visible = False
        '
        'lblRename
        '
        Me.lblRename.AutoSize = True
        Me.lblRename.Location = New System.Drawing.Point(227, 30)
        Me.lblRename.Name = "lblRename"
        Me.lblRename.Size = New System.Drawing.Size(72, 16)
        Me.lblRename.TabIndex = 17
        Me.lblRename.Text = "Zamień na:"
        Me.lblRename.Visible = False
        '
        'txtRename
        '
        Me.txtRename.Location = New System.Drawing.Point(302, 27)
        Me.txtRename.Name = "txtRename"
        Me.txtRename.Size = New System.Drawing.Size(160, 22)
        Me.txtRename.TabIndex = 18
        Me.txtRename.Visible = False
        '
        'cmdRename
        '
        Me.cmdRename.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdRename.Location = New System.Drawing.Point(586, 26)
        Me.cmdRename.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdRename.Name = "cmdRename"
        Me.cmdRename.Size = New System.Drawing.Size(61, 23)
        Me.cmdRename.TabIndex = 19
        Me.cmdRename.Text = "Zamień"
        Me.cmdRename.UseVisualStyleBackColor = True
        Me.cmdRename.Visible = False
        '
        'cmdRenameAll
        '
        Me.cmdRenameAll.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdRenameAll.Location = New System.Drawing.Point(652, 26)
        Me.cmdRenameAll.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdRenameAll.Name = "cmdRenameAll"
        Me.cmdRenameAll.Size = New System.Drawing.Size(118, 23)
        Me.cmdRenameAll.TabIndex = 20
        Me.cmdRenameAll.Text = "Zamień wszystko"
        Me.cmdRenameAll.UseVisualStyleBackColor = True
        Me.cmdRenameAll.Visible = False
        '
        'cmdFind
        '
        Me.cmdFind.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdFind.Location = New System.Drawing.Point(469, 26)
        Me.cmdFind.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(112, 23)
        Me.cmdFind.TabIndex = 21
        Me.cmdFind.Text = "Znajdź następny"
        Me.cmdFind.UseVisualStyleBackColor = True
        Me.cmdFind.Visible = False
        '
        'cmdFindAll
        '
        Me.cmdFindAll.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdFindAll.Location = New System.Drawing.Point(652, 26)
        Me.cmdFindAll.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdFindAll.Name = "cmdFindAll"
        Me.cmdFindAll.Size = New System.Drawing.Size(118, 23)
        Me.cmdFindAll.TabIndex = 22
        Me.cmdFindAll.Text = "Znajdź wszystko"
        Me.cmdFindAll.UseVisualStyleBackColor = True
        Me.cmdFindAll.Visible = False
        '
        'chkFind
        '
        Me.chkFind.AutoSize = True
        Me.chkFind.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkFind.Location = New System.Drawing.Point(230, 28)
        Me.chkFind.Name = "chkFind"
        Me.chkFind.Size = New System.Drawing.Size(143, 20)
        Me.chkFind.TabIndex = 23
        Me.chkFind.Text = "Ignoruj wielkośc liter"
        Me.chkFind.UseVisualStyleBackColor = True
        Me.chkFind.Visible = False
        '
        'flbKomentarz
        '
        Me.flbKomentarz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.flbKomentarz.FormattingEnabled = True
        Me.flbKomentarz.ItemHeight = 16
        Me.flbKomentarz.Items.AddRange(New Object() {".bmp"})
        Me.flbKomentarz.Location = New System.Drawing.Point(540, 28)
        Me.flbKomentarz.Margin = New System.Windows.Forms.Padding(4)
        Me.flbKomentarz.Name = "flbKomentarz"
        Me.flbKomentarz.Size = New System.Drawing.Size(230, 20)
        Me.flbKomentarz.TabIndex = 1
        Me.flbKomentarz.Visible = False
        '
        'frmEdytor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.fraDruk)
        Me.Controls.Add(Me.chkFind)
        Me.Controls.Add(Me.txtRename)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.cboIching)
        Me.Controls.Add(Me.lblRename)
        Me.Controls.Add(Me.lblFind)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.cmdRename)
        Me.Controls.Add(Me.cmdFindAll)
        Me.Controls.Add(Me.cmdRenameAll)
        Me.Controls.Add(Me.optMezczyzna)
        Me.Controls.Add(Me.flbKomentarz)
        Me.Controls.Add(Me.optKobieta)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.cboNumer)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmEdytor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EZOTERYK 2.0 DEMO      E D Y T O R"
        Me.fraDruk.ResumeLayout(False)
        Me.fraDruk.PerformLayout()
        CType(Me.txtDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents cboIching As System.Windows.Forms.ComboBox
    Friend WithEvents cboNumer As System.Windows.Forms.ComboBox
    Friend WithEvents fraDruk As System.Windows.Forms.GroupBox
    Friend WithEvents optOdDo As System.Windows.Forms.RadioButton
    Friend WithEvents optCałość As System.Windows.Forms.RadioButton
    Friend WithEvents optKobieta As System.Windows.Forms.RadioButton
    Friend WithEvents optMezczyzna As System.Windows.Forms.RadioButton
    Friend WithEvents Anuluj As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents mnuEditDeselectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEditCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEditCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEditPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEditFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWidok As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents mnuEditDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFilePrinter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpisy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNumer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIching As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKorekta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNumerologiczne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIchingowe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents mnuFilePrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imgFilePrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFilePreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUstawienia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEditUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEditRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDomyuśłne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKolorTła As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKolorTekstu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEditRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblFind As System.Windows.Forms.Label
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents lblRename As System.Windows.Forms.Label
    Friend WithEvents txtRename As System.Windows.Forms.TextBox
    Friend WithEvents cmdRename As System.Windows.Forms.Button
    Friend WithEvents cmdRenameAll As System.Windows.Forms.Button
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents cmdFindAll As System.Windows.Forms.Button
    Friend WithEvents chkFind As System.Windows.Forms.CheckBox
    Friend WithEvents mnuEditEnd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStrony As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtDo As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtOd As System.Windows.Forms.NumericUpDown
    Friend WithEvents flbKomentarz As System.Windows.Forms.ListBox
    Friend WithEvents mnuUstawStandard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWord As System.Windows.Forms.ToolStripMenuItem
End Class
