''' <summary>
''' Yi Jing (jobs 8, 9, 10, 14 and 15) as frmEzo's menu joins it: Yi Jing opens frmIching in the
''' chosen mode, Analiza opens frmIcing, Wykreśl draws on frm1, Zapisz writes Archiwum\Iching.dat
''' and Archiwum -> Yi Jing lists and restores it. The demo offers only Zegar and Rzuty komputerowe.
''' </summary>
Public Class YiJingTest

    ''' <summary>Starts behind the licence check and waits for the main menu.</summary>
    Private Shared Function Menu() As frmEzo
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled AndAlso Forms.frmEzo.MenuEzo1.Visible, 30))
        Return Forms.frmEzo
    End Function

    ''' <summary>"Heksagram N NAZWA", as the forms write hexagram number n.</summary>
    Private Shared Function Heksagram(n As Integer) As String
        Return "Heksagram " & n.ToString & " " & hexa(n)
    End Function

    ''' <summary>Yi Jing -> Rzuty monetami -> Rzuty komputerowe: Timer2 throws the six lines.</summary>
    Private Shared Function RzutyKomputerowe(ezo As frmEzo, pytanie As String) As frmIching
        ezo.mnuIcing.PerformClick()
        ezo.mnuDewRzutyKomp.PerformClick()
        Dim f = Forms.frmIching
        f.txtPytanie.Text = pytanie
        f.cmdOK.PerformClick()
        ' The button hides itself after the sixth throw.
        Assert.True(Czekaj(Function() Not f.cmdOK.Visible, 30))
        Return f
    End Function

    ''' <summary>
    ''' Wykreśl: frm1 paints the reading (DewiDruk); a paint run to its end clears wloz. The chart
    ''' is on screen, the throws and the analysis are not.
    ''' </summary>
    Private Shared Sub Wykresl(ezo As frmEzo)
        Assert.True(ezo.mnuWykresl.Visible And ezo.mnuWykresl.Enabled)
        ezo.mnuWykresl.PerformClick()
        Assert.True(Forms.frm1.Visible)
        Assert.True(Czekaj(Function() Not wloz, 20))
        Assert.True(Czekaj(Function() NaEkranie(Forms.frm1) And Not NaEkranie(Forms.frmIching) And Not NaEkranie(Forms.frmIcing), 5))
    End Sub

    <Fact>
    Sub Rzuty_komputerowe_daja_heksagram_Analiza_pokazuje_oba_a_frm1_go_rysuje()
        Dim ezo = Menu()
        Dim teksty = Komunikaty(
            Sub()
                Dim f = RzutyKomputerowe(ezo, "Czy warto?")
                Assert.Equal(Heksagram(heks(tg, td)), f.lblHex.Text)
                Assert.Equal("HEX." & heks(tgz, tdz).ToString, f.lblHexPo.Text)
                For Each pole In {f.txtSuma1, f.txtSuma2, f.txtSuma3, f.txtSuma4, f.txtSuma5, f.txtSuma6}
                    Assert.InRange(CInt(pole.Text), 6, 9)
                Next

                ' Wykreśl, Powrót to the throws and Wykreśl again: the chart each time.
                Wykresl(ezo)
                ezo.mnuPowrot.PerformClick()
                Assert.True(Czekaj(Function() NaEkranie(f) And Not NaEkranie(Forms.frm1), 5))
                Wykresl(ezo)
                ezo.mnuPowrot.PerformClick()

                Assert.True(ezo.mnuAnaliza.Visible And ezo.mnuAnaliza.Enabled)
                ezo.mnuAnaliza.PerformClick()
                Dim a = Forms.frmIcing
                Assert.True(a.Visible)
                Assert.Equal(Heksagram(heks(tg, td)), a.lblHex.Text)
                Assert.Equal(Heksagram(heks(tgz, tdz)), a.lblHexP.Text)

                Wykresl(ezo)
                ' Powrót from the chart gives the analysis back with its own menu, a second
                ' Wykreśl draws again, and Powrót from the analysis gives the throws back.
                ezo.mnuPowrot.PerformClick()
                Assert.True(a.Visible And ezo.mnuPowrot.Visible And Not ezo.mnuAnaliza.Visible)
                Assert.True(Czekaj(Function() NaEkranie(a), 5))
                Wykresl(ezo)
                ezo.mnuPowrot.PerformClick()
                ezo.mnuPowrot.PerformClick()
                Assert.True(Czekaj(Function() Not a.Visible, 2))
                Assert.True(Forms.frmIching.Visible)
                Assert.True(ezo.mnuAnaliza.Visible)
                ezo.mnuMenu.PerformClick()
            End Sub)
        Assert.Empty(teksty)
        Assert.True(ezo.MenuEzo1.Visible)
    End Sub

    <Fact>
    Sub Przy_skalowaniu_bardzo_niskie_formy_rzutow_i_analizy_nie_przerywaja_ich_ukladu()
        Dim ezo = Menu()
        Dim skalowanie = lupka
        ' What the Resize handler threw, as the message loop reports it.
        Dim bledy As New List(Of String)
        Dim obsluga As New Threading.ThreadExceptionEventHandler(Sub(s, e) bledy.Add(e.Exception.ToString()))
        AddHandler Application.ThreadException, obsluga
        lupka = True
        Try
            ezo.mnuIcing.PerformClick()
            ezo.mnuDewRzutyKomp.PerformClick()
            Dim f = Forms.frmIching
            ' 20 high gives skalaY 20 / 609: the 10- to 12-point fonts would round to 0.
            f.Height = 20
            ' Back at frmEzo's size, the throws are laid out at its scale.
            f.Height = ezo.Height - 70
            Assert.Empty(bledy)
            Assert.Equal(CInt(kartaT(2) * f.Height / 609), f.cmdOK.Top)
            ' The analysis of the six throws: 24 high gives skalaY 24 / 609, where its 12-point
            ' fonts would round to 0; back at frmEzo's size, it is laid out at its scale.
            f.txtPytanie.Text = "Czy warto?"
            f.cmdOK.PerformClick()
            Assert.True(Czekaj(Function() Not f.cmdOK.Visible, 30))
            ezo.mnuAnaliza.PerformClick()
            Dim a = Forms.frmIcing
            a.Height = 24
            a.Height = ezo.Height - 70
            Assert.Empty(bledy)
            Assert.Equal(CInt(labelT(0) * (a.Height / 609)), a.lblPytanie.Top)
        Finally
            RemoveHandler Application.ThreadException, obsluga
            lupka = skalowanie
            ezo.mnuMenu.PerformClick()
        End Try
    End Sub

    <Fact>
    Sub Demo_zamyka_rzuty_inicjowane_i_tradycyjne_krwawnik_i_dywinacje_zegarowe()
        Dim ezo = Menu()
        Assert.True(ezo.mnuZegar.Enabled And ezo.mnuDewRzutyKomp.Enabled)
        aw = Nothing
        For Each pozycja In {ezo.mnuDewRzutyKompIni, ezo.mnuDewRzutyWla, ezo.mnuDewLiczKomp, ezo.mnuDewLiczWla, ezo.mnuDewZegar}
            Assert.False(pozycja.Enabled)
            pozycja.PerformClick()
        Next
        ' None of them opened frmIching in its mode.
        Assert.Null(aw)
        Assert.True(ezo.MenuEzo1.Visible)
    End Sub

    <Fact>
    Sub Zegar_pokazuje_heksagram_chwili_i_frm1_go_rysuje()
        Dim ezo = Menu()
        Dim teksty = Komunikaty(
            Sub()
                ezo.mnuIcing.PerformClick()
                ezo.mnuZegar.PerformClick()
                Dim f = Forms.frmIching
                ' Timer1 reads the clock and shows its hexagram and its one changing line.
                Assert.True(Czekaj(Function() f.lblHex.Visible, 10))
                Assert.Equal(Heksagram(heks(tgzeg, tdzeg)), f.lblHex.Text)
                Assert.Equal("linia zmienna:" & Str(lz), f.lblZm.Text)
                Wykresl(ezo)
                ezo.mnuMenu.PerformClick()
            End Sub)
        Assert.Empty(teksty)
        Assert.True(ezo.MenuEzo1.Visible)
    End Sub

    <Fact>
    Sub Zapisana_dywinacja_jest_w_archiwum_i_z_niego_sie_odtwarza()
        Dim ezo = Menu()
        ' On a Polish system (code page 1250) a question of the field's full 64 characters with
        ' Polish letters comes back as typed.
        Dim kultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pl-PL")
        Dim archiwumIching = Sciezka("Archiwum\Iching.dat")
        Dim ile = FileLen(archiwumIching) \ 91
        Dim przed, po As Integer
        Dim teksty = Komunikaty(
            Sub()
                RzutyKomputerowe(ezo, "ZAŻÓŁĆ gęślą jaźń! Czy ta znajomość przetrwa lato, jesień i zimę")
                przed = heks(tg, td) : po = heks(tgz, tdz)
                Assert.True(ezo.mnuZapisz.Visible And ezo.mnuZapisz.Enabled)
                ezo.mnuZapisz.PerformClick()
            End Sub, DialogResult.Yes)
        Assert.Equal({"Czy na pewno chcesz zapisać dywinację do archiwum ?", "Dywinacja została zapisana w archiwum"}, teksty)
        Assert.Equal(ile + 1, FileLen(archiwumIching) \ 91)

        teksty = Komunikaty(
            Sub()
                ezo.mnuMenu.PerformClick()
                ezo.mnuArchiwum.PerformClick()
                ezo.mnuArch_Icing.PerformClick()
                Dim arch = Forms.frmArch_YiJing
                Assert.True(arch.Visible)
                Assert.Equal("z {" & (ile + 1).ToString & "}", arch.BindingNavigatorLastIndex.Text)
                arch.BindingNavigatorMoveLastIndex.PerformClick()
                Assert.Equal("ZAŻÓŁĆ gęślą jaźń! Czy ta znajomość przetrwa lato, jesień i zimę", arch.txtPytanie.Text)
                Assert.Equal("monety - rzuty komputerowe", arch.lblDewinacja.Text)
                Assert.Equal("Hex." & przed.ToString & " " & hexa(przed), arch.lblHexPrzed.Text)
                Assert.Equal("Hex." & po.ToString & " " & hexa(po), arch.lblHexPo.Text)

                ' Odtwórz restores the reading into frmIcing, and Wykreśl draws it again.
                ezo.mnuOdtwórz.PerformClick()
                Dim a = Forms.frmIcing
                Assert.True(a.Visible)
                Assert.Equal(Heksagram(przed), a.lblHex.Text)
                Assert.Equal(Heksagram(po), a.lblHexP.Text)
                Assert.Equal("ZAŻÓŁĆ gęślą jaźń! Czy ta znajomość przetrwa lato, jesień i zimę", a.txtPytanie.Text)
                Wykresl(ezo)
                ezo.mnuMenu.PerformClick()
            End Sub)
        Threading.Thread.CurrentThread.CurrentCulture = kultura
        Assert.Empty(teksty)
        Assert.True(ezo.MenuEzo1.Visible)
    End Sub

    <Fact>
    Sub Dywinacja_zegarowa_z_archiwum_przelacza_sie_przed_i_po_przemianie()
        Dim ezo = Menu()
        ' A clock divination as Zapisz writes it (the demo casts none): Tai (11) whose first line
        ' changes, giving Sheng (46).
        Dim nr = FreeFile()
        FileOpen(nr, Sciezka("Archiwum\Iching.dat"), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(YiJing))
        Dim ile = LOF(nr) \ 91
        FilePut(nr, New YiJingInfo(Space(4 - Len(CStr(ile + 1))) & CStr(ile + 1), "Co przyniesie jutro?" & Space(44), "14.12.2025  10:30", "zg", "11", "46"), ile + 1)
        FileClose(nr)

        Dim teksty = Komunikaty(
            Sub()
                ezo.mnuArchiwum.PerformClick()
                ezo.mnuArch_Icing.PerformClick()
                Forms.frmArch_YiJing.BindingNavigatorMoveLastIndex.PerformClick()
                Assert.Equal("zegar - czas komputerowy", Forms.frmArch_YiJing.lblDewinacja.Text)
                ezo.mnuOdtwórz.PerformClick()
                Dim f = Forms.frmIching
                Assert.True(f.Visible)
                Assert.Equal("Co przyniesie jutro?", f.txtPytanie.Text)
                Assert.Equal(Heksagram(11), f.lblHex.Text)

                Assert.True(ezo.mnuPo.Visible And ezo.mnuPo.Enabled)
                ezo.mnuPo.PerformClick()
                Assert.Equal(Heksagram(46), f.lblHex.Text)
                Assert.True(ezo.mnuPrzed.Visible And ezo.mnuPrzed.Enabled And Not ezo.mnuPo.Visible)
                ezo.mnuPrzed.PerformClick()
                Assert.Equal(Heksagram(11), f.lblHex.Text)
                Wykresl(ezo)
                ' The text after the change holds no judgment of the changing lines: they belong
                ' to the hexagram before it.
                Assert.DoesNotContain("Dodany osąd", hex_tekst)
                ezo.mnuMenu.PerformClick()
            End Sub)
        Assert.Empty(teksty)
        Assert.True(ezo.MenuEzo1.Visible)
    End Sub

    <Fact>
    Sub Archiwum_przechodzi_po_dywinacjach_i_usuwa_je_do_ostatniej()
        Dim ezo = Menu()
        Dim plikDat = Sciezka("Archiwum\Iching.dat")
        Dim dawny = WlasneArchiwum("Iching.dat", {1, 2, 3}.Select(Function(n) New YiJingInfo("   " & n.ToString, "Pytanie " & n.ToString & Space(55), "0" & n.ToString & ".02.2025  10:11", "km", "11", "46")).ToArray())
        Dim lista = Function() Forms.frmArch_YiJing.ToolStripArchiwum.Items.Cast(Of String).Select(Function(w) Strings.Left(w, 28)).ToArray()
        Try
            Dim teksty = Komunikaty(
                Sub()
                    ezo.mnuArchiwum.PerformClick()
                    ezo.mnuArch_Icing.PerformClick()
                    Dim a = Forms.frmArch_YiJing
                    ' The navigator's buttons stay in use and show the reading's number.
                    a.BindingNavigatorMoveNextIndex.PerformClick()
                    a.BindingNavigatorMoveNextIndex.PerformClick()
                    Assert.Equal("Pytanie 3", a.txtPytanie.Text)
                    Assert.Equal("3", a.BindingNavigatorCurrentIndex.Text)
                    Assert.True(a.BindingNavigatorMovePreviousIndex.Enabled And a.BindingNavigatorDeleteIndex.Enabled)
                    ' Usuń dywinację, then the navigator's delete: the list follows the archive.
                    ezo.mnuUsunDew.PerformClick()
                    Assert.Equal({"01.02.2025  10:11  Pytanie 1", "02.02.2025  10:11  Pytanie 2"}, lista())
                    a.BindingNavigatorDeleteIndex.PerformClick()
                    Assert.Equal({"01.02.2025  10:11  Pytanie 1"}, lista())
                    ' The last one deleted: the main menu comes back instead of the archive's.
                    a.BindingNavigatorDeleteIndex.PerformClick()
                    Assert.True(ezo.MenuEzo1.Visible And Not ezo.MenuForm.Visible)
                End Sub, DialogResult.Yes)
            Assert.Equal("Archiwum dywinacji jest puste", teksty.Last())
        Finally
            IO.File.WriteAllBytes(plikDat, dawny)
        End Try
    End Sub

    <Fact>
    Sub Bez_pytania_program_prosi_o_pytanie()
        Dim ezo = Menu()
        Dim f As frmIching = Nothing
        Dim teksty = Komunikaty(
            Sub()
                ezo.mnuIcing.PerformClick()
                ezo.mnuDewRzutyKomp.PerformClick()
                f = Forms.frmIching
                f.txtPytanie.Text = "   "
                f.cmdOK.PerformClick()
            End Sub)
        Assert.Equal({"Nie zostało zadane pytanie dywinacyjne"}, teksty)
        ' No throw began: the button still asks for the question and Timer2 does not run.
        Assert.Equal("Zatwierdź pytanie", f.cmdOK.Text)
        Assert.False(f.Timer2.Enabled)
        ezo.mnuMenu.PerformClick()
        Assert.True(ezo.MenuEzo1.Visible)
    End Sub

    <Fact>
    Sub Archiwum_z_analizy_nie_zostawia_jej_pod_archiwum_a_Odtworz_ja_pokazuje()
        Dim ezo = Menu()
        Dim plikDat = Sciezka("Archiwum\Iching.dat")
        Dim dawny = IO.File.ReadAllBytes(plikDat)
        Try
            Dim teksty = Komunikaty(
                Sub()
                    RzutyKomputerowe(ezo, "Czy warto?")
                    ezo.mnuZapisz.PerformClick()
                    ezo.mnuAnaliza.PerformClick()
                    ' Archiwum from the analysis: the archive on screen, the analysis gone from it.
                    Assert.True(ezo.mnuArch.Visible)
                    ezo.mnuArch.PerformClick()
                    Assert.True(Czekaj(Function() NaEkranie(Forms.frmArch_YiJing) And Not NaEkranie(Forms.frmIcing), 5))
                    ' Odtwórz gives the restored analysis with its menu, and Wykreśl its chart.
                    ezo.mnuOdtwórz.PerformClick()
                    Assert.True(Czekaj(Function() NaEkranie(Forms.frmIcing), 5))
                    Assert.Equal("Icing", forma)
                    Wykresl(ezo)
                    ezo.mnuMenu.PerformClick()
                End Sub, DialogResult.Yes)
            Assert.Equal({"Czy na pewno chcesz zapisać dywinację do archiwum ?", "Dywinacja została zapisana w archiwum"}, teksty)
            Assert.True(ezo.MenuEzo1.Visible)
        Finally
            IO.File.WriteAllBytes(plikDat, dawny)
        End Try
    End Sub

End Class
