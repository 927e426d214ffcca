''' <summary>
''' Projekt (jobs 16-17): frmEzo -> Projekt -> Tarot / Karty klasyczne / Runy open frmProjekt, where
''' the user names a spread, places its cards or runes, gives each its meaning and saves it with
''' Zapisz to Archiwum\Projekt*.dat; Archiwum -> Rozkłady projektowane (frmArch_Projekt) lists them
''' by file, corrects and deletes them. The demo leaves those menu items disabled: the first test
''' shows it, the others run the handlers the full version's items run (as NarzedziaTest does for
''' the conversion), on spreads they design themselves.
''' </summary>
Public Class ProjektTest

    ''' <summary>Errors raised in the program's message loop while a test runs.</summary>
    Private ReadOnly bledy As New List(Of String)

    Private Sub Blad(sender As Object, e As Threading.ThreadExceptionEventArgs)
        bledy.Add(e.Exception.ToString())
    End Sub

    Private kultura As Globalization.CultureInfo

    ''' <summary>
    ''' The archives the tests change and the spread lists read from them, as they were before the
    ''' test: put back after it, so that runs don't pile up spreads (a reading keeps its spread's
    ''' number in 2 characters).
    ''' </summary>
    Private ReadOnly pliki As New Dictionary(Of String, Byte())
    Private listy As Object()

    ''' <summary>
    ''' A name no earlier run has used (the archives keep what other runs saved); a spread's name
    ''' takes at most 24 characters.
    ''' </summary>
    Private Shared Function Nazwa(poczatek As String) As String
        Return poczatek & " " & Now.ToString("HHmmssfff")
    End Function

    ''' <summary>
    ''' Behind the licence check at the main menu, once frmEzo's fade is over. The program runs on
    ''' a Polish system: the VB runtime writes the archives' fixed-length texts in the ANSI code
    ''' page of the current culture (1250 for pl-PL).
    ''' </summary>
    Private Sub Otworz()
        ZaSprawdzeniem.Start()
        AddHandler Application.ThreadException, AddressOf Blad
        kultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pl-PL")
        For Each plik In {"ProjektTarotD.dat", "ProjektTarotT.dat", "ProjektRuny.dat", "ProjektKarty24.dat", "ProjektKarty52.dat", "Runy.dat", "Karty.dat", "Tarot.dat"}
            pliki(plik) = If(IO.File.Exists(Sciezka("Archiwum\" & plik)), IO.File.ReadAllBytes(Sciezka("Archiwum\" & plik)), Nothing)
        Next
        listy = {projektTD, projektTDmax, projektR, projektRmax, projektK24, projektK24max, projektK52, projektK52max}
        Forms.frmEzo.Show()
        Assert.True(Czekaj(Function() Not Forms.frmEzo.Timer1.Enabled AndAlso Forms.frmEzo.MenuEzo1.Enabled, 30))
    End Sub

    ''' <summary>
    ''' Back to the main menu (also after a failed step) and to the archives as they were; no error
    ''' may have been raised.
    ''' </summary>
    Private Sub Zamknij()
        If Application.OpenForms.OfType(Of frmProjekt).Any() Then Krok(Sub() Forms.frmProjekt.cmdZamknij.PerformClick())
        If forma <> "Menu" Then Krok(Sub() Forms.frmEzo.mnuMenu.PerformClick())
        RemoveHandler Application.ThreadException, AddressOf Blad
        Threading.Thread.CurrentThread.CurrentCulture = kultura
        For Each plik In pliki
            If plik.Value Is Nothing Then IO.File.Delete(Sciezka("Archiwum\" & plik.Key)) Else IO.File.WriteAllBytes(Sciezka("Archiwum\" & plik.Key), plik.Value)
        Next
        projektTD = listy(0) : projektTDmax = listy(1) : projektR = listy(2) : projektRmax = listy(3) : projektK24 = listy(4) : projektK24max = listy(5)
        projektK52 = listy(6) : projektK52max = listy(7)
        Assert.Empty(bledy)
    End Sub

    ''' <summary>Runs a step as the user makes it and lets the program's events run after it.</summary>
    Private Shared Function Krok(akcja As Action, Optional odpowiedz As DialogResult = DialogResult.OK) As List(Of String)
        Dim teksty = Komunikaty(akcja, odpowiedz)
        Czekaj(Function() False, 0)
        Return teksty
    End Function

    ''' <summary>The handler a frmEzo menu item runs in the full version (the demo disables the item).</summary>
    Private Shared Sub Menu(handler As String)
        GetType(frmEzo).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.frmEzo, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>The focus leaving a control, as the user tabs out of it.</summary>
    Private Shared Sub Opusc(c As Control)
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Projekt -> (handler): the name typed in, "no significator" for cards, then ile cards or runes
    ''' placed with Wprowadź, moved right by the slider (position n at 100 * n + 18, 18 + gora) and
    ''' given their meanings "(znaczenie) n" with Zaakceptuj. Returns the designer, ready for Zapisz.
    ''' </summary>
    Private Shared Function Projektuj(handler As String, uklad As String, ile As Integer, znaczenie As String, Optional gora As Integer = 0) As frmProjekt
        Assert.Empty(Krok(Sub() Menu(handler)))
        Dim p = Forms.frmProjekt
        Assert.True(p.Visible)
        Assert.Empty(Krok(Sub()
                              p.txtNazwa.Text = uklad
                              Opusc(p.txtNazwa)
                          End Sub))
        If horoskop <> "projektruny" Then Assert.Empty(Krok(Sub() p.cmdNie.PerformClick()))
        For n = 1 To ile
            Dim nr = n
            Assert.Empty(Krok(Sub() p.cmdKarta.PerformClick()))
            Assert.Empty(Krok(Sub()
                                  p.hscPoziom.Value = 100 * nr
                                  p.vscPion.Value = gora
                                  p.txtZnaczenie.Text = znaczenie & " " & nr
                                  p.cmdAkceptuj.PerformClick()
                              End Sub))
        Next
        Return p
    End Function

    ''' <summary>The positions Zapisz stores for Projektuj's ile cards: Left and Top, 3 characters each.</summary>
    Private Shared Function Polozenia(ile As Integer, gora As Integer) As String
        Dim wynik = ""
        For n = 1 To ile
            wynik &= Right("  " & (100 * n + 18), 3) & Right("  " & (18 + gora), 3)
        Next
        Return wynik
    End Function

    ''' <summary>Record nr of an Archiwum\Projekt*.dat file, read with the program's structure.</summary>
    Private Shared Function Rekord(Of T As Structure)(plik As String, nr As Integer) As T
        Dim wynik As ValueType = New T()
        Dim numer = FreeFile()
        FileOpen(numer, Sciezka("Archiwum\" & plik), OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(wynik))
        Try
            FileGet(numer, wynik, nr)
        Finally
            FileClose(numer)
        End Try
        Return CType(wynik, T)
    End Function

    Private Shared Function Rekordy(plik As String, dlugosc As Integer) As Integer
        Return CInt(FileLen(Sciezka("Archiwum\" & plik)) \ dlugosc)
    End Function

    ''' <summary>The meaning of position n in a record's 64-character meaning fields.</summary>
    Private Shared Function Sens(znaczenia As String, n As Integer) As String
        Return Trim(Mid(znaczenia, 64 * n - 63, 64))
    End Function

    <Fact>
    Sub Projekt_i_archiwum_projektow_w_wersji_demo_sa_nieczynne()
        Otworz()
        Try
            Dim ezo = Forms.frmEzo
            Dim okna = Application.OpenForms.Count
            For Each pozycja In {ezo.mnuProjektTalia, ezo.mnuProjektDuze, ezo.mnuProjektMale, ezo.mnuProjektTalia24, ezo.mnuProjektTalia32, ezo.mnuProjektTalia52, ezo.mnuProjektRuny, ezo.BazaProjektówToolStripMenuItem}
                Assert.False(pozycja.Enabled, pozycja.Text)
                Assert.Empty(Krok(Sub() pozycja.PerformClick()))
            Next
            Assert.Equal(okna, Application.OpenForms.Count)
            Assert.Equal("Menu", forma)
        Finally
            Zamknij()
        End Try
    End Sub

    ''' <summary>
    ''' Job 16: a spread of three Major Arcana and a spread of three runes designed and saved; each
    ''' record holds its own positions and meanings, and the spread lists the readings use have
    ''' them. The rune reading answers the user's layouts with the demo's refusal.
    ''' </summary>
    <Fact>
    Sub Projektowanie_rozkladu_tarota_i_run_zapisuje_je_w_archiwum()
        Otworz()
        Try
            Dim tarot = Nazwa("Krzyż")
            Dim przed = Rekordy("ProjektTarotD.dat", 3200)
            Dim p = Projektuj("mnuProjektDuze_Click", tarot, 3, "Przeszłość", 50)
            Assert.Equal({"Zaprojektowany rozkład kart " & tarot & " został zapisany"}, Krok(Sub() p.cmdZapisz.PerformClick()))
            Assert.Equal(przed + 1, Rekordy("ProjektTarotD.dat", 3200))
            Dim t = Rekord(Of ProjektTarotDInfo)("ProjektTarotD.dat", przed + 1)
            Assert.Equal(tarot, Trim(t.ukladkartInfo))
            Assert.Equal(" 3", t.ilekartInfo)
            Assert.Equal("d", t.taliakartInfo)
            Assert.Equal("R", t.sygnifikInfo)
            Assert.Equal(Polozenia(3, 50), Trim(t.kolejnekartyInfo))
            Assert.Equal("Przeszłość 3", Sens(t.znaczeniekartInfo, 3))
            Assert.Equal(tarot, projektTD(przed + 1))
            ' Zapisz clears the designer for the next spread.
            Assert.Equal("", p.txtNazwa.Text)
            Krok(Sub() p.cmdZamknij.PerformClick())

            Dim runy = Nazwa("Trzy drogi")
            przed = Rekordy("ProjektRuny.dat", 3196)
            p = Projektuj("mnuProjektRuny_Click", runy, 3, "Droga")
            Assert.Equal({"Zaprojektowany rozkład run " & runy & " został zapisany"}, Krok(Sub() p.cmdZapisz.PerformClick()))
            Assert.Equal(przed + 1, Rekordy("ProjektRuny.dat", 3196))
            Dim r = Rekord(Of ProjektRunyInfo)("ProjektRuny.dat", przed + 1)
            Assert.Equal(runy, Trim(r.ukladkartInfo))
            Assert.Equal("P", r.sygnifikInfo)
            Assert.Equal(Polozenia(3, 0), Trim(r.kolejnekartyInfo))
            Assert.Equal("Droga 1", Sens(r.znaczeniekartInfo, 1))
            Assert.Equal(runy, projektR(projektRmax))
            ' The next rune spread starts as the first did: no significator question, no Tak or Nie.
            Assert.False(p.cmdTak.Visible)
            Assert.False(p.cmdNie.Visible)
            Assert.StartsWith("Wpisz nazwę układu i wprowadź pierwszą runę", p.lblSygnifikator.Text)
            Krok(Sub() p.cmdZamknij.PerformClick())

            ' Runy: the demo refuses the user's rune layouts.
            Assert.Empty(Krok(Sub() Forms.frmEzo.mnuRuny.PerformClick()))
            Assert.Equal({"W wersji Demo nie można tworzyć własnych rozkładów run"}, Krok(Sub() Forms.frmRuny.cboRozkłady.Text = "Rozkłady run Użytkownika"))
            Assert.Equal("Rozkłady run Ezoteryka", Forms.frmRuny.cboRozkłady.Text)
        Finally
            Zamknij()
        End Try
    End Sub

    ''' <summary>
    ''' A tarot spread of the whole deck takes up to 45 cards: the 33rd is placed and given its
    ''' meaning as the ones before it.
    ''' </summary>
    <Fact>
    Sub Projekt_tarota_przyjmuje_33_karte()
        Otworz()
        Try
            Assert.Empty(Krok(Sub() Menu("mnuProjektTalia_Click")))
            Dim p = Forms.frmProjekt
            Assert.Empty(Krok(Sub()
                                  p.txtNazwa.Text = Nazwa("Gwiazda")
                                  Opusc(p.txtNazwa)
                              End Sub))
            Assert.Empty(Krok(Sub() p.cmdNie.PerformClick()))
            For n = 1 To 33
                Dim nr = n
                Assert.Empty(Krok(Sub() p.cmdKarta.PerformClick()))
                Assert.Empty(Krok(Sub()
                                      p.txtZnaczenie.Text = "Los " & nr
                                      p.cmdAkceptuj.PerformClick()
                                  End Sub))
            Next
            Assert.Equal("33", p.txtIndex.Text)
            Assert.Equal(33, p.numZnaczenie.Value)
            Assert.Equal("Los 33", toolcik(33))
            Assert.Equal("Los 32", toolcik(32))
        Finally
            Zamknij()
        End Try
    End Sub

    ''' <summary>
    ''' A designed spread of 24 classic cards is offered by the card reading (Karty, 24 kart,
    ''' Rozkłady Użytkownika); the demo answers its choice with its own limit.
    ''' </summary>
    <Fact>
    Sub Zaprojektowany_rozklad_24_kart_oferuja_karty_klasyczne()
        Otworz()
        Try
            Dim uklad = Nazwa("Wachlarz")
            Dim p = Projektuj("mnuTalia24Kart_Click", uklad, 3, "Sprawa")
            Assert.Equal({"Zaprojektowany rozkład kart " & uklad & " został zapisany"}, Krok(Sub() p.cmdZapisz.PerformClick()))
            Dim nr = Rekordy("ProjektKarty24.dat", 3200)
            Krok(Sub() p.cmdZamknij.PerformClick())

            Assert.Empty(Krok(Sub() Forms.frmEzo.mnuKarty.PerformClick()))
            Dim k = Forms.frmKarty
            Krok(Sub() k.opt24.Checked = True)
            Dim teksty = Krok(Sub() k.cboRozkład.Text = "Rozkłady Użytkownika z 24 kart")
            Assert.Contains(uklad & " [" & nr & "]", k.cboUkład.Items.Cast(Of String))
            Assert.Equal({"W wersji Demo można wykonać tylko cztery przykładowe rozkłady: Cztery rzędy, Drzewo życia, Podkowa i Wróżba z jednej karty"}, teksty)
        Finally
            Zamknij()
        End Try
    End Sub

    ''' <summary>
    ''' A name already given to a saved spread is refused when the user leaves the name field, also
    ''' after another spread has been saved since.
    ''' </summary>
    <Fact>
    Sub Nazwa_zapisanego_rozkladu_jest_odrzucana()
        Otworz()
        Try
            Dim pierwszy = Nazwa("Krąg")
            Dim p = Projektuj("mnuProjektRuny_Click", pierwszy, 3, "Krąg")
            Krok(Sub() p.cmdZapisz.PerformClick())
            Dim drugi = Nazwa("Gwiazda")
            Krok(Sub()
                     p.txtNazwa.Text = drugi
                     Opusc(p.txtNazwa)
                 End Sub)
            For n = 1 To 3
                Krok(Sub() p.cmdKarta.PerformClick())
                Krok(Sub()
                         p.txtZnaczenie.Text = "Promień"
                         p.cmdAkceptuj.PerformClick()
                     End Sub)
            Next
            Assert.Equal({"Zaprojektowany rozkład run " & drugi & " został zapisany"}, Krok(Sub() p.cmdZapisz.PerformClick()))

            Dim teksty = Krok(Sub()
                                  p.txtNazwa.Text = pierwszy
                                  Opusc(p.txtNazwa)
                              End Sub)
            Assert.Equal({"Nazwa projektowanego rozkładu run już istnieje"}, teksty)
            Assert.Equal("", p.txtNazwa.Text)
        Finally
            Zamknij()
        End Try
    End Sub

    ''' <summary>
    ''' Job 17: Rozkłady projektowane lists designed tarot and rune spreads by file; the tarot one
    ''' is renamed (Korekta, Zapis) and the last rune one deleted from the menu, together with the
    ''' rune reading made with it.
    ''' </summary>
    <Fact>
    Sub Archiwum_projektow_poprawia_i_usuwa_rozklady()
        Otworz()
        Try
            Dim tarot = Nazwa("Podkowa")
            Dim p = Projektuj("mnuProjektDuze_Click", tarot, 3, "Los")
            Krok(Sub() p.cmdZapisz.PerformClick())
            Krok(Sub() p.cmdZamknij.PerformClick())
            Dim zostaje = Nazwa("Korzeń")
            p = Projektuj("mnuProjektRuny_Click", zostaje, 3, "Korzeń")
            Krok(Sub() p.cmdZapisz.PerformClick())
            Dim runy = Nazwa("Drzewo")
            Krok(Sub()
                     p.txtNazwa.Text = runy
                     Opusc(p.txtNazwa)
                 End Sub)
            For n = 1 To 4
                Krok(Sub() p.cmdKarta.PerformClick())
                Krok(Sub()
                         p.txtZnaczenie.Text = "Gałąź"
                         p.cmdAkceptuj.PerformClick()
                     End Sub)
            Next
            Krok(Sub() p.cmdZapisz.PerformClick())
            Krok(Sub() p.cmdZamknij.PerformClick())
            Dim nrTarot = Rekordy("ProjektTarotD.dat", 3200)
            Dim nrRuny = Rekordy("ProjektRuny.dat", 3196)

            ' A rune reading made with the rune spread (the demo can't make one): layout nrRuny, "P".
            Dim pytanie = Nazwa("Czy wyjadę?")
            Dim nr = FreeFile()
            FileOpen(nr, Sciezka("Archiwum\Runy.dat"), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 125)
            Dim odczyty = CInt(LOF(nr) \ 125)
            FilePut(nr, New RunyInfo(Right("   " & (odczyty + 1), 4), pytanie, "01.02.2025  10:00", Right(" " & nrRuny, 2), "W", "P", "  5 -3 12  7"), odczyty + 1)
            FileClose(nr)

            Assert.Empty(Krok(Sub() Menu("BazaProjektówToolStripMenuItem_Click")))
            Dim a = Forms.frmArch_Projekt
            Assert.True(a.Visible)

            ' Tarot Arkana Duże: the last spread is the new one; Korekta and Zapis rename it.
            Krok(Sub() a.cboBaza.Text = "Tarot Arkana Duże")
            Assert.Equal(nrTarot, a.dgvArchiwum.Rows.Count)
            Krok(Sub() a.BindingNavigatorMoveLastIndex.PerformClick())
            Assert.Equal(tarot, a.txtUklad.Text)
            Assert.Equal("3", a.lblIle.Text)
            Assert.Equal("Los 1", a.txtZnaczenie.Text)
            Assert.True(a.BindingNavigatorMovePreviousIndex.Enabled AndAlso a.BindingNavigatorMoveFirstIndex.Enabled)
            Dim poprawiony = Nazwa("Nowa podkowa")
            Assert.Empty(Krok(Sub()
                                  a.cmdKorekta.PerformClick()
                                  a.txtUklad.Text = poprawiony
                                  Opusc(a.txtUklad)
                                  a.cmdZapis.PerformClick()
                              End Sub))
            Dim t = Rekord(Of ProjektTarotDInfo)("ProjektTarotD.dat", nrTarot)
            Assert.Equal(poprawiony, Trim(t.ukladkartInfo))
            ' The record keeps its deck.
            Assert.Equal("d", t.taliakartInfo)
            Assert.Equal("Los 1", Sens(t.znaczeniekartInfo, 1))
            Assert.Equal("Los 3", Sens(t.znaczeniekartInfo, 3))
            Assert.Equal(poprawiony, a.dgvArchiwum.Rows(nrTarot - 1).Cells(2).Value)

            ' Runy: the new spread is deleted with the reading made with it.
            Krok(Sub() a.cboBaza.Text = "Runy")
            Krok(Sub() a.BindingNavigatorMoveLastIndex.PerformClick())
            Assert.Equal(runy, a.txtUklad.Text)
            Assert.True(Forms.frmEzo.mnuUsunDew.Visible)
            Assert.Equal("Usuń rozkład run", Forms.frmEzo.mnuUsunDew.Text)
            Dim dnia = a.lblDataproj.Text
            Dim teksty = Krok(Sub() Forms.frmEzo.mnuUsunDew.PerformClick(), DialogResult.Yes)
            Assert.Equal("Czy na pewno chcesz usunąć zaprojektowany rozkład run: " & runy & " z dnia " & dnia & vbCrLf & " - Rekord " & nrRuny & " ?", teksty(0))
            Assert.Equal("Czy na pewno chcesz usunąć zapisane w archiwum, zaznaczone na czerwono rozkłady run wykonane według usuwanego projektu ( 1 )  ?", teksty(1))
            Assert.Equal(nrRuny - 1, Rekordy("ProjektRuny.dat", 3196))
            Assert.Equal(odczyty, Rekordy("Runy.dat", 125))
            Assert.DoesNotContain(runy, projektR.Take(projektRmax + 1))
            Assert.Equal(zostaje, projektR(projektRmax))
            ' The archive stays on its file and lists the spreads left.
            Assert.True(a.Visible)
            Assert.Equal("Runy", a.cboBaza.Text)
            Assert.Equal(nrRuny - 1, a.dgvArchiwum.Rows.Count)
            ' The archive is the current form again: Menu and Usuń act on it.
            Assert.Equal("Arch_Projekt", forma)
        Finally
            Zamknij()
        End Try
    End Sub

    ''' <summary>
    ''' Job 16: readings made with designed spreads (a card one, then a tarot one; the demo can't make
    ''' them) restored from their archives show the spread, and Następny leaves the reading's form
    ''' alone on screen; no error is raised on the way.
    ''' </summary>
    <Fact>
    Sub Odtworzone_rozklady_projektowane_i_Nastepny()
        Otworz()
        Try
            Dim ezo = Forms.frmEzo
            Dim p = Projektuj("mnuTalia24Kart_Click", Nazwa("Wachlarz"), 3, "Sprawa")
            Krok(Sub() p.cmdZapisz.PerformClick())
            Krok(Sub() p.cmdZamknij.PerformClick())
            p = Projektuj("mnuProjektDuze_Click", Nazwa("Krzyż"), 3, "Los")
            Krok(Sub() p.cmdZapisz.PerformClick())
            Krok(Sub() p.cmdZamknij.PerformClick())
            Dim nr = FreeFile()
            IO.File.WriteAllBytes(Sciezka("Archiwum\Karty.dat"), {})
            FileOpen(nr, Sciezka("Archiwum\Karty.dat"), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(New KartyInfo))
            FilePut(nr, New KartyInfo("   1", "Czy zdam?" & Space(55), "01.02.2025  10:11", Right(" " & Rekordy("ProjektKarty24.dat", 3200), 2), "2", "L", "R", "  1 -2  3"), 1)
            FileClose(nr)
            IO.File.WriteAllBytes(Sciezka("Archiwum\Tarot.dat"), {})
            FileOpen(nr, Sciezka("Archiwum\Tarot.dat"), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(New TarotInfo))
            FilePut(nr, New TarotInfo("   1", "Czy zdam?" & Space(55), "01.02.2025  10:11", "17", Right(" " & Rekordy("ProjektTarotD.dat", 3200), 2), "D", "L", "R", "  1 -2  3", "P"), 1)
            FileClose(nr)

            For Each pozycja In {ezo.mnuArch_Karty, ezo.mnuArch_Tarot}
                Assert.Empty(Krok(Sub() pozycja.PerformClick()))
                Assert.Empty(Krok(Sub() ezo.mnuOdtwórz.PerformClick()))
                Assert.True(NaEkranie(Forms.frmProjekt))
                Assert.Empty(Krok(Sub() ezo.mnuNastepny.PerformClick()))
                Assert.DoesNotContain(Application.OpenForms.OfType(Of frmProjekt), Function(f) NaEkranie(f))
                ' Następny hides Menu: the user leaves the new reading's form by its Zamknij.
                Assert.False(ezo.mnuMenu.Visible)
                Dim wyjscie = If(pozycja Is ezo.mnuArch_Karty, Forms.frmKarty.cmdExit, Forms.frmTarot.cmdExit)
                Assert.True(wyjscie.Visible AndAlso wyjscie.Enabled)
                Assert.Empty(Krok(Sub() wyjscie.PerformClick()))
                Assert.Equal("Menu", forma)
            Next
        Finally
            Zamknij()
        End Try
    End Sub

    <Fact>
    Sub Odtworzony_tarot_projektowany_po_Menu_odtwarza_sie_i_rysuje_znowu()
        Otworz()
        Dim archiwum = If(IO.File.Exists(Sciezka("Archiwum\Tarot.dat")), IO.File.ReadAllBytes(Sciezka("Archiwum\Tarot.dat")), Nothing)
        Try
            Dim ezo = Forms.frmEzo
            Dim p = Projektuj("mnuProjektDuze_Click", Nazwa("Krzyż"), 3, "Los")
            Krok(Sub() p.cmdZapisz.PerformClick())
            Krok(Sub() p.cmdZamknij.PerformClick())
            Dim nr = FreeFile()
            IO.File.WriteAllBytes(Sciezka("Archiwum\Tarot.dat"), {})
            FileOpen(nr, Sciezka("Archiwum\Tarot.dat"), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(New TarotInfo))
            FilePut(nr, New TarotInfo("   1", "Czy zdam?" & Space(55), "01.02.2025  10:11", "17", Right(" " & Rekordy("ProjektTarotD.dat", 3200), 2), "D", "L", "R", "  1 -2  3", "P"), 1)
            FileClose(nr)
            ' Restored, drawn and back, then Menu; restored and drawn again: the spread comes anew.
            For Each raz In {1, 2}
                Krok(Sub() ezo.mnuArch_Tarot.PerformClick())
                Krok(Sub() ezo.mnuOdtwórz.PerformClick())
                Assert.Equal("Projekt", forma)
                Krok(Sub() ezo.mnuWykresl.PerformClick())
                Assert.True(Czekaj(Function() Not wloz, 20))
                Krok(Sub() ezo.mnuPowrot.PerformClick())
                Assert.True(ezo.mnuMenu.Visible)
                Krok(Sub() ezo.mnuMenu.PerformClick())
            Next
        Finally
            If archiwum Is Nothing Then IO.File.Delete(Sciezka("Archiwum\Tarot.dat")) Else IO.File.WriteAllBytes(Sciezka("Archiwum\Tarot.dat"), archiwum)
            Zamknij()
        End Try
    End Sub

    ''' <summary>
    ''' The user's own layout (Zapisz swój rozkład kart) of a designed spread of 24 cards with the
    ''' spread's significator (the demo lays out one named as its Podkowa): the pointer on the
    ''' significator gives its tip to that card, to no other box, and the panel of the deck's cards
    ''' lays the user's cards.
    ''' </summary>
    <Fact>
    Sub Wlasny_rozklad_projektowany_daje_dymek_wskazanej_karcie()
        Otworz()
        Try
            Dim uklad = Nazwa("Podkowa")
            Dim plik = Sciezka("Archiwum\ProjektKarty24.dat")
            IO.File.WriteAllBytes(plik, {})
            Dim numer = FreeFile()
            FileOpen(numer, plik, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 3200)
            FilePut(numer, New ProjektKarty24Info("  1", "2025.02.01", " 3", Space(24 - Len(uklad)) & uklad, "2", Polozenia(3, 0), " 36 56",
                                                  String.Concat({"Sygnifikator Układu", "Droga", "Cel"}.Select(Function(z) Space(64 - Len(z)) & z)), "U", "  5"), 1)
            FileClose(numer)

            Assert.Empty(Krok(Sub() Forms.frmEzo.mnuKarty.PerformClick()))
            Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1, 30))
            Dim k = Forms.frmKarty
            Krok(Sub() k.opt24.Checked = True)
            Assert.Empty(Krok(Sub() k.cboRozkład.Text = "Rozkłady Użytkownika z 24 kart"))
            Assert.Equal(uklad & " [1]", k.cboUkład.Text)
            k.txtPytanie.Text = "Co mnie czeka?"
            k.optZapis.Checked = True
            Assert.Empty(Krok(Sub() k.cmdRozkład.PerformClick()))
            Dim p = Forms.frmProjekt
            Assert.True(wlasny AndAlso trybOdczyt)
            Assert.NotNull(p.imgKarta0.Image)
            Krok(Sub() KartyTest.Najedz(p.imgKarta0))
            Assert.Equal("", p.ToolTip1.GetToolTip(p.imgKarta24))
            ' The panel of the deck's cards is open, and a click on a place puts its card there.
            Assert.True(Forms.frmWłasny.Visible)
            Assert.Equal("24", Forms.frmWłasny.lblKarty.Text)
            Krok(Sub() KartyTest.Klik(p.imgKarta1))
            Assert.NotNull(p.imgKarta1.Image)
        Finally
            Zamknij()
        End Try
    End Sub

    ''' <summary>
    ''' Rozkłady projektowane shows a spread of the whole tarot deck whose significator is the
    ''' spread's own card (U) with that card and the record's card size.
    ''' </summary>
    <Fact>
    Sub Archiwum_projektow_talii_tarota_pokazuje_sygnifikator_ukladu_i_rozmiar()
        Otworz()
        Dim plik = Sciezka("Archiwum\ProjektTarotT.dat")
        Try
            Dim nr = Rekordy("ProjektTarotT.dat", 3200) + 1
            Dim uklad = Nazwa("Gwiazda")
            Dim znaczenia = String.Concat({"Sygnifikator Układu", "Droga", "Cel"}.Select(Function(z) Space(64 - Len(z)) & z))
            Dim numer = FreeFile()
            FileOpen(numer, plik, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 3200)
            FilePut(numer, New ProjektTarotTInfo(Right("  " & nr, 3), "2025.02.01", " 3", Space(24 - Len(uklad)) & uklad, "c", Polozenia(3, 0), " 40 70", znaczenia, "U", "  5"), nr)
            FileClose(numer)

            Assert.Empty(Krok(Sub() Menu("BazaProjektówToolStripMenuItem_Click")))
            Dim a = Forms.frmArch_Projekt
            Krok(Sub() a.cboBaza.Text = "Tarot Talia Tarota")
            Krok(Sub() a.BindingNavigatorMoveLastIndex.PerformClick())
            Assert.Equal(uklad, a.txtUklad.Text)
            Assert.Equal(" 40 x  70", a.lblRozmiar.Text)
            Assert.Equal(ark(4), a.lblSygUkł.Text)
        Finally
            Zamknij()
        End Try
    End Sub

    ''' <summary>
    ''' The archive's own delete button takes the shown spread out of Archiwum\ProjektKarty24.dat;
    ''' the others stay, renumbered, with all their fields.
    ''' </summary>
    <Fact>
    Sub Archiwum_projektow_usuwa_rozklad_przyciskiem_nawigatora()
        Otworz()
        Try
            Dim plik = Sciezka("Archiwum\ProjektKarty24.dat")
            Dim nazwy = {Nazwa("Pierwszy"), Nazwa("Drugi"), Nazwa("Trzeci")}
            WlasneArchiwum("ProjektKarty24.dat", {1, 2, 3}.Select(Function(nr) New ProjektKarty24Info("  " & nr, "2025.02.0" & nr, " 3", Space(24 - Len(nazwy(nr - 1))) & nazwy(nr - 1), "2", Polozenia(3, nr), " 36 56",
                                                      String.Concat({"Sprawa", "Droga", "Cel"}.Select(Function(z) Space(63 - Len(z)) & z & nr)), "R", "  0")).ToArray())
            Dim trzy = IO.File.ReadAllBytes(plik)

            Assert.Empty(Krok(Sub() Menu("BazaProjektówToolStripMenuItem_Click")))
            Dim a = Forms.frmArch_Projekt
            Krok(Sub() a.cboBaza.Text = "Karty klasyczne 24")
            Assert.Equal(nazwy(0), a.txtUklad.Text)
            ' Another date format changes the dates alone: the significator column keeps its labels.
            Assert.Equal("brak", a.dgvArchiwum.Rows(0).Cells(5).Value)
            Krok(Sub() a.cboData.Text = "DD.MM.YYYY")
            Assert.Equal("01.02.2025", a.dgvArchiwum.Rows(0).Cells(1).Value)
            Assert.Equal("brak", a.dgvArchiwum.Rows(0).Cells(5).Value)
            Assert.StartsWith("Czy na pewno chcesz usunąć dywinację 1", Assert.Single(Krok(Sub() a.BindingNavigatorDeleteIndex.PerformClick(), DialogResult.Yes)))
            Dim dwa = IO.File.ReadAllBytes(plik)
            Assert.Equal(2 * 3200, dwa.Length)
            For n = 1 To 2
                Assert.Equal("  " & n, Text.Encoding.ASCII.GetString(dwa, 3200 * (n - 1), 3))
                Assert.Equal(trzy.Skip(3200 * n + 3).Take(3197), dwa.Skip(3200 * (n - 1) + 3).Take(3197))
            Next
            ' The grid lists the spreads left, each with its own name.
            Assert.Equal({nazwy(1), nazwy(2)}, a.dgvArchiwum.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value)))
        Finally
            Zamknij()
        End Try
    End Sub

    ''' <summary>
    ''' The delete button of the rune and tarot archives: the last spread shown is taken out and the
    ''' grid lists the spreads left, as the archive lists them when opened.
    ''' </summary>
    <Fact>
    Sub Archiwum_projektow_run_i_tarota_usuwa_ostatni_rozklad_przyciskiem_nawigatora()
        Otworz()
        Try
            Dim nazwy = {Nazwa("Pierwszy"), Nazwa("Drugi"), Nazwa("Trzeci")}
            Dim znaczenia = String.Concat({"Sprawa", "Droga", "Cel"}.Select(Function(z) Space(64 - Len(z)) & z))
            WlasneArchiwum("ProjektRuny.dat", {1, 2, 3}.Select(Function(nr) New ProjektRunyInfo("  " & nr, "2025.02.0" & nr, " 3", Space(24 - Len(nazwy(nr - 1))) & nazwy(nr - 1), Polozenia(3, nr), " 45 54", znaczenia, "P")).ToArray())
            WlasneArchiwum("ProjektTarotD.dat", {1, 2, 3}.Select(Function(nr) New ProjektTarotDInfo("  " & nr, "2025.02.0" & nr, " 3", Space(24 - Len(nazwy(nr - 1))) & nazwy(nr - 1), "d", Polozenia(3, nr), " 32 56", znaczenia, "R", "  0")).ToArray())

            Assert.Empty(Krok(Sub() Menu("BazaProjektówToolStripMenuItem_Click")))
            Dim a = Forms.frmArch_Projekt
            For Each baza In {"Runy", "Tarot Arkana Duże"}
                Krok(Sub() a.cboBaza.Text = baza)
                Krok(Sub() a.BindingNavigatorMoveLastIndex.PerformClick())
                Assert.Equal(nazwy(2), a.txtUklad.Text)
                Assert.StartsWith("Czy na pewno chcesz usunąć dywinację 3", Assert.Single(Krok(Sub() a.BindingNavigatorDeleteIndex.PerformClick(), DialogResult.Yes)))
                Assert.Equal({"  1", "  2"}, a.dgvArchiwum.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
                Assert.Equal({nazwy(0), nazwy(1)}, a.dgvArchiwum.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value)))
                Assert.Equal(If(baza = "Runy", "nie dotyczy", "brak"), a.dgvArchiwum.Rows(1).Cells(5).Value)
                Assert.Equal(nazwy(0), a.txtUklad.Text)
            Next
        Finally
            Zamknij()
        End Try
    End Sub

    ''' <summary>
    ''' Usuń deletes the last spread of 52 classic cards together with the card reading made with
    ''' it, marked red in the card archive; the reading made with the other spread stays.
    ''' </summary>
    <Fact>
    Sub Archiwum_projektow_usuwa_rozklad_52_kart_z_rozkladem_wykonanym_wedlug_niego()
        Otworz()
        Try
            Dim nazwy = {Nazwa("Pierwszy"), Nazwa("Drugi")}
            WlasneArchiwum("ProjektKarty52.dat", {1, 2}.Select(Function(nr) New ProjektKarty52Info("  " & nr, "2025.02.0" & nr, " 3", Space(24 - Len(nazwy(nr - 1))) & nazwy(nr - 1), "5", Polozenia(3, nr), " 36 56",
                                                      String.Concat({"Sprawa", "Droga", "Cel"}.Select(Function(z) Space(63 - Len(z)) & z & nr)), "R", "  0")).ToArray())
            ' The spread list as Main reads it from the file at start.
            projektK52 = {Nothing, nazwy(0), nazwy(1)} : projektK52max = 2
            WlasneArchiwum("Karty.dat", {1, 2}.Select(Function(n) New KartyInfo("   " & n, "Czy zdam?" & Space(55), "01.02.2025  10:11", " " & n, "5", "W", "R", "  1 -2  3")).ToArray())

            Assert.Empty(Krok(Sub() Menu("BazaProjektówToolStripMenuItem_Click")))
            Dim a = Forms.frmArch_Projekt
            Krok(Sub() a.cboBaza.Text = "Karty klasyczne 52")
            Krok(Sub() a.BindingNavigatorMoveLastIndex.PerformClick())
            Assert.Equal(nazwy(1), a.txtUklad.Text)
            Dim teksty = Krok(Sub() Forms.frmEzo.mnuUsunDew.PerformClick(), DialogResult.Yes)
            Assert.Equal(2, teksty.Count)
            Assert.Equal("Czy na pewno chcesz usunąć zapisane w archiwum, zaznaczone na czerwono rozkłady kart wykonane według usuwanego projektu ( 1 )  ?", teksty(1))
            Assert.Equal(1, Rekordy("ProjektKarty52.dat", 3200))
            Assert.Equal(1, Rekordy("Karty.dat", Len(New KartyInfo)))
            Assert.Equal(" 1", Rekord(Of KartyInfo)("Karty.dat", 1).ukladInfo)
        Finally
            Zamknij()
        End Try
    End Sub

    ''' <summary>
    ''' Usuń deletes the first spread of 24 classic cards and the first rune spread, which no
    ''' reading was made with: the reading made with the second spread names it by its new number.
    ''' </summary>
    <Fact>
    Sub Usuniecie_projektu_bez_rozkladow_przenumerowuje_rozklady_dalszego_projektu_kart_i_run()
        Otworz()
        Try
            Dim nazwy = {Nazwa("Pierwszy"), Nazwa("Drugi")}
            Dim znaczenia = String.Concat({"Sprawa", "Droga", "Cel"}.Select(Function(z) Space(64 - Len(z)) & z))
            WlasneArchiwum("ProjektKarty24.dat", {1, 2}.Select(Function(nr) New ProjektKarty24Info("  " & nr, "2025.02.0" & nr, " 3", Space(24 - Len(nazwy(nr - 1))) & nazwy(nr - 1), "2", Polozenia(3, nr), " 36 56", znaczenia, "R", "  0")).ToArray())
            WlasneArchiwum("ProjektRuny.dat", {1, 2}.Select(Function(nr) New ProjektRunyInfo("  " & nr, "2025.02.0" & nr, " 3", Space(24 - Len(nazwy(nr - 1))) & nazwy(nr - 1), Polozenia(3, nr), " 45 54", znaczenia, "P")).ToArray())
            ' The spread lists as Main reads them from the files at start.
            projektK24 = {Nothing, nazwy(0), nazwy(1)} : projektK24max = 2
            projektR = {Nothing, nazwy(0), nazwy(1)} : projektRmax = 2
            WlasneArchiwum("Karty.dat", New KartyInfo("   1", "Czy zdam?" & Space(55), "01.02.2025  10:11", " 2", "2", "W", "R", "  1 -2  3"))
            WlasneArchiwum("Runy.dat", New RunyInfo("   1", "Czy zdam?" & Space(55), "01.02.2025  10:11", " 2", "W", "P", "  1 -2  3"))

            Assert.Empty(Krok(Sub() Menu("BazaProjektówToolStripMenuItem_Click")))
            Dim a = Forms.frmArch_Projekt
            For Each baza In {"Karty klasyczne 24", "Runy"}
                Krok(Sub() a.cboBaza.Text = baza)
                Krok(Sub() a.BindingNavigatorMoveFirstIndex.PerformClick())
                Assert.Equal(nazwy(0), a.txtUklad.Text)
                Dim teksty = Krok(Sub() Forms.frmEzo.mnuUsunDew.PerformClick(), DialogResult.Yes)
                Assert.Equal(2, teksty.Count)
                Assert.StartsWith("Nie znaleziono rozkładów", teksty(1))
                Assert.Equal(" 1", If(baza = "Runy", Rekord(Of RunyInfo)("Runy.dat", 1).ukladInfo, Rekord(Of KartyInfo)("Karty.dat", 1).ukladInfo))
            Next
        Finally
            Zamknij()
        End Try
    End Sub

End Class
