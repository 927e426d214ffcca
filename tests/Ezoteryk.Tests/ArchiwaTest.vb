''' <summary>
''' The reading archives as frmEzo's Archiwum menu opens them: an empty archive (as shipped, or
''' after its last reading is deleted) gives the program's message and leaves frmEzo on screen with
''' its menu; the Yi Jing archive shows each reading with its own changing lines; a click on a row
''' of an archive's grid shows that row's reading, also when the grid is sorted.
''' </summary>
Public Class ArchiwaTest

    ''' <summary>
    ''' Opens an archive from the menu with its file empty (or missing), answers the message and
    ''' puts the file back; returns what the program said and what its message loop threw.
    ''' </summary>
    Private Shared Function Puste(plik As String, pozycja As Func(Of frmEzo, ToolStripMenuItem), Optional usun As Boolean = False) As List(Of String)
        ZaSprawdzeniem.Start()
        Dim ezo = Forms.frmEzo
        Assert.True(Czekaj(Function() ezo.MenuEzo1.Enabled AndAlso ezo.MenuEzo1.Visible, 30))
        Dim plikDat = Sciezka(plik)
        Dim dawny = If(IO.File.Exists(plikDat), IO.File.ReadAllBytes(plikDat), Nothing)
        Dim bledy As New List(Of String)
        Dim obsluga As New Threading.ThreadExceptionEventHandler(Sub(s, e) bledy.Add(e.Exception.ToString()))
        AddHandler Application.ThreadException, obsluga
        Try
            If usun Then IO.File.Delete(plikDat) Else IO.File.WriteAllBytes(plikDat, {})
            Dim teksty = Komunikaty(
                Sub()
                    ezo.mnuArchiwum.PerformClick()
                    pozycja(ezo).PerformClick()
                    Czekaj(Function() False, 1)
                End Sub)
            ' Back at the menu: frmEzo shown with MenuEzo1, no archive window.
            Assert.True(ezo.Visible)
            Assert.True(ezo.MenuEzo1.Visible)
            Assert.DoesNotContain(ezo.MdiChildren, Function(f) f.Visible)
            Assert.Empty(bledy)
            Return teksty
        Finally
            RemoveHandler Application.ThreadException, obsluga
            If dawny Is Nothing Then IO.File.Delete(plikDat) Else IO.File.WriteAllBytes(plikDat, dawny)
        End Try
    End Function

    ''' <summary>
    ''' A click on row n (from 0) of an archive's grid, as the user's click makes the row current
    ''' and raises CellContentClick.
    ''' </summary>
    Friend Shared Sub KlikWiersz(g As DataGridView, n As Integer)
        g.CurrentCell = g.Item(0, n)
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, n)})
    End Sub

    <Fact>
    Sub Puste_archiwum_Tarota_mowi_to_i_wraca_do_menu()
        Assert.Equal({"Baza rozkładów Tarota jest pusta"}, Puste("Archiwum\Tarot.dat", Function(ezo) ezo.mnuArch_Tarot))
    End Sub

    <Fact>
    Sub Puste_archiwum_kart_mowi_to_i_wraca_do_menu()
        Assert.Equal({"Baza rozkładów kart klasycznych jest pusta"}, Puste("Archiwum\Karty.dat", Function(ezo) ezo.mnuArch_Karty))
    End Sub

    <Fact>
    Sub Brak_i_puste_archiwum_run_mowi_to_i_wraca_do_menu()
        ' As shipped Runy.dat is missing (the start creates none); after a delete it is empty.
        Assert.Equal({"Baza uładów Run jest pusta"}, Puste("Archiwum\Runy.dat", Function(ezo) ezo.mnuArch_Runy, True))
        Assert.Equal({"Baza uładów Run jest pusta"}, Puste("Archiwum\Runy.dat", Function(ezo) ezo.mnuArch_Runy))
    End Sub

    <Fact>
    Sub Puste_archiwum_Yi_Jing_mowi_to_i_wraca_do_menu()
        Assert.Equal({"Baza dywinacji I Ching jest pusta"}, Puste("Archiwum\Iching.dat", Function(ezo) ezo.mnuArch_Icing))
    End Sub

    <Fact>
    Sub Archiwum_Tarota_pokazuje_rozklad_kliknietego_wiersza_takze_po_sortowaniu()
        ZaSprawdzeniem.Start()
        Dim ezo = Forms.frmEzo
        Assert.True(Czekaj(Function() ezo.MenuEzo1.Enabled AndAlso ezo.MenuEzo1.Visible, 30))
        Dim plikDat = Sciezka("Archiwum\Tarot.dat")
        ' Three readings as Zapisz writes them.
        Dim dawny = WlasneArchiwum("Tarot.dat", {1, 2, 3}.Select(Function(n) New TarotInfo("   " & n, "Pytanie " & n & Space(55), "0" & n & ".02.2025  10:11", " 1", " 2", "D", "K", "S", "  6  1 -2  3  4", "P")).ToArray())
        Try
            Dim teksty = Komunikaty(
                Sub()
                    ezo.mnuArchiwum.PerformClick()
                    ezo.mnuArch_Tarot.PerformClick()
                    Dim a = Forms.frmArch_Tarot
                    Assert.Equal("Pytanie 1", a.txtPytanie.Text)
                    ' A click on another row shows its reading, and the grid keeps its three rows.
                    KlikWiersz(a.dgvArchiwum, 1)
                    Assert.Equal("Pytanie 2", a.txtPytanie.Text)
                    Assert.Equal(3, a.dgvArchiwum.Rows.Count)
                    ' Sorted by lp from the last (a click on its header), the first row holds reading 3;
                    ' a click on that row, the one shown, keeps it.
                    a.dgvArchiwum.Sort(a.dgvArchiwum.Columns(0), ComponentModel.ListSortDirection.Descending)
                    a.BindingNavigatorMoveFirstIndex.PerformClick()
                    Assert.Equal("Pytanie 3", a.txtPytanie.Text)
                    KlikWiersz(a.dgvArchiwum, 0)
                    Assert.Equal("Pytanie 3", a.txtPytanie.Text)
                    Assert.Equal("3", a.BindingNavigatorCurrentIndex.Text)
                End Sub)
            Assert.Empty(teksty)
        Finally
            ezo.mnuMenu.PerformClick()
            IO.File.WriteAllBytes(plikDat, dawny)
        End Try
    End Sub

    <Fact>
    Sub Archiwum_Tarota_znajduje_uklady_dawnych_dywinacji_bez_talii_takze_po_usunieciu()
        ZaSprawdzeniem.Start()
        Dim ezo = Forms.frmEzo
        Assert.True(Czekaj(Function() ezo.MenuEzo1.Enabled AndAlso ezo.MenuEzo1.Visible, 30))
        Dim plikDat = Sciezka("Archiwum\Tarot.dat")
        ' A reading of the major arcana, then two older ones saved without their deck: one of the
        ' minor arcana (Mały kłopot) and one of the major arcana (Gwiezdny rozkład).
        Dim dawny = WlasneArchiwum("Tarot.dat", New TarotInfo("   1", "Pytanie 1" & Space(55), "01.02.2025  10:11", " 1", " 2", "D", "K", " ", "  6  1 -2  3", "P"),
                                                New TarotInfo("   2", "Pytanie 2" & Space(55), "02.02.2025  10:11", " 2", "14", " ", "K", " ", " 30 31 32", "P"),
                                                New TarotInfo("   3", "Pytanie 3" & Space(55), "03.02.2025  10:11", " 1", " 5", " ", "K", " ", "  1  2  3", "P"))
        Dim uklady = Function(a As frmArch_Tarot) a.dgvArchiwum.Rows.Cast(Of DataGridViewRow).Select(Function(w) CStr(w.Cells(4).Value))
        Try
            Dim teksty = Komunikaty(
                Sub()
                    ezo.mnuArchiwum.PerformClick()
                    ezo.mnuArch_Tarot.PerformClick()
                    Dim a = Forms.frmArch_Tarot
                    Assert.Equal({"Cztery karty", "Mały kłopot", "Gwiezdny rozkład"}, uklady(a))
                    ' The archive's delete button takes out reading 1; the others keep their spreads.
                    a.BindingNavigatorDeleteIndex.PerformClick()
                    Assert.Equal({"Mały kłopot", "Gwiezdny rozkład"}, uklady(a))
                    ' Usuń Dywinację takes out the last; the one left keeps its spread.
                    a.BindingNavigatorMoveLastIndex.PerformClick()
                    ezo.mnuUsunDew.PerformClick()
                    Assert.Equal({"Mały kłopot"}, uklady(a))
                    Assert.Equal("Mały kłopot", a.lblUklad.Text)
                End Sub, DialogResult.Yes)
            Assert.Equal(2, teksty.Count)
        Finally
            ezo.mnuMenu.PerformClick()
            IO.File.WriteAllBytes(plikDat, dawny)
        End Try
    End Sub

    <Fact>
    Sub Archiwum_Yi_Jing_pokazuje_linie_zmienne_kazdej_dywinacji()
        ZaSprawdzeniem.Start()
        Dim ezo = Forms.frmEzo
        Assert.True(Czekaj(Function() ezo.MenuEzo1.Enabled AndAlso ezo.MenuEzo1.Visible, 30))
        Dim plikDat = Sciezka("Archiwum\Iching.dat")
        ' Two readings as Zapisz writes them: Tai (11) whose first line changes into Sheng (46),
        ' then Dun (33) whose fifth line changes into Lü (56).
        Dim dawny = WlasneArchiwum("Iching.dat", New YiJingInfo("   1", "Pierwsze pytanie" & Space(48), "01.02.2025  10:11", "km", "11", "46"),
                                                 New YiJingInfo("   2", "Drugie pytanie" & Space(50), "02.03.2025  12:13", "km", "33", "56"))
        Dim linia = Function(hex As Integer, n As Integer) "Dodany osąd dla linii zmiennej:" & vbCrLf & "linia " & n.ToString & ": " & linos(hex, n)
        Try
            Dim teksty = Komunikaty(
                Sub()
                    ezo.mnuArchiwum.PerformClick()
                    ezo.mnuArch_Icing.PerformClick()
                    Dim a = Forms.frmArch_YiJing
                    Assert.True(a.Visible)
                    Assert.Contains(linia(11, 1), a.txtHeksagram.Text)
                    ' The readings as the user picks them from the archive's list.
                    Dim wybierz = Sub(n As Integer) a.ToolStripArchiwum.SelectedItem = a.ToolStripArchiwum.Items.Cast(Of String).Single(Function(w) w.EndsWith("[" & n.ToString & "]"))
                    wybierz(2)
                    Assert.Equal("Drugie pytanie", a.txtPytanie.Text)
                    Assert.Contains(linia(33, 5), a.txtHeksagram.Text)
                    wybierz(1)
                    Assert.Equal("Pierwsze pytanie", a.txtPytanie.Text)
                    Assert.Contains(linia(11, 1), a.txtHeksagram.Text)
                    ' Sorted by lp from the last (a click on its header), the first row holds reading 2;
                    ' a click on that row, the one shown, keeps it.
                    a.dgvArchiwum.Sort(a.dgvArchiwum.Columns(0), ComponentModel.ListSortDirection.Descending)
                    a.BindingNavigatorMoveFirstIndex.PerformClick()
                    Assert.Equal("Drugie pytanie", a.txtPytanie.Text)
                    KlikWiersz(a.dgvArchiwum, 0)
                    Assert.Equal("Drugie pytanie", a.txtPytanie.Text)
                    Assert.Contains(linia(33, 5), a.txtHeksagram.Text)
                End Sub)
            Assert.Empty(teksty)
        Finally
            ezo.mnuMenu.PerformClick()
            IO.File.WriteAllBytes(plikDat, dawny)
        End Try
    End Sub

End Class
