Partial Public Class frmEzo
    Inherits System.Windows.Forms.Form

#Region "Zrzut bazy informacj do folderu backup gdzie te dane sie znajduja"
    ''' <summary>
    ''' Restores the program data folders from the Backup folder under the startup path. It first
    ''' offers to save the current folders to Kopia, then reopens the record file.
    ''' </summary>
    Private Sub BackupWczyt_Click(sender As Object, e As EventArgs) Handles mnuBackupWczyt.Click
        'wczytanie bazy danych i obrazow z folderu Backup do folderow programu
        Dim SourceDirOsoby As String
        Dim DestinationDirKopia As String
        Dim SourceDirArchiwum As String
        Dim SourceDirArchiwum_Excel As String
        Dim SourceDirOpisy As String
        Dim SourceDirOpisy_Word As String
        Dim SourceDirObrazy As String
        Dim SourceDirObrazy_Pdf As String
        Dim SourceDirImiona As String
        Dim SourceDirNumerologia As String

        SourceDirOsoby = Application.StartupPath & "\Osoby"
        DestinationDirKopia = Application.StartupPath & "\Kopia"                 'folder docelowy kopiowania plikow
        SourceDirArchiwum = Application.StartupPath & "\Archiwum"
        SourceDirArchiwum_Excel = Application.StartupPath & "\Archiwum_Excel"
        SourceDirOpisy = Application.StartupPath & "\Opisy"
        SourceDirOpisy_Word = Application.StartupPath & "\Opisy_Word"
        SourceDirObrazy = Application.StartupPath & "\Obrazy"
        SourceDirObrazy_Pdf = Application.StartupPath & "\Obrazy_Pdf"
        SourceDirImiona = Application.StartupPath & "\Imiona_Word"
        SourceDirNumerologia = Application.StartupPath & "\Numerologia"
        ' Backup sits next to the program folders, under the same startup path.
        Dim SourceDirBackup = Application.StartupPath & "\Backup"

        ' The record file must be closed before the Osoby folder is overwritten, or copying its
        ' .dat file fails because the file is in use. numerNum = 0 marks it as closed, and
        ' numerWczyt is cleared because the loaded record no longer matches the file.
        If numerNum > 0 Then
            FileClose(numerNum)
            numerNum = 0
            If numerWczyt = 1 Then numerWczyt = 0
        End If
        ' So are the archive browsed last and the name lists.
        ZamknijArchiwumIImiona()

        ' Every program folder is created if missing, because CopyDirectory into Kopia throws when
        ' its source folder does not exist.
        If Not System.IO.Directory.Exists(SourceDirOsoby) Then My.Computer.FileSystem.CreateDirectory(SourceDirOsoby)
        If Not System.IO.Directory.Exists(SourceDirArchiwum) Then My.Computer.FileSystem.CreateDirectory(SourceDirArchiwum)
        If Not System.IO.Directory.Exists(SourceDirArchiwum_Excel) Then My.Computer.FileSystem.CreateDirectory(SourceDirArchiwum_Excel)
        If Not System.IO.Directory.Exists(SourceDirOpisy) Then My.Computer.FileSystem.CreateDirectory(SourceDirOpisy)
        If Not System.IO.Directory.Exists(SourceDirOpisy_Word) Then My.Computer.FileSystem.CreateDirectory(SourceDirOpisy_Word)
        If Not System.IO.Directory.Exists(SourceDirObrazy) Then My.Computer.FileSystem.CreateDirectory(SourceDirObrazy)
        If Not System.IO.Directory.Exists(SourceDirObrazy_Pdf) Then My.Computer.FileSystem.CreateDirectory(SourceDirObrazy_Pdf)
        If Not System.IO.Directory.Exists(SourceDirImiona) Then My.Computer.FileSystem.CreateDirectory(SourceDirImiona)
        If Not System.IO.Directory.Exists(SourceDirNumerologia) Then My.Computer.FileSystem.CreateDirectory(SourceDirNumerologia)
        ' Only a Yes answer runs the Else branch, which saves the current folders to Kopia. Any
        ' other answer skips straight to restoring from Backup.
        If MsgBox("Przekopiowywane pliki archiwizacyjne z folderu Backup mogą nadpisać obecne pliki Ezoteryka" + vbCrLf +
"Czy chcesz zachować obecne pliki w folderze Kopia Ezoteryka?", MsgBoxStyle.Question + MsgBoxStyle.YesNo,
        "Kopiowanie obecnych plików programu Ezoteryk do folderu Kopia") <> vbYes Then
        Else
            ' The wait cursor covers only the optional save to Kopia. The restore below sets it
            ' again on its own.
            Cursor = Cursors.WaitCursor
            '----------------------------------------- kopiowanie pikow starych do folderu Kopia -----------------------------------
            'przekopiowanie aktualnych plików i katalogów archiwiznego Ezoteryka do folderu Kopia
            If Not System.IO.Directory.Exists(DestinationDirKopia) Then My.Computer.FileSystem.CreateDirectory(DestinationDirKopia)
            ' With overwrite True, files of the same name in Kopia are replaced. Files that exist
            ' only in Kopia are kept, so Kopia collects files from every earlier save.
            My.Computer.FileSystem.CopyDirectory(SourceDirOsoby, DestinationDirKopia + "\Osoby", True)
            My.Computer.FileSystem.CopyDirectory(SourceDirArchiwum, DestinationDirKopia + "\Archiwum", True)
            My.Computer.FileSystem.CopyDirectory(SourceDirArchiwum_Excel, DestinationDirKopia + "\Archiwum_Excel", True)
            My.Computer.FileSystem.CopyDirectory(SourceDirOpisy, DestinationDirKopia + "\Opisy", True)
            My.Computer.FileSystem.CopyDirectory(SourceDirOpisy_Word, DestinationDirKopia + "\Opisy_Word", True)
            My.Computer.FileSystem.CopyDirectory(SourceDirObrazy, DestinationDirKopia + "\Obrazy", True)
            My.Computer.FileSystem.CopyDirectory(SourceDirObrazy_Pdf, DestinationDirKopia + "\Obrazy_Pdf", True)
            My.Computer.FileSystem.CopyDirectory(SourceDirImiona, DestinationDirKopia + "\Imiona_Word", True)
            My.Computer.FileSystem.CopyDirectory(SourceDirNumerologia, DestinationDirKopia + "\Numerologia", True)
            MsgBox("Przekopiowano pliki programu Ezoteryk do folderu Kopia", MsgBoxStyle.Information,
            "Kopiowanie plków do folderu Kopia programu Ezoteryk")
            Cursor = Cursors.Default                                                'standardowy kursor
        End If
        '-------------------- kopiowanie plików i katalogu lokaconego he folderu Backup plików archiwizacyjnych Ezoteryka ------------------------
        Cursor = Cursors.WaitCursor
        ' If a Backup subfolder is missing, it is only created empty and nothing is copied for it,
        ' so the matching program folder keeps its current files.
        If Not System.IO.Directory.Exists(SourceDirBackup + "\Osoby") Then
            My.Computer.FileSystem.CreateDirectory(SourceDirBackup + "\Osoby")
        Else
            My.Computer.FileSystem.CopyDirectory(SourceDirBackup + "\Osoby", SourceDirOsoby, True)
        End If
        If Not System.IO.Directory.Exists(SourceDirBackup + "\Archiwum") Then
            My.Computer.FileSystem.CreateDirectory(SourceDirBackup + "\Archiwum")
        Else
            My.Computer.FileSystem.CopyDirectory(SourceDirBackup + "\Archiwum", SourceDirArchiwum, True)
        End If
        If Not System.IO.Directory.Exists(SourceDirBackup + "\Archiwum_Excel") Then
            My.Computer.FileSystem.CreateDirectory(SourceDirBackup + "\Archiwum_Excel")
        Else
            My.Computer.FileSystem.CopyDirectory(SourceDirBackup + "\Archiwum_Excel", SourceDirArchiwum_Excel, True)
        End If
        If Not System.IO.Directory.Exists(SourceDirBackup + "\Opisy") Then
            My.Computer.FileSystem.CreateDirectory(SourceDirBackup + "\Opisy")
        Else
            My.Computer.FileSystem.CopyDirectory(SourceDirBackup + "\Opisy", SourceDirOpisy, True)
        End If
        If Not System.IO.Directory.Exists(SourceDirBackup + "\Opisy_Word") Then
            My.Computer.FileSystem.CreateDirectory(SourceDirBackup + "\Opisy_Word")
        Else
            My.Computer.FileSystem.CopyDirectory(SourceDirBackup + "\Opisy_Word", SourceDirOpisy_Word, True)
        End If
        If Not System.IO.Directory.Exists(SourceDirBackup + "\Obrazy") Then
            My.Computer.FileSystem.CreateDirectory(SourceDirBackup + "\Obrazy")
        Else
            My.Computer.FileSystem.CopyDirectory(SourceDirBackup + "\Obrazy", SourceDirObrazy, True)
        End If
        If Not System.IO.Directory.Exists(SourceDirBackup + "\Obrazy_Pdf") Then
            My.Computer.FileSystem.CreateDirectory(SourceDirBackup + "\Obrazy_Pdf")
        Else
            My.Computer.FileSystem.CopyDirectory(SourceDirBackup + "\Obrazy_Pdf", SourceDirObrazy_Pdf, True)
        End If
        If Not System.IO.Directory.Exists(SourceDirBackup + "\Imiona_Word") Then
            My.Computer.FileSystem.CreateDirectory(SourceDirBackup + "\Imiona_Word")
        Else
            My.Computer.FileSystem.CopyDirectory(SourceDirBackup + "\Imiona_Word", SourceDirImiona, True)
        End If
        If Not System.IO.Directory.Exists(SourceDirBackup + "\Numerologia") Then
            My.Computer.FileSystem.CreateDirectory(SourceDirBackup + "\Numerologia")
        Else
            My.Computer.FileSystem.CopyDirectory(SourceDirBackup + "\Numerologia", SourceDirNumerologia, True)
        End If

        MsgBox("Przekopiowano pliki archiwizacyjne z folderu Backup do folderów programu Ezoteryk", MsgBoxStyle.Information,
      "Kopiowanie archiwizacyjnych plików z folderu Backup Ezoteryka")
        Cursor = Cursors.Default
        ' A list brought back from Backup is offered in the archive at once, not only after a restart.
        SpisyOsob()

        '--------------------------- wczytywanie pliku archiwizacyjnego z folderu Backup ------------------
        'wczytywanie osoby pierwszej archiwizowanej (to tak prosto jest w numerze potem i bez petli, bo jeden plik archiwizowany ) (prawdziwe pliki sa archiwizowane w folderze osoby, ktore sa juz w Archiwum.exe sa prawdziwe a tu te wczytywane sa tylko numerycznie jako kopia archiwizyjna do odczytu
        numerNum = CByte(FreeFile())    'ustala numer pliku do otwarcia - wybiera dowolny numer wolny ktory jest (x-pliki ktore sa juz otwarte) - w  More Total Command jest listowane. Poniewaz, bez private dla numeru, nie mozna odwolac sie z innego modulu do tego numeru wiec trzeba go zdefiniowac w deklaracji i ponieaz nie ma w deklaracji private a bez, stosuj public ktore moge sie odwolywac do innego modulu
        ' The record file is named after the first entry of spistemat and is always reopened from
        ' the Osoby folder that was just restored.
        bazadat = Application.StartupPath & "\Osoby\" & spistemat(0) & ".dat"      'podaje nazwy tematu osoby archiwizowanej
        ' The file is opened in random mode with 238-byte records, for both reading and writing,
        ' and shared. The record length must match the 238 used in the count below.
        FileOpen(numerNum, bazadat, OpenMode.Random, OpenAccess.ReadWrite,
                        OpenShare.Shared, 238)
        ' Record count is the file length divided by the 238-byte record size, and CShort rounds
        ' to the nearest whole number with halves going to even. For example, 2380 bytes gives 10,
        ' 595 bytes (2.5) gives 2, and 833 bytes (3.5) gives 4. A file longer than 32767 records,
        ' about 7.8 MB, overflows Short and throws.
        LastRecord = CShort(FileLen(bazadat) / 238)
        ' An empty file gives 0 records. It is raised to 1 so that record navigation always has a
        ' first record to move to, even though nothing has been written yet.
        If LastRecord = 0 Then LastRecord = 1        '!!! przy wychodzeniu na koniec pliku zeby w dlugo do przejscia (jesli jest 0 rekordow daje na nastepna 1)
        ' Navigation starts from the first record after every reload.
        CurrentRecord = 1   'pierwszy rekord na poczatku ustawiam

    End Sub
#End Region
    'formularz pierwszy i glowny 
    'formularz menu centrum

    Private Sub mnuInterPor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInterPor.Click

    End Sub
    Private Sub mnuChi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChi.Click
        ' The form is hidden while its menus are swapped, so the change is not drawn step by step,
        ' and it is shown again at the end.
        Hide()                                                  'ukrycia MDI FORM Ezoteryka
        'z podpietego (wwidla MDI form)
        MenuChi.Hide()                                          'ukrycie menu 
        ' Closing frmChi before showing MenuEzo1 leaves only the EZOTERYK menu and its form
        ' visible.
        frmChi.Close()                                          'zamkniecie okna znaki astrologiczne rozwiajaycg okno Chi
        MenuEzo1.Show()                                         'pokazuje menu group EZOTERYKA

        MyBase.Show()                                           'pokazuje MDI FORM Ezoteryka
        'zeby  pozniej za pomoca form1.show() pokazac go
    End Sub

#Region "Kopiowanie Danych do danego folderu plików archiwizacyjnych dla programu Ezoteryk"
    ''' <summary>
    ''' Lists Osoby's person lists again as Main does at start (spistemat(1 to spistem); the list in
    ''' use, spistemat(0), stays), so the lists a restore brought back are offered.
    ''' </summary>
    Private Sub SpisyOsob()
        Dim licz As Byte
        Dim pliki() As String = System.IO.Directory.GetFiles(Application.StartupPath & "\Osoby")
        Array.Sort(pliki)
        For Each plik As String In pliki
            zet = FileLen(plik) / 238
            If LCase(System.IO.Path.GetExtension(plik)) = ".dat" And zet = Int(zet) Then
                licz = licz + 1
                spistemat(licz) = System.IO.Path.GetFileNameWithoutExtension(plik)
            End If
        Next plik
        spistem = licz
    End Sub

    ''' <summary>Closes the archive browsed last (file_num) and the name lists, and frees their numbers.</summary>
    Private Sub ZamknijArchiwumIImiona()
        For Each nr In {file_num, Imiona_mNum, Imiona_kNum, Bierzmo_mNUm, Bierzmo_kNum}
            If nr > 0 Then FileClose(nr)
        Next
        file_num = 0 : Imiona_mNum = 0 : Imiona_kNum = 0 : Bierzmo_mNUm = 0 : Bierzmo_kNum = 0
    End Sub

    ''' <summary>
    ''' Restores the program data folders from C:\Ezoteryk_Kopia_Danych. It first offers to save the
    ''' current folders and settings to Kopia, then reopens the record file.
    ''' </summary>
    Private Sub TransferDanych_Click(sender As Object, e As EventArgs) Handles mnuTransferDanych.Click
        'trzeba stworzyc odpowiedni folder na usb lub zewnetrzyj dysk np. o nazwisskiem Ezoteryka_Kopia_Danych 
        'na C:\ lub B:\ jako folder zewnetrzny kopia danych archoiwizacujnych

        ' Built as frmBackup builds it: on Windows C:\Ezoteryk_Kopia_Danych, under Mono in the program's folder.
        If Not System.IO.Directory.Exists(System.IO.Path.Combine(Application.StartupPath, "C:\Ezoteryk_Kopia_Danych")) Then
            MsgBox("Brak, folderu zewnętrznego C:\Ezoteryk_Kopia_Danych", MsgBoxStyle.Exclamation, "Wczytywanie danych archiwizacyjnych")
            Exit Sub
        End If
        Dim SourceDirDane As String                 'dane w folderze zewnetrznym
        Dim DestinationDirKopia As String           'folder docelowy kopii obecnych plikow
        Dim SourceDirOsoby As String
        Dim SourceDirArchiwum As String
        Dim SourceDirArchiwum_Excel As String
        Dim SourceDirOpisy As String
        Dim SourceDirOpisy_Word As String
        Dim SourceDirObrazy As String
        Dim SourceDirObrazy_Pdf As String
        Dim SourceDirImiona As String
        Dim SourceDirNumerologia As String
        Dim DestinationDirOsoby As String
        Dim DestinationDirArchiwum As String
        Dim DestinationDirArchiwum_Excel As String
        Dim DestinationDirOpisy As String
        Dim DestinationDirOpisy_Word As String
        Dim DestinationDirObrazy As String
        Dim DestinationDirObrazy_Pdf As String
        Dim DestinationDirImiona As String
        Dim DestinationDirNumerologia As String
        Dim tekst As String

        SourceDirDane = System.IO.Path.Combine(Application.StartupPath, "C:\Ezoteryk_Kopia_Danych")  'folder z danymi astrologa zewnetrzny
        DestinationDirKopia = Application.StartupPath & "\Kopia"                'folder kopi danych archiwizaji Astrologa
        'przekopiowanie aktualnych plików i katalogów archiwiznego Astrologa do folderu Kopia

        SourceDirOsoby = SourceDirDane & "\Osoby"                       'folder osoby zewnetrzye
        SourceDirArchiwum = SourceDirDane & "\Archiwum"                 'folder archiwum zwnsetrzne
        SourceDirArchiwum_Excel = SourceDirDane & "\Archiwum_Excel"     'folder excela zewnetrzy archiwum
        SourceDirOpisy = SourceDirDane & "\Opisy"                       'folder opisy zewnetrzny
        SourceDirOpisy_Word = SourceDirDane & "\Opisy_Word"             'folder opisy word zewnetrzny
        SourceDirObrazy = SourceDirDane & "\Obrazy"                     'folder obrazy zewnetrzne
        SourceDirObrazy_Pdf = SourceDirDane & "\Obrazy_Pdf"             'folder obrazy pdfy zewnetrzny
        SourceDirImiona = SourceDirDane & "\Imiona_Word"               'folder imiona word zewnetrzy
        SourceDirNumerologia = SourceDirDane & "\Numerologia"           'folder numerologia zewnetrzy


        '-----------------  folderdocelowy obecny dla kopi plikow obecnych programii Ezoteryka
        '                                   FOLDER KOPIA (C:\Ezoteryk---- bajty)
        If Not System.IO.Directory.Exists(DestinationDirKopia) Then My.Computer.FileSystem.CreateDirectory(DestinationDirKopia)
        ' Missing subfolders are created empty in the external folder so the copies into the
        ' program folders below find a source.
        If Not System.IO.Directory.Exists(SourceDirOsoby) Then My.Computer.FileSystem.CreateDirectory(SourceDirOsoby)
        If Not System.IO.Directory.Exists(SourceDirArchiwum) Then My.Computer.FileSystem.CreateDirectory(SourceDirArchiwum)
        If Not System.IO.Directory.Exists(SourceDirArchiwum_Excel) Then My.Computer.FileSystem.CreateDirectory(SourceDirArchiwum_Excel)
        If Not System.IO.Directory.Exists(SourceDirOpisy) Then My.Computer.FileSystem.CreateDirectory(SourceDirOpisy)
        If Not System.IO.Directory.Exists(SourceDirOpisy_Word) Then My.Computer.FileSystem.CreateDirectory(SourceDirOpisy_Word)
        If Not System.IO.Directory.Exists(SourceDirObrazy) Then My.Computer.FileSystem.CreateDirectory(SourceDirObrazy)
        If Not System.IO.Directory.Exists(SourceDirObrazy_Pdf) Then My.Computer.FileSystem.CreateDirectory(SourceDirObrazy_Pdf)
        If Not System.IO.Directory.Exists(SourceDirImiona) Then My.Computer.FileSystem.CreateDirectory(SourceDirImiona)
        If Not System.IO.Directory.Exists(SourceDirNumerologia) Then My.Computer.FileSystem.CreateDirectory(SourceDirNumerologia)

        tekst = "EZOTERYK 2.0 DEMO      A R C H I W I Z A C J A   D A N Y C H   E Z O T E R Y C Z N Y C H"

        ' The record file is closed before any copy so that the .dat files in Osoby can be
        ' overwritten.
        If numerNum > 0 Then
            FileClose(numerNum)
            numerNum = 0
        End If
        ' So are the archive browsed last and the name lists.
        ZamknijArchiwumIImiona()

        If MsgBox("Przekopiowywane pliki archiwizacyjne z folderu Ezoteryk_Kopia_Danych mogą nadpisać obecne pliki Ezoteryka" + vbCrLf +
"Czy chcesz zachować obecne pliki Ezoteryka w jego folderze Kopia?", MsgBoxStyle.Question + MsgBoxStyle.YesNo,
        "Kopiowanie obecnych plików programu Ezoteryk do folderu Kopia") = vbYes Then
            Cursor = Cursors.WaitCursor
            '-------------     Folder sourceDirDane  aktualnych w WERSJA 1.0 -----------
            '                                      folder zewnetrzyn
            '-----------     folder docelowy obecny w wersja 2.0   Archiwum Exe
            '                                      \FOLDER OSOBY    OSOBY   TU SA DOCELOWE KTORE KOPIUJE
            'docelowe pliki archiwum Ezoteryki w folderze Kopia na zasadzie kopiowania kopia = xxx_pliki \Kopia\folderp
            If Not System.IO.Directory.Exists(Application.StartupPath + "\Osoby") Then
                My.Computer.FileSystem.CreateDirectory(DestinationDirKopia + "\Osoby")
            Else
                ' The window title is used as the progress line, so each step appends its own text
                ' to the tekst prefix.
                Text = tekst + "      Kopiowanie pików folderu Osoby do folderu Kopia"
                My.Computer.FileSystem.CopyDirectory(Application.StartupPath + "\Osoby", DestinationDirKopia + "\Osoby", True)
            End If
            If Not System.IO.Directory.Exists(Application.StartupPath + "\Archiwum") Then
                My.Computer.FileSystem.CreateDirectory(DestinationDirKopia + "\Archiwum")
            Else
                Text = tekst + "      Kopiowanie pików folderu Archiwum do folderu Kopia"
                My.Computer.FileSystem.CopyDirectory(Application.StartupPath + "\Archiwum", DestinationDirKopia + "\Archiwum", True)
            End If
            If Not System.IO.Directory.Exists(Application.StartupPath + "\Archiwum_Excel") Then
                My.Computer.FileSystem.CreateDirectory(DestinationDirKopia + "\Archiwum_Excel")
            Else
                Text = tekst + "      Kopiowanie pików folderu Archiwum_Excel do folderu Kopia"
                My.Computer.FileSystem.CopyDirectory(Application.StartupPath + "\Archiwum_Excel", DestinationDirKopia + "\Archiwum_Excel", True)
            End If
            If Not System.IO.Directory.Exists(Application.StartupPath + "\Opisy") Then
                My.Computer.FileSystem.CreateDirectory(DestinationDirKopia + "\Opisy")
            Else
                Text = tekst + "      Kopiowanie pików folderu Opisy do folderu Kopia"
                My.Computer.FileSystem.CopyDirectory(Application.StartupPath + "\Opisy", DestinationDirKopia + "\Opisy", True)
            End If
            If Not System.IO.Directory.Exists(Application.StartupPath + "\Opisy_Word") Then
                My.Computer.FileSystem.CreateDirectory(DestinationDirKopia + "\Opisy_Word")
            Else
                Text = tekst + "      Kopiowanie pików folderu Opisy_Word do folderu Kopia"
                My.Computer.FileSystem.CopyDirectory(Application.StartupPath + "\Opisy_Word", DestinationDirKopia + "\Opisy_Word", True)
            End If
            If Not System.IO.Directory.Exists(Application.StartupPath + "\Obrazy") Then
                My.Computer.FileSystem.CreateDirectory(DestinationDirKopia + "\Obrazy")
            Else
                Text = tekst + "      Kopiowanie pików folderu Obrazy do folderu Kopia"
                My.Computer.FileSystem.CopyDirectory(Application.StartupPath + "\Obrazy", DestinationDirKopia + "\Obrazy", True)
            End If
            If Not System.IO.Directory.Exists(Application.StartupPath + "\Obrazy_Pdf") Then
                My.Computer.FileSystem.CreateDirectory(DestinationDirKopia + "\Obrazy_Pdf")
            Else
                Text = tekst + "      Kopiowanie pików folderu Obrazy_Pdf do folderu Kopia"
                My.Computer.FileSystem.CopyDirectory(Application.StartupPath + "\Obrazy_Pdf", DestinationDirKopia + "\Obrazy_Pdf", True)
            End If
            If Not System.IO.Directory.Exists(Application.StartupPath + "\Imiona_Word") Then
                My.Computer.FileSystem.CreateDirectory(DestinationDirKopia + "\Imiona_Word")
            Else
                Text = tekst + "      Kopiowanie pików folderu Imiona_Word do folderu Kopia"
                My.Computer.FileSystem.CopyDirectory(Application.StartupPath + "\Imiona_Word", DestinationDirKopia + "\Imiona_Word", True)
            End If
            If Not System.IO.Directory.Exists(Application.StartupPath + "\Numerologia") Then
                My.Computer.FileSystem.CreateDirectory(DestinationDirKopia + "\Numerologia")
            Else
                Text = tekst + "      Kopiowanie pików folderu Numerologia do folderu Kopia"
                My.Computer.FileSystem.CopyDirectory(Application.StartupPath + "\Numerologia", DestinationDirKopia + "\Numerologia", True)
            End If
            Text = tekst + "      Kopiowanie pików ustawień programowych do folderu Kopia"
            ' The settings file is taken from the external folder, not the program folder, and
            ' goes to Kopia. FileCopy overwrites an ustaw.txt already there.
            If System.IO.File.Exists(SourceDirDane + "\ustaw.txt") Then FileCopy(SourceDirDane + "\ustaw.txt", DestinationDirKopia + "\ustaw.txt")

            MsgBox("Przekopiowano pliki archiwizacyjne Ezoteryka do folderu Kopia", MsgBoxStyle.Information,
             "Kopiowanie plków archiwizacyjnych Ezoteryka")
            Cursor = Cursors.Default                                                'standardowy kursor
        End If
        '--------------------------------------------------------------------------
        'przekopiowanie pikow ze programu zewnetrzyej do folderu kopia

        Cursor = Cursors.WaitCursor
        ' Copying from the external folder happens only into program subfolders that already
        ' exist. A missing program folder is skipped here, not created.
        If System.IO.Directory.Exists(Application.StartupPath & "\Osoby") Then
            '2 strony kopia starych do DE i DE (do i do) i kopia nowych do folderu PiC w kodzie zrodlowym Archiwum.exe
            '                               strony   z do                       kopia   do z
            Text = tekst + "      Kopiowanie pików archiwizacyjnych Astrologa do folderu Osoby"
            My.Computer.FileSystem.CopyDirectory(SourceDirOsoby, Application.StartupPath + "\Osoby", True)
        End If

        If System.IO.Directory.Exists(Application.StartupPath & "\Archiwum") Then
            Text = tekst + "      Kopiowanie pików archiwizacyjnych Astrologa do folderu Archiwum"
            My.Computer.FileSystem.CopyDirectory(SourceDirArchiwum, Application.StartupPath + "\Archiwum", True)
        End If

        If System.IO.Directory.Exists(Application.StartupPath & "\Archiwum_Excel") Then
            Text = tekst + "      Kopiowanie pików archiwizacyjnych Astrologa do folderu Archiwum_Excel"
            My.Computer.FileSystem.CopyDirectory(SourceDirArchiwum_Excel, Application.StartupPath + "\Archiwum_Excel", True)
        End If

        If System.IO.Directory.Exists(Application.StartupPath & "\Opisy") Then
            Text = tekst + "      Kopiowanie pików archiwizacyjnych Astrologa do folderu Opisy"
            My.Computer.FileSystem.CopyDirectory(SourceDirOpisy, Application.StartupPath + "\Opisy", True)
        End If

        If System.IO.Directory.Exists(Application.StartupPath & "\Opisy_Word") Then
            Text = tekst + "      Kopiowanie pików archiwizacyjnych Astrologa do folderu Opisy_Word"
            My.Computer.FileSystem.CopyDirectory(SourceDirOpisy_Word, Application.StartupPath + "\Opisy_Word", True)
        End If

        If System.IO.Directory.Exists(Application.StartupPath & "\Obrazy") Then
            Text = tekst + "      Kopiowanie pików archiwizacyjnych Astrologa do folderu Obrazy"
            My.Computer.FileSystem.CopyDirectory(SourceDirObrazy, Application.StartupPath + "\Obrazy", True)
        End If

        If System.IO.Directory.Exists(Application.StartupPath & "\Obrazy_Pdf") Then
            Text = tekst + "      Kopiowanie pików archiwizacyjnych Astrologa do folderu Obrazy_Pdf"
            My.Computer.FileSystem.CopyDirectory(SourceDirObrazy_Pdf, Application.StartupPath + "\Obrazy_Pdf", True)
        End If

        If System.IO.Directory.Exists(Application.StartupPath & "\Imiona_Word") Then
            Text = tekst + "      Kopiowanie pików archiwizacyjnych Astrologa do folderu Imiona_Word"
            My.Computer.FileSystem.CopyDirectory(SourceDirImiona, Application.StartupPath + "\Imiona_Word", True)
        End If

        If System.IO.Directory.Exists(Application.StartupPath & "\Numerologia") Then
            Text = tekst + "      Kopiowanie pików archiwizacyjnych Astrologa do folderu Numerologia"
            My.Computer.FileSystem.CopyDirectory(SourceDirNumerologia, Application.StartupPath + "\Numerologia", True)
        End If

        MsgBox("Przekopiowano pliki archiwizacyjne z folderu C:\Ezoteryk_Kopia_Danych", MsgBoxStyle.Information,
        "Kopiowanie archiwizacyjnych plików z folderu zewnętrznego")
        ' So is a list brought back from the outside folder.
        SpisyOsob()

        ' Reopens the record file the same way as after the Backup restore, so LastRecord and
        ' CurrentRecord match the newly copied data.
        numerNum = CByte(FreeFile())    'ustala numer pliku do otwarcia
        bazadat = Application.StartupPath & "\Osoby\" & spistemat(0) & ".dat"      'podaje nazwy tematu osoby archiwizowanej
        FileOpen(numerNum, bazadat, OpenMode.Random, OpenAccess.ReadWrite,
                            OpenShare.Shared, 238)
        LastRecord = CShort(FileLen(bazadat) / 238)
        If LastRecord = 0 Then LastRecord = 1        '!!! przy wychodzeniu na koniec pliku zeby w dlugo do przejscia (jesli jest 0 rekordow daje na nastepna 1)
        CurrentRecord = 1   'pierwszy rekord na poczatku ustawiam
        Cursor = Cursors.Default
        ' Puts back the plain title after the progress texts written during the copy.
        Text = "EZOTERYK 2.0 DEMO"
    End Sub
#End Region

#Region "Toolstrip mouse move i toolip podopowski PDF Druk globalny dla form (w form load chowany na poc z napisami)"
    '---------------------------toolstrip mouse move i toolip podopowski PDF Druk  globalny dla form (w form load chowany na poc z napisami)
    Private Sub imgPDF_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgPDF.MouseMove
        ' The flag is set on MouseEnter and cleared on the first move, so SetToolTip runs once per
        ' entry instead of on every mouse move.
        If ToolTip = True Then
            ' The tooltip is attached to MenuForm, not to the item, so PDF, Druk and mnuDruk all
            ' share one tooltip text on that strip.
            ToolTip1.SetToolTip(MenuForm, "Zapis do pliku PDF")
        End If
        ToolTip = False
    End Sub
    Private Sub imgPDF_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgPDF.MouseEnter
        ToolTip = True
    End Sub

    Private Sub imgPDF_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgPDF.MouseLeave
        ' Clearing the shared text on leave stops the last item's hint from showing over the rest
        ' of MenuForm.
        ToolTip1.SetToolTip(MenuForm, Nothing)
    End Sub

    Private Sub imgDruk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgDruk.MouseEnter
        ToolTip = True
    End Sub

    Private Sub imgDruk_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgDruk.MouseLeave
        ToolTip1.SetToolTip(MenuForm, Nothing)
    End Sub
    Private Sub imgDruk_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgDruk.MouseMove
        If ToolTip = True Then
            ToolTip1.SetToolTip(MenuForm, "Drukarka domyślna")
        End If
        ToolTip = False
    End Sub

    Private Sub mnuDruk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDruk.MouseEnter
        ToolTip = True
    End Sub

    Private Sub mnuDruk_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDruk.MouseLeave
        ToolTip1.SetToolTip(MenuForm, Nothing)
    End Sub

    Private Sub mnuDruk_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mnuDruk.MouseMove
        If ToolTip = True Then
            ToolTip1.SetToolTip(MenuForm, "Wybór drukarki")
        End If
        ToolTip = False
    End Sub
#End Region

#Region "HINT"
    ''' <summary>
    ''' Panel1 follows the visibility of MenuEzo1, so the hint shows only while the EZOTERYK menu is
    ''' visible.
    ''' </summary>
    Private Sub MenuEzo1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEzo1.VisibleChanged        'gdy sie zmieni widzialnosc hint pokazuje lub chowa
        Panel1.Visible = MenuEzo1.Visible                                                                               'wyswietlani hintu przy wejsciu kursorem zalezaco od widzialnosci menu ezoteryka
        If Panel1.Visible = False Then
            ' A hidden panel is moved to the back of the z-order so it does not cover other
            ' controls when it becomes visible again. When shown, it is brought to the front.
            Panel1.SendToBack()
        Else
            Panel1.BringToFront()
        End If


    End Sub
#End Region

End Class
