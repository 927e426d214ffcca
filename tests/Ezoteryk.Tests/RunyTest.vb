''' <summary>
''' Runy (jobs 13-15): frmEzo -> Runy opens frmRuny; a question and a layout the demo allows are
''' cast, the runes the user clicks are shown in frmRuny1/2/3 (one large in frmKamien), Zapisz
''' saves them to Archiwum\Runy.dat, and Archiwum -> Runy lists, redraws and deletes them.
''' </summary>
Public Class RunyTest

    ''' <summary>Errors raised in the program's message loop while a test runs.</summary>
    Private ReadOnly bledy As New List(Of String)

    Private Sub Blad(sender As Object, e As Threading.ThreadExceptionEventArgs)
        bledy.Add(e.Exception.ToString())
    End Sub

    ''' <summary>A click on a picture, as the user's mouse gives it (the handlers are private).</summary>
    Private Shared Sub Klik(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The mouse entering a control.</summary>
    Private Shared Sub Wejdz(c As Control)
        GetType(Control).GetMethod("OnMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The mouse entering a control and moving over it.</summary>
    Private Shared Sub Najedz(c As Control)
        Wejdz(c)
        GetType(Control).GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0)})
    End Sub

    ''' <summary>Runs a step as the user makes it and lets the program's events run after it.</summary>
    Private Shared Function Krok(akcja As Action, Optional odpowiedz As DialogResult = DialogResult.OK) As List(Of String)
        Dim teksty = Komunikaty(akcja, odpowiedz)
        Czekaj(Function() False, 0)
        Return teksty
    End Function

    Private Shared Function Rekordy() As Integer
        Return If(IO.File.Exists(Sciezka("Archiwum\Runy.dat")), CInt(FileLen(Sciezka("Archiwum\Runy.dat")) \ 125), 0)
    End Function

    ''' <summary>The picture the program shows for one signed three-character rune field.</summary>
    Private Shared Function Obrazek(pole As String) As String
        Dim n = CShort(pole)
        Return "Runa" & Strings.Right(Str(Math.Abs(n)), 2) & If(n < 0, "o", "") & ".jpg"
    End Function

    Private kultura As Globalization.CultureInfo

    ''' <summary>
    ''' From the menu: Runy, as frmEzo's menu opens it. The program runs on a Polish system: the VB
    ''' runtime writes the archive's fixed-length texts in the ANSI code page of the current culture
    ''' (1250 for pl-PL), so a question with Polish letters comes back as typed.
    ''' </summary>
    Private Function Runy() As frmRuny
        ZaSprawdzeniem.Start()
        AddHandler Application.ThreadException, AddressOf Blad
        kultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pl-PL")
        Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled, 30))
        Try
            Assert.Empty(Krok(Sub() Forms.frmEzo.mnuRuny.PerformClick()))
            Assert.True(Forms.frmRuny.Visible)
            Assert.Equal("Zadaj pytanie, wpisz je do okienka tekstowego i wybierz układ run", Forms.frmRuny.txtUwagi.Text)
        Catch
            Menu()
            Throw
        End Try
        Return Forms.frmRuny
    End Function

    ''' <summary>Back to the menu, as the user leaves (also after a failed step).</summary>
    Private Sub Menu()
        Krok(Sub() Forms.frmEzo.mnuMenu.PerformClick())
        RemoveHandler Application.ThreadException, AddressOf Blad
        Threading.Thread.CurrentThread.CurrentCulture = kultura
    End Sub

    ''' <summary>
    ''' One casting: the question typed in, the layout chosen, Rozłóż runy, then a click on ile of
    ''' the 24 runes laid face down. Returns the picked runes as the program keeps them (runkiarch).
    ''' </summary>
    Private Shared Function Rzut(f As frmRuny, pytanie As String, uklad As String, ile As Integer, uwagi As String) As String
        Krok(Sub()
                 f.txtPytanie.Focus()
                 f.txtPytanie.Text = pytanie
                 f.cmdRozloz.Focus()
             End Sub)
        Assert.Empty(Krok(Sub() f.cboUkłady.SelectedIndex = f.cboUkłady.Items.IndexOf(uklad)))
        Assert.Empty(Krok(Sub() f.cmdRozloz.PerformClick()))
        Assert.Equal(uwagi, f.txtUwagi.Text)
        Dim lezace = f.Controls.OfType(Of PictureBox).Where(Function(p) p.Visible AndAlso p.Name.StartsWith("imgRuna")).ToList()
        Assert.Equal(24, lezace.Count)
        For n = 0 To ile - 1
            Dim runa = lezace(n)
            Assert.Empty(Krok(Sub() Klik(runa)))
        Next
        Assert.False(f.Visible)
        Assert.Equal(3 * ile, Len(runkiarch))
        Return runkiarch
    End Function

    <Fact>
    Sub Rzut_dwoma_ukladami_pokazuje_wybrane_runy_a_jedna_duza()
        Dim f = Runy()
        Try
            Dim runki = Rzut(f, "Czy zdam egzamin?", "Trzy Norny [ 2]", 3, "Wybierz trzy runy z 24 wyłożonych, klikając w nie myszą")
            Dim r1 = Forms.frmRuny1
            Assert.True(r1.Visible)
            Assert.Equal("Runy1", forma)
            Assert.Equal("Pytanie: Czy zdam egzamin?", r1.lblPytanie.Text)
            Assert.Equal("TRZY NORNY", r1.lblUkład.Text)
            Assert.Equal("1 - " & runukł(2, 1), r1.lblRuna0.Text)
            For Each obraz In {r1.imgRuna0, r1.imgRuna1, r1.imgRuna2}
                Assert.NotNull(obraz.Image)
            Next
            Assert.EndsWith("/Runy/" & Obrazek(Mid(runki, 4, 3)), runka(1))
            ' The mouse over the second rune shows it large in frmKamien; onto the form, it goes.
            Krok(Sub() Najedz(r1.imgRuna1))
            Dim druga = CShort(Mid(runki, 4, 3))
            Assert.True(Forms.frmKamien.Visible)
            Assert.Equal(runa0(Math.Abs(druga)) & If(druga < 0, " (odwr.)", ""), Forms.frmKamien.lblNazwa.Text)
            Assert.NotNull(Forms.frmKamien.imgKamien.Image)
            Krok(Sub() Wejdz(r1))
            Assert.False(Forms.frmKamien.Visible)
            ' Wykreśl shows the reading in frm1, a child of frmEzo as the next casting needs it.
            Assert.Empty(Krok(Sub() Forms.frmEzo.mnuWykresl.PerformClick()))
            Assert.True(Forms.frm1.Visible)
            ' On screen: the runes after Powrót, the chart at each Wykreśl.
            Krok(Sub() Forms.frmEzo.mnuPowrot.PerformClick())
            Assert.True(Czekaj(Function() NaEkranie(r1) And Not NaEkranie(Forms.frm1), 5))
            Krok(Sub() Forms.frmEzo.mnuWykresl.PerformClick())
            Assert.True(Czekaj(Function() NaEkranie(Forms.frm1) And Not NaEkranie(r1), 5))

            ' Następny: the next casting, with another layout.
            Assert.Empty(Krok(Sub() Forms.frmEzo.mnuNastepny.PerformClick()))
            Assert.True(f.Visible)
            Assert.Equal("Runy", forma)
            Rzut(f, "Czy wyjadę?", "Chusta Eddy [ 5]", 4, "Wybierz cztery runy z 24 wyłożonych, klikając w nie myszą")
            Dim r2 = Forms.frmRuny2
            Assert.True(r2.Visible)
            Assert.Equal("CHUSTA EDDY", r2.lblUkład.Text)
            For Each obraz In {r2.imgRuna0, r2.imgRuna1, r2.imgRuna2, r2.imgRuna3}
                Assert.NotNull(obraz.Image)
            Next
            Assert.Empty(bledy)
        Finally
            Menu()
        End Try
    End Sub

    <Fact>
    Sub Futhark_starszy_pokazuje_24_runy_a_najechana_duza()
        Dim f = Runy()
        Try
            Assert.Empty(Krok(Sub() f.cboUkłady.SelectedIndex = f.cboUkłady.Items.IndexOf("Futhark starszy [ 0]")))
            Assert.Empty(Krok(Sub() f.cmdRozloz.PerformClick()))
            Dim r0 = Forms.frmRuny0
            Assert.True(r0.Visible)
            Assert.Equal("Runy0", forma)
            Assert.Equal(24, k)
            Assert.EndsWith("F U T H A R K   S T A R S Z Y", Forms.frmEzo.Text)
            ' The sixth rune (index 5) under the mouse: KENAZ with its meaning and picture.
            Krok(Sub() Najedz(r0.imgRuna5))
            Assert.True(Forms.frmKamien.Visible)
            Assert.Equal(runa0(6), Forms.frmKamien.lblNazwa.Text)
            Assert.Equal(runa0a(6), Forms.frmKamien.lblKamien.Text)
            Assert.NotNull(Forms.frmKamien.imgKamien.Image)
            Krok(Sub() Wejdz(r0))
            Assert.False(Forms.frmKamien.Visible)
            Assert.Empty(bledy)
        Finally
            Menu()
        End Try
    End Sub

    <Fact>
    Sub Zapisany_rzut_archiwum_pokazuje_odtwarza_i_usuwa()
        Dim przed = Rekordy()
        Dim f = Runy()
        Try
            Dim runki1 = Rzut(f, "ZAŻÓŁĆ gęślą jaźń! Czy ta znajomość przetrwa lato, jesień i zimę", "Pięć run [ 7]", 5, "Wybierz pięć run z 24 wyłożonych, klikając w nie myszą")
            Assert.True(Forms.frmRuny3.Visible)
            Assert.NotNull(Forms.frmRuny3.imgRuna4.Image)
            ' Zapisz adds the reading to Archiwum\Runy.dat (created by the first one).
            Assert.Equal({"Czy na pewno chcesz zapisać rozkład run do archiwum ?", "Układ Run został zapisany w archiwum"},
                         Krok(Sub() Forms.frmEzo.mnuZapisz.PerformClick(), DialogResult.Yes))
            Assert.Equal(przed + 1, Rekordy())
            Assert.Empty(Krok(Sub() Forms.frmEzo.mnuNastepny.PerformClick()))
            Rzut(f, "Czy wygram?", "Runa Odyna [ 1]", 1, "Wybierz jedną runę z 24 wyłożonych, klikając w nią myszą")
            Assert.True(Forms.frmRuny1.Visible)
            Krok(Sub() Forms.frmEzo.mnuZapisz.PerformClick(), DialogResult.Yes)
            Assert.Equal(przed + 2, Rekordy())
            Krok(Sub() Forms.frmEzo.mnuMenu.PerformClick())

            ' Archiwum -> Runy lists them; the navigator moves between them and stays usable.
            Assert.Empty(Krok(Sub() Forms.frmEzo.mnuArch_Runy.PerformClick()))
            Dim a = Forms.frmArch_Runy
            Assert.True(a.Visible)
            Assert.Equal(przed + 2, a.dgvArchiwum.Rows.Count)
            Krok(Sub() a.BindingNavigatorMoveLastIndex.PerformClick())
            Assert.Equal("Czy wygram?", a.txtPytanie.Text)
            Assert.Equal("Runa Odyna", a.lblDewinacja.Text)
            Assert.Equal((przed + 2).ToString, a.BindingNavigatorCurrentIndex.Text)
            Krok(Sub() a.BindingNavigatorMovePreviousIndex.PerformClick())
            Assert.Equal("ZAŻÓŁĆ gęślą jaźń! Czy ta znajomość przetrwa lato, jesień i zimę", a.txtPytanie.Text)
            Assert.Equal("Pięć run", a.lblDewinacja.Text)
            Assert.Equal((przed + 1).ToString, a.BindingNavigatorCurrentIndex.Text)
            Assert.True(a.BindingNavigatorMovePreviousIndex.Enabled AndAlso a.BindingNavigatorMoveNextIndex.Enabled)
            Assert.Equal("1 - " & runa0(Math.Abs(CShort(Mid(runki1, 1, 3)))) & If(CShort(Mid(runki1, 1, 3)) < 0, " (odwr.)", ""), a.lblRuna0.Text)
            Assert.True(a.imgRuna4.Visible)
            Assert.False(a.imgRuna5.Visible)

            ' Odtwórz redraws it from the archive.
            Assert.Empty(Krok(Sub() Forms.frmEzo.mnuOdtwórz.PerformClick()))
            Dim r3 = Forms.frmRuny3
            Assert.True(r3.Visible)
            Assert.Equal("Pytanie: ZAŻÓŁĆ gęślą jaźń! Czy ta znajomość przetrwa lato, jesień i zimę", r3.lblPytanie.Text)
            Assert.Equal("PIĘĆ RUN", r3.lblUkład.Text)
            For n = 0 To 4
                Assert.EndsWith("/Runy/" & Obrazek(Mid(runki1, 3 * n + 1, 3)), runka(n))
            Next
            Assert.NotNull(r3.imgRuna4.Image)
            Krok(Sub() Forms.frmEzo.mnuMenu.PerformClick())

            ' Usuń układ Run deletes the reading shown.
            Krok(Sub() Forms.frmEzo.mnuArch_Runy.PerformClick())
            a = Forms.frmArch_Runy
            Krok(Sub() a.BindingNavigatorMoveLastIndex.PerformClick())
            Dim pytania = Krok(Sub() Forms.frmEzo.mnuUsunDew.PerformClick(), DialogResult.Yes)
            Assert.StartsWith("Czy na pewno chcesz usunąć układ run " & (przed + 2).ToString, Assert.Single(pytania))
            Assert.Equal(przed + 1, Rekordy())
            Assert.Equal(przed + 1, a.dgvArchiwum.Rows.Count)
            Assert.Equal("ZAŻÓŁĆ gęślą jaźń! Czy ta znajomość przetrwa lato, jesień i zimę", a.txtPytanie.Text)
            ' The archive's own delete button removes the other one, now the last reading.
            pytania = Krok(Sub() a.BindingNavigatorDeleteIndex.PerformClick(), DialogResult.Yes)
            Assert.StartsWith("Czy na pewno chcesz usunąć dywinację " & (przed + 1).ToString, pytania(0))
            Assert.Equal(przed, Rekordy())
            Assert.Empty(bledy)
        Finally
            Menu()
        End Try
    End Sub

    <Fact>
    Sub Demo_odmawia_innych_ukladow_i_wlasnych_rozkladow()
        Dim f = Runy()
        Try
            Assert.Equal({"W wersji Demo można wyświetlić Futhark starszy i wykonać tylko cztery przykładowe rozkłady: Runa Odyna, Trzy Norny, Chusta Eddy i Pięć run"},
                         Krok(Sub() f.cboUkłady.SelectedIndex = f.cboUkłady.Items.IndexOf("Trzy runy I [ 3]")))
            Assert.Equal(f.cboUkłady.Items(0).ToString, f.cboUkłady.Text)
            ' The user's own layouts: refused, and the own-casting choice (frmWłasnyRuny) stays off.
            Assert.Equal({"W wersji Demo nie można tworzyć własnych rozkładów run"},
                         Krok(Sub() f.cboRozkłady.SelectedIndex = f.cboRozkłady.Items.IndexOf("Rozkłady run Użytkownika")))
            Assert.Equal("Rozkłady run Ezoteryka", f.cboRozkłady.Text)
            Assert.False(f.optZapis.Enabled)
            Assert.Empty(bledy)
        Finally
            Menu()
        End Try
    End Sub

    <Fact>
    Sub Bez_pytania_runy_nie_sa_rozkladane()
        Dim f = Runy()
        Try
            Krok(Sub() f.cboUkłady.SelectedIndex = f.cboUkłady.Items.IndexOf("Trzy Norny [ 2]"))
            ' Spaces alone are no question either, as for Tarot and cards.
            f.txtPytanie.Text = "   "
            Assert.Equal({"Nie zostało zadane pytanie, na które oczekujesz odpowiedzi"}, Krok(Sub() f.cmdRozloz.PerformClick()))
            Assert.True(f.Visible)
            Assert.Empty(f.Controls.OfType(Of PictureBox).Where(Function(p) p.Visible AndAlso p.Name.StartsWith("imgRuna")))
            Assert.Empty(bledy)
        Finally
            Menu()
        End Try
    End Sub

    <Fact>
    Sub Usuniecie_przyciskiem_archiwum_run_zostawia_na_liscie_pozostale()
        ' Three readings written as mnuZapisz writes them, in an archive of their own; the last of
        ' a designed layout, loaded as Main loads the designs.
        Dim plik = Sciezka("Archiwum\Runy.dat")
        Dim dawny = WlasneArchiwum("Runy.dat", New RunyInfo("   1", "Pierwsze pytanie" & Space(48), "01.02.2025  10:11", " 2", "L", "E", "  1 -2  3"),
                                   New RunyInfo("   2", "Drugie pytanie" & Space(50), "02.03.2025  12:13", " 7", "L", "E", "  4  5 -6  7  8"),
                                   New RunyInfo("   3", "Trzecie pytanie" & Space(49), "03.04.2025  14:15", " 1", "L", " ", "  9"))
        Dim projekty = projektR, ile = projektRmax
        projektR = {Nothing, "Mój układ"} : projektRmax = 1
        AddHandler Application.ThreadException, AddressOf Blad
        Try
            Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled, 30))
            Krok(Sub() Forms.frmEzo.mnuArch_Runy.PerformClick())
            Dim a = Forms.frmArch_Runy
            Assert.Equal(3, a.ToolStripArchiwum.Items.Count)
            ' The archive's delete button takes out reading 1; the list holds the other two, renumbered.
            Krok(Sub() a.BindingNavigatorDeleteIndex.PerformClick(), DialogResult.Yes)
            Assert.Equal(2, Rekordy())
            ' The ids stored follow the positions, which the next delete goes by.
            Dim dwa = IO.File.ReadAllBytes(plik)
            Assert.Equal({"   1", "   2"}, {0, 1}.Select(Function(n) Text.Encoding.ASCII.GetString(dwa, 125 * n, 4)))
            Assert.Equal({"02.03.2025  12:13  Drugie pytanie  Pięć run    [1]", "03.04.2025  14:15  Trzecie pytanie  Mój układ    [2]"}, a.ToolStripArchiwum.Items.Cast(Of String).OrderBy(Function(t) t))
            ' The last delete empties the archive and brings back the main menu.
            Krok(Sub() a.BindingNavigatorDeleteIndex.PerformClick(), DialogResult.Yes)
            Assert.Contains("Archiwum dywinacji jest puste", Krok(Sub() a.BindingNavigatorDeleteIndex.PerformClick(), DialogResult.Yes))
            Assert.True(Forms.frmEzo.MenuEzo1.Visible)
            Assert.False(Forms.frmEzo.MenuForm.Visible)
            Assert.Empty(bledy)
        Finally
            Krok(Sub() Forms.frmEzo.mnuMenu.PerformClick())
            RemoveHandler Application.ThreadException, AddressOf Blad
            If dawny Is Nothing Then IO.File.Delete(plik) Else IO.File.WriteAllBytes(plik, dawny)
            projektR = projekty : projektRmax = ile
        End Try
    End Sub

    <Fact>
    Sub Klik_w_posortowane_archiwum_run_pokazuje_klikniety_rzut()
        ' Three readings written as mnuZapisz writes them, in an archive of their own.
        Dim plik = Sciezka("Archiwum\Runy.dat")
        Dim dawny = WlasneArchiwum("Runy.dat", New RunyInfo("   1", "Pierwsze pytanie" & Space(48), "01.02.2025  10:11", " 2", "L", "E", "  1 -2  3"),
                                   New RunyInfo("   2", "Drugie pytanie" & Space(50), "02.03.2025  12:13", " 7", "L", "E", "  4  5 -6  7  8"),
                                   New RunyInfo("   3", "Trzecie pytanie" & Space(49), "03.04.2025  14:15", " 1", "L", "E", "  9"))
        AddHandler Application.ThreadException, AddressOf Blad
        Try
            Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled, 30))
            Krok(Sub() Forms.frmEzo.mnuArch_Runy.PerformClick())
            Dim a = Forms.frmArch_Runy
            ' Sorted by lp from the last (a click on its header), the first row holds reading 3; a
            ' click on that row, the one shown, keeps it.
            a.dgvArchiwum.Sort(a.dgvArchiwum.Columns(0), ComponentModel.ListSortDirection.Descending)
            Krok(Sub() a.BindingNavigatorMoveFirstIndex.PerformClick())
            Assert.Equal("Trzecie pytanie", a.txtPytanie.Text)
            Krok(Sub() ArchiwaTest.KlikWiersz(a.dgvArchiwum, 0))
            Assert.Equal("Trzecie pytanie", a.txtPytanie.Text)
            Assert.Equal("Runa Odyna", a.lblDewinacja.Text)
            Assert.Empty(bledy)
        Finally
            Krok(Sub() Forms.frmEzo.mnuMenu.PerformClick())
            RemoveHandler Application.ThreadException, AddressOf Blad
            If dawny Is Nothing Then IO.File.Delete(plik) Else IO.File.WriteAllBytes(plik, dawny)
        End Try
    End Sub

    <Fact>
    Sub Archiwum_przy_odtworzonym_rzucie_pokazuje_kazdy_raz_i_odtwarza()
        Dim przed = Rekordy()
        Dim f = Runy()
        Try
            Rzut(f, "Czy zmienię pracę?", "Trzy Norny [ 2]", 3, "Wybierz trzy runy z 24 wyłożonych, klikając w nie myszą")
            Krok(Sub() Forms.frmEzo.mnuZapisz.PerformClick(), DialogResult.Yes)
            Assert.Equal(przed + 1, Rekordy())
            Krok(Sub() Forms.frmEzo.mnuMenu.PerformClick())
            Krok(Sub() Forms.frmEzo.mnuArch_Runy.PerformClick())
            Krok(Sub() Forms.frmArch_Runy.BindingNavigatorMoveLastIndex.PerformClick())
            Assert.Empty(Krok(Sub() Forms.frmEzo.mnuOdtwórz.PerformClick()))
            ' Archiwum, offered beside the redrawn reading, lists each reading once and redraws one.
            Assert.True(Forms.frmEzo.mnuArch.Visible)
            Assert.Empty(Krok(Sub() Forms.frmEzo.mnuArch.PerformClick()))
            Dim a = Forms.frmArch_Runy
            Assert.True(a.Visible)
            Assert.Equal(przed + 1, a.dgvArchiwum.Rows.Count)
            Krok(Sub() a.BindingNavigatorMoveLastIndex.PerformClick())
            Assert.Empty(Krok(Sub() Forms.frmEzo.mnuOdtwórz.PerformClick()))
            Assert.True(Forms.frmRuny1.Visible)
            Assert.Equal("Pytanie: Czy zmienię pracę?", Forms.frmRuny1.lblPytanie.Text)
            ' And back once more: still each reading once (Menu leaves from the archive).
            Krok(Sub() Forms.frmEzo.mnuArch.PerformClick())
            Assert.Equal(przed + 1, Forms.frmArch_Runy.dgvArchiwum.Rows.Count)
            ' Odtwórz, Menu and a new casting: that one is offered for saving.
            Krok(Sub() Forms.frmEzo.mnuOdtwórz.PerformClick())
            Krok(Sub() Forms.frmEzo.mnuMenu.PerformClick())
            Krok(Sub() Forms.frmEzo.mnuRuny.PerformClick())
            Rzut(Forms.frmRuny, "Czy wyjadę?", "Runa Odyna [ 1]", 1, "Wybierz jedną runę z 24 wyłożonych, klikając w nią myszą")
            Assert.True(Forms.frmEzo.mnuZapisz.Visible AndAlso Forms.frmEzo.mnuZapisz.Enabled)
            Assert.Empty(bledy)
        Finally
            Menu()
            ' The reading made here leaves the archive as it was.
            If Rekordy() > przed Then
                Dim dane = IO.File.ReadAllBytes(Sciezka("Archiwum\Runy.dat"))
                IO.File.WriteAllBytes(Sciezka("Archiwum\Runy.dat"), dane.Take(125 * przed).ToArray())
            End If
        End Try
    End Sub

    <Fact>
    Sub Wykresl_rzutu_z_runa_odwrocona_i_Futharku_rysuje_je_w_frm1()
        Dim f = Runy()
        Try
            ' Cast until a reversed rune is among the five: its chart picture is "Runa …ow.jpg".
            Do Until Rzut(f, "Czy zdam egzamin?", "Pięć run [ 7]", 5, "Wybierz pięć run z 24 wyłożonych, klikając w nie myszą").Contains("-")
                Krok(Sub() Forms.frmEzo.mnuNastepny.PerformClick())
            Loop
            Assert.Empty(Krok(Sub() Forms.frmEzo.mnuWykresl.PerformClick()))
            ' frm1 draws the reading in its own time: a picture it can't load throws in its Paint,
            ' which Mono turns into "Form must be MdiChild" on the message loop.
            Czekaj(Function() False, 3)
            Assert.True(Forms.frm1.Visible)
            ' Futhark starszy's chart (its 24 pictures) as well.
            Krok(Sub() Forms.frmEzo.mnuNastepny.PerformClick())
            Krok(Sub() f.cboUkłady.SelectedIndex = f.cboUkłady.Items.IndexOf("Futhark starszy [ 0]"))
            Krok(Sub() f.cmdRozloz.PerformClick())
            Assert.Empty(Krok(Sub() Forms.frmEzo.mnuWykresl.PerformClick()))
            Czekaj(Function() False, 3)
            Assert.True(Forms.frm1.Visible)
            Assert.Empty(bledy)
        Finally
            Menu()
        End Try
    End Sub

    <Fact>
    Sub Odtworzenie_pieciu_run_przed_otwarciem_frmRuny_pokazuje_swoj_uklad()
        ' One "Pięć run" reading in an archive of its own, restored while frmRuny is not (or no
        ' longer) made: the restore's first touch of it loads it.
        Dim plik = Sciezka("Archiwum\Runy.dat")
        Dim dawny = WlasneArchiwum("Runy.dat", New RunyInfo("   1", "ZAŻÓŁĆ gęślą jaźń! Czy ta znajomość przetrwa lato, jesień i zimę" & Space(50), "01.02.2025  10:11", " 7", "L", "E", "  4  5 -6  7  8"))
        Forms.frmRuny = Nothing
        AddHandler Application.ThreadException, AddressOf Blad
        Try
            Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled, 30))
            Krok(Sub() Forms.frmEzo.mnuArch_Runy.PerformClick())
            Assert.Empty(Krok(Sub() Forms.frmEzo.mnuOdtwórz.PerformClick()))
            Assert.True(Forms.frmRuny3.Visible)
            Assert.Equal("PIĘĆ RUN", Forms.frmRuny3.lblUkład.Text)
            Assert.False(Forms.frmRuny3.imgRuna5.Visible)
            Assert.Empty(bledy)
        Finally
            Krok(Sub() Forms.frmEzo.mnuMenu.PerformClick())
            RemoveHandler Application.ThreadException, AddressOf Blad
            If dawny Is Nothing Then IO.File.Delete(plik) Else IO.File.WriteAllBytes(plik, dawny)
        End Try
    End Sub

    <Fact>
    Sub Futhark_starszy_pokazuje_duza_pierwsza_rune_FEHU()
        Dim f = Runy()
        Try
            Krok(Sub() f.cboUkłady.SelectedIndex = f.cboUkłady.Items.IndexOf("Futhark starszy [ 0]"))
            Krok(Sub() f.cmdRozloz.PerformClick())
            Krok(Sub() Najedz(Forms.frmRuny0.imgRuna0))
            Assert.True(Forms.frmKamien.Visible)
            Assert.Equal(runa0(1), Forms.frmKamien.lblNazwa.Text)
            Krok(Sub() Wejdz(Forms.frmRuny0))
            Assert.Empty(bledy)
        Finally
            Menu()
        End Try
    End Sub

    ''' <summary>
    ''' Casting after casting, each layout's form is laid out from its own places and its title fits
    ''' its label (Mono draws no text in a label lower than one line of its font).
    ''' </summary>
    <Fact>
    Sub Kolejne_uklady_stoja_na_swoich_miejscach_z_tytulami()
        Dim f = Runy()
        Try
            Dim miesci = Sub(tytul As Label) Assert.True(tytul.Font.GetHeight() <= tytul.Height, tytul.Font.GetHeight().ToString & " > " & tytul.Height.ToString)
            Rzut(f, "Czy zdam egzamin?", "Trzy Norny [ 2]", 3, "Wybierz trzy runy z 24 wyłożonych, klikając w nie myszą")
            Krok(Sub() Forms.frmEzo.mnuNastepny.PerformClick())
            Rzut(f, "Czy wyjadę?", "Runa Odyna [ 1]", 1, "Wybierz jedną runę z 24 wyłożonych, klikając w nią myszą")
            ' Its one rune in the middle (kartaL 393), not where Trzy Norny put its first at 736.
            Assert.Equal(CInt(393 * skalaX), Forms.frmRuny1.imgRuna0.Left)
            miesci(Forms.frmRuny1.lblUkład)
            Krok(Sub() Forms.frmEzo.mnuNastepny.PerformClick())
            Rzut(f, "Czy wygram?", "Pięć run [ 7]", 5, "Wybierz pięć run z 24 wyłożonych, klikając w nie myszą")
            Assert.Equal("PIĘĆ RUN", Forms.frmRuny3.lblUkład.Text)
            miesci(Forms.frmRuny3.lblUkład)
            ' Chusta Eddy's title from its own places (290), not frmRuny1's (323).
            Krok(Sub() Forms.frmEzo.mnuNastepny.PerformClick())
            Rzut(f, "Czy wyjadę?", "Chusta Eddy [ 5]", 4, "Wybierz cztery runy z 24 wyłożonych, klikając w nie myszą")
            miesci(Forms.frmRuny2.lblUkład)
            Assert.Equal(CInt(290 * skalaX), Forms.frmRuny2.lblUkład.Left)
            Assert.Empty(bledy)
        Finally
            Menu()
        End Try
    End Sub

    <Fact>
    Sub Przy_skalowaniu_bardzo_niskie_okno_run_nie_przerywa_ich_ukladu()
        Dim f = Runy()
        Dim skalowanie = lupka
        lupka = True
        Try
            ' 32 high gives skalaY 32 / 636: the 8-point fonts would round to 0.
            f.Height = 32
            ' Back at frmEzo's size, the form is laid out at its scale.
            f.Height = Forms.frmEzo.Height - 43
            Assert.Empty(bledy)
            Assert.Equal(CInt(582 * (f.Height / 636)), f.txtUwagi.Top)
            ' Each layout's form: 24 high gives skalaY 24 / 609, its 12-point fonts would round to
            ' 0. Back at frmEzo's size, its first rune is laid out at its scale.
            Dim niskie = Sub(r As Form, runa As PictureBox)
                             r.Height = 24
                             r.Height = Forms.frmEzo.Height - 70
                             Assert.Empty(bledy)
                             Assert.Equal(CInt(kartaT(0) * (r.Height / 609)), runa.Top)
                         End Sub
            Krok(Sub() f.cboUkłady.SelectedIndex = f.cboUkłady.Items.IndexOf("Futhark starszy [ 0]"))
            Krok(Sub() f.cmdRozloz.PerformClick())
            niskie(Forms.frmRuny0, Forms.frmRuny0.imgRuna0)
            Krok(Sub() Forms.frmEzo.mnuNastepny.PerformClick())
            Rzut(f, "Czy zdam egzamin?", "Trzy Norny [ 2]", 3, "Wybierz trzy runy z 24 wyłożonych, klikając w nie myszą")
            niskie(Forms.frmRuny1, Forms.frmRuny1.imgRuna0)
            Krok(Sub() Forms.frmEzo.mnuNastepny.PerformClick())
            Rzut(f, "Czy wyjadę?", "Chusta Eddy [ 5]", 4, "Wybierz cztery runy z 24 wyłożonych, klikając w nie myszą")
            niskie(Forms.frmRuny2, Forms.frmRuny2.imgRuna0)
            Krok(Sub() Forms.frmEzo.mnuNastepny.PerformClick())
            Rzut(f, "Czy wygram?", "Pięć run [ 7]", 5, "Wybierz pięć run z 24 wyłożonych, klikając w nie myszą")
            niskie(Forms.frmRuny3, Forms.frmRuny3.imgRuna0)
        Finally
            lupka = skalowanie
            Menu()
        End Try
    End Sub

End Class
