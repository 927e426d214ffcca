' Menu handlers of the main MDI form open the other windows of the program: the card catalogue,
' the archives, the spread editor, settings and backups. Each handler first sets shared state such
' as horoskop, talia, wyrazik or trybOdczyt, then hides this form and its menu, shows the child
' and shows this form again. horoskop also decides which archive the back-menu handler opens, and
' forma picks which archive grid the spreadsheet export reads. The remaining handlers report the
' screen resolution, save the Chi chart as an image and confirm closing, with wyraz and wyraz1
' deciding whether the user is asked.
Imports Microsoft.Office.Interop
Partial Public Class frmEzo
    Inherits System.Windows.Forms.Form

    'MENU Katalogi
    Private Sub mnuKarty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKarty.Click
        '.........................................................
        'Wywołanie osobnego okna programu Katalogu 52 kart
        '.........................................................
        horoskop = "karty"
        ' The form and its menu are hidden before frmKarty is shown, and this form is shown again
        ' afterwards, the same order the other window-opening handlers here keep.
        Me.Hide()
        MenuEzo1.Hide()
        frmKarty.Show()
        Me.Show()

    End Sub

    Private Sub mnuArch_Karty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArch_Karty.Click
        '........................................................
        'Wywołanie osobnego okna programu Archiwum Kart
        '........................................................
        wyrazik = "menu"
        ' An empty archive is told of before the form is shown, and frmEzo keeps its menu: a child
        ' window closed in its own Load throws under Mono.
        If PustaBaza("karty") Then Exit Sub
        ' These lines run only after PustaBaza has found records, so when the archive is empty the
        ' menu and this form are never hidden.
        MenuEzo1.Hide()
        Me.Hide()
        ' The gray menu background is set just before an archive opens, as in the other archive
        ' handlers here.
        MenuForm.BackColor = Color.FromArgb(209, 211, 212)
        frmArch_Karty.Show()
        Me.Show()
    End Sub

    ' v.1.6 MENU COFNIJ
    Private Sub mnuArch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArch.Click
        ' The reading's archive empty, its message is given as by the Archiwum menu's items, and
        ' the reading stays on screen with its menu.
        If PustaBaza(horoskop) Then Exit Sub
        ' Everything from here on runs only when the current reading's archive has records. The
        ' menu item is hidden first so it cannot be clicked again while an archive is on screen.
        mnuArch.Visible = False
        wyrazik = "menu"
        ' A visible frm1 is hidden and aktywna is cleared, so the reading window does not stay
        ' over the archive.
        If frm1.Visible = True Then
            frm1.Hide()
            aktywna = False
        End If
        MenuEzo1.Hide()
        Me.Hide()
        ' The menu is rebuilt before MenuForm is made visible, and whichever branch below follows
        ' then adjusts it.
        Call menuRuny()
        MenuForm.BackColor = Color.FromArgb(209, 211, 212)
        MenuForm.Visible = True
        ' Each branch takes both the reading value and its editor value ("tarot" and
        ' "projekttarot"), so an archive opened from the spread editor is the one for its own
        ' deck.
        If horoskop = "tarot" Or horoskop = "projekttarot" Then     ' v.1.3
            Call powrotTarot()
            ' The reading's hidden frmTarot is closed too, so that Tarot from the menu begins anew.
            frmTarot.Close()
            ' The Tarot and Runes archives are made MDI children of this form before Show. The
            ' Karty branch shows its archive without setting MdiParent.
            frmArch_Tarot.MdiParent = Me
            frmArch_Tarot.Show()
            Me.Show()
        ElseIf horoskop = "karty" Or horoskop = "projektkarty" Then
            Call powrotKarty()
            frmArch_Karty.Show()
            Me.Show()
        ElseIf horoskop = "runy" Or horoskop = "projektruny" Then
            Call powrotRuny()
            ' For runes the menu is first reset by powrotRuny and then set by menuIcing, and only
            ' after that are Wykresl and Zapisz hidden, so they stay hidden whatever those calls
            ' left visible.
            Call menuIcing() ' v.1.3
            mnuWykresl.Visible = False ' v.1.8
            mnuZapisz.Visible = False ' v.1.8
            frmArch_Runy.MdiParent = Me
            frmArch_Runy.Show()
            Me.Show()
        ElseIf horoskop = "icing" Then
            ' Shown before the analysis is hidden: Mono leaves on screen a child hidden while this
            ' form is hidden (the analysis stayed behind the archive, and Odtwórz left it stale).
            Me.Show() : Call powrotIcing()
            ' An MDI child before it is shown, as in mnuArch_Icing_Click.
            frmArch_YiJing.MdiParent = Me
            frmArch_YiJing.Show()
            ' These items are hidden after the archive is shown, so they stay hidden whatever
            ' powrotIcing or the archive's own display left visible.
            mnuZapisz.Visible = False
            mnuWykresl.Visible = False
            mnuAnaliza.Visible = False
            mnuPo.Visible = False
            mnuPrzed.Visible = False
            Me.Show()
        End If
    End Sub

    'START PROGRAMU MENU 
    Private Sub frmEzo_MenuStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MenuStart
    End Sub

    'MENU REDAKTOR
    Private Sub mnuProjektTalia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProjektTalia.Click
        '.........................................................
        'Wywołanie osobnego okna programu Redaktor Rozkładu Kart
        'dla całej talii 78 kart
        '.........................................................
        trybOdczyt = False ' v.1.5
        Me.Hide()
        MenuEzo1.Hide()
        ' horoskop, talia and lt are set before frmProjekt is shown and read nothing from the old
        ' values, so each editor entry starts with its own deck settings. Here lt receives 78.
        horoskop = "projekttarot"
        talia = "cała"
        lt = 78
        frmProjekt.MdiParent = Me
        frmProjekt.Show()
        Me.Show()
    End Sub

    Private Sub mnuProjektDuze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProjektDuze.Click
        '.........................................................
        'Wywołanie osobnego okna programu Redaktor Rozkładu Kart
        'dla dużych arkan 22 kart
        '.........................................................
        trybOdczyt = False ' v.1.5
        Me.Hide()
        MenuEzo1.Hide()
        horoskop = "projekttarot"
        talia = "duże"
        ' Same sequence as the full deck, with talia "duże" and lt 22.
        lt = 22
        frmProjekt.MdiParent = Me
        frmProjekt.Show()
        Me.Show()
    End Sub

    Private Sub mnuProjektMale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProjektMale.Click
        '.........................................................
        'Wywołanie osobnego okna programu Redaktor Rozkładu Kart
        'dla małych arkan 56 kart
        '.........................................................
        trybOdczyt = False ' v.1.5
        Me.Hide()
        MenuEzo1.Hide()
        horoskop = "projekttarot"
        talia = "małe"
        ' Same sequence as the full deck, with talia "małe" and lt 56.
        lt = 56
        frmProjekt.MdiParent = Me
        frmProjekt.Show()
        Me.Show()
    End Sub

    Private Sub mnuProjektRuny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProjektRuny.Click
        '.........................................................
        'Wywołanie osobnego okna programu Redaktor Rozkładu Run
        'dla 24 run
        '.........................................................
        trybOdczyt = False ' v.1.5
        Me.Hide()
        MenuEzo1.Hide()
        horoskop = "projektruny"
        ' Runes have no deck variant, so talia is cleared instead of being named. horoskop
        ' "projektruny" sends a later back-menu click to the Runes archive.
        talia = vbNullString
        lt = 24
        frmProjekt.MdiParent = Me
        frmProjekt.Show()
        Me.Show()
    End Sub

    Private Sub mnuTalia24Kart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProjektTalia24.Click
        '.........................................................
        'Wywołanie osobnego okna programu Redaktor Rozkładu Kart
        'dla 24 kart
        '.........................................................
        trybOdczyt = False ' v.1.5
        Me.Hide()
        MenuEzo1.Hide()
        horoskop = "projektkarty"
        ' The classic-deck editors all use horoskop "projektkarty". They differ only in talia and
        ' lt, which carry the same number here (24, 32 or 52).
        talia = "24"
        lt = 24
        frmProjekt.MdiParent = Me
        frmProjekt.Show()
        Me.Show()
    End Sub

    Private Sub mnuProjektTalia32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProjektTalia32.Click
        '.........................................................
        'Wywołanie osobnego okna programu Redaktor Rozkładu Kart
        'dla 32 kart
        '.........................................................
        trybOdczyt = False ' v.1.5
        Me.Hide()
        MenuEzo1.Hide()
        horoskop = "projektkarty"
        talia = "32"
        lt = 32
        frmProjekt.MdiParent = Me
        frmProjekt.Show()
        Me.Show()
    End Sub

    Private Sub mnuProjektTalia52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProjektTalia52.Click
        '.........................................................
        'Wywołanie osobnego okna programu Redaktor Rozkładu Kart
        'dla standardowej talii 52 kart
        '.........................................................
        trybOdczyt = False ' v.1.5
        Me.Hide()
        MenuEzo1.Hide()
        horoskop = "projektkarty"
        talia = "52"
        lt = 52
        frmProjekt.MdiParent = Me
        frmProjekt.Show()
        Me.Show()
    End Sub

    'MENU ARCHIWUM - OPCJA BAZA PROJEKTÓW
    Private Sub BazaProjektówToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BazaProjektówToolStripMenuItem.Click
        ' Unlike the Karty archive and back-menu handlers, this one does not call PustaBaza before
        ' hiding the menu. It shows the project archive as an MDI child.
        wyrazik = "menu"
        MenuEzo1.Hide()
        Me.Hide()
        MenuForm.BackColor = Color.FromArgb(209, 211, 212)
        frmArch_Projekt.MdiParent = Me
        frmArch_Projekt.Show()
        Me.Show()
    End Sub

    'MENU POMOC
    Private Sub mnuOdczytPixeli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOdczytPixeli.Click
        Dim Yobciec, Xobciec As Integer
        Dim SkalaY, SkalaX As String
        ' odczytajSkale must run first, because every value shown below (sclX, sclY, TruepixX,
        ' TruepixY, pixX, pixY) is read right after it.
        Call odczytajSkale()
        ' Both scales have to equal 1 for the short message. If either differs, the long message
        ' is shown, and its scale line uses sclX only.
        If sclX = 1 And sclY = 1 Then
            MsgBox("Rozdzielczość pionowa ekranu: " & TruepixY.ToString & " pixeli" & ControlChars.NewLine &
                      "Rozdzielczość pozioma ekranu: " & TruepixX.ToString & " pixeli" & ControlChars.NewLine &
                      "Skala " & (100 * sclX).ToString & " %",
                      MsgBoxStyle.Information, "Aktualna rozdzielczość ekranu dla ustawionej skali tekstu")
        Else
            ' ZNIEKSZTAŁCENIA ZNACZNE
            Yobciec = CInt(TruepixY / 10)
            ' The suggested vertical scale is the true height divided by 10 and rounded down to a
            ' multiple of 25. For example, 2160 gives 216, then Int(8.64) = 8, so 200 and "do 200
            ' %". 1080 gives 108, then 4, so 100, which is not above 100 and shows "100 %".
            Yobciec = CInt(TruepixY / 10)
            Yobciec = Int(Yobciec / 25)
            Yobciec = 25 * Yobciec
            If Yobciec > 100 Then
                SkalaY = "do " & Yobciec.ToString & " %"
            Else
                SkalaY = "100 %"
            End If
            ' Horizontal works the same way with a divisor of 12.8. For example, 3840 / 12.8 =
            ' 300, giving "do 300 %", and 1920 / 12.8 = 150, then Int(6) = 6, giving "do 150 %".
            Xobciec = CInt(TruepixX / 12.8)
            Xobciec = Int(Xobciec / 25)
            Xobciec = 25 * Xobciec
            If Xobciec > 100 Then
                SkalaX = "do " & Xobciec.ToString & " %"
            Else
                SkalaX = "100 %"
            End If
            ' The DPI figure is 96 times sclX rounded by CInt. For example, sclX 1.25 gives 120
            ' DPI, and sclX 1.5 gives 144.
            MsgBox("Prawdziwa rozdzielczość pionowa ekranu: " & TruepixY.ToString & " pixeli" & ControlChars.NewLine &
                   "Prawdziwa rozdzielczość pozioma ekranu: " & TruepixX.ToString & " pixeli" & ControlChars.NewLine &
                   "Skala " & (100 * sclX).ToString & " %    " & CInt(96 * sclX).ToString & " DPI" & ControlChars.NewLine &
                   "Rozdzielczość pionowa odczytywana dla obecnej skali " & pixY.ToString & " pixeli" & ControlChars.NewLine &
                   "Rozdzielczość pozioma odczytywana dla obecnej skali " & pixX.ToString & " pixeli" & ControlChars.NewLine &
                   "Sugerowana skala dla orientacji pionowej: " & SkalaY & ControlChars.NewLine &
                   "Sugerowana skala dla orientacji poziomej: " & SkalaX,
                   MsgBoxStyle.Information, "Aktualna rozdzielczość ekranu dla ustawionej skali i skala sugerowana")
        End If
    End Sub

    Private Sub mnuObrazChi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuObrazChi.Click
        ' The image is taken once, before either branch, so both paths save the same picture, and
        ' it is disposed at the end.
        Dim bmp As Bitmap = GetDecoratedFormImage()
        kopiaakt = 0
        pdf = False
        ' With zapisPDF set, no dialog is shown. sciezkaPDF must leave the target path in
        ' sciezynka, because the PNG is saved there straight after the call.
        If zapisPDF = True Then
            'jakiś inny folder jeśli zapisz PDF
            Call sciezkaPDF()
            bmp.Save(sciezynka, System.Drawing.Imaging.ImageFormat.Png)
            MsgBox("Obraz zapisano w pliku " & sciezynka, MsgBoxStyle.Information, "Zapis obrazu")
        Else
            ' The Chi folder under the program directory is only the dialog's starting folder. The
            ' user may save anywhere.
            sciezynka = Application.StartupPath & "/Obrazy/Chi"
            frm1.SaveFileDialog1.Filter = "mapa bitowa (*.png)|*.png|(*.bmp)|*.bmp"
            frm1.SaveFileDialog1.InitialDirectory = sciezynka
            frm1.SaveFileDialog1.FileName = "Obraz Chi 9 Gwiazd"
            If frm1.SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The format comes from the last three characters of the chosen name. Only an
                ' exact lower-case "png" gives PNG, and every other name, including one ending in
                ' "PNG", is written as BMP. A cancelled dialog saves nothing.
                If Microsoft.VisualBasic.Right(frm1.SaveFileDialog1.FileName, 3) = "png" Then
                    bmp.Save(frm1.SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Png)
                Else
                    bmp.Save(frm1.SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
                End If
            End If
        End If
        ' The bitmap is disposed on all three outcomes: PDF path, dialog saved, and dialog
        ' cancelled.
        bmp.Dispose()
    End Sub

    'MENU KONIEC
    Private Sub frmEzo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' When wyraz1 is "close", nothing more is done here. Otherwise a disabled menu ends the
        ' application outright, and an enabled one calls koniec unless wyraz is "stylXP" or
        ' "formularz". wyraz "meta" is skipped by the closing prompt but still reaches koniec
        ' here.
        If wyraz1 <> "close" Then
            If Not (MenuEzo1.Enabled) Then
                Application.Exit()
            Else
                If wyraz <> "stylXP" And wyraz <> "formularz" Then
                    Call koniec()
                End If
            End If
        End If
    End Sub

    Private Sub frmEzo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The question is asked only when none of the four skip values is set, the menu is enabled
        ' and wyraz1 is not "błąd".
        If wyraz1 <> "close" And wyraz <> "meta" And wyraz <> "formularz" And wyraz <> "stylXP" Then
            If MenuEzo1.Enabled = True And wyraz1 <> "błąd" Then
                If MsgBox("Czy na pewno chcesz zamknąć program ?" & ControlChars.NewLine &
                           "W celu zamknięcia programu używaj opcji menu Koniec",
                          CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Zamknięcie programu Ezoteryk") = MsgBoxResult.No Then
                    ' Cancelling here stops the close, so FormClosed, and with it koniec or
                    ' Application.Exit, does not run.
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    'Zapis archiwum do Excela
    Private Sub mnuExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExcel.Click
        Dim KatProg, KatOsoby, TytulXls As String
        Dim TabTyt(14) As String
        Dim TabRecord(,) As String, TabX, TabY As Integer
        Dim xlapp, xlBook, xlStt As Object, xlObszar As Excel.Range
        ' The wait cursor is set before Try, and Finally restores the default one however the
        ' export ends.
        Cursor = Cursors.WaitCursor
        Try
        KatProg = Application.StartupPath
        KatProg = Application.StartupPath & "\Archiwum\"
        KatOsoby = Application.StartupPath & "\Osoby\"
        ' Excel is created by late binding through its ProgID, so xlapp, xlBook and xlStt are
        ' plain Object and their members are resolved at run time.
        xlapp = CreateObject("Excel.Application")
        xlBook = xlapp.Workbooks.Add()
        xlStt = xlBook.Worksheets(1)
        ' The bold header spans as many columns as the export below writes: five (A–E) for Karty
        ' and Runy, six (A–F) for Tarot, YiJing and Projekt, and fifteen (A–O) for Numer.
        If forma = "Arch_Karty" Or forma = "Arch_Runy" Then
            xlStt.Range("A1:E1").Font.Bold = True
        ElseIf forma = "Arch_Tarot" Or forma = "Arch_YiJing" Or forma = "Arch_Projekt" Then
            xlStt.Range("A1:F1").Font.Bold = True
        ElseIf forma = "Arch_Numer" Then ' v.1.5
            xlStt.Range("A1:O1").Font.Bold = True
        End If
        ' The target range starts as the single cell A1 and is widened by Resize once the real row
        ' and column counts are known.
        xlObszar = xlStt.Range("A1", System.Reflection.Missing.Value)
        ' CShort(True) is -1, so the column bound is 5 plus one for the six-column archives and
        ' plus ten for Numer: 5, 6 or 15. The array gets one row and one column more than the
        ' loops fill.
        ReDim TabRecord(LastRecord + 1, 5 - CShort(forma = "Arch_Tarot" Or forma = "Arch_YiJing" Or forma = "Arch_Projekt") - 10 * CShort(forma = "Arch_Numer"))
        ' Numer and Projekt write their own first three titles below, so the shared lp, pytanie
        ' and data titles go only to the other archives.
        If forma <> "Arch_Numer" And forma <> "Arch_Projekt" Then
            TabTyt(0) = "lp"
            TabTyt(1) = "pytanie"
            TabTyt(2) = "data"
        End If
        If forma = "Arch_Karty" Then
            TabTyt(3) = "układ kart"
            TabTyt(4) = "wybór kart"
        ElseIf forma = "Arch_Runy" Then
            TabTyt(3) = "układ run"
            TabTyt(4) = "wybór run"
        ElseIf forma = "Arch_Tarot" Then
            TabTyt(3) = "rozkład kart"
            TabTyt(4) = "układ kart"
            TabTyt(5) = "wybór kart"
        ElseIf forma = "Arch_YiJing" Then
            TabTyt(3) = "typ dywinacji"
            TabTyt(4) = "heksagram przed przemianą"
            TabTyt(5) = "heksagram po przemianie"
        ElseIf forma = "Arch_Numer" Then
            TabTyt(0) = "lp"
            TabTyt(1) = "Płeć"
            TabTyt(2) = "Nazwisko używane"
            TabTyt(3) = "Pierwsze Imię"
            TabTyt(4) = "Drugie Imię"
            TabTyt(5) = "Nazwisko rodowe / Pseudonim"
            TabTyt(6) = "Data urodzenia"
            TabTyt(7) = "Obecny Podpis"
            TabTyt(8) = "Droga Życia"
            TabTyt(9) = "Liczba Duszy"
            TabTyt(10) = "Liczba Realizacji"
            TabTyt(11) = "Cele Ekspresji"
            TabTyt(12) = "Liczba Mocy"
            TabTyt(13) = "Obecny Podpis"
            TabTyt(14) = "Przeznaczenie"
        ElseIf forma = "Arch_Projekt" Then
            TabTyt(0) = "lp"
            TabTyt(1) = "data projektu"
            TabTyt(2) = "układ kart/run"
            TabTyt(3) = "ilość kart/run"
            TabTyt(4) = "rozmiar kart/run"
            TabTyt(5) = "sygnifikator"
        End If
        ' Row 0 takes the titles, and rows 1 to LastRecord take grid rows 0 to LastRecord-1. The
        ' inner bound is the same expression minus one: 4, 5 or 14.
        For TabX = 0 To LastRecord
            For TabY = 0 To 4 - CShort(forma = "Arch_Tarot" Or forma = "Arch_YiJing" Or forma = "Arch_Projekt") - 10 * CShort(forma = "Arch_Numer")
                If TabX = 0 Then
                    TytulXls = TabTyt(TabY)
                Else
                    If forma = "Arch_Karty" Then
                        ' Every cell is turned into text with Value.ToString, so the sheet
                        ' receives strings, including for dates and numbers.
                        TytulXls = frmArch_Karty.dgvArchiwum.Rows(TabX - 1).Cells(TabY).Value.ToString
                    ElseIf forma = "Arch_Runy" Then
                        TytulXls = frmArch_Runy.dgvArchiwum.Rows(TabX - 1).Cells(TabY).Value.ToString
                    ElseIf forma = "Arch_Tarot" Then
                        TytulXls = frmArch_Tarot.dgvArchiwum.Rows(TabX - 1).Cells(TabY).Value.ToString
                    ElseIf forma = "Arch_YiJing" Then
                        TytulXls = frmArch_YiJing.dgvArchiwum.Rows(TabX - 1).Cells(TabY).Value.ToString
                    ElseIf forma = "Arch_Numer" Then
                        TytulXls = frmArch_Numer.dgvArchiwum.Rows(TabX - 1).Cells(TabY).Value.ToString
                    ElseIf forma = "Arch_Projekt" Then
                        TytulXls = frmArch_Projekt.dgvArchiwum.Rows(TabX - 1).Cells(TabY).Value.ToString
                    End If
                End If
                TabRecord(TabX, TabY) = TytulXls
            Next
        Next
        ' After the loops, TabX and TabY sit one past their last values, which are the counts of
        ' rows and columns filled. For example, LastRecord 3 for Karty gives a 4 × 5 range, a
        ' header plus three records. That area takes the array, and the array's extra unfilled row
        ' and column fall outside it.
        xlObszar = xlObszar.Resize(TabX, TabY)
        xlObszar.Value = TabRecord
        ' With alerts off, Excel does not stop SaveAs with its own dialogs.
        xlapp.Displayalerts = False
        If forma = "Arch_Karty" Then
            TytulXls = "Archiwum Kart Klasycznych"
            wyraz0 = "Karty"
        ElseIf forma = "Arch_Runy" Then
            TytulXls = "Archiwum Run"
            wyraz0 = "Runy"
        ElseIf forma = "Arch_Tarot" Then
            TytulXls = "Archiwum Kart Tarota"
            wyraz0 = "Tarot"
        ElseIf forma = "Arch_YiJing" Then
            TytulXls = "Archiwum Dywinacji Yi Jing"
            wyraz0 = "IChing"
        ElseIf forma = "Arch_Numer" Then
            TytulXls = "Spis Danych Numerologicznych"
            ' The Numer file is named from spistemat(0), while every other archive uses a fixed
            ' name.
            wyraz0 = spistemat(0)
        ElseIf forma = "Arch_Projekt" Then
            TytulXls = "Archiwum Rozkładów Projektowanych"
            wyraz0 = "Projekt"
        End If
        ' wyraz0 now holds the full path without extension. The extension is chosen below from
        ' iDruk(23).
        wyraz0 = Application.StartupPath & "\Archiwum_Excel\" & wyraz0
        If MsgBox("Czy na pewno chcesz zapisać " & TytulXls & " w Excelu ?",
                     CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), TytulXls) = MsgBoxResult.Yes Then
            If Not (IO.Directory.Exists(Application.StartupPath & "\Archiwum_Excel")) Then
                My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\Archiwum_Excel")
            End If
            ' iDruk(23) "T" gives .xlsx and "N" gives .ods. When no file of that name exists yet,
            ' the workbook is saved directly.
            If iDruk(23) = "T" And Not (IO.File.Exists(wyraz0 & ".xlsx")) Then
                xlBook.SaveAs(FileName:=wyraz0 & ".xlsx")
            ElseIf iDruk(23) = "N" And Not (IO.File.Exists(wyraz0 & ".ods")) Then
                xlBook.SaveAs(FileName:=wyraz0 & ".ods")
            ElseIf iDruk(23) = "T" Then
                ' An existing file is first copied to the "_old" name and then deleted, so the
                ' earlier export survives once as a backup before SaveAs writes the new one.
                FileCopy(wyraz0 & ".xlsx", wyraz0 & "_old.xlsx")
                Kill(wyraz0 & ".xlsx")
                xlBook.SaveAs(FileName:=wyraz0 & ".xlsx")
            ElseIf iDruk(23) = "N" Then
                FileCopy(wyraz0 & ".ods", wyraz0 & "_old.ods")
                Kill(wyraz0 & ".ods")
                xlBook.SaveAs(FileName:=wyraz0 & ".ods")
            End If
            ' The two message groups differ only in the verb form, "zostało" or "został", to agree
            ' with each archive's title.
            If forma <> "Arch_Numer" Then
                If iDruk(23) = "T" Then
                    MsgBox(TytulXls & " zostało zapisane w Excelu w pliku " & wyraz0 & ".xlsx", MsgBoxStyle.Information, TytulXls)
                Else
                    MsgBox(TytulXls & " zostało zapisane w Excelu w pliku " & wyraz0 & ".ods", MsgBoxStyle.Information, TytulXls)
                End If
            Else
                If iDruk(23) = "T" Then
                    MsgBox(TytulXls & " został zapisany w Excelu w pliku " & wyraz0 & ".xlsx", MsgBoxStyle.Information, TytulXls)
                Else
                    MsgBox(TytulXls & " został zapisany w Excelu w pliku " & wyraz0 & ".ods", MsgBoxStyle.Information, TytulXls)
                End If
            End If
        End If
        Finally
        ' Finally runs whether the user declines, the save succeeds or reading a grid cell throws.
        ' Excel is quit and every reference is dropped, so no hidden Excel instance is left from
        ' this export.
        If xlapp IsNot Nothing Then xlapp.Quit()
        xlObszar = Nothing
        xlStt = Nothing
        xlBook = Nothing
        xlapp = Nothing
        Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub mnuWlasne_Click(sender As Object, e As EventArgs) Handles mnuWlasne.Click
        '..........................................................
        ' Przywrócenie kolorów użytkownika
        '..........................................................
        wyraz = vbNullString
        ' The close handlers skip their prompt or koniec for some wyraz values, so clearing wyraz
        ' here means a later close is not affected by a value left from before.
        Me.Hide()
        MenuEzo1.Hide()
        frmUstawienia.MdiParent = Me
        frmUstawienia.Show()
        Me.Show()
    End Sub

    Private Sub BackupZapis_Click(sender As Object, e As EventArgs) Handles mnuBackupZapis.Click
        '........................................................
        'Wywołanie osobnego okna programu Kopie zapasowe
        '........................................................
        Me.Hide()
        MenuEzo1.Hide()
        ' An MDI child before it is shown, as under Mono one made in its Load leaves a stray window.
        frmBackup.MdiParent = Me
        ' Same hide-show sequence as the other handlers, with the backup window opened as an MDI
        ' child of this form.
        frmBackup.Show()
        Me.Show()
    End Sub

End Class
