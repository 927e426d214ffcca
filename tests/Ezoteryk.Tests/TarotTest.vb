''' <summary>
''' The tarot reading (frmEzo -> Tarot), its saving, redrawing and deleting (Zapisz, Odtwórz, Usuń
''' Dywinację) and its archive (Archiwum), run as frmEzo joins them: the menu items and buttons
''' are clicked and the program's own code does the rest. Each test starts and ends at the main
''' menu, with the deck setting it found.
''' </summary>
Public Class TarotTest

    ''' <summary>A click on a card picture, as the mouse gives it.</summary>
    Private Shared Sub Kliknij(karta As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(karta, {EventArgs.Empty})
    End Sub

    ''' <summary>The pointer entering a card picture.</summary>
    Private Shared Sub Najedz(karta As Control)
        GetType(Control).GetMethod("OnMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(karta, {EventArgs.Empty})
    End Sub

    ''' <summary>The forms of the tarot reading, of its chart and of its archive.</summary>
    Private Shared ReadOnly Tarotowe As String() = {"frmTarot", "FrmUklad", "frmSygni", "frmArkan", "frmCiagnij", "frmArch_Tarot", "frm1"}

    Private Shared Function Zapisane() As Long
        Return FileLen(Sciezka("Archiwum\Tarot.dat")) \ 228
    End Function

    ''' <summary>
    ''' Opens frmTarot from the menu with the deck setting (Ustawienia: P, L or Z) and the chosen
    ''' part of the deck, and runs akcja; any exception the program raises meanwhile in its event
    ''' handlers fails the test. The program runs on a Polish system: the VB runtime writes the
    ''' archive's fixed-length texts in the ANSI code page of the current culture (1250 for
    ''' pl-PL). Setting and culture are given back at the end.
    ''' </summary>
    Private Shared Sub WTarocie(talia As String, akcja As Action(Of frmTarot))
        ZaSprawdzeniem.Start()
        Dim bledy As New List(Of String)
        Dim zlap As Threading.ThreadExceptionEventHandler =
            Sub(s, e)
                ' A window that a closed form of another job left behind under Mono gets messages
                ' for its disposed form: that job's own test answers for it.
                Dim obcy = TryCast(e.Exception, ObjectDisposedException)
                If obcy Is Nothing OrElse Tarotowe.Any(Function(n) obcy.ObjectName.StartsWith("Ezoteryk." & n)) Then bledy.Add(e.Exception.ToString())
            End Sub
        Dim ustawienie = iDruk(21)
        Dim kultura = Threading.Thread.CurrentThread.CurrentCulture
        AddHandler Application.ThreadException, zlap
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pl-PL")
        Try
            Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled, 30))
            taliaTarota = talia : iDruk(21) = talia
            Forms.frmEzo.mnuTarot.PerformClick()
            Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1, 30))
            Forms.frmTarot.optDuże.Checked = True
            akcja(Forms.frmTarot)
            Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled, 30))
        Finally
            taliaTarota = ustawienie : iDruk(21) = ustawienie
            Threading.Thread.CurrentThread.CurrentCulture = kultura
            RemoveHandler Application.ThreadException, zlap
        End Try
        Assert.Empty(bledy)
    End Sub

    ''' <summary>
    ''' Nowa sesja; the significators that a reading before left in a form still open are put back
    ''' with the program's "Ten układ nie wymaga wyboru sygnifikatora", answered as a user would.
    ''' </summary>
    Private Shared Sub NowaSesja(t As frmTarot)
        Komunikaty(Sub() t.cmdNowaSesja.PerformClick())
        Assert.Equal("Talia Tarota [ 0]", t.cboRozkład.Text)
    End Sub

    ''' <summary>"Wróżba z jednej karty" asked, mixed, shuffled and folded, then Rozłóż.</summary>
    Private Shared Sub JednaKarta(t As frmTarot)
        NowaSesja(t)
        t.cboRozkład.SelectedItem = "Wrózby  [16]"
        t.cboUkład.SelectedItem = "Wróżba z jednej karty [ 1]"
        t.txtPytanie.Text = "Czy wyjadę w tym roku?"
        t.cmdMieszaj.PerformClick()
        t.cmdTasuj.PerformClick()
        t.cmdZłóż.PerformClick()
        t.cmdRozkład.PerformClick()
    End Sub

    <Fact>
    Sub Cztery_karty_z_sygnifikatorem_z_Arkanow_ulozone_kolejno_i_karta_w_powiekszeniu()
        WTarocie("L",
            Sub(t)
                NowaSesja(t)
                t.cboRozkład.SelectedItem = "Rozkłady ogólne [ 1]"
                t.cboUkład.SelectedItem = "Cztery karty [ 2]"
                t.txtPytanie.Text = "Czy zdam egzamin na prawo jazdy?"

                ' The significator picked from the major arcana in frmSygni0a.
                t.optSygnifikator.Checked = True
                t.cmdWybór0.PerformClick()
                Assert.True(Forms.frmSygni0a.Visible)
                Kliknij(Forms.frmSygni0a.ImgTarot5)
                Assert.True(t.Visible)
                Assert.Equal(6, Math.Abs(sygn))
                Assert.NotNull(t.imgSygnifikator.Image)

                t.cmdMieszaj.PerformClick()
                Assert.Equal(" Karty zostały przemieszane", t.txtUwagi.Text)
                t.cmdTasuj.PerformClick()
                Assert.Equal(" Karty zostały przetasowane", t.txtUwagi.Text)
                t.cmdPrzełóż2.PerformClick()
                Assert.Equal(" Karty zostały przełożone", t.txtUwagi.Text)
                t.cmdZłóż.PerformClick()
                Assert.Equal(" Karty zostały złożone", t.txtUwagi.Text)
                Assert.Empty(Komunikaty(Sub() t.cmdRozkład.PerformClick()))

                ' Kolejne: frmCiagnij's timer lays the four cards after the significator and
                ' closes the window.
                Dim u = Forms.FrmUklad2
                Assert.True(u.Visible)
                Forms.frmEzo.mnuKolejne.PerformClick()
                Assert.True(Czekaj(Function() ikk = 5, 30))
                Assert.Equal(5, Trim(kartki).Split({" "c, "-"c}, StringSplitOptions.RemoveEmptyEntries).Length)
                Assert.Equal(sygn, CInt(Left(kartki, 3)))
                Dim karty = {u.ImgTarot0, u.ImgTarot1, u.ImgTarot2, u.ImgTarot3, u.ImgTarot4, u.ImgTarot5, u.ImgTarot6, u.ImgTarot7, u.ImgTarot8, u.ImgTarot9}
                Assert.Equal({2, 5, 6, 8, 9}, Enumerable.Range(0, 10).Where(Function(n) karty(n).Visible AndAlso karty(n).Image IsNot Nothing))

                ' The pointer on the significator's place shows it large in frmArkan.
                Najedz(u.ImgTarot2)
                Assert.True(Forms.frmArkan.Visible)
                Assert.NotNull(Forms.frmArkan.imgArkan.Image)
                Assert.Contains(ark(Math.Abs(sygn) - 1), Forms.frmArkan.Text)

                Forms.frmEzo.mnuMenu.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Sub Prosta_karta_0_w_powiekszeniu_ma_znaczenie_prostej()
        ' Card 0 upright as the significator, chosen in frmSygni0a: on its place, in the four-card
        ' spread (FrmUklad2) and in the spread of two significators (FrmUklad3), frmArkan gives
        ' its upright meaning.
        For Each uklad In {"Cztery karty [ 2]", "Miłość [ 9]"}
            WTarocie("L",
                Sub(t)
                    NowaSesja(t)
                    t.cboRozkład.SelectedItem = If(uklad = "Miłość [ 9]", "Uczucia [ 3]", "Rozkłady ogólne [ 1]")
                    t.cboUkład.SelectedItem = uklad
                    t.txtPytanie.Text = "Czy wyjadę w tym roku?"
                    t.optSygnifikator.Checked = True
                    t.cmdWybór0.PerformClick()
                    Kliknij(Forms.frmSygni0a.ImgTarot0)
                    Assert.Equal(1, sygn)
                    If uklad = "Miłość [ 9]" Then
                        t.optPartner.Checked = True
                        t.cmdWybór0.PerformClick()
                        Kliknij(Forms.frmSygni0a.ImgTarot3)
                    End If
                    t.cmdMieszaj.PerformClick()
                    t.cmdTasuj.PerformClick()
                    t.cmdZłóż.PerformClick()
                    Assert.Empty(Komunikaty(Sub() t.cmdRozkład.PerformClick()))
                    Dim u As Form = If(uklad = "Miłość [ 9]", Forms.FrmUklad3, Forms.FrmUklad2)
                    Assert.True(u.Visible)
                    Forms.frmEzo.mnuKolejne.PerformClick()
                    Assert.True(Czekaj(Function() ikk = If(uklad = "Miłość [ 9]", 10, 5), 30))
                    Najedz(u.Controls.Find("ImgTarot" & CShort(Mid(ku(lj, li), 3 + ls, 2 + ls)), True)(0))
                    Assert.Equal(" " & Str(0) & "  " & ark(0), Forms.frmArkan.Text)
                    Assert.Equal(arkan(0, 0), Forms.frmArkan.lblZnaczenie.Text)
                    Forms.frmEzo.mnuMenu.PerformClick()
                End Sub)
        Next
    End Sub

    <Fact>
    Sub Milosc_z_dwoma_sygnifikatorami_zapisana_w_archiwum_odtworzona_i_usunieta()
        Const pytanie = "ZAŻÓŁĆ gęślą jaźń! Czy ta znajomość przetrwa lato, jesień i zimę"
        WTarocie("P",
            Sub(t)
                NowaSesja(t)
                t.cboRozkład.SelectedItem = "Uczucia [ 3]"
                t.cboUkład.SelectedItem = "Miłość [ 9]"
                t.txtPytanie.Text = pytanie

                ' Own and partner's significators, each chosen from three drawn cards in
                ' frmSygni1; the deck is shuffled before each draw.
                t.optLosowanie.Checked = True
                t.cmdTasuj.PerformClick()
                t.optSygnifikator.Checked = True
                t.cmdWybór1a.PerformClick()
                Kliknij(Forms.frmSygni1.imgSyg0)
                t.cmdTasuj.PerformClick()
                t.optPartner.Checked = True
                t.cmdWybór1a.PerformClick()
                Kliknij(Forms.frmSygni1.imgSyg2)
                Assert.True(sygn <> 0 And sygp <> 0)
                Assert.Equal(2, lz)

                t.cmdMieszaj.PerformClick()
                t.cmdTasuj.PerformClick()
                t.cmdPrzełóż3.PerformClick()
                t.cmdZłóż.PerformClick()
                Assert.Empty(Komunikaty(Sub() t.cmdRozkład.PerformClick()))
                Assert.True(Forms.FrmUklad3.Visible)

                ' Ciągnij: each click on a card of the fan draws it, until the spread is full.
                Forms.frmEzo.mnuCiagnij.PerformClick()
                Dim c = Forms.frmCiagnij
                For n = 1 To 8
                    Kliknij(c.Controls.Cast(Of Control).Last(Function(p) p.Visible AndAlso p.Name.StartsWith("img", StringComparison.OrdinalIgnoreCase)))
                Next
                Assert.False(c.Visible)
                Assert.Equal(10, ikk)
                Dim rozklad = kartki

                Dim przed = Zapisane()
                Assert.Contains("Rozkład Tarota został zapisany w archiwum", Komunikaty(Sub() Forms.frmEzo.mnuZapisz.PerformClick(), DialogResult.Yes))
                Assert.Equal(przed + 1, Zapisane())

                ' Archiwum lists it; Odtwórz lays the same cards again.
                Forms.frmEzo.mnuArch.PerformClick()
                Dim a = Forms.frmArch_Tarot
                Assert.True(a.Visible)
                Assert.Equal(przed + 1, a.dgvArchiwum.Rows.Count)
                a.BindingNavigatorMoveLastIndex.PerformClick()
                Assert.Equal(pytanie, a.txtPytanie.Text)
                Assert.Equal(Trim(rozklad), Trim(Tarot.kartkiInfo))
                Forms.frmEzo.mnuOdtwórz.PerformClick()
                Dim u = Forms.FrmUklad3
                Assert.True(u.Visible)
                Assert.Contains("Pytanie: " & pytanie, Forms.frmEzo.Text)
                ' The cards come one a tick of frmCiagnij's timer.
                Dim polozone = Function() Enumerable.Range(0, 21).Select(Function(n) CType(u.Controls.Find("ImgTarot" & n, True)(0), PictureBox)).Count(Function(p) p.Visible AndAlso p.Image IsNot Nothing)
                Assert.True(Czekaj(Function() polozone() = 10 And ikk = 10, 60))

                ' Usuń Dywinację takes it out of the archive again.
                Forms.frmEzo.mnuArch.PerformClick()
                a = Forms.frmArch_Tarot
                a.BindingNavigatorMoveLastIndex.PerformClick()
                Dim teksty = Komunikaty(Sub() Forms.frmEzo.mnuUsunDew.PerformClick(), DialogResult.Yes)
                Assert.StartsWith("Czy na pewno chcesz usunąć rozkład Tarota", teksty(0))
                Assert.Equal(przed, Zapisane())
                If przed = 0 Then
                    ' The last reading gone, the archive closes itself and the main menu returns.
                    Assert.Equal("Archiwum rozkładów Tarota jest puste", teksty(1))
                Else
                    Assert.Equal(przed, a.dgvArchiwum.Rows.Count)
                    Forms.frmEzo.mnuMenu.PerformClick()
                End If
            End Sub)
    End Sub

    <Fact>
    Sub Po_wykresie_i_archiwum_Tarot_z_menu_zaczyna_od_nowa()
        ' The archive empty, as shipped, until this reading is saved.
        ZaSprawdzeniem.Start()
        Dim plik = Sciezka("Archiwum\Tarot.dat")
        Dim dawny = IO.File.ReadAllBytes(plik)
        IO.File.WriteAllBytes(plik, {})
        Try
            WTarocie("P",
                Sub(t)
                    JednaKarta(t)
                    Forms.frmEzo.mnuLosuj.PerformClick()
                    ' The chart and back: frm1 is an MDI child before its first Show, so its window is
                    ' made once (made again, under Mono the closed form gets the old one's messages).
                    Dim okna = 0
                    AddHandler Forms.frm1.HandleCreated, Sub() okna += 1
                    Forms.frmEzo.mnuWykresl.PerformClick()
                    Assert.True(Forms.frm1.Visible)
                    Assert.Equal(1, okna)
                    ' On screen: the spread after Powrót, the chart at each Wykreśl.
                    Forms.frmEzo.mnuPowrot.PerformClick()
                    Assert.True(Czekaj(Function() NaEkranie(Forms.FrmUklad1) And Not NaEkranie(Forms.frm1), 5))
                    Forms.frmEzo.mnuWykresl.PerformClick()
                    Assert.True(Czekaj(Function() NaEkranie(Forms.frm1) And Not NaEkranie(Forms.FrmUklad1), 5))
                    Forms.frmEzo.mnuPowrot.PerformClick()
                    ' Archiwum with the archive empty gives the Archiwum menu's message and leaves the
                    ' reading on screen with its menu.
                    Dim widoczne = Function() Forms.frmEzo.MdiChildren.Where(Function(f) f.Visible).Select(Function(f) f.Name)
                    Dim uklad = widoczne().ToList()
                    Assert.Equal({"Baza rozkładów Tarota jest pusta"}, Komunikaty(Sub() Forms.frmEzo.mnuArch.PerformClick()))
                    Assert.True(Forms.frmEzo.Visible And Forms.frmEzo.mnuArch.Visible)
                    Assert.Equal(uklad, widoczne())
                    ' Saved, the archive and the menu: the next Tarot opens a new session, not the last
                    ' reading's.
                    Komunikaty(Sub() Forms.frmEzo.mnuZapisz.PerformClick(), DialogResult.Yes)
                    Forms.frmEzo.mnuArch.PerformClick()
                    Assert.Contains("frmArch_Tarot", widoczne())
                    Forms.frmEzo.mnuMenu.PerformClick()
                    Forms.frmEzo.mnuTarot.PerformClick()
                    Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1, 30))
                    Assert.Equal("", Forms.frmTarot.txtPytanie.Text)
                    Assert.Equal("Talia Tarota [ 0]", Forms.frmTarot.cboRozkład.Text)
                    Forms.frmTarot.cmdExit.PerformClick()
                End Sub)
        Finally
            IO.File.WriteAllBytes(plik, dawny)
        End Try
    End Sub

    <Fact>
    Sub Demo_odmawia_rozkladu_spoza_czterech_przykladowych()
        WTarocie("L",
            Sub(t)
                NowaSesja(t)
                ' The theme "Praca" holds none of the demo's spreads: its first spread is refused and
                ' both lists go back to the major arcana.
                Dim teksty = Komunikaty(Sub() t.cboRozkład.SelectedItem = "Praca [ 4]")
                Assert.Equal({"W wersji Demo można wyświetlić Duże Arkana (Talia Tarota) i wykonać tylko cztery przykładowe rozkłady: Cztery karty (Rozkłady ogólne), Tajemnica Najwyższej Kapłanki (Dowolny problem), Miłość (Uczucia) i Wróżba z jednej karty (Wróżby)"}, teksty)
                Assert.Equal("Talia Tarota [ 0]", t.cboRozkład.Text)
                Assert.Equal("Duże Arkana [ 2]", t.cboUkład.Text)
                t.cmdExit.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Sub Bez_pytania_karty_nie_zostaja_rozlozone()
        WTarocie("L",
            Sub(t)
                NowaSesja(t)
                t.cboRozkład.SelectedItem = "Wrózby  [16]"
                t.cboUkład.SelectedItem = "Wróżba z jednej karty [ 1]"
                t.cmdMieszaj.PerformClick()
                t.cmdTasuj.PerformClick()
                t.cmdZłóż.PerformClick()
                Assert.Equal({"Nie zadano pytania, na które oczekuje się odpowiedzi"}, Komunikaty(Sub() t.cmdRozkład.PerformClick()))
                Assert.True(t.Visible)
                Assert.False(Forms.FrmUklad1.Visible)
                t.cmdExit.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Sub Po_usunieciu_dywinacji_lista_archiwum_ma_tylko_pozostale()
        ' Three readings of "Cztery karty" written as mnuZapisz writes them, in an archive of their own.
        ZaSprawdzeniem.Start()
        Dim plik = Sciezka("Archiwum\Tarot.dat")
        Dim dawny = WlasneArchiwum("Tarot.dat", {1, 2, 3}.Select(Function(n) New TarotInfo("   " & n, "Pytanie " & n & Space(55), "0" & n & ".02.2025  10:11", " 1", " 2", "D", "K", "S", "  6  1 -2  3  4", "P")).ToArray())
        Try
            WTarocie("P",
                Sub(t)
                    Forms.frmEzo.mnuArch.PerformClick()
                    Dim a = Forms.frmArch_Tarot
                    Assert.Equal(3, a.ToolStripArchiwum.Items.Count)
                    ' Usuń Dywinację takes out reading 1: the list holds the other two, renumbered, once each.
                    Komunikaty(Sub() Forms.frmEzo.mnuUsunDew.PerformClick(), DialogResult.Yes)
                    Assert.Equal(2, Zapisane())
                    Assert.Equal({"Pytanie 2  Cztery karty    [1]", "Pytanie 3  Cztery karty    [2]"}, a.ToolStripArchiwum.Items.Cast(Of String).Select(Function(p) Mid(p, 20)).OrderBy(Function(p) p))
                    Forms.frmEzo.mnuMenu.PerformClick()
                End Sub)
        Finally
            IO.File.WriteAllBytes(plik, dawny)
        End Try
    End Sub

    <Fact>
    Sub Po_usunieciu_dywinacji_rozklady_projektowane_maja_swoj_uklad()
        ' A reading of "Cztery karty" and two of designed spreads, of the major and of the minor
        ' arcana, written as mnuZapisz writes them, with the designs loaded as Main loads them.
        ZaSprawdzeniem.Start()
        Dim plik = Sciezka("Archiwum\Tarot.dat")
        Dim projekty = projektTD, ile = projektTDmax, projektyM = projektTM, ileM = projektTMmax
        projektTD = {Nothing, "Mój krzyż"} : projektTDmax = 1
        projektTM = {Nothing, "Mój krąg"} : projektTMmax = 1
        Dim dawny = WlasneArchiwum("Tarot.dat", New TarotInfo("   1", "Pytanie 1" & Space(55), "01.02.2025  10:11", " 1", " 2", "D", "K", "S", "  6  1 -2  3  4", "P"),
                                                New TarotInfo("   2", "Pytanie 2" & Space(55), "02.02.2025  10:11", "17", " 1", "D", "K", " ", "  1 -2  3", "P"),
                                                New TarotInfo("   3", "Pytanie 3" & Space(55), "03.02.2025  10:11", "17", " 1", "M", "K", " ", "  1 -2  3", "P"))
        Try
            WTarocie("P",
                Sub(t)
                    Forms.frmEzo.mnuArch.PerformClick()
                    Dim a = Forms.frmArch_Tarot
                    ' Usuń Dywinację takes out reading 1: the other two show their designs' names.
                    Komunikaty(Sub() Forms.frmEzo.mnuUsunDew.PerformClick(), DialogResult.Yes)
                    Assert.Equal(2, Zapisane())
                    Assert.Equal({"Mój krzyż", "Mój krąg"}, a.dgvArchiwum.Rows.Cast(Of DataGridViewRow).Select(Function(w) CStr(w.Cells(4).Value)))
                    Assert.Equal("Mój krzyż", a.lblUklad.Text)
                    Forms.frmEzo.mnuMenu.PerformClick()
                End Sub)
        Finally
            projektTD = projekty : projektTDmax = ile
            projektTM = projektyM : projektTMmax = ileM
            IO.File.WriteAllBytes(plik, dawny)
        End Try
    End Sub

    <Fact>
    Sub Usuniecie_przyciskiem_archiwum_przenumerowuje_rozklady_i_liste()
        ' Three readings written as mnuZapisz writes them, in an archive of their own.
        ZaSprawdzeniem.Start()
        Dim plik = Sciezka("Archiwum\Tarot.dat")
        Dim zapisane = {New TarotInfo("   1", "Pierwsze pytanie" & Space(48), "01.02.2025  10:11", " 1", " 2", "D", "K", "S", "  6  1 -2  3  4", "P"),
                        New TarotInfo("   2", "Drugie pytanie" & Space(50), "02.03.2025  12:13", " 3", " 9", "C", "C", "P", " 10 20 -3  4  5  6  7  8  9 11", "L"),
                        New TarotInfo("   3", "Trzecie pytanie" & Space(49), "03.04.2025  14:15", "16", " 1", "D", "L", " ", "-15", "P")}
        Dim dawny = WlasneArchiwum("Tarot.dat", zapisane)
        Dim trzy = IO.File.ReadAllBytes(plik)
        Try
            WTarocie("P",
                Sub(t)
                    Forms.frmEzo.mnuArch.PerformClick()
                    Dim a = Forms.frmArch_Tarot
                    Assert.Equal("Pierwsze pytanie", a.txtPytanie.Text)
                    ' The archive's own delete button takes out reading 1; the other two are
                    ' renumbered 1 and 2 with all their fields, listed and shown as Load shows them.
                    Assert.StartsWith("Czy na pewno chcesz usunąć dywinację 1", Assert.Single(Komunikaty(Sub() a.BindingNavigatorDeleteIndex.PerformClick(), DialogResult.Yes)))
                    Dim dwa = IO.File.ReadAllBytes(plik)
                    Assert.Equal(2 * 228, dwa.Length)
                    For n = 1 To 2
                        Assert.Equal("   " & n, Text.Encoding.ASCII.GetString(dwa, 228 * (n - 1), 4))
                        Assert.Equal(trzy.Skip(228 * n + 4).Take(224), dwa.Skip(228 * (n - 1) + 4).Take(224))
                    Next
                    Assert.Equal({"   1|Drugie pytanie|Uczucia|Miłość|ciągnięte|L", "   2|Trzecie pytanie|Wróżby|Wróżba z jednej karty|losowane|P"},
                                 a.dgvArchiwum.Rows.Cast(Of DataGridViewRow).Select(Function(w) String.Join("|", {0, 1, 3, 4, 5, 6}.Select(Function(k) w.Cells(k).Value))))
                    Assert.Equal({"02.03.2025  12:13  Drugie pytanie  Uczucia  Miłość  ciągnięte  [1]", "03.04.2025  14:15  Trzecie pytanie  Wróżby  Wróżba z jednej karty  losowane  [2]"}, a.ToolStripArchiwum.Items.Cast(Of String).OrderBy(Function(p) p))
                    Assert.Equal("1", a.BindingNavigatorCurrentIndex.Text)
                    Assert.Equal("Drugie pytanie", a.txtPytanie.Text)
                    Assert.Equal("S1 - " & ark(9), a.lblTarot0.Text)
                    ' The last two deleted, the archive closes and the main menu returns.
                    Komunikaty(Sub() a.BindingNavigatorDeleteIndex.PerformClick(), DialogResult.Yes)
                    Assert.Contains("Archiwum dywinacji jest puste", Komunikaty(Sub() a.BindingNavigatorDeleteIndex.PerformClick(), DialogResult.Yes))
                    Assert.True(Forms.frmEzo.MenuEzo1.Visible And Not Forms.frmEzo.MenuForm.Visible)
                End Sub)
        Finally
            IO.File.WriteAllBytes(plik, dawny)
        End Try
    End Sub

    <Fact>
    Sub Usuniecie_projektu_przenumerowuje_rozklady_dalszych_projektow_i_zostawia_im_talie()
        ' For each tarot design archive, three designs of its deck, and readings of the second and
        ' the third written as mnuZapisz writes them, in the Lenormand and the Zodiac deck. The
        ' three archives' records have one layout.
        ZaSprawdzeniem.Start()
        Dim ezo = Forms.frmEzo
        Assert.True(Czekaj(Function() ezo.MenuEzo1.Enabled AndAlso ezo.MenuEzo1.Visible, 30))
        Dim listy As Object() = {projektTD, projektTDmax, projektTM, projektTMmax, projektTT, projektTTmax}
        Dim dawne As New Dictionary(Of String, Byte())
        Dim znaczenia = String.Concat({"Sprawa", "Droga", "Cel"}.Select(Function(z) Space(64 - Len(z)) & z))
        Dim rozklady =
            Function() As TarotInfo()
                Dim nr = FreeFile()
                Dim r As ValueType = New TarotInfo
                FileOpen(nr, Sciezka("Archiwum\Tarot.dat"), OpenMode.Random, OpenAccess.Read, OpenShare.Shared, 228)
                Dim wynik = Enumerable.Range(1, CInt(LOF(nr) \ 228)).Select(Function(n)
                                                                                FileGet(nr, r, n)
                                                                                Return CType(r, TarotInfo)
                                                                            End Function).ToArray()
                FileClose(nr)
                Return wynik
            End Function
        Try
            For Each talia In {"D", "M", "C"}
                Dim plik = "ProjektTarot" & If(talia = "C", "T", talia) & ".dat"
                dawne(plik) = WlasneArchiwum(plik, {1, 2, 3}.Select(Function(n) New ProjektTarotDInfo("  " & n, "2025.02.0" & n, " 3", Space(23) & n, talia, "118 18218 18318 18", " 40 70", znaczenia, "R", "  0")).ToArray())
                Dim tarot = WlasneArchiwum("Tarot.dat", {2, 3}.Select(Function(n) New TarotInfo("   " & n - 1, "Pytanie " & n & Space(55), "0" & n & ".02.2025  10:11", "17", " " & n, talia, "L", "R", "  1 -2  3", If(n = 2, "L", "Z"))).ToArray())
                If Not dawne.ContainsKey("Tarot.dat") Then dawne("Tarot.dat") = tarot
                If talia = "D" Then projektTD = {Nothing, "1", "2", "3"} : projektTDmax = 3
                If talia = "M" Then projektTM = {Nothing, "1", "2", "3"} : projektTMmax = 3
                If talia = "C" Then projektTT = {Nothing, "1", "2", "3"} : projektTTmax = 3
                GetType(frmEzo).GetMethod("BazaProjektówToolStripMenuItem_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ezo, {Nothing, EventArgs.Empty})
                Dim a = Forms.frmArch_Projekt
                a.cboBaza.Text = If(talia = "D", "Tarot Arkana Duże", If(talia = "M", "Tarot Arkana Małe", "Tarot Talia Tarota"))
                ' Rozkłady projektowane: the first design, with no reading, deleted; the readings
                ' follow their designs and keep their decks.
                a.BindingNavigatorMoveFirstIndex.PerformClick()
                Assert.Equal(2, Komunikaty(Sub() ezo.mnuUsunDew.PerformClick(), DialogResult.Yes).Count)
                Assert.Equal({" 1 L", " 2 Z"}, rozklady().Select(Function(r) r.ukladInfo & " " & r.taliaLPZInfo))
                ' The last design deleted with its reading; the other reading keeps its deck.
                a.BindingNavigatorMoveLastIndex.PerformClick()
                Assert.Equal(2, Komunikaty(Sub() ezo.mnuUsunDew.PerformClick(), DialogResult.Yes).Count)
                Assert.Equal({" 1 L"}, rozklady().Select(Function(r) r.ukladInfo & " " & r.taliaLPZInfo))
                If forma <> "Menu" Then ezo.mnuMenu.PerformClick()
            Next
        Finally
            If forma <> "Menu" Then ezo.mnuMenu.PerformClick()
            For Each plik In dawne
                IO.File.WriteAllBytes(Sciezka("Archiwum\" & plik.Key), plik.Value)
            Next
            projektTD = listy(0) : projektTDmax = listy(1) : projektTM = listy(2) : projektTMmax = listy(3) : projektTT = listy(4) : projektTTmax = listy(5)
        End Try
    End Sub

    <Fact>
    Sub Kolejne_kladzie_karty_w_tempie_ustawionym_dla_Tarota()
        ' Ustawienia: the tarot laid out fast, the playing cards slowly.
        ZaSprawdzeniem.Start()
        Dim tarot = tczas, karty = tkczas
        tczas = 0.25! : tkczas = 4
        Try
            WTarocie("P",
                Sub(t)
                    JednaKarta(t)
                    Forms.frmEzo.mnuKolejne.PerformClick()
                    Assert.Equal(250, Forms.frmCiagnij.Timer1.Interval)
                    Assert.True(Czekaj(Function() ikk = 1, 10))
                    Forms.frmEzo.mnuMenu.PerformClick()
                End Sub)
        Finally
            tczas = tarot : tkczas = karty
        End Try
    End Sub

    <Fact>
    Sub Okreslony_Arkan_pokazuje_wszystkie_karty_do_wyboru_od_pierwszego_razu()
        WTarocie("Z",
            Sub(t)
                NowaSesja(t)
                t.cboRozkład.SelectedItem = "Rozkłady ogólne [ 1]"
                t.cboUkład.SelectedItem = "Cztery karty [ 2]"
                ' The card places shared by the tarot's windows as at the program's start, before
                ' any of them was opened.
                Array.Clear(kartaL, 0, kartaL.Length) : Array.Clear(kartaT, 0, kartaT.Length)
                Array.Clear(kartaW, 0, kartaW.Length) : Array.Clear(kartaH, 0, kartaH.Length)
                t.optSygnifikator.Checked = True
                t.cmdWybór0.PerformClick()
                Dim g = Forms.frmSygni0a
                Assert.True(NaEkranie(g))
                ' The 22 major arcana, each in a place of its own.
                Dim miejsca = Enumerable.Range(0, 22).Select(Function(n) CType(g.Controls.Find("ImgTarot" & n, True)(0), PictureBox).Bounds).ToList()
                Assert.All(miejsca, Sub(m) Assert.True(m.Width > 40 And m.Height > 40 And miejsca.Where(Function(c) c.IntersectsWith(m)).Count() = 1, m.ToString()))
                Kliknij(g.ImgTarot5)
                Assert.Equal(6, Math.Abs(sygn))
                t.cmdExit.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Sub Sygnifikator_ukladu_z_odwroconej_karty_zostawia_pozostale_karty_talii()
        ' frmSygni0a with wybierz set, as the choice of a designed spread's significator leaves
        ' it, takes the spread significator; the card lies reversed in the mixed deck. It leaves
        ' its place for the last one and the other cards keep theirs, in order, each once.
        Dim wybor = wybierz
        Try
            WTarocie("L",
                Sub(t)
                    NowaSesja(t)
                    t.cboRozkład.SelectedItem = "Rozkłady ogólne [ 1]"
                    t.cboUkład.SelectedItem = "Cztery karty [ 2]"
                    t.cmdMieszaj.PerformClick()
                    Dim talia = Enumerable.Range(1, lt).Select(Function(n) tar(n)).ToList()
                    Dim odwrocona = talia.Take(lt - 1).First(Function(c) c < 0)
                    t.optSygnifikator.Checked = True
                    t.cmdWybór0.PerformClick()
                    wybierz = True
                    Komunikaty(Sub() Kliknij(Forms.frmSygni0a.Controls.Find("ImgTarot" & (-odwrocona - 1), True)(0)))
                    Assert.Equal(-odwrocona, sygk)
                    Assert.Equal(talia.Where(Function(c) c <> odwrocona), Enumerable.Range(1, lt - 1).Select(Function(n) tar(n)))
                    Assert.Equal(sygk, tar(lk))
                    t.cmdExit.PerformClick()
                End Sub)
        Finally
            wybierz = wybor
        End Try
    End Sub

    <Fact>
    Sub Wrozba_z_jednej_karty_kladzie_karte_kazdej_talii_na_srodku_jej_miejsca()
        For Each talia In {"L", "Z"}
            WTarocie(talia,
                Sub(t)
                    JednaKarta(t)
                    ' The card's middle at 224 design points, as the "P" card's (88 + 272 / 2).
                    Assert.True(Forms.FrmUklad1.Visible)
                    Assert.Equal(88 + 272 \ 2, kartaL(0) + kartaW(0) \ 2)
                    Forms.frmEzo.mnuMenu.PerformClick()
                End Sub)
        Next
    End Sub

    <Fact>
    Sub Przy_skalowaniu_bardzo_niskie_okna_Tarota_nie_przerywaja_ich_ukladu()
        Dim skalowanie = lupka
        Try
            WTarocie("P",
                Sub(t)
                    lupka = True
                    ' 24 high gives skalaY 24 / 636: the 12-point fonts would round to 0.
                    t.Height = 24
                    ' Back at frmEzo's size, the form is laid out at its scale.
                    t.Height = Forms.frmEzo.Height - 43
                    Assert.Equal(CInt(598 * (t.Height / 636)), t.txtUwagi.Top)
                    ' The spread of one card: 20 high gives skalaY 20 / 609, its 12-point font
                    ' would round to 0.
                    JednaKarta(t)
                    Dim u = Forms.FrmUklad1
                    u.Height = 20
                    u.Height = Forms.frmEzo.Height - 70
                    Assert.Equal(CInt(kartaT(2) * (u.Height / 609)), u.txtOpis.Top)
                    Forms.frmEzo.mnuMenu.PerformClick()
                End Sub)
        Finally
            lupka = skalowanie
        End Try
    End Sub

End Class
