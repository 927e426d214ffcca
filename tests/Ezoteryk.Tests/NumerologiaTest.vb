''' <summary>
''' Numerologia: frmEzo -> Numerologia -> Analiza numerologiczna opens frmNumer (a person typed in or
''' taken from a list of Osoby\*.dat), the chart is drawn on frm1; Numerologiczna Baza Osób /
''' Archiwum -> Numerologia (frmArch_Numer) browses the lists, makes and deletes one. Each test
''' starts at the main menu as a user would and leaves by the program's own way back (Menu or
''' Zamknij). What frm1 drew is read back from druk0.prn, where hprint records every text it draws.
''' </summary>
Public Class NumerologiaTest

    Const DemoKomunikat = "Wersja demonstracyjna dopuszcza wykreślenie karty numerologicznej jedynie dla osób ze spisu Demo i Postaci"

    ''' <summary>Analiza numerologiczna from the main menu, once the menu has faded in.</summary>
    Private Function Otworz() As frmNumer
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1 And Forms.frmEzo.MenuEzo1.Enabled, 30))
        Assert.Empty(Komunikaty(Sub() Forms.frmEzo.mnuNumInd.PerformClick()))
        Dim numer = Forms.frmNumer
        Assert.True(numer.Visible)
        Return numer
    End Function

    ''' <summary>The list chosen in cboSpisy becomes the current one and fills cboNumer.</summary>
    Private Sub WybierzSpis(numer As frmNumer, spis As String)
        Assert.Empty(Komunikaty(Sub() numer.cboSpisy.SelectedIndex = numer.cboSpisy.Items.IndexOf(spis)))
        Assert.Equal(spis, spistemat(0))
    End Sub

    ''' <summary>The texts frm1 drew (druk0.prn holds them with ~ for a space and ` for a comma).</summary>
    Private Function Wykreslone() As List(Of String)
        Czekaj(Function() Not wloz, 10)
        Using plik As New IO.FileStream(Sciezka("druk0.prn"), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Using czytnik As New IO.StreamReader(plik)
                Return czytnik.ReadToEnd().Split(vbLf.ToCharArray()) _
                    .Where(Function(w) w.StartsWith("print,")) _
                    .Select(Function(w) w.Split(","c)(1).Replace("~", " ").Replace("`", ",")).ToList()
            End Using
        End Using
    End Function

    ''' <summary>A person of the form's data, typed in after Nowe Dane.</summary>
    Private Sub Wpisz(numer As frmNumer, plec As String, data As Date, imie As String, nazwisko As String)
        numer.cmdNowaOsoba.PerformClick()
        numer.txtPłeć.Text = plec
        numer.Data.Value = data
        numer.txtImię1.Text = imie
        numer.txtNazwisko.Text = nazwisko
        numer.cmdPodpis.PerformClick()
    End Sub

    <Fact>
    Sub KartaIndywidualna_pokazuje_liczby_osoby_ze_spisu_Demo()
        Dim numer = Otworz()
        Try
            WybierzSpis(numer, "Demo")
            numer.cboNumer.SelectedIndex = 1
            Assert.Equal("Marcelina", numer.txtImię1.Text)
            Assert.True(numer.optKartaIndywidualna.Checked)

            Assert.Empty(Komunikaty(Sub() numer.cmdWykreślKartęNum.PerformClick()))
            Assert.True(Forms.frm1.Visible)
            Dim karta = Wykreslone()
            Assert.Contains("K A R T A   N U M E R O L O G I C Z N A", karta)
            Assert.Contains("Imiona i nazwiska:  Marcelina Klaudia Malinowska", karta)
            Assert.Contains("Data urodzenia:  01.07.1988", karta)
            Assert.Contains("Droga Życia:  7", karta)
            Assert.Contains("Liczba Duszy:  11", karta)
            Assert.Contains("Liczba Realizacji:  8", karta)
            Assert.Contains("Cele Ekspresji:  1", karta)
            Assert.Contains("Liczba Mocy:  8", karta)
            Assert.Contains("Obecny Podpis:  5", karta)
            Assert.Contains("Przeznaczenie:  3", karta)
        Finally
            Forms.frmEzo.mnuMenu.PerformClick()
        End Try
    End Sub

    <Fact>
    Sub KartaPartnerska_pokazuje_drogi_zycia_obu_osob()
        Dim numer = Otworz()
        Try
            WybierzSpis(numer, "Demo")
            numer.optKartaPartnerska.Checked = True
            numer.cboNumer.SelectedIndex = 1
            numer.optOsobaA.Checked = True
            numer.cmdWprowadzDane.PerformClick()
            Assert.Equal("Wprowadź dane drugiej osoby, dla której chcesz sporządzić partnerska kartę numer.", numer.txtInfo.Text)
            numer.cboNumer.SelectedIndex = 0
            numer.optOsobaB.Checked = True
            numer.cmdWprowadzDane.PerformClick()

            Assert.Empty(Komunikaty(Sub() numer.cmdWykreślKartęNum.PerformClick()))
            Assert.True(Forms.frm1.Visible)
            Dim karta = Wykreslone()
            Assert.Contains("P A R T N E R S K A   K A R T A   N U M E R O L O G I C Z N A", karta)
            Assert.Contains("Osoba A:  Marcelina Malinowska,  01.07.1988      Droga Życia: 7", karta)
            Assert.Contains("Osoba B:  Klaudiusz Kowalski,  14.04.1985      Droga Życia: 5", karta)
            Assert.Contains("Wspólna Droga Życia:  3", karta)
        Finally
            Forms.frmEzo.mnuMenu.PerformClick()
        End Try
    End Sub

    <Fact>
    Sub Powrot_z_programu_zycia_wraca_do_danych_osoby()
        Dim numer = Otworz()
        Try
            WybierzSpis(numer, "Demo")
            numer.optProgramZycia.Checked = True
            numer.cboNumer.SelectedIndex = 0
            Assert.Empty(Komunikaty(Sub() numer.cmdWykreślKartęNum.PerformClick()))
            Assert.True(Forms.frmProgram.Visible)

            Forms.frmEzo.mnuPowrot.PerformClick()
            Assert.True(numer.Visible)
            Assert.Equal("Klaudiusz", numer.txtImię1.Text)
        Finally
            Forms.frmEzo.mnuMenu.PerformClick()
        End Try
    End Sub

    <Fact>
    Sub Program_zycia_nazwisko_zmienione_w_urodziny_liczy_sie_od_roku_zmiany()
        Dim numer = Otworz()
        Try
            WybierzSpis(numer, "Demo")
            numer.optProgramZycia.Checked = True
            numer.cboNumer.SelectedIndex = 0
            ' Klaudiusz Kowalski (14.04.1985) took the surname Nowak on his 15th birthday.
            numer.txtNazwisko2.Text = "Nowak"
            GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(numer.txtNazwisko2, {EventArgs.Empty})
            numer.chkUży5.Checked = True
            numer.DataZm1.Value = New Date(2000, 4, 14)
            Assert.Empty(Komunikaty(Sub() numer.cmdWykreślKartęNum.PerformClick()))
            Dim tabela = Forms.frmProgram.dgvTabela
            ' Two rows a year; the first holds the letters of the names used that year.
            Assert.Equal("15", tabela.Rows(30).Cells("colLata").Value)
            Assert.EndsWith(" N", CStr(tabela.Rows(30).Cells("colLitery").Value))
        Finally
            Forms.frmEzo.mnuMenu.PerformClick()
        End Try
    End Sub

    <Fact>
    Sub Nastepny_i_Menu_z_programu_zycia_pokazuja_dane_osoby()
        Dim numer = Otworz()
        Try
            WybierzSpis(numer, "Demo")
            numer.optProgramZycia.Checked = True
            numer.cboNumer.SelectedIndex = 0
            Assert.Empty(Komunikaty(Sub() numer.cmdWykreślKartęNum.PerformClick()))
            Assert.True(Forms.frmEzo.mnuNastepny.Visible)
            Forms.frmEzo.mnuNastepny.PerformClick()
            Assert.True(numer.Visible)

            ' Menu leaves the data form open behind the programme; Analiza numerologiczna shows it.
            Assert.Empty(Komunikaty(Sub() numer.cmdWykreślKartęNum.PerformClick()))
            Forms.frmEzo.mnuMenu.PerformClick()
            Assert.Same(numer, Otworz())
        Finally
            Forms.frmEzo.mnuMenu.PerformClick()
        End Try
    End Sub

    <Fact>
    Sub UsunDane_usuwa_wybrana_osobe_az_spis_jest_pusty()
        Dim numer = Otworz()
        ' The list Osoby (made empty at the start) gets the two persons of Demo.
        IO.File.Copy(Sciezka("Osoby\Demo.dat"), Sciezka("Osoby\Osoby.dat"), True)
        Try
            WybierzSpis(numer, "Osoby")
            numer.cboNumer.SelectedIndex = 1
            Assert.Equal({"Czy na pewno chcesz usunąć osobę Marcelina Malinowska ze spisu OSOBY ?"},
                         Komunikaty(Sub() numer.cmdUsuńDane.PerformClick(), DialogResult.Yes))
            Assert.Equal("Osoba Marcelina Malinowska została usunięta ze spisu OSOBY", numer.txtInfo.Text)
            numer.cboNumer.SelectedIndex = 0
            Komunikaty(Sub() numer.cmdUsuńDane.PerformClick(), DialogResult.Yes)
            Assert.Equal(0, FileLen(Sciezka("Osoby\Osoby.dat")))
            Assert.Empty(numer.cboNumer.Items)

            ' Another list and back: the empty list offers none of the other's persons.
            WybierzSpis(numer, "Demo")
            WybierzSpis(numer, "Osoby")
            Assert.Empty(numer.cboNumer.Items)
        Finally
            IO.File.WriteAllBytes(Sciezka("Osoby\Osoby.dat"), {})
            numer.cmdZamknij.PerformClick()
        End Try
    End Sub

    <Fact>
    Sub Po_powrocie_z_karty_druga_karta_jest_pokazana()
        Dim numer = Otworz()
        Try
            WybierzSpis(numer, "Demo")
            numer.cboNumer.SelectedIndex = 0
            Assert.Empty(Komunikaty(Sub() numer.cmdWykreślKartęNum.PerformClick()))
            Assert.True(Czekaj(Function() Forms.frm1.Visible AndAlso Not wloz, 10))

            Forms.frmEzo.mnuPowrot.PerformClick()
            Assert.True(numer.Visible)
            Assert.Equal("Klaudiusz", numer.txtImię1.Text)

            numer.cboNumer.SelectedIndex = 1
            Assert.Empty(Komunikaty(Sub() numer.cmdWykreślKartęNum.PerformClick()))
            Assert.True(Forms.frm1.Visible)
            Assert.Contains("Imiona i nazwiska:  Marcelina Klaudia Malinowska", Wykreslone())
        Finally
            Forms.frmEzo.mnuMenu.PerformClick()
        End Try
    End Sub

    <Fact>
    Sub Odtworz_z_archiwum_wczytuje_wybrana_osobe()
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1 And Forms.frmEzo.MenuEzo1.Enabled, 30))
        Dim ezo = Forms.frmEzo
        Try
            ' Archiwum -> Numerologia: the Demo list, its last person, Odtwórz.
            Assert.Empty(Komunikaty(Sub() ezo.mnuNumerologia.PerformClick()))
            Dim archiwum = Forms.frmArch_Numer
            Assert.Empty(Komunikaty(Sub() archiwum.cboBaza.SelectedIndex = archiwum.cboBaza.Items.IndexOf("Demo")))
            archiwum.BindingNavigatorMoveLastIndex.PerformClick()
            Assert.Empty(Komunikaty(Sub() ezo.mnuOdtwórz.PerformClick()))

            Dim numer = Forms.frmNumer
            Assert.True(numer.Visible)
            Assert.Equal("Marcelina", numer.txtImię1.Text)
            Assert.Empty(Komunikaty(Sub() numer.cmdWykreślKartęNum.PerformClick()))
            Assert.True(Forms.frm1.Visible)
            Assert.Contains("Imiona i nazwiska:  Marcelina Klaudia Malinowska", Wykreslone())
            ezo.mnuPowrot.PerformClick()
            Assert.True(numer.Visible)
        Finally
            ezo.mnuMenu.PerformClick()
        End Try
    End Sub

    <Fact>
    Sub Usun_osobe_w_archiwum_odswieza_liste_osob()
        ' The list Osoby gets the two persons of Demo; no surname of Kowalski is marked as in use.
        Dim demo = IO.File.ReadAllBytes(Sciezka("Osoby\Demo.dat"))
        demo(235) = AscW("0"c)
        IO.File.WriteAllBytes(Sciezka("Osoby\Osoby.dat"), demo)
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1 And Forms.frmEzo.MenuEzo1.Enabled, 30))
        Dim ezo = Forms.frmEzo
        Try
            Assert.Empty(Komunikaty(Sub() ezo.mnuNumerologia.PerformClick()))
            Dim archiwum = Forms.frmArch_Numer
            Assert.Empty(Komunikaty(Sub() archiwum.cboBaza.SelectedIndex = archiwum.cboBaza.Items.IndexOf("Osoby")))
            archiwum.BindingNavigatorMoveLastIndex.PerformClick()
            Komunikaty(Sub() ezo.mnuUsunDew.PerformClick(), DialogResult.Yes)
            ' The grid and the navigator's list hold the person left, as the archive lists it.
            Assert.Equal("Kowalski", archiwum.dgvArchiwum.Rows(0).Cells("nazwisko").Value)
            Assert.Equal({"Kowalski Klaudiusz Arkadiusz 14.04.1985  [1]"}, archiwum.ToolStripArchiwum.Items.Cast(Of String))

            ' The last person goes: no working file is left in Osoby to be taken for a list.
            Komunikaty(Sub() ezo.mnuUsunDew.PerformClick(), DialogResult.Yes)
            Assert.Equal(0, FileLen(Sciezka("Osoby\Osoby.dat")))
            Assert.False(IO.File.Exists(Sciezka("Osoby\roboczy.dat")))
        Finally
            IO.File.WriteAllBytes(Sciezka("Osoby\Osoby.dat"), {})
            ezo.mnuMenu.PerformClick()
        End Try
    End Sub

    <Fact>
    Sub Karta_dla_daty_spoza_wersji_demo_jest_odmowiona()
        Dim numer = Otworz()
        Try
            Wpisz(numer, "m", New Date(1990, 3, 7), "Jan", "Nowak")
            Assert.Equal("11", numer.txtDrogaŻycia.Text)

            Assert.Equal({DemoKomunikat}, Komunikaty(Sub() numer.cmdWykreślKartęNum.PerformClick()))
            Assert.True(numer.Visible)
            Assert.False(Application.OpenForms.OfType(Of frm1).Any(Function(okno) okno.Visible))
        Finally
            numer.cmdZamknij.PerformClick()
        End Try
    End Sub

    <Fact>
    Sub Nowa_baza_osoba_zapisana_znaleziona_w_archiwum_i_baza_usunieta()
        Const spis = "ProbnyN12"
        If IO.File.Exists(Sciezka("Osoby\" & spis & ".dat")) Then IO.File.Delete(Sciezka("Osoby\" & spis & ".dat"))
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1 And Forms.frmEzo.MenuEzo1.Enabled, 30))
        Dim ezo = Forms.frmEzo

        ' Archiwum -> Numerologia: Załóż nową bazę, the name typed in cboBaza and Enter.
        Assert.Empty(Komunikaty(Sub() ezo.mnuNumerologia.PerformClick()))
        Dim archiwum = Forms.frmArch_Numer
        ezo.mnuNowaBaza.PerformClick()
        archiwum.cboBaza.Text = spis
        Assert.Equal({"Baza numerologiczna " & spis & " została założona"},
                     Komunikaty(Sub() GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(archiwum.cboBaza, {New KeyPressEventArgs(ChrW(13))})))
        Assert.True(IO.File.Exists(Sciezka("Osoby\" & spis & ".dat")))
        Assert.Equal(0, archiwum.dgvArchiwum.Rows.Count)
        ezo.mnuMenu.PerformClick()

        ' Analiza numerologiczna: the new list, a new person saved in it.
        Dim numer = Otworz()
        WybierzSpis(numer, spis)
        Wpisz(numer, "m", New Date(1990, 3, 7), "Jan", "Nowak")
        numer.cmdZapiszDane.PerformClick()
        Assert.Equal("Dane osoby zostały zapisane w spisie " & spis, numer.txtInfo.Text)
        numer.cmdZamknij.PerformClick()

        ' Numerologiczna Baza Osób shows the current list with the person and the numbers saved.
        Assert.Empty(Komunikaty(Sub() ezo.mnuBazaNumer.PerformClick()))
        archiwum = Forms.frmArch_Numer
        Assert.Equal(spis, archiwum.cboBaza.Text)
        Assert.Equal(1, archiwum.dgvArchiwum.Rows.Count)
        Dim wiersz = archiwum.dgvArchiwum.Rows(0)
        Assert.Equal("Nowak", wiersz.Cells("nazwisko").Value)
        Assert.Equal("Jan", wiersz.Cells("imie1").Value)
        Assert.Equal("07.03.1990", wiersz.Cells("data").Value)
        Assert.Equal("11", wiersz.Cells("DZ").Value)

        ' Usuń bazę: the list goes, and the first list left becomes the current one.
        Assert.Equal({"Czy na pewno chcesz usunąć bazę " & spis & " ?", "Baza numerologiczna " & spis & " została usunięta"},
                     Komunikaty(Sub() ezo.mnuUsunBaze.PerformClick(), DialogResult.Yes))
        Assert.False(IO.File.Exists(Sciezka("Osoby\" & spis & ".dat")))
        Assert.DoesNotContain(spis, archiwum.cboBaza.Items.Cast(Of String))
        Assert.Equal(spistemat(1), spistemat(0))
        ezo.mnuMenu.PerformClick()
    End Sub

    <Fact>
    Sub Konwersja_starych_spisow_jest_w_wersji_demo_wylaczona()
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1 And Forms.frmEzo.MenuEzo1.Enabled, 30))
        ' An Astrolog 3.7 list: one 200-byte record.
        Dim stary As New NumerolOldInfo With {.Nazwisko1 = "Nowak", .Imie1 = "Jan", .Podpis = "Jan Nowak", .Plec = "m",
            .Dzien1 = " 7", .Miesiac1 = " 3", .Rok1 = "1990", .Pseudo = "00", .Akturo = "100100", .Uzywka = "100100"}
        Dim nr = FreeFile()
        FileOpen(nr, Sciezka("Osoby\StaryN12.txt"), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 200)
        FilePut(nr, stary, 1)
        FileClose(nr)
        Try
            Assert.False(Forms.frmEzo.mnuKonwersja.Enabled)
            Assert.Empty(Komunikaty(Sub() Forms.frmEzo.mnuKonwersja.PerformClick()))
            Assert.Equal(200, FileLen(Sciezka("Osoby\StaryN12.txt")))
            Assert.False(IO.File.Exists(Sciezka("Osoby\StaryN12.dat")))
        Finally
            IO.File.Delete(Sciezka("Osoby\StaryN12.txt"))
        End Try
    End Sub

    <Fact>
    Sub Sprawdzanie_spisow_jest_w_wersji_demo_wylaczone()
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1 And Forms.frmEzo.MenuEzo1.Enabled, 30))
        ' A list holding the first person of Demo twice.
        Dim demo = IO.File.ReadAllBytes(Sciezka("Osoby\Demo.dat"))
        IO.File.WriteAllBytes(Sciezka("Osoby\DubletN12.dat"), demo.Concat(demo.Take(238)).ToArray())
        Try
            Assert.False(Forms.frmEzo.mnuSprawdzSpisy.Enabled)
            Assert.Empty(Komunikaty(Sub() Forms.frmEzo.mnuSprawdzSpisy.PerformClick()))
            Assert.Equal(3 * 238, FileLen(Sciezka("Osoby\DubletN12.dat")))
        Finally
            IO.File.Delete(Sciezka("Osoby\DubletN12.dat"))
        End Try
    End Sub

    <Fact>
    Sub Karta_po_wykresie_Yi_Jing_nie_ma_w_menu_Archiwum()
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1 And Forms.frmEzo.MenuEzo1.Enabled, 30))
        Dim ezo = Forms.frmEzo
        ' A Yi Jing chart, not saved, offers Archiwum; Menu goes back to the main menu.
        WykresYiJing()
        Assert.True(Czekaj(Function() ezo.mnuArch.Visible AndAlso Not wloz, 20))
        ezo.mnuMenu.PerformClick()

        Dim numer = Otworz()
        Try
            WybierzSpis(numer, "Demo")
            numer.cboNumer.SelectedIndex = 0
            Assert.Empty(Komunikaty(Sub() numer.cmdWykreślKartęNum.PerformClick()))
            Assert.True(Czekaj(Function() Forms.frm1.Visible AndAlso Not wloz, 10))
            ' Numerology has no archive of charts: Archiwum hid frmEzo and the chart.
            Assert.False(ezo.mnuArch.Visible)
        Finally
            ezo.mnuMenu.PerformClick()
        End Try
    End Sub

End Class
