Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' Jobs 21 to 26: conversion of old readings, backup and its reading back, the editor, settings,
''' help and the end of work.
''' </summary>
Public Class NarzedziaTest
    Implements IDisposable

    ''' <summary>What the message loop raised while the test ran (Application.ThreadException).</summary>
    Private ReadOnly bledy As New List(Of Exception)
    Private ReadOnly zapiszBlad As Threading.ThreadExceptionEventHandler = Sub(s, e) bledy.Add(e.Exception)

    Sub New()
        AddHandler Application.ThreadException, zapiszBlad
    End Sub

    ''' <summary>
    ''' Under Mono a form that became an MDI child in its own Load leaves a stray window when it
    ''' is closed, and the messages of that window reach the disposed form: without a handler
    ''' Mono would end the application for it. Anything else the loop raised is a fault.
    ''' </summary>
    Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, zapiszBlad
        Assert.Empty(bledy.Where(Function(b) TypeOf b IsNot ObjectDisposedException))
    End Sub

    ''' <summary>
    ''' Waits until frmEzo's fade is over and its menu is enabled, as a user would before choosing
    ''' from it (a fade still running would take a later "meta" as the end of work).
    ''' </summary>
    Shared Function MenuGotowe() As Boolean
        Return Czekaj(Function() Not Forms.frmEzo.Timer1.Enabled AndAlso Forms.frmEzo.MenuEzo1.Enabled, 30)
    End Function

    ''' <summary>A fixed-width field of an old record: the text cut or padded with spaces.</summary>
    Shared Function Pole(tekst As String, dlugosc As Integer) As String
        Return Left(tekst & Space(dlugosc), dlugosc)
    End Function

    ''' <summary>Writes records of an old archive, one byte a character, beside the program.</summary>
    Shared Sub ZapiszStare(plik As String, ParamArray rekordy As String())
        File.WriteAllText(Sciezka(plik), String.Concat(rekordy), Text.Encoding.ASCII)
    End Sub

    ''' <summary>
    ''' Opens an archive from frmEzo's menu, returns the questions its grid lists and goes back to
    ''' the menu as the program's Menu item does.
    ''' </summary>
    Shared Function Archiwum(pozycja As ToolStripMenuItem, forma As Func(Of Form)) As List(Of String)
        pozycja.PerformClick()
        Dim siatka = CType(forma().Controls.Find("dgvArchiwum", True)(0), DataGridView)
        Dim pytania = siatka.Rows.Cast(Of DataGridViewRow).Where(Function(w) Not w.IsNewRow).Select(Function(w) Trim(CStr(w.Cells(1).Value))).ToList()
        Forms.frmEzo.mnuMenu.PerformClick()
        Return pytania
    End Function

    ''' <summary>
    ''' Runs akcja and answers Mono's file dialog as a user does: types the file name and presses
    ''' Open or Save once the dialog shows. Returns the texts of the message boxes meanwhile,
    ''' answered with odpowiedz.
    ''' </summary>
    Shared Function WybierzPlik(okno As FileDialog, nazwa As String, akcja As Action, Optional odpowiedz As DialogResult = DialogResult.OK) As List(Of String)
        Dim pole = Function(n As String) GetType(FileDialog).GetField(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(okno)
        Dim forma = Function() CType(GetType(CommonDialog).GetField("form", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(okno), Form)
        Dim zegar As New Timer With {.Interval = 200}
        AddHandler zegar.Tick,
            Sub()
                If forma() IsNot Nothing AndAlso forma().Visible Then
                    zegar.Stop()
                    CType(pole("fileNameComboBox"), ComboBox).Text = nazwa
                    CType(pole("openSaveButton"), Button).PerformClick()
                End If
            End Sub
        zegar.Start()
        Try
            Return Komunikaty(akcja, odpowiedz)
        Finally
            zegar.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Runs akcja and closes with OK each dialog window that opens meanwhile (font, colour, print,
    ''' print preview); returns the names of their types.
    ''' </summary>
    Shared Function Okna(akcja As Action) As List(Of String)
        Dim nazwy As New List(Of String)
        Dim zegar As New Timer With {.Interval = 300}
        AddHandler zegar.Tick,
            Sub()
                For Each okno In Application.OpenForms.Cast(Of Form).ToList()
                    If okno.Visible AndAlso okno.Modal AndAlso Not okno.GetType().Name.StartsWith("MessageBox") Then
                        nazwy.Add(okno.GetType().Name)
                        okno.DialogResult = DialogResult.OK
                    End If
                Next
            End Sub
        zegar.Start()
        Try
            akcja()
        Finally
            zegar.Dispose()
        End Try
        Return nazwy
    End Function

    ''' <summary>Main's reading of ustaw.txt: the 23 settings in order.</summary>
    Shared Sub CzytajUstawienia()
        iDruk_num = FreeFile()
        FileOpen(iDruk_num, Sciezka("ustaw.txt"), OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        For n = 1 To 23
            Input(iDruk_num, iDruk(n))
        Next
        FileClose(iDruk_num)
    End Sub

    <DllImport("libc")> Shared Function dup(fd As Integer) As Integer
    End Function
    <DllImport("libc")> Shared Function dup2(fd As Integer, fd2 As Integer) As Integer
    End Function
    <DllImport("libc")> Shared Function open(sciezka As String, flagi As Integer) As Integer
    End Function
    <DllImport("libc")> Shared Function close(fd As Integer) As Integer
    End Function

    <Fact>
    Sub Konwersja_dywinacji_w_wersji_demo_jest_nieczynna()
        ZaSprawdzeniem.Start()
        Assert.True(MenuGotowe())
        Dim stary = Sciezka("Archiwum\Runy.txt")
        ZapiszStare("Archiwum\Runy.txt", Pole("Czy zdam egzamin?", 97) & "01.02.2003  10:15" & "01" & Pole("05+", 54))
        Try
            ' The demo leaves the menu item disabled: a click converts nothing and says nothing.
            Dim teksty = Komunikaty(Sub() Forms.frmEzo.mnuKonwersjaDew.PerformClick())
            Assert.False(Forms.frmEzo.mnuKonwersjaDew.Enabled)
            Assert.Empty(teksty)
            Assert.Equal(170, FileLen(stary))
        Finally
            File.Delete(stary)
        End Try
    End Sub

    ''' <summary>
    ''' The conversion the full version's menu item runs (mnuKonwersjaDew_Click; the demo disables
    ''' the item), on two readings of each old kind; the archives list the converted readings.
    ''' </summary>
    <Fact>
    Sub Konwersja_starych_dywinacji_do_obecnych_rekordow()
        ZaSprawdzeniem.Start()
        Assert.True(MenuGotowe())
        Dim folder = Sciezka("Archiwum")
        Dim zapas = Path.Combine(Path.GetTempPath(), "e17_archiwum_" & Process.GetCurrentProcess().Id)
        My.Computer.FileSystem.CopyDirectory(folder, zapas, True)
        Dim konwersja = Sub() GetType(frmEzo).GetMethod("mnuKonwersjaDew_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.frmEzo, {Nothing, EventArgs.Empty})
        Try
            For Each nazwa In {"Tarot.dat", "Runy.dat", "Iching.dat", "Tarot1.dat", "Runy1.dat", "Iching1.dat"}
                File.Delete(Path.Combine(folder, nazwa))
            Next
            ' Ezoteryk 1.0 - 1.2: Runy.dat of 123-byte records and Tarot.dat of 227.
            ZapiszStare("Archiwum\Runy.dat",
                        "   1" & Pole("Czy spotkam przyjaciela?", 64) & "06.06.2006  12:00" & "01" & Pole("04 ", 36),
                        "   2" & Pole("Czy wyzdrowieje?", 64) & "07.06.2006  13:00" & "02" & Pole("01 02 03 ", 36))
            ZapiszStare("Archiwum\Tarot.dat",
                        "   1" & Pole("Czy zdobede prace?", 64) & "08.08.2008 08:08" & "01" & "02" & "C " & "L" & "B" & Pole("12 03 07 ", 135),
                        "   2" & Pole("Czy sie pogodzimy?", 64) & "09.08.2008 09:09" & "01" & "03" & "C " & "L" & "B" & Pole("01 02 03 04 05 ", 135))
            Dim teksty = Komunikaty(konwersja)
            Assert.Contains("Przekonwertowano plik Runy.dat", teksty)
            Assert.Contains("Przekonwertowano plik Tarot.dat" & vbCrLf & "do długości rekordu 228 bajtów, uwzględniający wybór talii Tarota." & vbCrLf & "Zakończono konwersję baz dywinacyjnych", teksty)
            Dim tarot = Archiwum(Forms.frmEzo.mnuArch_Tarot, Function() Forms.frmArch_Tarot)
            Assert.Contains("Czy zdobede prace?", tarot)
            Assert.Contains("Czy sie pogodzimy?", tarot)
            Dim runy = Archiwum(Forms.frmEzo.mnuArch_Runy, Function() Forms.frmArch_Runy)
            Assert.Contains("Czy spotkam przyjaciela?", runy)
            Assert.Contains("Czy wyzdrowieje?", runy)

            ' Astrolog 3.7: Icing.txt of 120-byte records, Runy.txt of 170, Tarot.txt of 271. The
            ' Runy.dat and Tarot.dat just converted become Runy1.dat and Tarot1.dat.
            ZapiszStare("Archiwum\Icing.txt",
                        Pole("Czy zmienic prace?", 97) & "12.03.2001  14:25" & "km1245",
                        Pole("Czy wyjechac?", 97) & "13.03.2001  09:05" & "zg0263")
            ZapiszStare("Archiwum\Runy.txt",
                        Pole("Czy zdam egzamin?", 97) & "01.02.2003  10:15" & "01" & Pole("05+", 54),
                        Pole("Czy kupic dom?", 97) & "02.02.2003  11:20" & "02" & Pole("01+02+03+", 54))
            ZapiszStare("Archiwum\Tarot.txt",
                        Pole("Czy wygram sprawe?", 97) & "04.05.2002 16:40" & "01000000000" & "02" & Pole("12+03+07+", 145),
                        Pole("Czy to dobry czas?", 97) & "05.05.2002 17:45" & "01000000000" & "03" & Pole("01+02+03+04+05+", 145))
            teksty = Komunikaty(konwersja)
            Assert.Contains("Przekonwertowano plik Icing.txt jako Iching.dat", teksty)
            Assert.Contains("Istniejący plik Runy.dat zmieniono na Runy1.dat", teksty)
            Assert.Contains("Przekonwertowano plik Runy.txt jako Runy.dat", teksty)
            Assert.Contains("Istniejący plik Tarot.dat zmieniono na Tarot1.dat", teksty)
            Assert.Contains("Przekonwertowano plik Tarot.txt jako Tarot.dat" & vbCrLf & "Zakończono konwersję baz dywinacyjnych", teksty)
            Assert.False(File.Exists(Path.Combine(folder, "roboczy.dat")))
            Assert.False(File.Exists(Path.Combine(folder, "Icing.txt")))
            Dim yiJing = Archiwum(Forms.frmEzo.mnuArch_Icing, Function() Forms.frmArch_YiJing)
            Assert.Contains("Czy zmienic prace?", yiJing)
            Assert.Contains("Czy wyjechac?", yiJing)
            tarot = Archiwum(Forms.frmEzo.mnuArch_Tarot, Function() Forms.frmArch_Tarot)
            Assert.Contains("Czy wygram sprawe?", tarot)
            Assert.Contains("Czy to dobry czas?", tarot)
            runy = Archiwum(Forms.frmEzo.mnuArch_Runy, Function() Forms.frmArch_Runy)
            Assert.Contains("Czy zdam egzamin?", runy)
            Assert.Contains("Czy kupic dom?", runy)
        Finally
            Directory.Delete(folder, True)
            My.Computer.FileSystem.CopyDirectory(zapas, folder, True)
            Directory.Delete(zapas, True)
        End Try
    End Sub

    ''' <summary>
    ''' The check pass of the numerology conversion the full version's menu item runs
    ''' (mnuKonwersja_Click): a person whose signature is blank is kept, repaired and counted.
    ''' </summary>
    <Fact>
    Sub Sprawdzenie_bazy_numerologicznej_zachowuje_poprawiona_osobe()
        ZaSprawdzeniem.Start()
        Assert.True(MenuGotowe())
        Dim baza = Sciezka("Osoby\SprawdzN22.dat")
        Dim byly = Directory.GetFiles(Sciezka("Osoby")).ToDictionary(Function(p) p, Function(p) File.ReadAllBytes(p))
        Dim spisy = CType(spistemat.Clone(), String()), ile = spistem
        Dim osoba As New NumerolInfo With {.Nazwisko1 = "Nowak", .Imie1 = "Jan", .Podpis = "", .Plec = "m",
            .Dzien1 = " 7", .Miesiac1 = " 3", .Rok1 = "1990", .Pseudo = "00", .Akturo = "100100", .Uzywka = "100100"}
        Dim nr = FreeFile()
        FileOpen(nr, baza, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
        FilePut(nr, osoba, 1)
        FileClose(nr)
        Try
            Dim teksty = Komunikaty(Sub() GetType(frmEzo).GetMethod("mnuKonwersja_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.frmEzo, {Nothing, EventArgs.Empty}), DialogResult.Yes)
            Assert.Contains("Baza numerologiczna SprawdzN22 została sprawdzona i skorygowana" & vbCrLf & "Liczba skorygowanych rekordów: 1", teksty)
            Assert.Equal(238L, FileLen(baza))
            nr = FreeFile()
            FileOpen(nr, baza, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, 238)
            FileGet(nr, osoba, 1)
            FileClose(nr)
            Assert.Equal("Nowak", Trim(osoba.Nazwisko1))
            Assert.StartsWith("Jan", osoba.Podpis)
        Finally
            File.Delete(baza)
            For Each plik In byly
                File.WriteAllBytes(plik.Key, plik.Value)
            Next
            spistemat = spisy : spistem = ile
        End Try
    End Sub

    ''' <summary>
    ''' Archiwizacja to Backup and to the external folder (under Mono a folder "C:" in the program's
    ''' folder, cleaned up here), then Wczytanie from each: a description, a reading and a PDF picture
    ''' come back.
    ''' </summary>
    <Fact>
    Sub Archiwizacja_i_wczytanie_z_Backup_i_z_folderu_zewnetrznego()
        ZaSprawdzeniem.Start()
        Assert.True(MenuGotowe())
        Dim pliki = {"Opisy/Kopia testowa.txt", "Archiwum/Kopia testowa.dat", "Obrazy_Pdf/Kopia testowa.pdf"}
        Array.ForEach(pliki, Sub(p) File.WriteAllText(Sciezka(p), p))
        Dim usun = Sub() Array.ForEach(pliki, Sub(p) File.Delete(Sciezka(p)))
        Dim wrocily = Sub() Array.ForEach(pliki, Sub(p) Assert.Equal(p, File.ReadAllText(Sciezka(p))))
        ' A Backup folder with data in it makes the program ask first whether to overwrite it.
        If Directory.Exists(Sciezka("Backup")) Then Directory.Delete(Sciezka("Backup"), True)
        Try
            Dim teksty = Komunikaty(Sub() Forms.frmEzo.mnuTransferDanych.PerformClick())
            Assert.Equal({"Brak, folderu zewnętrznego C:\Ezoteryk_Kopia_Danych"}, teksty)

            Forms.frmEzo.mnuBackupZapis.PerformClick()
            Dim b = Forms.frmBackup
            Assert.Contains("Kopia testowa.pdf", b.lstPdf.Items.Cast(Of String))
            ' The copy to the outside folder too.
            teksty = Komunikaty(Sub() b.cmdZapisz.PerformClick(), DialogResult.Yes)
            Assert.Equal("Czy chcesz zarchiwizować dane również w folderze zewnętrznym?", teksty(0))
            Assert.StartsWith("Dane horoskopowe zostały zarchiwizowane w folderze " & Sciezka("Backup") & " i w zewnętrznym folderze ", teksty(1))
            Array.ForEach(pliki, Sub(p) Assert.Equal(p, File.ReadAllText(Sciezka("Backup/" & p))))
            b.cmdExit.PerformClick()
            Assert.True(MenuGotowe())

            ' Read back from Backup, then from the outside folder, without keeping the current files in Kopia.
            usun()
            teksty = Komunikaty(Sub() Forms.frmEzo.mnuBackupWczyt.PerformClick(), DialogResult.No)
            Assert.Equal("Przekopiowano pliki archiwizacyjne z folderu Backup do folderów programu Ezoteryk", teksty.Last())
            wrocily()
            usun()
            teksty = Komunikaty(Sub() Forms.frmEzo.mnuTransferDanych.PerformClick(), DialogResult.No)
            Assert.Equal("Przekopiowano pliki archiwizacyjne z folderu C:\Ezoteryk_Kopia_Danych", teksty.Last())
            wrocily()
        Finally
            usun()
            For Each folder In {"Backup", "Kopia", "C:"}
                If Directory.Exists(Sciezka(folder)) Then Directory.Delete(Sciezka(folder), True)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Wczytanie from the external folder keeping the current files in Kopia, when Kopia is not
    ''' there yet: Kopia gets the current description before the external one overwrites it.
    ''' </summary>
    <Fact>
    Sub Wczytanie_z_folderu_zewnetrznego_zachowuje_obecne_pliki_w_nowym_folderze_Kopia()
        ZaSprawdzeniem.Start()
        Assert.True(MenuGotowe())
        Dim opis = "Opisy\Kopia testowa.txt"
        Directory.CreateDirectory(Sciezka("C:\Ezoteryk_Kopia_Danych\Opisy"))
        File.WriteAllText(Sciezka("C:\Ezoteryk_Kopia_Danych\" & opis), "zewnetrzny")
        File.WriteAllText(Sciezka(opis), "obecny")
        If Directory.Exists(Sciezka("Kopia")) Then Directory.Delete(Sciezka("Kopia"), True)
        Try
            Dim teksty = Komunikaty(Sub() Forms.frmEzo.mnuTransferDanych.PerformClick(), DialogResult.Yes)
            Assert.Equal("Przekopiowano pliki archiwizacyjne z folderu C:\Ezoteryk_Kopia_Danych", teksty.Last())
            Assert.Equal("obecny", File.ReadAllText(Sciezka("Kopia\" & opis)))
            Assert.Equal("zewnetrzny", File.ReadAllText(Sciezka(opis)))
        Finally
            File.Delete(Sciezka(opis))
            For Each folder In {"Kopia", "C:"}
                If Directory.Exists(Sciezka(folder)) Then Directory.Delete(Sciezka(folder), True)
            Next
        End Try
    End Sub

    <Fact>
    Sub Sprawdz_zostawia_w_Imiona_Word_dokument_drugiego_formatu()
        ZaSprawdzeniem.Start()
        Assert.True(MenuGotowe())
        ' With the doc/docx format (iDruk(23) = "T") an odt in Imiona_Word, say written before the
        ' format was switched, is in its own folder and is the only copy of it.
        Assert.Equal("T", iDruk(23))
        Dim plik = Sciezka("Imiona_Word/Kopia testowa.odt")
        Dim nowyFolder = Not Directory.Exists(Path.GetDirectoryName(plik))
        Directory.CreateDirectory(Path.GetDirectoryName(plik))
        File.WriteAllText(plik, "Kopia testowa")
        Try
            Forms.frmEzo.mnuBackupZapis.PerformClick()
            Dim b = Forms.frmBackup
            Dim teksty = Komunikaty(Sub() b.cmdSprawdz.PerformClick())
            Assert.Equal({"Pliki w folderach Ezoteryka są poprawne"}, teksty)
            Assert.Equal("Kopia testowa", File.ReadAllText(plik))
            b.cmdExit.PerformClick()
            Assert.True(MenuGotowe())
        Finally
            File.Delete(plik)
            If nowyFolder Then Directory.Delete(Path.GetDirectoryName(plik))
        End Try
    End Sub

    <Fact>
    Sub Edytor_pisze_zamienia_zapisuje_otwiera_i_wysyla_do_Worda()
        ZaSprawdzeniem.Start()
        Assert.True(MenuGotowe())
        Dim plik = Sciezka("Opisy/Nowak Jan.txt").Replace("\", "/")
        Dim word = Sciezka("Opisy_Word/Nowak Jan.docx")
        File.Delete(plik)
        File.Delete(word)
        Forms.frmEzo.mnuEdytor.PerformClick()
        Dim e = Forms.frmEdytor
        Assert.True(e.Visible)
        e.mnuFileNew.PerformClick()
        e.RichTextBox1.Text = "Ala ma kota. Kot ma Ale, ma psa i ma rybki."

        ' A search, done twice, leaves the text as it was; the change then finds all four.
        e.mnuEditFind.PerformClick()
        e.txtFind.Text = "ma"
        For Each raz In {1, 2}
            Assert.Equal({"Znaleziono 4 miejsca z szukanym tekstem"}, Komunikaty(Sub() e.cmdFindAll.PerformClick()))
        Next
        Assert.Equal("Ala ma kota. Kot ma Ale, ma psa i ma rybki.", e.RichTextBox1.Text)
        ' A word found only at the start of the text, by both find buttons.
        e.txtFind.Text = "Ala"
        Assert.Equal({"Znaleziono 1 miejsce z szukanym tekstem"}, Komunikaty(Sub() e.cmdFindAll.PerformClick()))
        e.mnuEditRename.PerformClick()
        Assert.Equal({"Zakończono przeszukiwanie tekstu."}, Komunikaty(Sub() e.cmdFind.PerformClick()))
        ' An empty search finds and changes nothing.
        e.txtFind.Text = ""
        Assert.Empty(Komunikaty(Sub() e.cmdRenameAll.PerformClick()))
        e.mnuEditFind.PerformClick()
        Assert.Empty(Komunikaty(Sub() e.cmdFindAll.PerformClick()))
        Assert.Equal("Ala ma kota. Kot ma Ale, ma psa i ma rybki.", e.RichTextBox1.Text)
        e.mnuEditRename.PerformClick()
        e.txtFind.Text = "ma"
        e.txtRename.Text = "lubi"
        Assert.Equal({"Dokonano 4 zmiany."}, Komunikaty(Sub() e.cmdRenameAll.PerformClick()))
        Dim zmieniony = "Ala lubi kota. Kot lubi Ale, lubi psa i lubi rybki."
        Assert.Equal(zmieniony, e.RichTextBox1.Text)

        WybierzPlik(e.SaveFileDialog1, plik, Sub() e.mnuFileSaveAs.PerformClick())
        Assert.Equal(zmieniony, File.ReadAllText(plik).TrimEnd())
        e.mnuFileNew.PerformClick()
        WybierzPlik(e.OpenFileDialog1, plik, Sub() e.mnuFileOpen.PerformClick())
        Assert.Equal(zmieniony, e.RichTextBox1.Text.TrimEnd())

        Dim teksty = Komunikaty(Sub() e.mnuWord.PerformClick())
        Assert.StartsWith("Opis interpretacyjny karty numerologicznej osoby Jan Nowak został zapisany w pliku ", Assert.Single(teksty))
        Assert.Equal(zmieniony, File.ReadAllText(word).TrimEnd())

        ' Clipboard, the standard font and colours, the font and colour dialogs, preview and print.
        e.RichTextBox1.SelectAll()
        e.mnuEditCopy.PerformClick()
        Assert.Equal(e.RichTextBox1.Text, Clipboard.GetText())
        e.mnuDomyuśłne.PerformClick()
        Assert.Equal(Color.White, e.RichTextBox1.BackColor)
        Assert.Contains("DialogForm", Okna(Sub() e.mnuFont.PerformClick()))
        Assert.Contains("DialogForm", Okna(Sub() e.mnuKolorTekstu.PerformClick()))
        Assert.Contains("PrintPreviewDialog", Okna(Sub() e.mnuFilePreview.PerformClick()))
        Assert.Contains("DialogForm", Okna(Sub() e.mnuFilePrint.PerformClick()))

        e.mnuFileExit.PerformClick()
        Assert.True(Czekaj(Function() Not e.Visible AndAlso Not Forms.frmEzo.Timer1.Enabled AndAlso Forms.frmEzo.MenuEzo1.Visible, 30))
        File.Delete(plik)
    End Sub

    <Fact>
    Sub Zakonczenie_edycji_zostawia_dopisany_tekst_a_zamiane_zapisuje_w_pliku_tekstu()
        ZaSprawdzeniem.Start()
        Assert.True(MenuGotowe())
        Dim otwarty = Sciezka("Opisy/Edycja otwarta.txt").Replace("\", "/")
        Dim zapisany = Sciezka("Opisy/Edycja zapisana.txt").Replace("\", "/")
        Dim nowy = Sciezka("Opisy/Edycja nowa.txt").Replace("\", "/")
        File.WriteAllText(otwarty, "Ala ma kota.")
        Forms.frmEzo.mnuEdytor.PerformClick()
        Dim e = Forms.frmEdytor
        Try
            ' Words typed after a find stay when the edit ends.
            WybierzPlik(e.OpenFileDialog1, otwarty, Sub() e.mnuFileOpen.PerformClick())
            e.mnuEditFind.PerformClick()
            e.txtFind.Text = "ma"
            Komunikaty(Sub() e.cmdFindAll.PerformClick())
            e.RichTextBox1.AppendText("I psa.")
            Dim tekst = e.RichTextBox1.Text
            Assert.Empty(Komunikaty(Sub() e.mnuEditEnd.PerformClick()))
            Assert.Equal(tekst, e.RichTextBox1.Text)

            ' Saved under another name, the text's replacement is saved there, not in the opened file.
            WybierzPlik(e.SaveFileDialog1, zapisany, Sub() e.mnuFileSaveAs.PerformClick())
            e.mnuEditRename.PerformClick()
            e.txtRename.Text = "lubi"
            Komunikaty(Sub() e.cmdRenameAll.PerformClick())
            Komunikaty(Sub() e.mnuEditEnd.PerformClick(), DialogResult.Yes)
            Assert.Equal("Ala lubi kota." & vbLf & "I psa.", File.ReadAllText(zapisany).Replace(vbCr, "").TrimEnd())
            Assert.Equal("Ala ma kota.", File.ReadAllText(otwarty))
            ' The saved replacement is not asked about again, and words typed since stay.
            e.RichTextBox1.AppendText("I kota.")
            tekst = e.RichTextBox1.Text
            Assert.Empty(Komunikaty(Sub() e.mnuEditEnd.PerformClick()))
            Assert.Equal(tekst, e.RichTextBox1.Text)

            ' A replacement not ended is neither asked about nor put back in the next text, opened or new.
            e.txtFind.Text = "kota"
            e.txtRename.Text = "psa"
            Komunikaty(Sub() e.cmdRenameAll.PerformClick())
            WybierzPlik(e.OpenFileDialog1, otwarty, Sub() e.mnuFileOpen.PerformClick())
            tekst = e.RichTextBox1.Text
            Assert.Empty(Komunikaty(Sub() e.mnuEditEnd.PerformClick()))
            Assert.Equal(tekst, e.RichTextBox1.Text)
            Komunikaty(Sub() e.cmdRenameAll.PerformClick())
            ' Nor is the new text saved over the opened file.
            e.mnuFile.PerformClick()
            e.mnuFileNew.PerformClick()
            Assert.False(e.mnuFileSave.Enabled)
            e.RichTextBox1.Text = "Kot ma kota."
            e.mnuFile.PerformClick()
            Assert.False(e.mnuFileSave.Enabled)
            Assert.Empty(Komunikaty(Sub() e.mnuEditEnd.PerformClick()))
            Assert.Equal("Kot ma kota.", e.RichTextBox1.Text)
            ' A new text's own replacement is given its file by Zapisz jako.
            Komunikaty(Sub() e.cmdRenameAll.PerformClick())
            WybierzPlik(e.SaveFileDialog1, nowy, Sub() e.mnuEditEnd.PerformClick(), DialogResult.Yes)
            Assert.Equal("Kot ma psa.", File.ReadAllText(nowy).TrimEnd())

            e.mnuFileExit.PerformClick()
            Assert.True(Czekaj(Function() Not e.Visible AndAlso Not Forms.frmEzo.Timer1.Enabled AndAlso Forms.frmEzo.MenuEzo1.Visible, 30))
        Finally
            File.Delete(otwarty) : File.Delete(zapisany) : File.Delete(nowy)
        End Try
    End Sub

    <Fact>
    Sub Druk_stron_od_do_czyta_kolejne_wiersze_tekstu()
        ZaSprawdzeniem.Start()
        Assert.True(MenuGotowe())
        Forms.frmEzo.mnuEdytor.PerformClick()
        Dim e = Forms.frmEdytor
        e.mnuFileNew.PerformClick()
        ' An empty text has no pages.
        e.mnuStrony.PerformClick()
        e.cmdOK.PerformClick()
        e.RichTextBox1.Text = "Pierwszy wiersz" & vbLf & "Drugi wiersz" & vbLf & "Trzeci wiersz"
        ' What other work left in linia.
        linia = "Wiersz z innej pracy"
        e.mnuStrony.PerformClick()
        e.txtOd.Value = 2
        e.txtDo.Value = 2
        e.cmdOK.PerformClick()
        ' No page length is set, so each line is a page: page 2 ends with the second line.
        Assert.Equal("Drugi wiersz", GetType(frmEdytor).GetField("printLine", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(e))
        e.mnuFileExit.PerformClick()
        Assert.True(Czekaj(Function() Not e.Visible AndAlso Not Forms.frmEzo.Timer1.Enabled AndAlso Forms.frmEzo.MenuEzo1.Visible, 30))
    End Sub

    <Fact>
    Sub Edytor_otwiera_opis_osoby_przykladowej_a_o_tekst_zrodlowy_odpowiada_brakiem_pliku()
        ZaSprawdzeniem.Start()
        Assert.True(MenuGotowe())
        ' The numerology chart leaves these for its person: Kowalski Klaudiusz, born 14.04.1985.
        l0 = 1 : ybior = 1985 : mbior = 4 : dbior = 14
        Forms.frmEzo.mnuEdytor.PerformClick()
        Dim e = Forms.frmEdytor
        Assert.Equal(File.ReadAllText(Sciezka("Opisy/Kowalski Klaudiusz.txt")).Replace(vbCr, "").TrimEnd(), e.RichTextBox1.Text.Replace(vbCr, "").TrimEnd())
        Assert.True(e.optMezczyzna.Checked)
        Assert.False(e.optKobieta.Enabled)

        ' The description is the text's file: a replacement saved on ending the edit goes there.
        Dim opis = Sciezka("Opisy/Kowalski Klaudiusz.txt")
        Dim bylo = File.ReadAllBytes(opis)
        Try
            e.mnuEditRename.PerformClick()
            e.txtFind.Text = "uzupełnić"
            e.txtRename.Text = "poprawić"
            Komunikaty(Sub() e.cmdRenameAll.PerformClick())
            Komunikaty(Sub() e.mnuEditEnd.PerformClick(), DialogResult.Yes)
            Assert.Contains("można tu poprawić w Edytorze", File.ReadAllText(opis))
        Finally
            File.WriteAllBytes(opis, bylo)
        End Try

        ' The source texts (Interpre) are not shipped: asking for one gets the code's own answer.
        e.mnuNumer.PerformClick()
        Assert.Equal(633, e.cboNumer.Items.Count)
        Dim teksty = Komunikaty(Sub() e.cboNumer.SelectedIndex = 0)
        Assert.StartsWith("Błąd nr 76 ", Assert.Single(teksty))
        Assert.Contains("Droga.num", teksty(0))

        e.mnuFileExit.PerformClick()
        Assert.False(e.Visible)
        ' błąd() showed the chart window behind the menu, with nothing drawn in it: closed.
        Forms.frm1.Close()
        l0 = 0
    End Sub

    <Fact>
    Sub Ustawienia_zapisane_wracaja_przy_nastepnym_starcie()
        ZaSprawdzeniem.Start()
        Assert.True(MenuGotowe())
        Dim ustaw = Sciezka("ustaw.txt")
        Dim bylo = File.ReadAllText(ustaw)
        Try
            Forms.frmEzo.mnuWlasne.PerformClick()
            Dim u = Forms.frmUstawienia
            Assert.True(u.Visible)
            ' Background 4 for tarot (frmBarwy) and for cards (frmBarwyKlas), the slow tarot pace.
            u.cmdTarotKolor.PerformClick()
            Assert.True(Forms.frmBarwy.Visible)
            Forms.frmBarwy.cmdKolor4.PerformClick()
            Forms.frmBarwy.cmdAkceptuj.PerformClick()
            Assert.True(u.Visible)
            Assert.Equal("Wybór koloru tła rozkładów Tarota: 4", u.cmdTarotKolor.Text)
            u.cmdKartyKolor.PerformClick()
            Assert.True(Forms.frmBarwyKlas.Visible)
            Forms.frmBarwyKlas.cmdKolor4.PerformClick()
            Forms.frmBarwyKlas.cmdAkceptuj.PerformClick()
            Assert.True(u.Visible)
            ' And the Złoty Tarot deck: its pictures are the ones a tarot reading lays out now.
            u.optWT.Checked = True : u.optZłoty.Checked = True
            Assert.Empty(Komunikaty(Sub() u.cmdAkceptuj.PerformClick()))
            Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Visible AndAlso Not u.Visible, 10))
            Assert.NotNull(bitmapR(0))
            Assert.Same(bitmapZ(0), bitmapR(0))
            Dim zmienione = bylo.TrimEnd().Split(","c)
            zmienione(5) = "W" : zmienione(6) = "4" : zmienione(9) = "4" : zmienione(20) = "Z"
            Assert.Equal(String.Join(",", zmienione), File.ReadAllText(ustaw).TrimEnd())

            ' The next start: ustaw.txt read as Main reads it, then Main's settings step.
            tczas = 0 : tlo = 0 : tloK = 0
            CzytajUstawienia()
            ZaSprawdzeniem.Ustawienia()
            Assert.Equal(4.0!, tczas)
            Assert.Equal(CByte(4), tlo)
            Assert.Equal(CByte(4), tloK)
            Assert.Equal(Color.FromArgb(0, 0, 64), wybraneTlo)

            ' Standard settings put back the program's own choices (tarot background 3, pace N; the
            ' diamond is the list's first, as its handler forces it).
            Forms.frmEzo.mnuUstawNasze.PerformClick()
            Forms.frmUstawienia.cmdAkceptuj.PerformClick()
            Assert.Equal("N,S,N,N,C,N,3,D,N,1,3,N,N,V,T,K,T,D,T,T,L,T,T", File.ReadAllText(ustaw).TrimEnd())
        Finally
            File.WriteAllText(ustaw, bylo)
            CzytajUstawienia()
            ZaSprawdzeniem.Ustawienia()
            ' Back to the menu, should the test have stopped in the settings.
            wczytajMenu()
        End Try
    End Sub

    <Fact>
    Sub Pomoc_opis_programu_o_programie_i_rozdzielczosc()
        ZaSprawdzeniem.Start()
        Assert.True(MenuGotowe())
        Dim bylo = wyraz

        ' Opis programu: Shell starts pomoc.bat, which writes the description on the standard
        ' output it inherits (here a file of the test's).
        Dim wyjscie = Path.GetTempFileName()
        Try
            Dim plik = open(wyjscie, 1)
            Dim stdout = dup(1)
            dup2(plik, 1)
            Try
                Forms.frmEzo.mnuInstrukcja.PerformClick()
            Finally
                dup2(stdout, 1)
                close(stdout)
                close(plik)
            End Try
            Assert.True(Czekaj(Function() File.ReadAllText(wyjscie).Contains("EZOTERYK 2.0 DEMO - opis programu"), 10))
        Finally
            File.Delete(wyjscie)
        End Try

        ' O Programie shows the licence data as odczyt leaves them (empty behind this check).
        Forms.frmEzo.mnuInfo.PerformClick()
        Dim o = Forms.frmOProgramie
        Assert.True(o.Visible)
        Assert.Equal("UŻYTKOWNIK:" & vbCrLf & "Wersja 2.0 " & vbCrLf & "Nr programu: 0" & vbCrLf & "Data zakupu programu: " & vbCrLf & "Nr klucza USB: ", o.lblUzytkownik.Text)
        o.OKButton.PerformClick()
        Assert.True(Czekaj(Function() Not o.Visible, 30))
        ' OK left wyraz "meta", which a fade of frmEzo started later by a test would take for Koniec.
        wyraz = bylo

        ' Odczyt rozdzielczości: the screen as the stand-in of GetDeviceCaps reads it.
        Dim teksty = Komunikaty(Sub() Forms.frmEzo.mnuOdczytPixeli.PerformClick())
        Assert.Equal({"Rozdzielczość pionowa ekranu: " & Screen.PrimaryScreen.Bounds.Height & " pixeli" & vbCrLf &
                      "Rozdzielczość pozioma ekranu: " & Screen.PrimaryScreen.Bounds.Width & " pixeli" & vbCrLf &
                      "Skala 100 %"}, teksty)
    End Sub

    ''' <summary>
    ''' Koniec ends the process (End), so the program runs in a second process, in a copy of the
    ''' program's folder: there this same test, seeing EZOTERYK_KONIEC, starts and chooses Koniec.
    ''' The first process then looks at what the end left behind.
    ''' </summary>
    <Fact>
    Sub Koniec_zapisuje_Spisy_i_usuwa_pliki_tymczasowe()
        If Environment.GetEnvironmentVariable("EZOTERYK_KONIEC") = "1" Then
            ZaSprawdzeniem.Start()
            Assert.True(MenuGotowe())
            ' A setting changed but not accepted: without a right plik.dat it is not saved.
            iDruk(6) = "W"
            Forms.frmEzo.mnuExit.PerformClick()
            Czekaj(Function() False, 60)
            Assert.Fail("Koniec did not end the program")
        End If

        Dim kopia = Path.Combine(Path.GetTempPath(), "e17_koniec_" & Process.GetCurrentProcess().Id)
        My.Computer.FileSystem.CopyDirectory(Application.StartupPath, kopia, True)
        Try
            File.Delete(Path.Combine(kopia, "Osoby/Spisy.txt"))
            File.WriteAllText(Path.Combine(kopia, "biezacy.dat"), "")
            Dim ustawienia = File.ReadAllText(Path.Combine(kopia, "ustaw.txt"))
            Dim start As New ProcessStartInfo("mono", "xunit.console.exe Ezoteryk.Tests.dll -noappdomain -method Ezoteryk.NarzedziaTest.Koniec_zapisuje_Spisy_i_usuwa_pliki_tymczasowe") With {
                .WorkingDirectory = kopia, .UseShellExecute = False, .RedirectStandardOutput = True}
            start.EnvironmentVariables("EZOTERYK_KONIEC") = "1"
            Using program = Process.Start(start)
                Dim wynik = program.StandardOutput.ReadToEnd()
                Assert.True(program.WaitForExit(120000))
                Assert.True(program.ExitCode = 0, wynik)
            End Using
            Assert.Equal({"Osoby"}, File.ReadAllLines(Path.Combine(kopia, "Osoby/Spisy.txt")))
            Assert.Empty(Directory.GetFiles(kopia, "druk*.prn"))
            Assert.False(File.Exists(Path.Combine(kopia, "biezacy.dat")))
            Assert.Equal(ustawienia, File.ReadAllText(Path.Combine(kopia, "ustaw.txt")))
        Finally
            Directory.Delete(kopia, True)
        End Try
    End Sub

    ''' <summary>
    ''' A person list that Wczytanie brings back from Backup is offered in Archiwum -> Numerologia
    ''' at once, not only after a restart.
    ''' </summary>
    <Fact>
    Sub Spis_osob_wczytany_z_Backup_jest_w_archiwum()
        ZaSprawdzeniem.Start()
        Assert.True(MenuGotowe())
        Dim ezo = Forms.frmEzo
        Directory.CreateDirectory(Sciezka("Backup\Osoby"))
        File.Copy(Sciezka("Osoby\Demo.dat"), Sciezka("Backup\Osoby\Z kopii.dat"))
        Try
            Assert.True(ezo.mnuBackupWczyt.Available And ezo.mnuBackupWczyt.Enabled)
            Komunikaty(Sub() ezo.mnuBackupWczyt.PerformClick(), DialogResult.No)
            Assert.Empty(Komunikaty(Sub() ezo.mnuNumerologia.PerformClick()))
            Assert.Contains("Z kopii", Forms.frmArch_Numer.cboBaza.Items.Cast(Of String))
            ezo.mnuMenu.PerformClick()
        Finally
            File.Delete(Sciezka("Osoby\Z kopii.dat"))
            For Each folder In {"Backup", "Kopia"}
                If Directory.Exists(Sciezka(folder)) Then Directory.Delete(Sciezka(folder), True)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Runs a step of Ustawienia from the main menu and gives ustaw.txt and the settings in memory
    ''' back afterwards.
    ''' </summary>
    Private Shared Sub WUstawieniach(krok As Action)
        ZaSprawdzeniem.Start()
        Assert.True(MenuGotowe())
        Dim ustaw = Sciezka("ustaw.txt")
        Dim bylo = File.ReadAllText(ustaw)
        Try
            krok()
        Finally
            File.WriteAllText(ustaw, bylo)
            CzytajUstawienia()
            ZaSprawdzeniem.Ustawienia()
            wczytajMenu()
        End Try
    End Sub

    ''' <summary>
    ''' Ustawienia użytkownika and back from the colour windows: the colour windows keep their
    ''' layout past frmUstawienia's, which waits behind them (after them, a resize of the main
    ''' window leaves Akceptuj where it was), and a choice not yet accepted stays chosen.
    ''' </summary>
    <Fact>
    Sub Po_oknach_koloru_tla_Ustawienia_zostaja_jak_byly()
        WUstawieniach(
            Sub()
                Forms.frmEzo.mnuWlasne.PerformClick()
                Dim u = Forms.frmUstawienia
                Dim miejsce = u.cmdAkceptuj.Bounds
                Assert.True(u.optWord.Checked)
                u.optOpen.Checked = True
                u.cmdTarotKolor.PerformClick()
                Forms.frmBarwy.cmdAkceptuj.PerformClick()
                Assert.True(u.Visible)
                Assert.True(u.optOpen.Checked)
                u.cmdKartyKolor.PerformClick()
                Forms.frmBarwyKlas.cmdAnuluj.PerformClick()
                Forms.frmEzo.Width += 10
                Forms.frmEzo.Width -= 10
                Assert.Equal(miejsce, u.cmdAkceptuj.Bounds)
                u.cmdAnuluj.PerformClick()
            End Sub)
    End Sub

    ''' <summary>
    ''' Standardowe -> Akceptuj: the readings get the standard backgrounds at once, and the main
    ''' menu comes back with its own title.
    ''' </summary>
    <Fact>
    Sub Ustawienia_standardowe_zmieniaja_tla_od_razu_i_wracaja_do_menu()
        WUstawieniach(
            Sub()
                ' The user's backgrounds, as frmBarwy and frmBarwyKlas leave them.
                tlo = 5 : WczytajTlo()
                tloK = 6 : WczytajTloK()
                Forms.frmEzo.mnuUstawNasze.PerformClick()
                Assert.Empty(Komunikaty(Sub() Forms.frmUstawienia.cmdAkceptuj.PerformClick()))
                Assert.Equal(CByte(3), tlo)
                Assert.Equal(Color.MidnightBlue, wybraneTlo)
                Assert.Equal(CByte(1), tloK)
                Assert.Equal(Color.DarkGreen, wybraneTloK)
                Assert.Equal("EZOTERYK 2.0 DEMO", Forms.frmEzo.Text)
                Assert.Equal("Menu", forma)
            End Sub)
    End Sub

End Class
