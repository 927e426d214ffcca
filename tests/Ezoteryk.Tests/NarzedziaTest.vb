Imports System.IO

''' <summary>
''' Jobs 21 to 26: conversion of old readings, backup, the editor, settings, help and the end.
''' </summary>
Public Class NarzedziaTest

    ''' <summary>A fixed-width field of an old record: text cut or padded with spaces.</summary>
    Shared Function Pole(tekst As String, dlugosc As Integer) As String
        Return Left(tekst & Space(dlugosc), dlugosc)
    End Function

    Shared Sub Zapisz(plik As String, ParamArray rekordy As String())
        File.WriteAllText(Sciezka(plik), String.Concat(rekordy), Text.Encoding.ASCII)
    End Sub

    ''' <summary>The questions an archive form lists in its grid (column 1).</summary>
    Shared Function Pytania(siatka As DataGridView) As List(Of String)
        Return siatka.Rows.Cast(Of DataGridViewRow).Where(Function(w) Not w.IsNewRow).Select(Function(w) Trim(CStr(w.Cells(1).Value))).ToList()
    End Function

    Shared Function Archiwa(pozycja As ToolStripMenuItem, forma As Func(Of Form)) As List(Of String)
        Dim siatka As DataGridView = Nothing
        Dim teksty = Komunikaty(Sub()
                                    pozycja.PerformClick()
                                    siatka = CType(forma().Controls.Find("dgvArchiwum", True)(0), DataGridView)
                                End Sub)
        Dim wynik = Pytania(siatka)
        Forms.frmEzo.mnuMenu.PerformClick()
        Return wynik
    End Function

    <Fact>
    Sub Konwersja_dywinacji_w_wersji_demo_jest_nieczynna()
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled, 30))
        Dim stary = Sciezka("Archiwum\Runy.txt")
        Zapisz("Archiwum\Runy.txt", Pole("Czy dojade?", 97) & Pole("01.02.2003  10:15", 17) & "01" & Pole("01+02+03+", 54))
        Try
            Dim teksty = Komunikaty(Sub() Forms.frmEzo.mnuKonwersjaDew.PerformClick())
            Assert.False(Forms.frmEzo.mnuKonwersjaDew.Enabled)
            Assert.Empty(teksty)
            Assert.True(File.Exists(stary))
        Finally
            File.Delete(stary)
        End Try
    End Sub

    <Fact>
    Sub Konwersja_starych_dywinacji_do_obecnych_rekordow()
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled, 30))
        Dim archiwum = Sciezka("Archiwum")
        Dim zapas = Path.Combine(Path.GetTempPath(), "e17_archiwum_" & Process.GetCurrentProcess().Id)
        My.Computer.FileSystem.CopyDirectory(archiwum, zapas, True)
        Dim konwersja = GetType(frmEzo).GetMethod("mnuKonwersjaDew_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Try
            For Each plik In {"Tarot.dat", "Runy.dat", "Iching.dat", "Tarot1.dat", "Runy1.dat", "Iching1.dat"}
                File.Delete(Path.Combine(archiwum, plik))
            Next
            ' Astrolog 3.7: Icing.txt (120 B), Runy.txt (170 B), Tarot.txt (271 B).
            Zapisz("Archiwum\Icing.txt",
                   Pole("Czy zmienic prace?", 97) & "12.03.2001  14:25" & "km1245",
                   Pole("Czy wyjechac?", 97) & "13.03.2001  09:05" & "zg0263")
            Zapisz("Archiwum\Runy.txt",
                   Pole("Czy zdam egzamin?", 97) & "01.02.2003  10:15" & "01" & Pole("05+", 54),
                   Pole("Czy kupic dom?", 97) & "02.02.2003  11:20" & "02" & Pole("01+02+03+", 54))
            Zapisz("Archiwum\Tarot.txt",
                   Pole("Czy wygram sprawe?", 97) & "04.05.2002 16:40" & "01000000000" & "02" & Pole("12+03+07+", 145),
                   Pole("Czy to dobry czas?", 97) & "05.05.2002 17:45" & "01000000000" & "03" & Pole("01+02+03+04+05+", 145))
            Dim teksty = Komunikaty(Sub() konwersja.Invoke(Forms.frmEzo, {Nothing, EventArgs.Empty}))
            Console.WriteLine(String.Join(vbLf, teksty))
            Assert.False(File.Exists(Path.Combine(archiwum, "roboczy.dat")))
            Assert.Equal(2 * 91, FileLen(Path.Combine(archiwum, "Iching.dat")))
            Assert.Equal(2 * 125, FileLen(Path.Combine(archiwum, "Runy.dat")))
            Assert.Equal(2 * 228, FileLen(Path.Combine(archiwum, "Tarot.dat")))
            Console.WriteLine(String.Join("|", Archiwa(Forms.frmEzo.mnuArch_Icing, Function() Forms.frmArch_YiJing)))
            Console.WriteLine(String.Join("|", Archiwa(Forms.frmEzo.mnuArch_Tarot, Function() Forms.frmArch_Tarot)))
            Console.WriteLine(String.Join("|", Archiwa(Forms.frmEzo.mnuArch_Runy, Function() Forms.frmArch_Runy)))

            ' Ezoteryk 1.0 - 1.2: the short Runy.dat (123 B) and Tarot.dat (227 B).
            File.Delete(Path.Combine(archiwum, "Runy.dat"))
            File.Delete(Path.Combine(archiwum, "Tarot.dat"))
            Zapisz("Archiwum\Runy.dat",
                   "   1" & Pole("Czy spotkam przyjaciela?", 64) & "06.06.2006  12:00" & "01" & Pole("04 ", 36),
                   "   2" & Pole("Czy wyzdrowieje?", 64) & "07.06.2006  13:00" & "02" & Pole("01 02 03 ", 36))
            Zapisz("Archiwum\Tarot.dat",
                   "   1" & Pole("Czy zdobede prace?", 64) & "08.08.2008 08:08" & "01" & "02" & "C " & "L" & "B" & Pole("12 03 07 ", 135),
                   "   2" & Pole("Czy sie pogodzimy?", 64) & "09.08.2008 09:09" & "01" & "03" & "C " & "L" & "B" & Pole("01 02 03 04 05 ", 135))
            teksty = Komunikaty(Sub() konwersja.Invoke(Forms.frmEzo, {Nothing, EventArgs.Empty}))
            Console.WriteLine(String.Join(vbLf, teksty))
            Assert.Equal(2 * 125, FileLen(Path.Combine(archiwum, "Runy.dat")))
            Assert.Equal(2 * 228, FileLen(Path.Combine(archiwum, "Tarot.dat")))
            Console.WriteLine(String.Join("|", Archiwa(Forms.frmEzo.mnuArch_Tarot, Function() Forms.frmArch_Tarot)))
            Console.WriteLine(String.Join("|", Archiwa(Forms.frmEzo.mnuArch_Runy, Function() Forms.frmArch_Runy)))
        Finally
            Directory.Delete(archiwum, True)
            My.Computer.FileSystem.CopyDirectory(zapas, archiwum, True)
            Directory.Delete(zapas, True)
        End Try
    End Sub

    ''' <summary>
    ''' Answers a file dialog of Mono's as a user does: types the file name and presses Open/Save
    ''' once the dialog shows.
    ''' </summary>
    Shared Function WybierzPlik(okno As FileDialog, nazwa As String, akcja As Action) As List(Of String)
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
            Return Komunikaty(akcja)
        Finally
            zegar.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Runs akcja and answers with OK each dialog window that opens meanwhile (colour, font, page
    ''' setup, print preview); returns the names of their types.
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

    <Fact>
    Sub Edytor_pisze_zamienia_zapisuje_otwiera_i_wysyla_do_Worda()
        ZaSprawdzeniem.Start()
        Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled, 30))
        Forms.frmEzo.mnuEdytor.PerformClick()
        Dim e = Forms.frmEdytor
        Assert.True(e.Visible)
        e.mnuFileNew.PerformClick()
        e.RichTextBox1.Text = "Ala ma kota. Kot ma Ale."
        e.mnuEditRename.PerformClick()
        e.txtFind.Text = "ma"
        e.txtRename.Text = "lubi"
        Console.WriteLine(String.Join("|", Komunikaty(Sub() e.cmdRenameAll.PerformClick())))
        Console.WriteLine(e.RichTextBox1.Text)
        e.mnuEditFind.PerformClick()
        e.txtFind.Text = "lubi"
        Console.WriteLine(String.Join("|", Komunikaty(Sub() e.cmdFindAll.PerformClick())))
        Dim plikOpisu = Sciezka("Opisy/Nowak Jan.txt").Replace("\", "/")
        File.Delete(plikOpisu)
        Console.WriteLine(String.Join("|", WybierzPlik(e.SaveFileDialog1, plikOpisu, Sub() e.mnuFileSaveAs.PerformClick())))
        Console.WriteLine(File.Exists(plikOpisu) & " " & If(File.Exists(plikOpisu), File.ReadAllText(plikOpisu), ""))
        e.mnuFileNew.PerformClick()
        Console.WriteLine(String.Join("|", WybierzPlik(e.OpenFileDialog1, plikOpisu, Sub() e.mnuFileOpen.PerformClick())))
        Console.WriteLine("po otwarciu: " & e.RichTextBox1.Text & " osoba=" & osobabior)
        Console.WriteLine(String.Join("|", Komunikaty(Sub() e.mnuWord.PerformClick())))
        Console.WriteLine(String.Join("|", Directory.GetFiles(Sciezka("Opisy_Word"))))
        e.RichTextBox1.SelectAll()
        e.mnuEditCopy.PerformClick()
        Console.WriteLine("schowek: " & Clipboard.GetText())
        Console.WriteLine("podglad " & String.Join("|", Okna(Sub() e.mnuFilePreview.PerformClick())))
        Console.WriteLine("strona " & String.Join("|", Okna(Sub() e.mnuUstawienia.PerformClick())))
        Console.WriteLine("czcionka " & String.Join("|", Okna(Sub() e.mnuFont.PerformClick())))
        Console.WriteLine("kolor " & String.Join("|", Okna(Sub() e.mnuKolorTła.PerformClick())))
        e.mnuDomyuśłne.PerformClick()
        Console.WriteLine("druk " & String.Join("|", Okna(Sub() e.mnuFilePrint.PerformClick())))
        e.mnuFileExit.PerformClick()
        Console.WriteLine(Czekaj(Function() Forms.frmEzo.MenuEzo1.Visible AndAlso Not e.Visible, 30))
    End Sub

End Class
