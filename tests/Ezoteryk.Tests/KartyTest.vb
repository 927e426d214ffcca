''' <summary>
''' Playing-card readings (Karty klasyczne): the reading from frmEzo's menu to the layout, its
''' saving, redrawing and deleting, the archive of readings, the demo's refusals and the user's own
''' layout in frmWłasny. Each test starts and ends at frmEzo's main menu.
''' </summary>
Public Class KartyTest

    ''' <summary>A click on a picture box, as the user's click raises it.</summary>
    Shared Sub Klik(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The pointer entering a card, which shows it large in frmKarta.</summary>
    Shared Sub Najedz(c As Control)
        GetType(Control).GetMethod("OnMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Shared Function Karta(f As Form, nazwa As String) As PictureBox
        Return CType(f.Controls.Find(nazwa, True).First(), PictureBox)
    End Function

    Shared Function Rekordy() As Integer
        Return CInt(FileLen(Sciezka("Archiwum\Karty.dat")) / Len(Karty))
    End Function

    ''' <summary>
    ''' Runs the test from the main menu with the pointer out of the program's windows (so that no
    ''' card under a resting pointer opens frmKarta by itself) and returns what the program's
    ''' message loop threw meanwhile.
    ''' </summary>
    Shared Function OdMenu(test As Action) As List(Of String)
        ZaSprawdzeniem.Start()
        Dim bledy As New List(Of String)
        Dim obsluga As New Threading.ThreadExceptionEventHandler(Sub(s, e) bledy.Add(e.Exception.ToString()))
        AddHandler Application.ThreadException, obsluga
        Try
            Cursor.Position = New Point(Screen.PrimaryScreen.Bounds.Width - 1, Screen.PrimaryScreen.Bounds.Height - 1)
            Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled AndAlso Forms.frmEzo.Opacity = 1, 30))
            test()
        Finally
            Forms.frmEzo.mnuMenu.PerformClick()
            Czekaj(Function() Forms.frmEzo.MenuEzo1.Visible AndAlso Forms.frmEzo.Opacity = 1, 30)
            RemoveHandler Application.ThreadException, obsluga
        End Try
        Return bledy
    End Function

    ''' <summary>frmEzo -> Karty klasyczne: the card window, once frmEzo has faded in.</summary>
    Shared Function OtworzKarty() As frmKarty
        Forms.frmEzo.mnuKarty.PerformClick()
        Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1, 30))
        Return Forms.frmKarty
    End Function

    ''' <summary>Mixes, shuffles, cuts and folds the deck: the steps the code asks for before laying out.</summary>
    Shared Sub Tasuj(f As frmKarty)
        f.cmdMieszaj.PerformClick()
        Assert.StartsWith(" Karty zostały przemieszane", f.txtUwagi.Text)
        f.cmdTasuj.PerformClick()
        Assert.StartsWith(" Karty zostały przetasowane", f.txtUwagi.Text)
        f.cmdPrzełóż2.PerformClick()
        Assert.Equal(" Karty zostały przełożone", f.txtUwagi.Text)
        f.cmdZłóż.PerformClick()
        Assert.Equal(" Karty zostały złożone", f.txtUwagi.Text)
    End Sub

    <Fact>
    Sub Rozklad_z_talii_32_i_24_kart_konczy_sie_ukladem_kart()
        Dim bledy = OdMenu(
            Sub()
                Dim f = OtworzKarty()

                ' The 32-card deck (the standard setting) and "Cztery rzędy", which takes no
                ' significator: drawn at random (Losuj), one card at a time, into frmKarty4.
                Assert.True(f.opt32.Checked)
                f.cboUkład.SelectedIndex = f.cboUkład.Items.IndexOf("Cztery rzędy [0]")
                f.txtPytanie.Text = "Czy zdam egzamin?"
                Tasuj(f)
                Assert.Empty(Komunikaty(Sub() f.cmdRozkład.PerformClick()))
                Assert.True(Forms.frmKarty4.Visible)
                Assert.Contains("U K Ł A D   C Z T E R Y   R Z Ę D Y", Forms.frmEzo.Text)
                For n = 1 To 32
                    Forms.frmEzo.mnuLosuj.PerformClick()
                Next
                Assert.True(Czekaj(Function() Not Forms.frmCiagnijKarty.Visible, 10))
                Assert.Equal(32, Len(kartki) / 3)
                For n = 0 To 31
                    Assert.NotNull(Karta(Forms.frmKarty4, "imgKarta" & n).Image)
                Next
                Assert.True(Forms.frmEzo.mnuZapisz.Visible)
                ' One card large in frmKarta.
                index = 0
                Najedz(Forms.frmKarty4.imgKarta0)
                Assert.True(Forms.frmKarta.Visible)
                Assert.Contains(kar(Math.Abs(tarup(0)) - 1), Forms.frmKarta.Text)

                ' On screen: the chart at each Wykreśl, the spread after Powrót, the deck's window
                ' at neither.
                Dim uklad = Forms.frmKarty4
                For Each raz In {1, 2}
                    Forms.frmEzo.mnuWykresl.PerformClick()
                    Assert.True(Czekaj(Function() NaEkranie(Forms.frm1) And Not NaEkranie(uklad) And Not NaEkranie(f), 5))
                    Forms.frmEzo.mnuPowrot.PerformClick()
                    Assert.True(Czekaj(Function() NaEkranie(uklad) And Not NaEkranie(Forms.frm1) And Not NaEkranie(f), 5))
                Next

                ' Następny: the next reading, from the 24-card deck and "Drzewo życia", whose
                ' significator is chosen in frmKarty2 and whose cards are drawn one by one
                ' (Ciągnij) from frmCiagnijKarty into frmKarty3.
                Forms.frmEzo.mnuNastepny.PerformClick()
                Assert.True(f.Visible)
                Komunikaty(Sub() f.opt24.Checked = True)
                Assert.Equal("24", talia)
                f.cboUkład.SelectedIndex = f.cboUkład.Items.IndexOf("Drzewo życia [2]")
                f.txtPytanie.Text = "Czy wyjade w tym roku?"
                Assert.True(f.optWybór.Checked)
                f.cmdWybór.PerformClick()
                Assert.True(Forms.frmKarty2.Visible)
                Klik(Forms.frmKarty2.imgKarta5)
                Assert.Equal(21S, syg)
                Assert.True(f.chkSygnifikator.Checked)
                Assert.Equal(21S, tar(24))
                Tasuj(f)
                Assert.Empty(Komunikaty(Sub() f.cmdRozkład.PerformClick()))
                Assert.True(Forms.frmKarty3.Visible)
                Forms.frmEzo.mnuCiagnij.PerformClick()
                Dim c = Forms.frmCiagnijKarty
                Assert.True(c.Visible)
                For n = 1 To 10
                    Klik(Karta(c, "imgTasuj" & (2 * n)))
                Next
                Assert.True(Czekaj(Function() Not c.Visible, 10))
                Assert.Equal(11, Len(kartki) / 3)
                Assert.Equal(" 21", Left(kartki, 3))
                Assert.Equal(21S, tarup(10))
                For Each slot In {10, 9, 2, 18, 3, 19, 11, 4, 20, 12, 13}
                    Assert.NotNull(Karta(Forms.frmKarty3, "imgKarta" & slot).Image)
                Next
                Assert.True(Forms.frmEzo.mnuZapisz.Visible)
                index = 10
                Najedz(Forms.frmKarty3.imgKarta10)
                Assert.True(Forms.frmKarta.Visible)
                Assert.Contains(kar(20), Forms.frmKarta.Text)
                Assert.NotNull(Forms.frmKarta.imgKarta.Image)
            End Sub)
        Assert.Empty(bledy)
    End Sub

    <Fact>
    Sub Zapisany_rozklad_jest_w_archiwum_odtwarza_sie_i_usuwa()
        ' On a Polish system (code page 1250) a question of the field's full 64 characters with
        ' Polish letters comes back as typed.
        Dim kultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pl-PL")
        Dim bledy = OdMenu(
            Sub()
                ' A 32-card "Drzewo życia" with its significator chosen in frmKarty0, drawn in
                ' turn (Kolejne) by frmCiagnijKarty's timer.
                Dim f = OtworzKarty()
                Assert.True(f.opt32.Checked)
                f.cboUkład.SelectedIndex = f.cboUkład.Items.IndexOf("Drzewo życia [2]")
                f.txtPytanie.Text = "ZAŻÓŁĆ gęślą jaźń! Czy ta znajomość przetrwa lato, jesień i zimę"
                f.cmdWybór.PerformClick()
                Assert.True(Forms.frmKarty0.Visible)
                Klik(Forms.frmKarty0.imgKarta9)
                Assert.Equal(6S, syg)
                Tasuj(f)
                Assert.Empty(Komunikaty(Sub() f.cmdRozkład.PerformClick()))
                Forms.frmEzo.mnuKolejne.PerformClick()
                Assert.True(Czekaj(Function() Forms.frmEzo.mnuWykresl.Visible, 60))
                Dim rozklad = kartki
                Assert.Equal(11, Len(rozklad) / 3)

                ' Zapisz: one record more in Archiwum\Karty.dat.
                Dim przed = Rekordy()
                Assert.Equal({"Czy na pewno chcesz zapisać rozkład kart do archiwum ?", "Rozkład Kart tradycyjnych został zapisany w archiwum"},
                             Komunikaty(Sub() Forms.frmEzo.mnuZapisz.PerformClick(), DialogResult.Yes))
                Assert.Equal(przed + 1, Rekordy())
                Assert.False(Forms.frmEzo.mnuZapisz.Visible)

                ' Archiwum -> Karty klasyczne lists it; its last row is this reading.
                Forms.frmEzo.mnuMenu.PerformClick()
                Forms.frmEzo.mnuArch_Karty.PerformClick()
                Dim a = Forms.frmArch_Karty
                Assert.True(a.Visible)
                Assert.Equal(przed + 1, a.dgvArchiwum.Rows.Count)
                a.BindingNavigatorMoveLastIndex.PerformClick()
                Assert.Equal((przed + 1).ToString, a.BindingNavigatorCurrentIndex.Text)
                Assert.Equal("ZAŻÓŁĆ gęślą jaźń! Czy ta znajomość przetrwa lato, jesień i zimę", a.txtPytanie.Text)
                Assert.Equal("Drzewo życia", a.lblUkład.Text)
                Assert.Equal("kolejne", a.lblWybor.Text)
                Assert.Equal("S - " & kar(5), a.lblTarot0.Text)
                Assert.True(a.ImgTarot10.Visible)
                Assert.False(a.ImgTarot11.Visible)

                ' Odtwórz redraws it in frmKarty3 with the saved cards.
                Forms.frmEzo.mnuOdtwórz.PerformClick()
                Assert.True(Forms.frmKarty3.Visible)
                Assert.Contains("DRZEWO ŻYCIA   Pytanie: ZAŻÓŁĆ gęślą jaźń! Czy ta znajomość przetrwa lato, jesień i zimę", Forms.frmEzo.Text)
                ' Once its cards are dealt (one a tick), picture, print and PDF are offered, as for tarot.
                Assert.True(Czekaj(Function() Forms.frmEzo.imgDruk.Enabled AndAlso Forms.frmEzo.imgPDF.Enabled AndAlso Forms.frmEzo.mnuObraz.Enabled, 30))
                Assert.Equal(rozklad, String.Concat({10, 9, 2, 18, 3, 19, 11, 4, 20, 12, 13}.Select(Function(n) Space(3 - Len(tarup(n).ToString)) & tarup(n).ToString)))

                ' Usuń rozkład kart deletes it from the archive again.
                Forms.frmEzo.mnuMenu.PerformClick()
                Forms.frmEzo.mnuArch_Karty.PerformClick()
                a = Forms.frmArch_Karty
                a.BindingNavigatorMoveLastIndex.PerformClick()
                Dim pytania = Komunikaty(Sub() Forms.frmEzo.mnuUsunDew.PerformClick(), DialogResult.Yes)
                Assert.StartsWith("Czy na pewno chcesz usunąć rozkład kart klasycznych " & vbCrLf & (przed + 1).ToString & ". Drzewo życia z dnia ", pytania(0))
                ' The only reading deleted leaves an empty archive, and the code says so.
                Assert.Equal(If(przed = 0, {"Archiwum rozkładów Kart klasycznych jest puste"}, {}), pytania.Skip(1))
                Assert.Equal(przed, Rekordy())
            End Sub)
        Threading.Thread.CurrentThread.CurrentCulture = kultura
        Assert.Empty(bledy)
    End Sub

    <Fact>
    Sub Archiwum_kart_pokazuje_i_przechodzi_miedzy_rozkladami()
        ' Two readings written as mnuZapisz writes them: 32 cards of "Cztery rzędy" (shown by
        ' name only) and 7 cards of "Podkowa" from the 24-card deck (shown as pictures).
        ZaSprawdzeniem.Start()
        Dim plik = Sciezka("Archiwum\Karty.dat")
        Dim dawny = IO.File.ReadAllBytes(plik)
        Dim przed = Rekordy()
        Dim cztery = String.Concat(Enumerable.Range(1, 32).Select(Function(n) Space(3 - Len((-n).ToString)) & (-n).ToString))
        Dim nr = FreeFile()
        FileOpen(nr, plik, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
        FilePut(nr, New KartyInfo(Space(4 - Len((przed + 1).ToString)) & (przed + 1).ToString, "Pierwsze pytanie" & Space(48), "01.02.2025  10:11", " 0", "3", "L", "B", cztery), przed + 1)
        FilePut(nr, New KartyInfo(Space(4 - Len((przed + 2).ToString)) & (przed + 2).ToString, "Drugie pytanie" & Space(50), "02.03.2025  12:13", "12", "2", "C", "B", "  1 -2  3 -4  5 -6  7"), przed + 2)
        FileClose(nr)
        Try
            Dim bledy = OdMenu(
                Sub()
                    Forms.frmEzo.mnuArch_Karty.PerformClick()
                    Dim a = Forms.frmArch_Karty
                    Assert.Equal(przed + 2, a.dgvArchiwum.Rows.Count)
                    Assert.Equal(przed + 2, a.ToolStripArchiwum.Items.Count)

                    a.BindingNavigatorMoveLastIndex.PerformClick()
                    Assert.Equal((przed + 2).ToString, a.BindingNavigatorCurrentIndex.Text)
                    Assert.Equal("Drugie pytanie", a.txtPytanie.Text)
                    Assert.Equal("Podkowa", a.lblUkład.Text)
                    Assert.Equal("ciągnięte", a.lblWybor.Text)
                    Assert.True(a.Panel12.Visible)
                    Assert.Equal("2 - " & kar(1) & " (odwr.)", a.lblTarot1.Text)
                    Assert.True(a.ImgTarot6.Visible)
                    Assert.False(a.ImgTarot7.Visible)

                    a.BindingNavigatorMovePreviousIndex.PerformClick()
                    Assert.True(a.BindingNavigatorMovePreviousIndex.Enabled)
                    Assert.Equal((przed + 1).ToString, a.BindingNavigatorCurrentIndex.Text)
                    Assert.Equal("Pierwsze pytanie", a.txtPytanie.Text)
                    Assert.Equal("Cztery rzędy", a.lblUkład.Text)
                    Assert.Equal("losowane", a.lblWybor.Text)
                    Assert.True(a.Panel32.Visible)
                    Assert.Equal("32 - " & kar(31) & " (odwr.)", a.lblKarta31.Text)

                    a.BindingNavigatorMoveNextIndex.PerformClick()
                    Assert.Equal("Drugie pytanie", a.txtPytanie.Text)
                    ' The list above the cards picks a reading too.
                    a.ToolStripArchiwum.SelectedItem = a.ToolStripArchiwum.Items.Cast(Of String).Single(Function(t) t.EndsWith("  [" & (przed + 1) & "]"))
                    Assert.Equal("Pierwsze pytanie", a.txtPytanie.Text)
                    ' Sorted by lp from the last (a click on its header), the first row holds the last
                    ' reading; a click on that row, the one shown, keeps it.
                    a.dgvArchiwum.Sort(a.dgvArchiwum.Columns(0), ComponentModel.ListSortDirection.Descending)
                    a.BindingNavigatorMoveFirstIndex.PerformClick()
                    Assert.Equal("Drugie pytanie", a.txtPytanie.Text)
                    ArchiwaTest.KlikWiersz(a.dgvArchiwum, 0)
                    Assert.Equal("Drugie pytanie", a.txtPytanie.Text)
                    Assert.Equal((przed + 2).ToString, a.BindingNavigatorCurrentIndex.Text)
                End Sub)
            Assert.Empty(bledy)
        Finally
            IO.File.WriteAllBytes(plik, dawny)
        End Try
    End Sub

    <Fact>
    Sub Wersja_demo_odmawia_innych_rozkladow_i_rozkladu_bez_pytania()
        Dim bledy = OdMenu(
            Sub()
                Dim f = OtworzKarty()
                Assert.True(f.opt32.Checked)
                ' A layout outside the demo's four is refused, and the first one comes back.
                Assert.Equal({"W wersji Demo można wykonać tylko cztery przykładowe rozkłady: Cztery rzędy, Drzewo życia, Podkowa i Wróżba z jednej karty"},
                             Komunikaty(Sub() f.cboUkład.SelectedIndex = f.cboUkład.Items.IndexOf("Krzyż celtycki [7]")))
                Assert.Equal("Cztery rzędy [0]", f.cboUkład.Text)
                ' So are the user's own layouts of 32 cards.
                Assert.Equal({"W wersji Demo nie można tworzyć własnych rozkładów kart"},
                             Komunikaty(Sub() f.cboRozkład.SelectedIndex = f.cboRozkład.Items.IndexOf("Rozkłady Użytkownika z 32 kart")))
                Assert.Equal("Rozkłady Ezoteryka z 32 kart", f.cboRozkład.Text)
                ' An allowed layout without a question is not laid out.
                f.txtPytanie.Text = Nothing
                Assert.Equal({"Nie zadano pytania na które oczekuje się odpowiedzi"}, Komunikaty(Sub() f.cmdRozkład.PerformClick()))
                Assert.True(f.Visible)
            End Sub)
        Assert.Empty(bledy)
    End Sub

    <Fact>
    Sub Rozklad_wlasny_ukladany_z_panelu_frmWlasny()
        Dim w As frmWłasny = Nothing
        Dim bledy = OdMenu(
            Sub()
                ' The 52-card deck, "Podkowa" and "Zapisz swój rozkład kart": the layout is laid
                ' out empty and the user puts in the cards of frmWłasny, slot by slot.
                Dim f = OtworzKarty()
                f.opt52.Checked = True
                Assert.Equal("52", talia)
                f.cboUkład.SelectedIndex = f.cboUkład.Items.IndexOf("Podkowa [12]")
                f.txtPytanie.Text = "Co mnie czeka?"
                f.optZapis.Checked = True
                Assert.Equal("Zapisz swój rozkład kart", f.cmdRozkład.Text)
                Assert.Empty(Komunikaty(Sub() f.cmdRozkład.PerformClick()))
                w = Forms.frmWłasny
                Assert.True(Forms.frmKarty3.Visible)
                Assert.True(w.Visible)
                Assert.Equal("52", w.lblKarty.Text)
                ' The code itself lays the empty slots out in turn (Kolejne).
                Assert.True(Czekaj(Function() Forms.frmEzo.mnuWykresl.Visible, 30))
                Assert.Equal("W", los)
                Assert.False(Forms.frmEzo.mnuZapisz.Enabled)
                ' Each click on an empty slot puts in the panel's card; the panel moves on to
                ' the next free card.
                Dim sloty = {8, 9, 10, 3, 12, 13, 14}
                For Each slot In sloty
                    index = CShort(slot)
                    Klik(Karta(Forms.frmKarty3, "imgKarta" & slot))
                    Assert.NotNull(Karta(Forms.frmKarty3, "imgKarta" & slot).Image)
                Next
                Assert.Equal(8, w.vscTalia.Value)
                Assert.Equal("  1  2  3  4  5  6  7", kartki)
                Assert.True(Forms.frmEzo.mnuZapisz.Enabled)
                ' A card taken out of the full layout and another put in its place: the layout is
                ' written once, with the new card.
                index = 14
                Klik(Karta(Forms.frmKarty3, "imgKarta14"))
                Assert.Null(Karta(Forms.frmKarty3, "imgKarta14").Image)
                Klik(Karta(Forms.frmKarty3, "imgKarta14"))
                Assert.Equal("  1  2  3  4  5  6  8", kartki)
            End Sub)
        Assert.Empty(bledy)
        ' Menu closes the panel with the reading.
        Assert.True(w.IsDisposed)
    End Sub

    <Fact>
    Sub Usuniecie_z_archiwum_kart_przenumerowuje_rozklady_i_liste()
        ' Three readings written as mnuZapisz writes them, in an archive of their own.
        ZaSprawdzeniem.Start()
        Dim plik = Sciezka("Archiwum\Karty.dat")
        Dim zapisane = {New KartyInfo("   1", "Pierwsze pytanie" & Space(48), "01.02.2025  10:11", "12", "2", "C", "B", "  1 -2  3 -4  5 -6  7"),
                        New KartyInfo("   2", "Drugie pytanie" & Space(50), "02.03.2025  12:13", " 2", "3", "K", "S", "  6  9-10 11 12-13 14 15 16 17 18"),
                        New KartyInfo("   3", "Trzecie pytanie" & Space(49), "03.04.2025  14:15", "12", "3", "L", "B", " -8  7  6  5  4  3  2")}
        Dim dawny = WlasneArchiwum("Karty.dat", zapisane)
        Dim trzy = IO.File.ReadAllBytes(plik)
        Dim d = Len(Karty)
        Try
            Dim bledy = OdMenu(
                Sub()
                    Forms.frmEzo.mnuArch_Karty.PerformClick()
                    Dim a = Forms.frmArch_Karty
                    Assert.Equal("Pierwsze pytanie", a.txtPytanie.Text)
                    ' The archive's own delete button takes out reading 1; the other two are
                    ' renumbered 1 and 2 with all their fields, listed and shown as Load shows them.
                    Assert.StartsWith("Czy na pewno chcesz usunąć dywinację 1", Assert.Single(Komunikaty(Sub() a.BindingNavigatorDeleteIndex.PerformClick(), DialogResult.Yes)))
                    Dim dwa = IO.File.ReadAllBytes(plik)
                    Assert.Equal(2 * d, dwa.Length)
                    For n = 1 To 2
                        Assert.Equal("   " & n, Text.Encoding.ASCII.GetString(dwa, d * (n - 1), 4))
                        Assert.Equal(trzy.Skip(d * n + 4).Take(d - 4), dwa.Skip(d * (n - 1) + 4).Take(d - 4))
                    Next
                    Assert.Equal({"   1|Drugie pytanie|Drzewo życia|kolejne", "   2|Trzecie pytanie|Podkowa|losowane"},
                                 a.dgvArchiwum.Rows.Cast(Of DataGridViewRow).Select(Function(w) w.Cells(0).Value & "|" & Trim(w.Cells(1).Value) & "|" & w.Cells(3).Value & "|" & w.Cells(4).Value))
                    Assert.Equal({"02.03.2025  12:13  Drugie pytanie  Drzewo życia  kolejne  [1]", "03.04.2025  14:15  Trzecie pytanie  Podkowa  losowane  [2]"}, a.ToolStripArchiwum.Items.Cast(Of String).OrderBy(Function(t) t))
                    Assert.Equal("1", a.BindingNavigatorCurrentIndex.Text)
                    Assert.Equal("Drugie pytanie", a.txtPytanie.Text)
                    Assert.Equal("S - " & kar(5), a.lblTarot0.Text)
                    a.BindingNavigatorMoveNextIndex.PerformClick()
                    Assert.Equal("Trzecie pytanie", a.txtPytanie.Text)
                    Assert.Equal("1 - " & kar(7) & " (odwr.)", a.lblTarot0.Text)

                    ' Usuń rozkład kart takes out the reading shown; the list keeps only the other.
                    Komunikaty(Sub() Forms.frmEzo.mnuUsunDew.PerformClick(), DialogResult.Yes)
                    Assert.Equal(1, Rekordy())
                    Assert.Equal({"02.03.2025  12:13  Drugie pytanie  Drzewo życia  kolejne  [1]"}, a.ToolStripArchiwum.Items.Cast(Of String))
                    Assert.Equal("Drugie pytanie", a.txtPytanie.Text)
                    ' The delete button takes out the last one: the archive is empty, the main menu back.
                    Assert.Contains("Archiwum dywinacji jest puste", Komunikaty(Sub() a.BindingNavigatorDeleteIndex.PerformClick(), DialogResult.Yes))
                    Assert.True(Forms.frmEzo.MenuEzo1.Visible)
                    Assert.False(Forms.frmEzo.MenuForm.Visible)
                End Sub)
            Assert.Empty(bledy)
        Finally
            IO.File.WriteAllBytes(plik, dawny)
        End Try
    End Sub

    <Fact>
    Sub Wybrany_sygnifikator_wychodzi_z_talii_a_reszta_zostaje()
        Dim bledy = OdMenu(
            Sub()
                ' The significator chosen in frmKarty0 for the 32-card deck, after mixing it
                ' (until the card to be chosen lies reversed, as mixing leaves it half the time).
                Dim f = OtworzKarty()
                Assert.True(f.opt32.Checked)
                For n = 1 To 50
                    f.cmdMieszaj.PerformClick()
                    If Array.IndexOf(tar, -6S, 1, 32) > 0 Then Exit For
                Next
                f.cmdWybór.PerformClick()
                Assert.True(Forms.frmKarty0.Visible)
                Klik(Forms.frmKarty0.imgKarta9)
                Assert.Equal(6S, syg)
                Assert.True(f.chkSygnifikator.Checked)
                ' The 31 cards dealt from are every other card once; the significator lies apart.
                Assert.Equal(Enumerable.Range(1, 32).Where(Function(n) n <> 6), tar.Skip(1).Take(31).Select(Function(n) CInt(Math.Abs(n))).OrderBy(Function(n) n))
                Assert.Equal(6S, tar(32))
            End Sub)
        Assert.Empty(bledy)
    End Sub

    <Fact>
    Sub Zmiana_talii_i_nowa_sesja_zdejmuja_wybrany_sygnifikator()
        Dim bledy = OdMenu(
            Sub()
                ' The significator chosen in frmKarty0 for the 32-card deck, then the 24-card deck:
                ' the whole new deck is dealt from, and "Drzewo życia" asks for a significator again
                ' rather than lay out the old card, no longer shown.
                Dim f = OtworzKarty()
                f.cmdWybór.PerformClick()
                Klik(Forms.frmKarty0.imgKarta9)
                Assert.Equal(6S, syg)
                Komunikaty(Sub() f.opt24.Checked = True)
                Assert.Equal(0S, syg)
                Assert.Equal(Enumerable.Range(1, 24), tar.Skip(1).Take(24).Select(Function(n) CInt(n)))
                f.cboUkład.SelectedIndex = f.cboUkład.Items.IndexOf("Drzewo życia [2]")
                f.txtPytanie.Text = "Czy wyjade w tym roku?"
                Tasuj(f)
                Assert.Equal({"Nie wybrano karty Sygnifikatora"}, Komunikaty(Sub() f.cmdRozkład.PerformClick()))
                Assert.True(f.Visible)
                ' So do the 52- and 32-card decks and Nowa Sesja, each after the king of hearts.
                f.optM.Checked = True
                For Each zmiana As Action In {Sub() f.opt52.Checked = True, Sub() f.opt32.Checked = True, Sub() f.cmdNowaSesja.PerformClick()}
                    f.cmdWybór.PerformClick()
                    Assert.Equal(6S, syg)
                    Komunikaty(zmiana)
                    Assert.Equal(0S, syg)
                Next
                f.optWybór.Checked = True
            End Sub)
        Assert.Empty(bledy)
    End Sub

    <Fact>
    Sub Powrot_z_wykresu_odtworzonego_rozkladu_daje_menu_gdy_karty_sa_juz_ulozone()
        ' "Podkowa" from the 24-card deck, written as mnuZapisz writes it.
        ZaSprawdzeniem.Start()
        Dim plik = Sciezka("Archiwum\Karty.dat")
        Dim dawny = IO.File.ReadAllBytes(plik)
        Dim przed = Rekordy()
        Dim nr = FreeFile()
        FileOpen(nr, plik, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
        FilePut(nr, New KartyInfo(Space(4 - Len((przed + 1).ToString)) & (przed + 1).ToString, "Drugie pytanie" & Space(50), "02.03.2025  12:13", "12", "2", "C", "B", "  1 -2  3 -4  5 -6  7"), przed + 1)
        FileClose(nr)
        Try
            Dim bledy = OdMenu(
                Sub()
                    Dim ezo = Forms.frmEzo
                    ezo.mnuArch_Karty.PerformClick()
                    Forms.frmArch_Karty.BindingNavigatorMoveLastIndex.PerformClick()
                    ezo.mnuOdtwórz.PerformClick()
                    Assert.True(Czekaj(Function() ezo.mnuWykresl.Visible, 30))
                    ezo.mnuWykresl.PerformClick()
                    ' Powrót: the spread is laid again, and Wykreśl is offered once it is laid.
                    ezo.mnuPowrot.PerformClick()
                    Assert.False(ezo.mnuWykresl.Visible And Forms.frmCiagnijKarty.Timer1.Enabled)
                    Assert.True(Czekaj(Function() ezo.mnuWykresl.Visible, 30))
                    ezo.mnuWykresl.PerformClick()
                    Assert.True(Czekaj(Function() NaEkranie(Forms.frm1), 5))
                    Assert.True(ezo.mnuPowrot.Visible And Not ezo.mnuWykresl.Visible)
                End Sub)
            Assert.Empty(bledy)
        Finally
            IO.File.WriteAllBytes(plik, dawny)
        End Try
    End Sub

    <Fact>
    Sub Podglad_karty_wybranej_na_sygnifikatora_znika_z_okna_talii()
        Dim bledy = OdMenu(
            Sub()
                ' The pointer on a card of the chooser shows it large; the click that picks it
                ' brings back the deck window, which the preview no longer covers.
                Dim f = OtworzKarty()
                f.cmdWybór.PerformClick()
                Najedz(Forms.frmKarty0.imgKarta9)
                Assert.True(Forms.frmKarta.Visible)
                Klik(Forms.frmKarty0.imgKarta9)
                Assert.Equal(6S, syg)
                Assert.True(f.Visible)
                Assert.False(Forms.frmKarta.Visible)
                ' So in frmKarty2, the chooser of the 24-card deck.
                Komunikaty(Sub() f.opt24.Checked = True)
                f.cmdWybór.PerformClick()
                Najedz(Forms.frmKarty2.imgKarta5)
                Assert.True(Forms.frmKarta.Visible)
                Klik(Forms.frmKarty2.imgKarta5)
                Assert.Equal(21S, syg)
                Assert.False(Forms.frmKarta.Visible)
            End Sub)
        Assert.Empty(bledy)
    End Sub

    <Fact>
    Sub Przy_skalowaniu_bardzo_niskie_okna_kart_i_archiwum_nie_przerywaja_ich_ukladu()
        ' One reading written as mnuZapisz writes it, in an archive of its own.
        Dim plik = Sciezka("Archiwum\Karty.dat")
        Dim dawny = WlasneArchiwum("Karty.dat", New KartyInfo("   1", "Pierwsze pytanie" & Space(48), "01.02.2025  10:11", "12", "2", "C", "B", "  1 -2  3 -4  5 -6  7"))
        Dim skalowanie = lupka
        Try
            Dim bledy = OdMenu(
                Sub()
                    lupka = True
                    Dim f = OtworzKarty()
                    ' 27 high gives skalaY 27 / 636: the 11-point font would round to 0.
                    f.Height = 27
                    ' Back at frmEzo's size, the form is laid out at its scale.
                    f.Height = Forms.frmEzo.Height - 43
                    Assert.Equal(CInt(590 * (f.Height / 636)), f.txtUwagi.Top)
                    ' The archive: 35 high gives skalaY 35 / 609, its 8-point fonts would round to 0.
                    Forms.frmEzo.mnuMenu.PerformClick()
                    Forms.frmEzo.mnuArch_Karty.PerformClick()
                    Dim a = Forms.frmArch_Karty
                    a.Height = 35
                    a.Height = Forms.frmEzo.Height - 70
                    Assert.Equal(CInt(346 * (a.Height / 609)), a.txtPytanie.Top)
                    ' 70 high passes that, but the grid's header would be 21 * 70 / 609, about 2 high,
                    ' below the 4 the grid takes.
                    a.Height = 70
                    a.Height = Forms.frmEzo.Height - 70
                    Assert.Equal(CInt(21 * (a.Height / 609)), a.dgvArchiwum.ColumnHeadersHeight)

                    ' The reading windows: "Wróżba z jednej karty" in frmKarty1, 20 high, gives skalaY
                    ' 20 / 609: its 12-point font would round to 0.
                    Forms.frmEzo.mnuMenu.PerformClick()
                    Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Visible AndAlso Forms.frmEzo.Opacity = 1, 30))
                    f = OtworzKarty()
                    f.cboUkład.SelectedIndex = f.cboUkład.Items.IndexOf("Wróżba z jednej karty [18]")
                    f.txtPytanie.Text = "Czy zdam egzamin?"
                    Tasuj(f)
                    Assert.Empty(Komunikaty(Sub() f.cmdRozkład.PerformClick()))
                    Dim jedna = Forms.frmKarty1
                    Assert.True(jedna.Visible)
                    jedna.Height = 20
                    jedna.Height = Forms.frmEzo.Height - 70
                    Assert.Equal(CInt(127 * (jedna.Height / 609)), jedna.txtOpis.Top)
                End Sub)
            Assert.Empty(bledy)
        Finally
            lupka = skalowanie
            IO.File.WriteAllBytes(plik, dawny)
        End Try
    End Sub

End Class
