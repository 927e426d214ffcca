''' <summary>
''' Numerologia chińska (CHI 9 GWIAZD): frmEzo -> Numerol. chińska opens frmChi with the Chi menu
''' (Trygram indywidualny, Trygram tranzytowy, Obraz, Menu back to the main menu). Each test opens it
''' as the main menu does and leaves through the Chi menu's way back.
''' </summary>
Public Class ChinskaTest

    Const DemoKomunikat = "W wersji Demo trygramy indywidualnee obliczane są tylko dla roku 1985, a tranzytowe dla roku 2025"

    ''' <summary>Numerol. chińska from the main menu; returns the messages it showed.</summary>
    Private Function Otworz() As List(Of String)
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled, 30))
        Return Komunikaty(Sub() Forms.frmEzo.mnuChinska.PerformClick())
    End Function

    ''' <summary>
    ''' The Chi menu's item back to the main menu ("Menu", mnuChi), once frmChi has painted (as
    ''' before any user's click: Mono fails on a paint still queued for the closed form).
    ''' </summary>
    Private Sub Powrot()
        Application.DoEvents()
        Forms.frmEzo.mnuChi.PerformClick()
    End Sub

    <Fact>
    Sub NumerolChinska_otwiera_frmChi_z_menu_Chi()
        Dim teksty = Otworz()
        Try
            Assert.Equal({DemoKomunikat}, teksty)
            Assert.True(Forms.frmChi.Visible)
            Assert.Same(Forms.frmEzo, Forms.frmChi.MdiParent)
            Assert.False(Forms.frmEzo.MenuEzo1.Visible)
            Assert.True(Forms.frmEzo.MenuChi.Visible)
            Assert.True(Forms.frmEzo.mnuRadix.Visible)
            Assert.True(Forms.frmEzo.mnuTranzyty.Visible)
            Assert.True(Forms.frmEzo.mnuObrazChi.Visible)
        Finally
            Powrot()
        End Try
    End Sub

    <Fact>
    Sub TrygramIndywidualny_dla_mezczyzny_i_kobiety()
        Otworz()
        Try
            Forms.frmEzo.mnuRadix.PerformClick()
            Dim chi = Forms.frmChi
            Assert.Equal("CHI 9 GWIAZD  Trygram indywidualny", chi.lblPodtytuł.Text)

            ' 14 April 1985, a man: year 6, month 3, house 8.
            chi.txtPłeć.SelectedIndex = 0
            chi.txtDataUrodzenia.Value = New Date(1985, 4, 14)
            Assert.Equal("Liczba Roku Urodzenia 6", chi.lblChiRok.Text)
            Assert.Equal("Liczba Miesiąca Urodzenia 3", chi.lblChiMiesiac.Text)
            Assert.Equal("Liczba Domu Urodzenia 8", chi.lblChiDom.Text)
            Assert.Equal("8", chi.txt5.Text)
            Assert.StartsWith("Element: Metal" & vbCrLf & "Kolor: Biały" & vbCrLf & "Kierunek: Północny Zachód", chi.txtChiRok.Text)
            Assert.StartsWith("Element: Drzewo" & vbCrLf & "Kolor: Turkusowy", chi.txtChiMiesiac.Text)
            Assert.StartsWith("Element: Ziemia" & vbCrLf & "Kolor: Biały" & vbCrLf & "Kierunek: Północny Wschód", chi.txtChiDom.Text)
            Assert.True(chi.txtChiDom.Text.Length > 200)
            Assert.NotNull(chi.picChi.Image)

            ' 20 August 1985, a woman: year 9, month 7, house 7.
            chi.txtPłeć.SelectedIndex = 1
            chi.txtDataUrodzenia.Value = New Date(1985, 8, 20)
            Assert.Equal("K", chi.txtPłeć.Text)
            Assert.Equal("Liczba Roku Urodzenia 9", chi.lblChiRok.Text)
            Assert.Equal("Liczba Miesiąca Urodzenia 7", chi.lblChiMiesiac.Text)
            Assert.Equal("Liczba Domu Urodzenia 7", chi.lblChiDom.Text)
            Assert.Equal("7", chi.txt5.Text)
            Assert.StartsWith("Element: Ogień", chi.txtChiRok.Text)
            Assert.StartsWith("Element: Metal" & vbCrLf & "Kolor: Czerwony", chi.txtChiMiesiac.Text)
            Assert.StartsWith("Element: Metal" & vbCrLf & "Kolor: Czerwony" & vbCrLf & "Kierunek: Zachód", chi.txtChiDom.Text)
            Assert.NotNull(chi.picChi.Image)
        Finally
            Powrot()
        End Try
    End Sub

    <Fact>
    Sub TrygramIndywidualny_nowy_rok_od_dnia_ktory_zaczyna_lutowy_miesiac()
        Otworz()
        Try
            Forms.frmEzo.mnuRadix.PerformClick()
            Dim chi = Forms.frmChi
            chi.txtPłeć.SelectedIndex = 0
            ' In 1985 the February month starts on the 3rd, and so does the year: 2 February is
            ' still year 7 (month 9, house 3), 3 and 4 February are year 6, month 5, house 6.
            chi.txtDataUrodzenia.Value = New Date(1985, 2, 2)
            Assert.Equal("Liczba Roku Urodzenia 7", chi.lblChiRok.Text)
            Assert.Equal("Liczba Miesiąca Urodzenia 9", chi.lblChiMiesiac.Text)
            Assert.Equal("Liczba Domu Urodzenia 3", chi.lblChiDom.Text)
            For Each dzien In {3, 4}
                chi.txtDataUrodzenia.Value = New Date(1985, 2, dzien)
                Assert.Equal("Liczba Roku Urodzenia 6", chi.lblChiRok.Text)
                Assert.Equal("Liczba Miesiąca Urodzenia 5", chi.lblChiMiesiac.Text)
                Assert.Equal("Liczba Domu Urodzenia 6", chi.lblChiDom.Text)
            Next
        Finally
            Powrot()
        End Try
    End Sub

    <Fact>
    Sub TrygramTranzytowy_dla_daty_z_roku_2025()
        Otworz()
        Try
            Forms.frmEzo.mnuTranzyty.PerformClick()
            Dim chi = Forms.frmChi
            Assert.Equal("CHI 9 GWIAZD  Trygram tranzytowy", chi.lblPodtytuł.Text)
            Assert.True(chi.txtDataTranzytu.Enabled)
            Assert.False(chi.txtDataUrodzenia.Enabled)

            ' 10 March 2025 for a woman: transit year 4, month 8, house 1.
            chi.txtPłeć.SelectedIndex = 1
            chi.txtDataTranzytu.Value = New Date(2025, 3, 10)
            Assert.Equal("2025", chi.lblRokTranzytu.Text)
            Assert.Equal("3", chi.lblMiesiacTranzytu.Text)
            Assert.Equal("Liczba Roku Tranzytu 4", chi.lblChiRok.Text)
            Assert.Equal("Liczba Miesiąca Tranzytu 8", chi.lblChiMiesiac.Text)
            Assert.Equal("Liczba Domu Tranzytu 1", chi.lblChiDom.Text)
            Assert.Equal("4", chi.txt65.Text)
            Assert.Equal("8", chi.txt85.Text)
            Assert.Equal("1", chi.txt5.Text)
            Assert.StartsWith("Element: Drzewo" & vbCrLf & "Kolor: Zielony", chi.txtChiRok.Text)
            Assert.StartsWith("Element: Ziemia" & vbCrLf & "Kolor: Biały", chi.txtChiMiesiac.Text)
            Assert.StartsWith("Element: Woda" & vbCrLf & "Kolor: Biały" & vbCrLf & "Kierunek: Północ", chi.txtChiDom.Text)
            Assert.NotNull(chi.picChi.Image)
        Finally
            Powrot()
        End Try
    End Sub

    <Fact>
    Sub TrygramTranzytowy_nowy_rok_od_dnia_ktory_zaczyna_lutowy_miesiac()
        Otworz()
        Try
            Forms.frmEzo.mnuTranzyty.PerformClick()
            Dim chi = Forms.frmChi
            chi.txtPłeć.SelectedIndex = 0
            ' In 2025 the February month starts on the 4th, and so does the year: 2 and 3
            ' February are still year 3 (month 6, house 2), 4 and 5 February are year 2, month 2,
            ' house 5.
            For Each dzien In {2, 3, 4, 5}
                chi.txtDataTranzytu.Value = New Date(2025, 2, dzien)
                Dim przed = dzien < 4
                Assert.Equal("Liczba Roku Tranzytu " & If(przed, "3", "2"), chi.lblChiRok.Text)
                Assert.Equal("Liczba Miesiąca Tranzytu " & If(przed, "6", "2"), chi.lblChiMiesiac.Text)
                Assert.Equal("Liczba Domu Tranzytu " & If(przed, "2", "5"), chi.lblChiDom.Text)
            Next
        Finally
            Powrot()
        End Try
    End Sub

    <Fact>
    Sub Obraz_zapisuje_obraz_w_Obrazy_Chi()
        Otworz()
        Dim ustawienie = zapisPDF
        Try
            Forms.frmEzo.mnuRadix.PerformClick()
            Assert.True(Forms.frmEzo.mnuObrazChi.Enabled)
            ' The form is on screen before its picture is asked for.
            Czekaj(Function() False, 1)
            ' Saving without PDF (Ustawienia) asks for the file in Obrazy\Chi, a folder the program
            ' expects and does not make.
            zapisPDF = False
            IO.Directory.CreateDirectory(Sciezka("Obrazy\Chi"))
            Dim plik = Sciezka("Obrazy\Chi\Obraz Chi 9 Gwiazd.png")
            If IO.File.Exists(plik) Then IO.File.Delete(plik)

            ' The dialog is answered with its own save button, in the folder it opened in.
            Dim dialog = Forms.frm1.SaveFileDialog1
            Dim pole = Function(nazwa As String) GetType(FileDialog).GetField(nazwa, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)
            Dim folder As String = Nothing
            Dim zegar As New Timer With {.Interval = 100}
            AddHandler zegar.Tick,
                Sub()
                    Dim zapisz = CType(pole("openSaveButton"), Button)
                    If zapisz IsNot Nothing AndAlso zapisz.Visible Then
                        zegar.Stop()
                        Dim widok = pole("mwfFileView")
                        folder = CStr(widok.GetType().GetProperty("CurrentRealFolder").GetValue(widok))
                        zapisz.PerformClick()
                    End If
                End Sub
            zegar.Start()
            Try
                Forms.frmEzo.mnuObrazChi.PerformClick()
            Finally
                zegar.Dispose()
            End Try

            Assert.Equal(IO.Path.GetFullPath(Application.StartupPath & "/Obrazy/Chi"), folder)
            Assert.True(IO.File.Exists(plik))
            Using obraz As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(plik)))
                Assert.Equal(Forms.frmChi.Width, obraz.Width)
                Assert.Equal(Forms.frmChi.Height, obraz.Height)
                ' It shows the form, not an empty window.
                Dim barwy = From x In Enumerable.Range(0, 10), y In Enumerable.Range(0, 10)
                            Select obraz.GetPixel(x * obraz.Width \ 10, y * obraz.Height \ 10)
                Assert.True(barwy.Distinct().Count() > 2)
            End Using
        Finally
            zapisPDF = ustawienie
            Powrot()
        End Try
    End Sub

    <Fact>
    Sub Obraz_przy_zapisie_PDF_zapisuje_bez_pytania_w_Obrazy()
        Otworz()
        Dim ustawienie = zapisPDF
        Try
            Forms.frmEzo.mnuRadix.PerformClick()
            zapisPDF = True
            Dim plik = Application.StartupPath & "/Obrazy/Chi_Trygram indywidualny_1985_4_14.png"
            If IO.File.Exists(plik) Then IO.File.Delete(plik)

            Dim teksty = Komunikaty(Sub() Forms.frmEzo.mnuObrazChi.PerformClick())

            Assert.Equal({"Obraz zapisano w pliku " & plik}, teksty)
            Assert.True(IO.File.Exists(plik))
        Finally
            zapisPDF = ustawienie
            Powrot()
        End Try
    End Sub

    <Fact>
    Sub Powrot_wraca_do_menu_glownego()
        Otworz()
        Powrot()

        Assert.DoesNotContain(Forms.frmEzo.MdiChildren, Function(okno) TypeOf okno Is frmChi)
        Assert.False(Forms.frmEzo.MenuChi.Visible)
        Assert.True(Forms.frmEzo.MenuEzo1.Visible)
        Assert.True(Forms.frmEzo.Visible)
    End Sub

    <Fact>
    Sub Demo_liczy_tylko_dla_roku_1985_i_tranzyty_dla_2025()
        Otworz()
        Try
            Forms.frmEzo.mnuRadix.PerformClick()
            Dim chi = Forms.frmChi
            ' Another birth year is turned back to 1985 (1990 would give year number 1).
            chi.txtDataUrodzenia.Value = New Date(1990, 4, 14)
            Assert.Equal(New Date(1985, 4, 14), chi.txtDataUrodzenia.Value)
            Assert.Equal("1985", chi.lblRokUrodzenia.Text)
            Assert.Equal("Liczba Roku Urodzenia 6", chi.lblChiRok.Text)

            ' Another transit year is turned back to 2025.
            Forms.frmEzo.mnuTranzyty.PerformClick()
            Dim data = chi.txtDataTranzytu.Value
            chi.txtDataTranzytu.Value = data.AddYears(5)
            Assert.Equal(data, chi.txtDataTranzytu.Value)
            Assert.Equal("2025", chi.lblRokTranzytu.Text)
        Finally
            Powrot()
        End Try
    End Sub

End Class
