Imports System.IO

''' <summary>
''' Jobs 18 to 20: from a result window frmEzo's menu prints it (Druk with its print dialog, or the
''' printer icon), prints it through the PDF printer (PDF), saves a picture of it (Obraz) or opens
''' a copy window (Kopia); Archiwum -> Lista sporządzonych kopii ekranowych (frmKopie) lists,
''' shows and deletes the saved files; Excel, the archives' export, is closed in the demo. The
''' printer is CUPS's cups-pdf queue "PDF", the default printer (.ci/run). With the standard
''' settings (zapisPDF) the program prints to the file it names in Obrazy_Pdf (under Mono the job's
''' PostScript), and the job also goes to the printer, which makes a PDF of it in its own folder.
''' </summary>
Public Class DrukTest

    ''' <summary>Starts behind the licence check and waits for the main menu.</summary>
    Private Shared Function Menu() As frmEzo
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1 AndAlso Forms.frmEzo.MenuEzo1.Visible, 30))
        Return Forms.frmEzo
    End Function

    ''' <summary>
    ''' Numerologia -> Analiza numerologiczna: the individual chart of a person of the demo's list
    ''' (born 14 March 1879), drawn on frm1.
    ''' </summary>
    Private Shared Sub KartaNumerologiczna(ezo As frmEzo)
        Dim teksty = Komunikaty(Sub()
                                    ezo.mnuNumer.PerformClick()
                                    ezo.mnuNumInd.PerformClick()
                                    Dim f = Forms.frmNumer
                                    f.optKartaIndywidualna.Checked = True
                                    f.txtPłeć.Text = "m"
                                    f.txtImię1.Text = "Albert"
                                    f.txtNazwisko.Text = "Einstein"
                                    f.txtPodpis.Text = "Albert Einstein"
                                    f.Data.Value = New Date(1879, 3, 14)
                                    f.cmdWykreślKartęNum.PerformClick()
                                    ' A paint run to its end clears wloz.
                                    Czekaj(Function() Not wloz, 20)
                                End Sub)
        Assert.Empty(teksty)
        Assert.True(Forms.frm1.Visible)
        Assert.False(wloz)
    End Sub

    ''' <summary>
    ''' Tarot: a spread of four cards from the major arcana with a significator, laid out on
    ''' FrmUklad2 by Kolejne, or drawn one by one at random (Losuj).
    ''' </summary>
    Private Shared Sub RozkladTarota(ezo As frmEzo, Optional losuj As Boolean = False)
        Dim teksty = Komunikaty(Sub()
                                    ezo.mnuTarot.PerformClick()
                                    Czekaj(Function() ezo.Opacity = 1, 30)
                                    Dim t = Forms.frmTarot
                                    t.optDuże.Checked = True
                                    t.cmdNowaSesja.PerformClick()
                                    t.cboRozkład.SelectedItem = "Rozkłady ogólne [ 1]"
                                    t.cboUkład.SelectedItem = "Cztery karty [ 2]"
                                    ' The program puts the question into the file's name, without its "?".
                                    t.txtPytanie.Text = "Czy zdam egzamin?"
                                    t.optSygnifikator.Checked = True
                                    t.cmdWybór0.PerformClick()
                                    GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.frmSygni0a.ImgTarot5, {EventArgs.Empty})
                                    t.cmdMieszaj.PerformClick()
                                    t.cmdTasuj.PerformClick()
                                    t.cmdPrzełóż2.PerformClick()
                                    t.cmdZłóż.PerformClick()
                                    t.cmdRozkład.PerformClick()
                                    ' Kolejne: frmCiagnij's timer lays the four cards after the significator.
                                    If losuj Then
                                        For n = 1 To 4
                                            ezo.mnuLosuj.PerformClick()
                                        Next
                                    Else
                                        ezo.mnuKolejne.PerformClick()
                                    End If
                                    Czekaj(Function() ikk = 5, 30)
                                End Sub)
        Assert.Empty(teksty)
        Assert.True(Forms.FrmUklad2.Visible)
        Assert.Equal(5, ikk)
    End Sub

    ''' <summary>Where cups-pdf writes: Out in /etc/cups/cups-pdf.conf (its default ${HOME}/PDF).</summary>
    Private Shared Function FolderCupsPdf() As String
        Dim folder = "${HOME}/PDF"
        For Each linia As String In File.ReadAllLines("/etc/cups/cups-pdf.conf")
            If linia.StartsWith("Out ") Then folder = linia.Substring(4).Trim()
        Next
        Return folder.Replace("${HOME}", Environment.GetEnvironmentVariable("HOME"))
    End Function

    ''' <summary>
    ''' Runs a print and returns the file the program named in its message, after checking that
    ''' the file is there and that the PDF printer wrote a PDF of the job. The print dialog, if one
    ''' opens, is answered with its OK button, and each message with OK.
    ''' </summary>
    Private Shared Function Wydruk(druk As Action, komunikat As String) As String
        Dim start = Now.AddSeconds(-1)
        Dim zegar As New Timer With {.Interval = 200}
        AddHandler zegar.Tick,
            Sub()
                For Each okno As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If okno.Visible AndAlso okno.Text = "Print" AndAlso okno.AcceptButton IsNot Nothing Then
                        okno.AcceptButton.PerformClick()
                    End If
                Next
            End Sub
        zegar.Start()
        Dim teksty As List(Of String)
        Try
            teksty = Komunikaty(druk)
        Finally
            zegar.Dispose()
        End Try
        Assert.Equal(1, teksty.Count)
        Assert.StartsWith(komunikat, teksty(0))
        Dim plik = teksty(0).Substring(komunikat.Length)
        Assert.StartsWith(Sciezka("Obrazy_Pdf").Replace("\", "/") & "/", plik)
        Assert.EndsWith(".pdf", plik)
        Assert.True(File.Exists(plik))
        Assert.True(File.GetLastWriteTime(plik) >= start)
        ' The job reached CUPS's PDF printer, which makes a whole PDF of it, with the page's text.
        Assert.True(Czekaj(Function() Directory.GetFiles(FolderCupsPdf(), "*.pdf").Any(
                               Function(p)
                                   Dim tresc = File.ReadAllText(p)
                                   Return File.GetLastWriteTime(p) >= start AndAlso tresc.StartsWith("%PDF") AndAlso
                                          tresc.TrimEnd().EndsWith("%%EOF") AndAlso tresc.Contains("/Font")
                               End Function), 30))
        Return plik
    End Function

    <Fact>
    Sub Druk_karty_numerologicznej_na_drukarce_PDF()
        Dim ezo = Menu()
        ' Printed in black and white (Ustawienia: wydruk monochromatyczny, iDruk(16) = "M"), the
        ' chart keeps the screen's background afterwards.
        Dim tloEkranu = tlo
        Dim skalaEkranu = {skalaX, skalaY}
        wydruk_mono = True
        Try
            KartaNumerologiczna(ezo)
            Assert.True(ezo.mnuDruk.Visible)
            Dim plik = Wydruk(Sub() ezo.mnuDruk.PerformClick(), "Obraz formularza zapisano w pliku ")
            Assert.EndsWith("/Numerologia_Karta indywidualna_Albert Einstein_" & DrogaŻycia.ToString & ".pdf", plik)
            Assert.Equal(tloEkranu, tlo)
            Assert.Equal(tloEkranu.ToString, iDruk(7))
            ' The form printer's page, printed while the chart shows, only redraws the chart; the
            ' background and the colours stay the screen's too.
            Dim kolorEkranu = kolor
            With Forms.frmDruk.PrintDocument1
                .PrinterSettings.PrintToFile = True
                .PrinterSettings.PrintFileName = plik & ".frmDruk"
                .PrintController = New Printing.StandardPrintController
                Assert.Empty(Komunikaty(Sub() .Print()))
            End With
            File.Delete(plik & ".frmDruk")
            Assert.Equal(tloEkranu, tlo)
            Assert.Equal(kolorEkranu, kolor)
        Finally
            wydruk_mono = False
            tlo = tloEkranu : WczytajTlo()
            skalaX = skalaEkranu(0) : skalaY = skalaEkranu(1)
            Forms.frmDruk.Close()
            Komunikaty(Sub() ezo.mnuMenu.PerformClick())
        End Try
    End Sub

    <Fact>
    Sub Druk_rozkladu_Tarota_na_drukarce_PDF()
        Dim ezo = Menu()
        Try
            RozkladTarota(ezo)
            Assert.True(ezo.imgDruk.Visible And ezo.imgDruk.Enabled)
            Dim plik = Wydruk(Sub() ezo.imgDruk.PerformClick(), "Obraz formularza zapisano w pliku ")
            Assert.Contains("/Tarot_Rozkłady ogólne_Cztery karty_Czy zdam egzamin_", plik)
        Finally
            Komunikaty(Sub() ezo.mnuMenu.PerformClick())
        End Try
    End Sub

    <Fact>
    Sub PDF_rozkladu_Tarota_rozlozonego_przez_Losuj()
        Dim ezo = Menu()
        Try
            RozkladTarota(ezo, True)
            ' As after Kolejne, the laid spread can be saved as a picture, printed and made a PDF.
            Assert.True(ezo.mnuObraz.Enabled And ezo.imgDruk.Enabled And ezo.imgPDF.Enabled)
            Wydruk(Sub() ezo.imgPDF.PerformClick(), "Obraz formularza zapisano w pliku ")
        Finally
            Komunikaty(Sub() ezo.mnuMenu.PerformClick())
        End Try
    End Sub

    ''' <summary>
    ''' A reading alone in its archive file (written as mnuZapisz writes it), restored by Archiwum
    ''' -> Tarot/Karty/Runy and Odtwórz, then printed as the user prints it: the file takes the
    ''' reading's own spread and layout names, as a reading laid anew names it.
    ''' </summary>
    Private Shared Sub DrukOdtworzonego(archiwum As ToolStripMenuItem, plik As String, rekord As ValueType, druk As ToolStripItem, nazwa As String)
        Dim ezo = Forms.frmEzo
        plik = Sciezka("Archiwum\" & plik)
        Dim dawny = If(File.Exists(plik), File.ReadAllBytes(plik), Nothing)
        File.WriteAllBytes(plik, {})
        Dim nr = FreeFile()
        FileOpen(nr, plik, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(rekord))
        FilePut(nr, rekord, 1)
        FileClose(nr)
        Try
            Assert.Empty(Komunikaty(Sub() archiwum.PerformClick()))
            Assert.Empty(Komunikaty(Sub() ezo.mnuOdtwórz.PerformClick()))
            Assert.Contains(nazwa, Wydruk(Sub() druk.PerformClick(), "Obraz formularza zapisano w pliku "))
        Finally
            Komunikaty(Sub() ezo.mnuMenu.PerformClick())
            If dawny Is Nothing Then File.Delete(plik) Else File.WriteAllBytes(plik, dawny)
        End Try
    End Sub

    <Fact>
    Sub Druk_odtworzonego_rozkladu_Tarota()
        Dim ezo = Menu()
        DrukOdtworzonego(ezo.mnuArch_Tarot, "Tarot.dat", New TarotInfo("   1", "Czy zdam egzamin?" & Space(47), "01.02.2025  10:11", " 1", " 2", "D", "K", "S", "  6  1 -2  3  4", "P"),
                         ezo.imgDruk, "/Tarot_Rozkłady ogólne_Cztery karty_Czy zdam egzamin_")
    End Sub

    <Fact>
    Sub Druk_odtworzonego_rozkladu_kart()
        Dim ezo = Menu()
        DrukOdtworzonego(ezo.mnuArch_Karty, "Karty.dat", New KartyInfo("   1", "Czy zdam egzamin?" & Space(47), "01.02.2025  10:11", "12", "2", "C", "B", "  1 -2  3 -4  5 -6  7"),
                         ezo.mnuDruk, "/Karty klasyczne_Rozkłady Ezoteryka z 24 kart_Podkowa_Czy zdam egzamin_")
    End Sub

    <Fact>
    Sub PDF_odtworzonego_rzutu_run()
        Dim ezo = Menu()
        DrukOdtworzonego(ezo.mnuArch_Runy, "Runy.dat", New RunyInfo("   1", "Czy zdam egzamin?" & Space(47), "01.02.2025  10:11", " 2", "L", "E", "  1 -2  3"),
                         ezo.imgPDF, "/Runy_Trzy Norny_Czy zdam egzamin_")
    End Sub

    <Fact>
    Sub PDF_zapisuje_karte_numerologiczna_w_Obrazy_Pdf()
        Dim ezo = Menu()
        Try
            KartaNumerologiczna(ezo)
            Assert.True(ezo.imgPDF.Visible And ezo.imgPDF.Enabled)
            Wydruk(Sub() ezo.imgPDF.PerformClick(), "Wykreślony obraz zapisano w pliku ")
        Finally
            Komunikaty(Sub() ezo.mnuMenu.PerformClick())
        End Try
    End Sub

    <Fact>
    Sub Obraz_zapisuje_obraz_okna_w_Obrazy()
        Dim ezo = Menu()
        Try
            KartaNumerologiczna(ezo)
            Const komunikat = "Obraz zapisano w pliku "
            Dim teksty = Komunikaty(Sub() ezo.mnuObraz.PerformClick())
            Assert.Equal(1, teksty.Count)
            Assert.StartsWith(komunikat, teksty(0))
            Dim plik = teksty(0).Substring(komunikat.Length)
            Assert.Equal(Sciezka("Obrazy").Replace("\", "/") & "/Numerologia_Karta indywidualna_Albert Einstein_" & DrogaŻycia.ToString & ".png", plik)
            Using obraz As New Bitmap(plik)
                ' The window's picture: frm1's size, with the chart drawn on it.
                Assert.Equal(Forms.frm1.Size, obraz.Size)
                Dim barwy As New HashSet(Of Integer)
                For x As Integer = 0 To obraz.Width - 1 Step 7
                    For y As Integer = 0 To obraz.Height - 1 Step 7
                        barwy.Add(obraz.GetPixel(x, y).ToArgb())
                    Next
                Next
                Assert.True(barwy.Count > 2)
            End Using
        Finally
            Komunikaty(Sub() ezo.mnuMenu.PerformClick())
        End Try
    End Sub

    <Fact>
    Sub Kopia_otwiera_okno_z_tym_samym_rysunkiem()
        Dim ezo = Menu()
        Dim okno As Form = Nothing
        Try
            KartaNumerologiczna(ezo)
            ' The copy's number, and no file of that number left from an earlier run.
            Dim nr = kopia + 1
            File.Delete(Sciezka("druk" & nr & ".prn"))
            Dim teksty = Komunikaty(Sub() ezo.mnuKopia.PerformClick())
            Assert.Empty(teksty)
            Assert.Equal(nr, kopia)
            okno = Application.OpenForms.OfType(Of frmMala).Single(Function(f) f.Text = nr & "   " & ezo.Text)
            Assert.True(okno.Visible)
            ' The copy replays the chart's drawing commands, kept for it in druk<nr>.prn.
            Assert.True(Czekaj(Function() File.Exists(Sciezka("druk" & nr & ".prn")), 10))
            Assert.Equal(File.ReadAllText(Sciezka("druk0.prn")), File.ReadAllText(Sciezka("druk" & nr & ".prn")))
            Assert.Equal(Sciezka("Kopie ekranowe").Replace("\", "/") & "/Numerologia_Karta indywidualna_Albert Einstein_" & DrogaŻycia.ToString & ".pdf", kopiaHor(nr))
        Finally
            If okno IsNot Nothing Then okno.Close()
            Komunikaty(Sub() ezo.mnuMenu.PerformClick())
            ' The copies' files, which koniec would remove at the end of this session.
            For n = 1 To kopia
                File.Delete(Sciezka("druk" & n & ".prn"))
            Next
        End Try
    End Sub

    ''' <summary>A double click on the list, as the mouse gives it.</summary>
    Private Shared Sub DwaKlikniecia(lista As DataGridView)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lista, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Archiwum -> Lista sporządzonych kopii ekranowych, then akcja on frmKopie, and back to the
    ''' menu with its Menu button. Returns the messages shown, each answered with odpowiedz.
    ''' </summary>
    Private Shared Function ListaKopii(ezo As frmEzo, akcja As Action(Of frmKopie), odpowiedz As DialogResult) As List(Of String)
        Return Komunikaty(Sub()
                              ezo.mnuArchiwum.PerformClick()
                              ezo.ListaToolStripMenuItem.PerformClick()
                              Dim k = Forms.frmKopie
                              Try
                                  Assert.True(k.Visible)
                                  akcja(k)
                              Finally
                                  k.cmdMenu.PerformClick()
                              End Try
                          End Sub, odpowiedz)
    End Function

    ''' <summary>The row of the file named nazwa (without its extension), made the current one.</summary>
    Private Shared Function Wiersz(k As frmKopie, nazwa As String) As DataGridViewRow
        Dim w = k.dgvTabela.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(1).Value) = nazwa)
        k.dgvTabela.CurrentCell = w.Cells(0)
        Return w
    End Function

    <Fact>
    Sub Lista_kopii_pokazuje_obraz_i_usuwa_go()
        Dim ezo = Menu()
        ' Two pictures in Obrazy, as Obraz saves them.
        Dim nazwa = "Obraz do usunięcia " & Process.GetCurrentProcess().Id
        Dim plik = Sciezka("Obrazy\" & nazwa & ".png")
        Dim drugi = Sciezka("Obrazy\" & nazwa & " drugi.png")
        For Each obrazek As String In {plik, drugi}
            Using obraz As New Bitmap(40, 30)
                obraz.Save(obrazek.Replace("\", "/"), Imaging.ImageFormat.Png)
            End Using
        Next
        Dim teksty = ListaKopii(ezo,
            Sub(k)
                k.optPng.Checked = True
                ' Sorted by the user (a click on the header), the chosen row is what Usuń deletes.
                k.dgvTabela.Sort(k.dgvTabela.Columns(1), System.ComponentModel.ListSortDirection.Descending)
                ' The second picture shown first: the next one shown releases it (and its file).
                Wiersz(k, nazwa & " drugi")
                DwaKlikniecia(k.dgvTabela)
                Dim pierwszy = k.picObraz.Image
                Assert.Equal("png", Wiersz(k, nazwa).Cells(3).Value)
                ' A double click shows the picture beside the list.
                DwaKlikniecia(k.dgvTabela)
                Assert.True(k.picObraz.Visible)
                Assert.Equal(New Size(40, 30), k.picObraz.Image.Size)
                Assert.Throws(Of ArgumentException)(Function() pierwszy.Width)

                k.cmdUsun.PerformClick()
                Assert.False(File.Exists(plik))
                Assert.True(File.Exists(drugi))
                File.Delete(drugi)
                Assert.DoesNotContain(k.dgvTabela.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = nazwa)
                ' The form and its list are resized after the picture is gone.
                k.Width -= 10
                k.dgvTabela.Width -= 10
            End Sub, DialogResult.Yes)
        Assert.Equal({"Czy na pewno chcesz usunąć plik " & plik & " ?", "Usunieto plik " & plik}, teksty.Skip(teksty.Count - 2))
    End Sub

    <Fact>
    Sub Lista_kopii_zamknieta_przez_Menu_zwalnia_pokazany_obraz()
        Dim ezo = Menu()
        Dim nazwa = "Obraz pokazany " & Process.GetCurrentProcess().Id
        Dim plik = Sciezka("Obrazy\" & nazwa & ".png")
        Using obraz As New Bitmap(40, 30)
            obraz.Save(plik.Replace("\", "/"), Imaging.ImageFormat.Png)
        End Using
        Dim pokazany As Image = Nothing
        ListaKopii(ezo,
            Sub(k)
                k.optPng.Checked = True
                Wiersz(k, nazwa)
                DwaKlikniecia(k.dgvTabela)
                pokazany = k.picObraz.Image
                Assert.Equal(New Size(40, 30), pokazany.Size)
            End Sub, DialogResult.OK)
        ' Back in the menu, the picture (and its file) is released: the file can be deleted.
        Assert.Throws(Of ArgumentException)(Function() pokazany.Width)
        File.Delete(plik)
    End Sub

    ''' <summary>
    ''' Two copies of this session saved in Kopie ekranowe; the one deleted from the folder's list
    ''' is no longer marked saved in the session's list, the other still is.
    ''' </summary>
    <Fact>
    Sub Lista_kopii_usuniety_plik_odznacza_swoja_kopie_sesji()
        Dim ezo = Menu()
        Dim nazwa = "A kopia do usunięcia " & Process.GetCurrentProcess().Id
        Dim inna = "B kopia zostaje " & Process.GetCurrentProcess().Id
        Dim bylo = kopia
        For Each plik In {inna, nazwa}
            Using obraz As New Bitmap(40, 30)
                obraz.Save(Sciezka("Kopie ekranowe\" & plik & ".png").Replace("\", "/"), Imaging.ImageFormat.Png)
            End Using
            kopia += 1
            kopiaHor(kopia) = Sciezka("Kopie ekranowe").Replace("\", "/") & "/" & plik & ".png"
            kopiaDruk(kopia) = True
        Next
        Try
            ListaKopii(ezo,
                Sub(k)
                    k.optKopie.Checked = True
                    Wiersz(k, nazwa)
                    k.cmdUsun.PerformClick()
                End Sub, DialogResult.Yes)
            Assert.False(File.Exists(Sciezka("Kopie ekranowe\" & nazwa & ".png")))
            Assert.True(kopiaDruk(bylo + 1))
            Assert.False(kopiaDruk(bylo + 2))
        Finally
            File.Delete(Sciezka("Kopie ekranowe\" & inna & ".png"))
            For n = bylo + 1 To kopia
                kopiaHor(n) = Nothing : kopiaDruk(n) = False
            Next
            kopia = bylo
        End Try
    End Sub

    <Fact>
    Sub Lista_kopii_nie_pokazuje_pliku_PDF_jako_obrazu()
        Dim ezo = Menu()
        Dim nazwa = "Wydruk " & Process.GetCurrentProcess().Id
        Dim plik = Sciezka("Obrazy_Pdf\" & nazwa & ".pdf")
        File.WriteAllText(plik, "%PDF-1.4")
        Try
            Dim teksty = ListaKopii(ezo,
                Sub(k)
                    k.optPdf.Checked = True
                    Assert.Equal("pdf", Wiersz(k, nazwa).Cells(3).Value)
                    DwaKlikniecia(k.dgvTabela)
                    Assert.False(k.picObraz.Visible)
                End Sub, DialogResult.OK)
            Assert.Equal("Wybrany plik nie jest bitmapą", teksty.Last())
        Finally
            File.Delete(plik)
        End Try
    End Sub

    <Fact>
    Sub Wykres_Yi_Jing_z_analizy_Obraz_nie_jest_czarny_a_Kopia_nazwana_jak_wydruk()
        Dim ezo = Menu()
        Dim okno As Form = Nothing
        Try
            Assert.Empty(Komunikaty(Sub()
                                        WykresYiJing()
                                        Czekaj(Function() Not wloz, 20)
                                        ezo.mnuPowrot.PerformClick()
                                        ezo.mnuAnaliza.PerformClick()
                                        ezo.mnuWykresl.PerformClick()
                                        Czekaj(Function() Not wloz, 20)
                                    End Sub))
            Assert.True(ezo.mnuObraz.Visible And ezo.mnuObraz.Enabled)
            Const komunikat = "Obraz zapisano w pliku "
            Dim teksty = Komunikaty(Sub() ezo.mnuObraz.PerformClick())
            Assert.Equal(1, teksty.Count)
            Using obraz As New Bitmap(teksty(0).Substring(komunikat.Length))
                ' The chart, on white, where frm1 shows within the main window: no black window over it.
                Dim czarne = 0, wszystkie = 0
                For x As Integer = 0 To 770 Step 7
                    For y As Integer = 40 To 560 Step 7
                        Dim barwa = obraz.GetPixel(x, y)
                        wszystkie += 1
                        If barwa.R < 10 And barwa.G < 10 And barwa.B < 10 Then czarne += 1
                    Next
                Next
                Assert.True(czarne < wszystkie \ 10, czarne & " of " & wszystkie & " black")
            End Using

            Assert.True(ezo.mnuKopia.Visible And ezo.mnuKopia.Enabled)
            Assert.Empty(Komunikaty(Sub() ezo.mnuKopia.PerformClick()))
            okno = Application.OpenForms.OfType(Of frmMala).Single(Function(f) f.Text.StartsWith(kopia & "   "))
            ' The copy's window is titled with the reading, as the analysis is.
            Assert.Equal(kopia & "   EZOTERYK 2.0 DEMO      R Z U T Y   T R Z E M A   M O N E T A M I", okno.Text)
            ' As before the analysis, the copy has the print's name, without "wykreśl".
            Assert.StartsWith(Sciezka("Kopie ekranowe").Replace("\", "/") & "/Yi Jing_Rzuty monetami komputerowe_po analizie_", kopiaHor(kopia))
        Finally
            If okno IsNot Nothing Then okno.Close()
            Komunikaty(Sub() ezo.mnuMenu.PerformClick())
            For n = 1 To kopia
                File.Delete(Sciezka("druk" & n & ".prn"))
            Next
        End Try
    End Sub

    <Fact>
    Sub Kopia_wykresu_odtworzonego_rozkladu_Tarota_nosi_jego_tytul()
        Dim ezo = Menu()
        Dim plik = Sciezka("Archiwum\Tarot.dat")
        Dim dawny = If(File.Exists(plik), File.ReadAllBytes(plik), Nothing)
        File.WriteAllBytes(plik, {})
        Dim nr = FreeFile()
        FileOpen(nr, plik, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(New TarotInfo))
        FilePut(nr, New TarotInfo("   1", "Czy zdam egzamin?" & Space(47), "01.02.2025  10:11", " 1", " 2", "D", "K", "S", "  6  1 -2  3  4", "P"), 1)
        FileClose(nr)
        Dim okno As Form = Nothing
        Try
            Assert.Empty(Komunikaty(Sub()
                                        ezo.mnuArch_Tarot.PerformClick()
                                        ezo.mnuOdtwórz.PerformClick()
                                        ezo.mnuWykresl.PerformClick()
                                        Czekaj(Function() Not wloz, 20)
                                    End Sub))
            ' The chart keeps the reading's title, which its copy's window takes.
            Assert.StartsWith("EZOTERYK 2.0 DEMO      T A R O T      CZTERY KARTY   Pytanie: Czy zdam egzamin?", ezo.Text)
            Assert.True(ezo.mnuKopia.Visible And ezo.mnuKopia.Enabled)
            Assert.Empty(Komunikaty(Sub() ezo.mnuKopia.PerformClick()))
            okno = Application.OpenForms.OfType(Of frmMala).Single(Function(f) f.Text.StartsWith(kopia & "   "))
            Assert.Equal(kopia & "   " & ezo.Text, okno.Text)
        Finally
            If okno IsNot Nothing Then okno.Close()
            Komunikaty(Sub() ezo.mnuMenu.PerformClick())
            For n = 1 To kopia
                File.Delete(Sciezka("druk" & n & ".prn"))
            Next
            If dawny Is Nothing Then File.Delete(plik) Else File.WriteAllBytes(plik, dawny)
        End Try
    End Sub

End Class
