''' <summary>
''' Spis Imion (frmEzo -> Numerologia -> Spis Imion opens frmSpisImion) and, from frmNumer, Dobór
''' Podpisu i Pseudonimu. The demo browses the given and confirmation names of Numerologia\*.dat and
''' analyses the sample names on screen; it has Dodaj, Koryguj, Usuń, Potwierdź, Anuluj, the two
''' lists to Word, "w Wordzie" and the signature and pseudonym choice switched off. The tests of
''' the list open it from the main menu and close it at the end, so the next one reads the files
''' afresh.
''' </summary>
Public Class ImionaTest

    ReadOnly Różowy As Color = Color.FromArgb(255, 192, 192)

    ''' <summary>Spis Imion from the main menu, once the main window has faded in.</summary>
    Private Function Otworz() As frmSpisImion
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1 AndAlso Forms.frmEzo.MenuEzo1.Enabled, 30))
        Assert.Empty(Komunikaty(Sub() Forms.frmEzo.mnuSpisImion.PerformClick()))
        Assert.True(Czekaj(Function() Forms.frmSpisImion.Visible, 5))
        Return Forms.frmSpisImion
    End Function

    ''' <summary>Closes the list and shows the main menu, as frmNumer's Zamknij ends.</summary>
    Private Sub Zamknij()
        Forms.frmSpisImion.Close()
        wczytajMenu()
    End Sub

    ''' <summary>The names of a Numerologia file, in record order (name: the first 11 bytes).</summary>
    Private Function Imiona(plik As String, dlugosc As Integer) As List(Of String)
        Dim bajty = IO.File.ReadAllBytes(Sciezka("Numerologia\" & plik))
        Return Enumerable.Range(0, bajty.Length \ dlugosc).Select(Function(r) Text.Encoding.ASCII.GetString(bajty, r * dlugosc, 11).Trim()).ToList()
    End Function

    ''' <summary>Chooses a name from the navigator's list, as a user does.</summary>
    Private Sub Wybierz(f As frmSpisImion, imie As String)
        f.ToolStripImiona.SelectedIndex = f.cboImiona.Items.IndexOf(imie)
        Assert.Equal(imie, f.cboImiona.Text)
    End Sub

    <Fact>
    Sub SpisImion_pokazuje_imiona_i_imiona_bierzmowania_z_plikow()
        Dim f = Otworz()
        Try
            Assert.Equal("P R Z E G L Ą D A N I E   I M I O N", Forms.frmEzo.Text)
            ' The female given names, the first one shown.
            f.optAnalizaK.PerformClick()
            Dim zenskie = Imiona("Imiona_k.dat", 14)
            Assert.Equal(zenskie, f.cboImiona.Items.Cast(Of String)())
            Assert.Equal(zenskie(0), f.cboImiona.Text)
            Assert.Equal("1", f.txtRecord.Text)
            f.BindingNavigatorMoveLastIndex.PerformClick()
            Assert.Equal(zenskie.Last, f.cboImiona.Text)
            Assert.Equal(zenskie.Count.ToString, f.txtRecord.Text)
            Assert.Equal("z {" & zenskie.Count & "}", f.BindingnavigatorLastIndex.Text)

            ' The male given names; a name chosen shows its record number and vibration.
            f.optAnalizaM.PerformClick()
            Dim meskie = Imiona("Imiona_m.dat", 14)
            Assert.Equal(meskie, f.cboImiona.Items.Cast(Of String)())
            Wybierz(f, "Klaudiusz")
            Assert.Equal((meskie.IndexOf("Klaudiusz") + 1).ToString, f.txtRecord.Text)
            Assert.Equal("7", Trim(f.txtWibracja.Text))

            ' The male confirmation names: a blessed one ticks Błogosławiony, not Święty.
            f.optBierzmowanie.PerformClick()
            Assert.Equal(Imiona("Bierzmo_m.dat", 16), f.cboImiona.Items.Cast(Of String)())
            Assert.Equal("Błogosławiony", f.chkBłogosławieni.Text)
            Wybierz(f, "Honorat")
            Assert.True(f.chkBłogosławieni.Checked)
            Assert.False(f.chkŚwięci.Checked)
            Wybierz(f, "Augustyn")
            Assert.True(f.chkŚwięci.Checked)
            Assert.False(f.chkBłogosławieni.Checked)
        Finally
            Zamknij()
        End Try
    End Sub

    <Fact>
    Sub SpisImion_imie_z_listy_nawigatora_zanim_wybrano_rekord()
        Dim f = Otworz()
        Try
            f.optAnalizaK.PerformClick()
            ' No record chosen yet: only the name chosen is shown, with its own record number.
            ' (Under Mono the list raises its change again once the program has set its text, so
            ' a wrong name shows only on the way.)
            CurrentRecord = 0
            Dim pokazane As New List(Of String)
            AddHandler f.cboImiona.TextChanged, Sub() pokazane.Add(f.cboImiona.Text)
            Wybierz(f, "Marcelina")
            Assert.Equal({"Marcelina"}, pokazane.Distinct())
            Assert.Equal((Imiona("Imiona_k.dat", 14).IndexOf("Marcelina") + 1).ToString, f.txtRecord.Text)
        Finally
            Zamknij()
        End Try
    End Sub

    <Fact>
    Sub AnalizujImie_pokazuje_analize_Marceliny_i_wraca_do_spisu()
        Dim f = Otworz()
        Try
            f.optAnalizaK.PerformClick()
            Wybierz(f, "Marcelina")
            Assert.Empty(Komunikaty(Sub() f.cmdAnaliza.PerformClick()))
            ' frm1 draws the analysis; what it draws also goes to druk0.prn, for printing.
            Assert.True(Czekaj(Function() Forms.frm1.Visible AndAlso Not wloz, 10))
            Assert.False(f.Visible)
            Assert.Equal("EZOTERYK 2.0 DEMO      N U M E R O L O G I A      ANALIZA IMIENIA", Forms.frmEzo.Text)
            Using plik As New IO.FileStream(Sciezka("druk0.prn"), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                ' The heading: the record number and the name, its spaces written as "~".
                Dim numer = Imiona("Imiona_k.dat", 14).IndexOf("Marcelina") + 1
                Assert.Contains("print,~" & numer & ".~~MARCELINA,", New IO.StreamReader(plik).ReadToEnd())
            End Using

            ' Następny goes back to the list.
            Assert.True(Forms.frmEzo.mnuNastepny.Visible)
            Forms.frmEzo.mnuNastepny.PerformClick()
            Assert.True(Czekaj(Function() f.Visible, 5))
            Assert.False(Forms.frm1.Visible)
            Assert.Equal("Marcelina", f.cboImiona.Text)

            ' Menu goes to the main menu, and Spis Imion shows the same list again.
            f.cmdAnaliza.PerformClick()
            Assert.True(Czekaj(Function() Forms.frm1.Visible AndAlso Not wloz, 10))
            Forms.frmEzo.mnuMenu.PerformClick()
            Assert.True(Forms.frmEzo.MenuEzo1.Visible)
            Assert.False(f.Visible)
            Forms.frmEzo.mnuSpisImion.PerformClick()
            Assert.True(Czekaj(Function() f.Visible, 5))
            Assert.Same(f, Forms.frmSpisImion)
            Assert.Equal("Marcelina", f.cboImiona.Text)
        Finally
            Zamknij()
        End Try
    End Sub

    <Fact>
    Sub SpisImion_z_analizy_numerologicznej_i_z_powrotem()
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1 AndAlso Forms.frmEzo.MenuEzo1.Enabled, 30))
        Forms.frmEzo.mnuNumInd.PerformClick()
        Dim n = Forms.frmNumer
        Try
            ' The data form's Spis Imion and the list's Zamknij, twice: each shows the other form.
            For i = 1 To 2
                n.cmdPrzeglądaj.PerformClick()
                Assert.True(Czekaj(Function() Forms.frmSpisImion.Visible, 5))
                Forms.frmSpisImion.cmdPowrót.PerformClick()
                Assert.True(n.Visible)
                Assert.False(Forms.frmSpisImion.Visible)
            Next
        Finally
            n.cmdZamknij.PerformClick()
            Forms.frmSpisImion.Close()
        End Try
    End Sub

    <Fact>
    Sub AnalizujImie_innego_imienia_demo_odmawia()
        Dim f = Otworz()
        Try
            f.optAnalizaM.PerformClick()
            Wybierz(f, "Adam")
            Assert.Equal({"W wersji DEMO analizować można tylko imię męskie Klaudiusz"}, Komunikaty(Sub() f.cmdAnaliza.PerformClick()))
            Assert.True(f.Visible)
            Assert.False(Forms.frm1.Visible)
        Finally
            Zamknij()
        End Try
    End Sub

    <Fact>
    Sub SpisImion_w_wersji_demo_nie_zmienia_bazy_imion()
        Dim f = Otworz()
        Dim przed = IO.File.ReadAllBytes(Sciezka("Numerologia\Imiona_k.dat"))
        Try
            f.optAnalizaK.PerformClick()
            For Each przycisk In {f.cmdDodaj, f.cmdKoryguj, f.cmdUsuń, f.cmdOK, f.cmdAnuluj}
                Assert.False(przycisk.Enabled, przycisk.Text)
            Next

            ' An empty name: Skoryguj and Usuń rekord only beep, the list stays as it is.
            f.cboImiona.Text = ""
            Assert.Empty(Komunikaty(Sub() f.ToolStripButton3.PerformClick()))
            Assert.Empty(Komunikaty(Sub() f.ToolStripButton1.PerformClick()))
            Assert.Equal(Różowy, f.cboImiona.BackColor)
            Assert.Equal("P R Z E G L Ą D A N I E   I M I O N", Forms.frmEzo.Text)

            ' Dodaj rekord takes a new name and works out its number, but Potwierdź stays off.
            Assert.Equal({"Aby dodać imię do bazy imion wpisz imię i naciśnij przycisk Potwierdź" & vbCrLf &
                          "Aby zrezygnować z dodania imienia naciśnij przycisk Anuluj."},
                         Komunikaty(Sub() f.BindingNavigatorAddNewIndex.PerformClick()))
            Assert.Equal("D O D A W A N I E   I M I E N I A", Forms.frmEzo.Text)
            Assert.Equal((przed.Length \ 14 + 1).ToString, f.txtRecord.Text)
            f.cboImiona.Text = "Beata"
            Assert.Equal("2", f.txtWibracja.Text)
            Assert.Empty(Komunikaty(Sub() f.cmdOK.PerformClick()))
            Assert.Equal(przed, IO.File.ReadAllBytes(Sciezka("Numerologia\Imiona_k.dat")))
            Assert.DoesNotContain("Beata", f.cboImiona.Items.Cast(Of String)())
        Finally
            Zamknij()
        End Try
    End Sub

    <Fact>
    Sub DodajImie_po_wszystkich_imionach_zapisuje_je_na_koncu()
        Dim f = Otworz()
        Dim przed = IO.File.ReadAllBytes(Sciezka("Numerologia\Imiona_k.dat"))
        Dim stary = Sciezka("Numerologia\Imiona_k.old")
        Dim przedStary = If(IO.File.Exists(stary), IO.File.ReadAllBytes(stary), Nothing)
        Try
            f.optAnalizaK.PerformClick()
            Dim zenskie = Imiona("Imiona_k.dat", 14)
            Komunikaty(Sub() f.BindingNavigatorAddNewIndex.PerformClick())
            f.cboImiona.Text = "Zuzanna"
            ' Potwierdź is off in the demo; its Click is raised as a full version's button raises it.
            Assert.Equal({"Imię Zuzanna zostało dopisane do bazy imion żeńskich"},
                         Komunikaty(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.cmdOK, {EventArgs.Empty})))
            zenskie.Add("Zuzanna")
            Assert.Equal(zenskie, Imiona("Imiona_k.dat", 14))
            Assert.Equal("Zuzanna", f.cboImiona.Text)
            Assert.Equal(zenskie.Count.ToString, f.txtRecord.Text)
        Finally
            Zamknij()
            IO.File.WriteAllBytes(Sciezka("Numerologia\Imiona_k.dat"), przed)
            If przedStary Is Nothing Then IO.File.Delete(stary) Else IO.File.WriteAllBytes(stary, przedStary)
        End Try
    End Sub

    <Fact>
    Sub SpisImion_w_wersji_demo_nie_pisze_do_Worda()
        Dim f = Otworz()
        Try
            f.optAnalizaK.PerformClick()
            Assert.False(f.chkWord.Enabled)
            Assert.False(f.cmdLista.Enabled)
            Assert.False(f.cmdSort.Enabled)
            Assert.Empty(Komunikaty(Sub() f.cmdLista.PerformClick()))
            Assert.Empty(Komunikaty(Sub() f.cmdSort.PerformClick()))
            Assert.False(IO.File.Exists(Sciezka("Numerologia\ALFABETYCZNA LISTA ŻEŃSKICH IMION.docx")))
            Assert.False(IO.File.Exists(Sciezka("Numerologia\SORT KOBIECYCH IMION WG WIBRACJI.docx")))
        Finally
            Zamknij()
        End Try
    End Sub

    <Fact>
    Sub DoborPodpisuIPseudonimu_w_wersji_demo_jest_wylaczony()
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1 AndAlso Forms.frmEzo.MenuEzo1.Enabled, 30))
        Forms.frmEzo.mnuNumInd.PerformClick()
        Dim n = Forms.frmNumer
        Try
            n.cboSpisy.SelectedItem = "Demo"
            n.cboNumer.SelectedIndex = n.cboNumer.Items.Cast(Of String)().ToList().FindIndex(Function(o) o.StartsWith("Kowalski Klaudiusz"))
            Assert.Equal("Klaudiusz Kowalski", n.txtPodpis.Text)
            n.optOptimum.PerformClick()
            Assert.EndsWith("DOBÓR PODPISU I PSEUDONIMU", Forms.frmEzo.Text)
            Assert.Equal("Dobierz Podpis i Pseudonim", n.cmdWykreślKartęNum.Text)
            Assert.False(n.cmdWykreślKartęNum.Enabled)
            Assert.Empty(Komunikaty(Sub() n.cmdWykreślKartęNum.PerformClick()))
            Assert.True(n.Visible)
            Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(o) TypeOf o Is frmPseudonim OrElse TypeOf o Is frmPodpis)
        Finally
            n.cmdZamknij.PerformClick()
        End Try
    End Sub

    <Fact>
    Sub AnalizujImie_po_wykresie_Yi_Jing_nie_ma_w_menu_Archiwum()
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1 AndAlso Forms.frmEzo.MenuEzo1.Enabled, 30))
        Dim ezo = Forms.frmEzo
        ' A Yi Jing chart, not saved, offers Archiwum; Menu goes back to the main menu.
        WykresYiJing()
        Assert.True(Czekaj(Function() ezo.mnuArch.Visible AndAlso Not wloz, 20))
        ezo.mnuMenu.PerformClick()

        Dim f = Otworz()
        Try
            f.optAnalizaK.PerformClick()
            Wybierz(f, "Marcelina")
            Assert.Empty(Komunikaty(Sub() f.cmdAnaliza.PerformClick()))
            Assert.True(Czekaj(Function() Forms.frm1.Visible AndAlso Not wloz, 10))
            ' The analysis has no archive: Archiwum hid frmEzo and the analysis.
            Assert.False(ezo.mnuArch.Visible)
            ezo.mnuMenu.PerformClick()
        Finally
            Zamknij()
        End Try
    End Sub

End Class
