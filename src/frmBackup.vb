' Backs up the program's data folders under the startup folder into a chosen target folder,
' optionally mirrors that target into a second copy folder, and can tidy the source folders by
' moving stray files to the folder that holds their type. Load creates the data folders it checks
' for, resets the target to the Backup subfolder, fills the lists through zliczPliki and then
' records the control layout through wczytajBackupLocal, which the Resize handler later scales.
' cmdSprawdz points the shared field sciezka at each source folder in turn and calls sprawdzPliki,
' which tallies moves and deletions in iplik and jplik before the lists are recounted. cmdZapisz
' lists target subfolders that already hold files, asks before overwriting them, and then copies
' folder by folder.
Imports System.IO
Public Class frmBackup
    ''' <summary>
    ''' The source paths are fixed when the form is built. sprawdzPliki matches sciezka against
    ''' these exact strings, so sciezka must be set from these fields, not rebuilt, or no folder
    ''' rule will match.
    ''' </summary>
    Private sciezkaOsoby As String = Application.StartupPath + "\Osoby"
    ' On Windows Combine keeps the rooted C:\ path; where C: is no drive (Mono) it lies in the program's folder.
    Private sciezkaKopia As String = Path.Combine(Application.StartupPath, "C:\Ezoteryk_Kopia_Danych")
    Private sciezkaOpisy As String = Application.StartupPath + "\Opisy"
    Private sciezkaWord As String = Application.StartupPath + "\Opisy_Word"
    Private sciezkaObrazy As String = Application.StartupPath + "\Obrazy"
    Private sciezkaPdf As String = Application.StartupPath + "\Obrazy_Pdf"
    Private sciezkaArchiwum As String = Application.StartupPath + "\Archiwum"
    Private sciezkaExcel As String = Application.StartupPath + "\Archiwum_Excel"
    Private sciezkaImiona As String = Application.StartupPath + "\Imiona_Word"
    Private sciezkaNumer As String = Application.StartupPath + "\Numerologia"
    ''' <summary>
    ''' This is the backup target. Load resets it to the Backup subfolder, cmdWybierz replaces it
    ''' with the folder picked in the dialog, and cmdZapisz stops with a message while it is
    ''' Nothing.
    ''' </summary>
    Private sciezkaZapisu As String = Application.StartupPath + "\Backup"
    ''' <summary>
    ''' This is a shared working path. In cmdSprawdz it names the folder that sprawdzPliki scans, so
    ''' it must be assigned before each call. In cmdZapisz it is reused as the destination of the
    ''' copy in progress.
    ''' </summary>
    Dim sciezka As String
    ''' <summary>
    ''' Each scan in sprawdzPliki and zliczPliki overwrites listaPlikow, so after a call it holds
    ''' only the listing of the last folder read.
    ''' </summary>
    Dim listaPlikow As String() = Nothing, listaPlikow1 As String() = Nothing, listaPlikow2 As String() = Nothing
    ''' <summary>
    ''' This stays True until wczytajBackupLocal has stored the base geometry once. The Resize
    ''' handler scales controls only after it turns False.
    ''' </summary>
    Dim blokuj As Boolean = True
    ''' <summary>
    ''' iplik counts files moved to another folder and jplik counts stray files deleted because a
    ''' file with the same name already sat at the destination. cmdSprawdz resets both before a
    ''' check.
    ''' </summary>
    Dim iplik As Integer
    Dim jplik As Integer

    Private Sub wczytajBackupLocal()
        ' This array must list the same controls in the same order as the one in frmBackup_Resize,
        ' because index i ties each stored size to its control. There are 35 entries, indexes 0 to
        ' 34.
        Dim kontrolki As Control() = {cmdWybierz, cmdSprawdz, cmdZapisz, lblZapis, txtZapis, lblOsoby, lstOsoby, txtOsoby,
            lblArchiwum, lstArchiwum, txtArchiwum, chkExcel, lstExcel, txtExcel, chkOpisy, lstOpisy, txtOpisy, chkPdf, lstPdf, txtPdf,
            chkObrazy, lstObrazy, txtObrazy, chkWord, lstWord, txtWord, chkImiona, lstImiona, txtImiona, chkSpisImion, lstSpisImion, txtSpisImion,
            lblInfo, lblKopia, cmdExit}
        ' Only the first call records the geometry. A later call after a resize would otherwise
        ' save scaled values as the base, and each further scaling would then compound.
        If blokuj Then
            For i As Int16 = 0 To 34
                kartaL(i) = kontrolki(i).Left
                kartaT(i) = kontrolki(i).Top
                kartaW(i) = kontrolki(i).Width
                kartaH(i) = kontrolki(i).Height
                ' The font size is kept so the Resize handler can scale text from the design size,
                ' not from a size that was already scaled.
                kartaF(i) = kontrolki(i).Font.Size
            Next
            blokuj = False
        End If
    End Sub

    ''' <summary>
    ''' Scans the folder in sciezka. A file that the current folder accepts stays put. Any other
    ''' file is sent by extension to its home folder: spreadsheets of the active format to
    ''' Archiwum_Excel, bmp/png to Obrazy, pdf to Obrazy_Pdf, txt to Opisy, dat/old to Archiwum,
    ''' doc/docx/odt to Imiona_Word. A file whose extension matches none of these branches is left
    ''' where it is.
    ''' </summary>
    Private Sub sprawdzPliki()
        listaPlikow = Directory.GetFiles(sciezka)
        Array.Sort(listaPlikow)
        For Each plik As String In listaPlikow
            ' Each nested Not(...) guard is one folder's list of accepted files, and a file
            ' reaches the routing below only if no guard for the current folder accepts it. For
            ' example, Osoby accepts .dat, .old and spisy.txt, so a.png in Osoby passes every
            ' guard and is sent to Obrazy, while b.txt there is sent to Opisy.
            If Not (sciezka = sciezkaOsoby And (LCase(Path.GetExtension(plik)) = ".dat" Or
                LCase(Path.GetExtension(plik)) = ".old" Or LCase(Path.GetFileName(plik)) = "spisy.txt")) Then
                ' Opisy_Word accepts doc/docx when iDruk(23) is "T" and odt when it is "N". With
                ' "T", an .odt file there is not accepted and goes on to the routing.
                If Not (sciezka = sciezkaWord And iDruk(23) = "T" And (LCase(Path.GetExtension(plik)) = ".doc" Or
                    LCase(Path.GetExtension(plik)) = ".docx")) Then
                    If Not (sciezka = sciezkaWord And iDruk(23) = "N" And LCase(Path.GetExtension(plik)) = ".odt") Then
                        If Not (sciezka = sciezkaArchiwum And (LCase(Path.GetExtension(plik)) = ".dat" Or
                        LCase(Path.GetExtension(plik)) = ".old")) Then
                            If Not (sciezka = sciezkaExcel And iDruk(23) = "T" And (LCase(Path.GetExtension(plik)) = ".xls" Or
                                LCase(Path.GetExtension(plik)) = ".xlsx")) Then
                                If Not (sciezka = sciezkaExcel And iDruk(23) = "N" And LCase(Path.GetExtension(plik)) = ".ods") Then
                                    If Not (sciezka = sciezkaOpisy And LCase(Path.GetExtension(plik)) = ".txt") Then
                                        If Not (sciezka = sciezkaObrazy And (LCase(Path.GetExtension(plik)) = ".bmp" Or
                                        LCase(Path.GetExtension(plik)) = ".png")) Then
                                            If Not (sciezka = sciezkaPdf And LCase(Path.GetExtension(plik)) = ".pdf") Then
                                                ' Numerologia accepts only .dat files whose name
                                                ' ends in _m.dat or _k.dat. Another file there, such
                                                ' as x.dat, reaches the dat/old branch and is moved
                                                ' to Archiwum.
                                                If Not (sciezka = sciezkaNumer And LCase(Path.GetExtension(plik)) = ".dat" And
                                                    (Microsoft.VisualBasic.Right(LCase(plik), 6) = "_m.dat" Or Microsoft.VisualBasic.Right(LCase(plik), 6) = "_k.dat")) Then
                                                    If Not (sciezka = sciezkaImiona And iDruk(23) = "T" And (LCase(Path.GetExtension(plik)) = ".doc" Or
                                                        LCase(Path.GetExtension(plik)) = ".docx")) Then
                                                        If Not (sciezka = sciezkaImiona And iDruk(23) = "N" And LCase(Path.GetExtension(plik)) = ".odt") Then
                                                            ' A spreadsheet is routed only when it matches the
                                                            ' active format. With iDruk(23) = "T" an .ods file
                                                            ' matches no branch below and stays where it is.
                                                            If (iDruk(23) = "T" And (LCase(Path.GetExtension(plik)) = ".xlsx" Or
                                                            LCase(Path.GetExtension(plik)) = ".xls")) _
                                                            Or (iDruk(23) = "N" And LCase(Path.GetExtension(plik)) = ".ods") Then
                                                                ' A file counts as a duplicate on its name alone. If
                                                                ' the destination already has that name, the stray
                                                                ' file is deleted without comparing contents;
                                                                ' otherwise Rename moves it.
                                                                If Not File.Exists(sciezkaExcel + "\" + Path.GetFileName(plik)) Then
                                                                    Rename(plik, sciezkaExcel + "\" + Path.GetFileName(plik))
                                                                    iplik = iplik + 1
                                                                Else
                                                                    Kill(plik)
                                                                    jplik = jplik + 1
                                                                End If
                                                            ElseIf LCase(Path.GetExtension(plik)) = ".bmp" Or LCase(Path.GetExtension(plik)) = ".png" Then
                                                                If Not File.Exists(sciezkaObrazy + "\" + Path.GetFileName(plik)) Then
                                                                    Rename(plik, sciezkaObrazy + "\" + Path.GetFileName(plik))
                                                                    iplik = iplik + 1
                                                                Else
                                                                    Kill(plik)
                                                                    jplik = jplik + 1
                                                                End If
                                                            ElseIf LCase(Path.GetExtension(plik)) = ".pdf" Then
                                                                If Not File.Exists(sciezkaPdf + "\" + Path.GetFileName(plik)) Then
                                                                    Rename(plik, sciezkaPdf + "\" + Path.GetFileName(plik))
                                                                    iplik = iplik + 1
                                                                Else
                                                                    Kill(plik)
                                                                    jplik = jplik + 1
                                                                End If
                                                            ElseIf LCase(Path.GetExtension(plik)) = ".txt" Then
                                                                If Not File.Exists(sciezkaOpisy + "\" + Path.GetFileName(plik)) Then
                                                                    Rename(plik, sciezkaOpisy + "\" + Path.GetFileName(plik))
                                                                    iplik = iplik + 1
                                                                Else
                                                                    Kill(plik)
                                                                    jplik = jplik + 1
                                                                End If
                                                            ElseIf LCase(Path.GetExtension(plik)) = ".dat" Or LCase(Path.GetExtension(plik)) = ".old" Then
                                                                ' For dat/old files, a warning box naming the
                                                                ' current folder is shown once per moved file,
                                                                ' before the move. No box appears when the file is
                                                                ' deleted as a duplicate.
                                                                If Not File.Exists(sciezkaArchiwum + "\" + Path.GetFileName(plik)) Then
                                                                    If LCase(Path.GetExtension(plik)) = ".dat" Then
                                                                        MsgBox("Znaleziony plik dat w nieprawidłowym folderze " + sciezka + " zostanie przeniesiony do folderu Archiwum",
                                                                               MsgBoxStyle.Exclamation, "Sprawdzaie plików danych ezoterycznych")
                                                                    Else
                                                                        MsgBox("Znaleziono plik old w nieprawidłowym folderze " + sciezka + " zostanie przeniesiony do folderu Archiwum",
                                                                               MsgBoxStyle.Exclamation, "Sprawdzaie plików danych ezoterycznych")
                                                                    End If
                                                                    Rename(plik, sciezkaArchiwum + "\" + Path.GetFileName(plik))
                                                                    iplik = iplik + 1
                                                                Else
                                                                    Kill(plik)
                                                                    jplik = jplik + 1
                                                                End If
                                                            ElseIf (LCase(Path.GetExtension(plik)) = ".doc" Or LCase(Path.GetExtension(plik)) = ".docx" Or LCase(Path.GetExtension(plik)) = ".odt") And sciezka <> sciezkaImiona Then
                                                                If Not File.Exists(sciezkaImiona + "\" + Path.GetFileName(plik)) Then
                                                                    ' A message appears only when the extension fits the
                                                                    ' active format. With "T", an .odt file is moved to
                                                                    ' Imiona_Word without one.
                                                                    If iDruk(23) = "T" And LCase(Path.GetExtension(plik)) = ".doc" Then
                                                                        MsgBox("Znaleziony plik doc w nieprawidłowym folderze " + sciezka + " zostanie przeniesiony do folderu Imiona",
                                                                               MsgBoxStyle.Exclamation, "Sprawdzaie plików danych ezoterycznych")
                                                                    ElseIf iDruk(23) = "T" And LCase(Path.GetExtension(plik)) = ".docx" Then
                                                                        MsgBox("Znaleziono plik docx w nieprawidłowym folderze " + sciezka + " zostanie przeniesiony do folderu Imiona",
                                                                               MsgBoxStyle.Exclamation, "Sprawdzaie plików danych ezoterycznych")
                                                                    ElseIf iDruk(23) = "N" And LCase(Path.GetExtension(plik)) = ".odt" Then
                                                                        MsgBox("Znaleziono plik odt w nieprawidłowym folderze " + sciezka + " zostanie przeniesiony do folderu Imiona",
                                                                               MsgBoxStyle.Exclamation, "Sprawdzaie plików danych ezoterycznych")
                                                                    End If
                                                                    Rename(plik, sciezkaImiona + "\" + Path.GetFileName(plik))
                                                                    iplik = iplik + 1
                                                                Else
                                                                    Kill(plik)
                                                                    jplik = jplik + 1
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills each folder's list box with its file names, puts the per-folder count in the matching
    ''' text box and puts the grand total in lblKopia. Osoby leaves out spisy.txt and Obrazy leaves
    ''' out thumbs.db; every other folder lists all of its files. Directory.GetFiles throws when a
    ''' folder is absent, so every folder read here has to exist before the call.
    ''' </summary>
    Private Sub zliczPliki()
        Dim licznik, licz1 As Integer
        licz1 = 0
        listaPlikow = Directory.GetFiles(sciezkaOsoby)
        ' Sorting makes the list box show the names in order, since all paths in one listing share
        ' the same folder prefix.
        Array.Sort(listaPlikow)
        lstOsoby.Items.Clear()
        licznik = 0
        For Each plik As String In listaPlikow
            If LCase(Path.GetFileName(plik)) <> "spisy.txt" Then
                lstOsoby.Items.Add(Path.GetFileName(plik))
                licznik = licznik + 1
            End If
        Next
        txtOsoby.Text = licznik.ToString
        ' licz1 adds up the per-folder counts. For example, 3 files in Osoby and 5 in Archiwum
        ' give 8 before the next folder is added.
        licz1 = licz1 + licznik

        listaPlikow = Directory.GetFiles(sciezkaArchiwum)
        Array.Sort(listaPlikow)
        lstArchiwum.Items.Clear()
        licznik = 0
        For Each plik As String In listaPlikow
            licznik = licznik + 1
            lstArchiwum.Items.Add(Path.GetFileName(plik))
        Next
        txtArchiwum.Text = licznik.ToString
        licz1 = licz1 + licznik

        listaPlikow = Directory.GetFiles(sciezkaExcel)
        Array.Sort(listaPlikow)
        lstExcel.Items.Clear()
        licznik = 0
        For Each plik As String In listaPlikow
            licznik = licznik + 1
            lstExcel.Items.Add(Path.GetFileName(plik))
        Next
        txtExcel.Text = licznik.ToString
        licz1 = licz1 + licznik

        listaPlikow = Directory.GetFiles(sciezkaOpisy)
        Array.Sort(listaPlikow)
        lstOpisy.Items.Clear()
        licznik = 0
        For Each plik As String In listaPlikow
            licznik = licznik + 1
            lstOpisy.Items.Add(Path.GetFileName(plik))
        Next
        txtOpisy.Text = licznik.ToString
        licz1 = licz1 + licznik

        listaPlikow = Directory.GetFiles(sciezkaWord)
        Array.Sort(listaPlikow)
        lstWord.Items.Clear()
        licznik = 0
        For Each plik As String In listaPlikow
            licznik = licznik + 1
            lstWord.Items.Add(Path.GetFileName(plik))
        Next
        txtWord.Text = licznik.ToString
        licz1 = licz1 + licznik

        listaPlikow = Directory.GetFiles(sciezkaObrazy)
        Array.Sort(listaPlikow)
        lstObrazy.Items.Clear()
        licznik = 0
        For Each plik As String In listaPlikow
            ' thumbs.db is left out of both the list and the count, so it does not change the
            ' total shown in lblKopia.
            If LCase(Path.GetFileName(plik)) <> "thumbs.db" Then
                licznik = licznik + 1
                lstObrazy.Items.Add(Path.GetFileName(plik))
            End If
        Next
        txtObrazy.Text = licznik.ToString
        licz1 = licz1 + licznik

        listaPlikow = Directory.GetFiles(sciezkaPdf)
        Array.Sort(listaPlikow)
        lstPdf.Items.Clear()
        licznik = 0
        For Each plik As String In listaPlikow
            licznik = licznik + 1
            lstPdf.Items.Add(Path.GetFileName(plik))
        Next
        txtPdf.Text = licznik.ToString
        licz1 = licz1 + licznik

        listaPlikow = Directory.GetFiles(sciezkaImiona)
        Array.Sort(listaPlikow)
        lstImiona.Items.Clear()
        licznik = 0
        For Each plik As String In listaPlikow
            licznik = licznik + 1
            lstImiona.Items.Add(Path.GetFileName(plik))
        Next
        txtImiona.Text = licznik.ToString
        licz1 = licz1 + licznik

        listaPlikow = Directory.GetFiles(sciezkaNumer)
        Array.Sort(listaPlikow)
        lstSpisImion.Items.Clear()
        licznik = 0
        For Each plik As String In listaPlikow
            licznik = licznik + 1
            lstSpisImion.Items.Add(Path.GetFileName(plik))
        Next
        txtSpisImion.Text = licznik.ToString
        licz1 = licz1 + licznik

        lblKopia.Text = "Liczba wczytanych plików:  " + licz1.ToString
    End Sub
    Public Declare Function GetTickCount Lib "Kernel32" () As Long
    ''' <summary>
    ''' The form opens as an MDI child of frmEzo. Missing folders are created before zliczPliki,
    ''' whose GetFiles calls need them. The layout is captured after the lists are filled, and the
    ''' form then sets frmEzo's opacity to 0 and starts its Timer1.
    ''' </summary>
    Private Sub frmBackup_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
		MdiParent = frmEzo
		horoskop = "backup"
        lstOsoby.BackColor = wybraneDane
        lstArchiwum.BackColor = wybraneDane
        lstOpisy.BackColor = wybraneDane
        lstWord.BackColor = wybraneDane
        lstObrazy.BackColor = wybraneDane
        lstPdf.BackColor = wybraneDane
        lstExcel.BackColor = wybraneDane
        lstImiona.BackColor = wybraneDane
        lstSpisImion.BackColor = wybraneDane
        txtZapis.BackColor = wybraneDane

        ' The checkbox captions follow the same iDruk(23) switch that sprawdzPliki uses: "T" names
        ' the docx/xlsx formats and any other value names odt/ods.
        If iDruk(23) = "T" Then
            chkWord.Text = "Interpretacje docx - Opisy_Word"
            chkImiona.Text = "Analiza imion docx - Imiona_Word"
            chkExcel.Text = "archiwum(xlsx - Archiwum_Excel)"
        Else
            chkWord.Text = "Interpretacje odt - Opisy_Word"
            chkImiona.Text = "Analiza imion odt - Imiona_Word"
            chkExcel.Text = "archiwum(ods - Archiwum_Excel)"
        End If
        ' Each folder is created only when Directory.Exists reports it absent.
        If Not Directory.Exists(Application.StartupPath + "\Backup") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\Backup")
        End If
        If Not Directory.Exists(Application.StartupPath + "\Opisy") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\Opisy")
        End If
        If Not Directory.Exists(Application.StartupPath + "\Opisy_Word") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\Opisy_Word")
        End If
        If Not Directory.Exists(Application.StartupPath + "Imiona_Word") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\Imiona_Word")
        End If
        If Not Directory.Exists(Application.StartupPath + "\Archiwum") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\Archiwum")
        End If
        If Not Directory.Exists(Application.StartupPath + "\Archiwum_Excel") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\Archiwum_Excel")
        End If
        If Not Directory.Exists(Application.StartupPath + "\Obrazy") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\Obrazy")
        End If
        If Not Directory.Exists(Application.StartupPath + "\Obrazy_Pdf") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\Obrazy_Pdf")
        End If
        ' The target is reset on every load, so a folder picked with cmdWybierz is not kept after
        ' the form is closed and opened again.
        sciezkaZapisu = Application.StartupPath + "\Backup"
        txtZapis.Text = Application.StartupPath + "\Backup"
        zliczPliki()
        wczytajBackupLocal()
        wyraz = "start"
        frmEzo.Opacity = 0
        frmEzo.Timer1.Start()
    End Sub

    Private Sub frmBackup_Activated(sender As System.Object, e As System.EventArgs) Handles MyBase.Activated
        ' Pinning the form to the top-left corner and setting forma to "Backup" on activation is
        ' what lets frmBackup_Resize scale this form.
        Me.Left = 0
        Me.Top = 0
        forma = "Backup"
    End Sub

    Private Sub cmdWybierz_Click(sender As System.Object, e As System.EventArgs) Handles cmdWybierz.Click
        If Directory.Exists(Application.StartupPath + "\Backup") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\Backup")
        End If
        ' Chr(13) + Chr(10) puts the suggestion on a second line of the dialog's description.
        FolderBrowserDialog1.Description = "Wybierz folder archiwizacji danych ezoterycznych" + Chr(13) + Chr(10) +
            "Sugerowany folder Backup w folderze głównym Ezoteryka)"
        FolderBrowserDialog1.ShowDialog()
        sciezkaZapisu = FolderBrowserDialog1.SelectedPath
        txtZapis.Text = sciezkaZapisu
    End Sub

    ''' <summary>
    ''' The Dir checks come before any copying, so the overwrite question is asked while nothing has
    ''' been changed yet.
    ''' </summary>
    Private Sub cmdZapisz_Click(sender As System.Object, e As System.EventArgs) Handles cmdZapisz.Click
        Dim folder1 As String = Nothing
        If sciezkaZapisu = Nothing Then
            MsgBox("Wybierz folder archiwizacji danych, sugerowany folder Backup Ezoteryka", MsgBoxStyle.Exclamation, "Archiwizacja danych ezoterycznych")
            Exit Sub
        End If
        ' Dir returns the first file that matches the pattern, or an empty string when none does.
        ' In VB, comparing a string with Nothing is the same as comparing it with "", so this test
        ' is true when the subfolder holds at least one file.
        If Not Dir(sciezkaZapisu + "\Osoby\*.*") = Nothing Then
            folder1 = "Osoby"
        End If
        If Not Dir(sciezkaZapisu + "\Archiwum\*.*") = Nothing Then
            ' folder1 collects a comma-separated list; for example, files in Osoby and Opisy give
            ' "Osoby, Opisy". Osoby, Archiwum and Archiwum_Excel are checked whatever the
            ' checkboxes say, and the other subfolders only when a related box is ticked.
            If folder1 <> Nothing Then
                folder1 = folder1 + ", Archiwum"
            Else
                folder1 = "Archiwum"
            End If
        End If
        If Not Dir(sciezkaZapisu + "\Archiwum_Excel\*.*") = Nothing Then
            If folder1 <> Nothing Then
                folder1 = folder1 + ", Archiwum_Excel"
            Else
                folder1 = "Archiwum_Excel"
            End If
        End If
        ' Opisy and Opisy_Word are both reported when either chkOpisy or chkWord is ticked. Obrazy
        ' and Obrazy_Pdf are paired the same way through chkObrazy and chkPdf.
        If Not Dir(sciezkaZapisu + "\Opisy\*.*") = Nothing And (chkOpisy.Checked Or chkWord.Checked) Then
            If folder1 <> "" Then
                folder1 = folder1 + ", Opisy"
            Else
                folder1 = "Opisy"
            End If
        End If
        If Not Dir(sciezkaZapisu + "\Opisy_Word\*.*") = Nothing And (chkOpisy.Checked Or chkWord.Checked) Then
            If folder1 <> "" Then
                folder1 = folder1 + ", Opisy_Word"
            Else
                folder1 = "Opisy_Word"
            End If
        End If
        If Not Dir(sciezkaZapisu + "\Obrazy\*.*") = Nothing And (chkObrazy.Checked Or chkPdf.Checked) Then
            If folder1 <> Nothing Then
                folder1 = folder1 + ", Obrazy"
            Else
                folder1 = "Obrazy"
            End If
        End If
        If Not Dir(sciezkaZapisu + "\Obrazy_Pdf\*.*") = Nothing And (chkObrazy.Checked Or chkPdf.Checked) Then
            If folder1 <> Nothing Then
                folder1 = folder1 + ", Obrazy_Pdf"
            Else
                folder1 = "Obrazy_Pdf"
            End If
        End If
        If Not Dir(sciezkaZapisu + "\Imiona_Word\*.*") = "" And chkImiona.Checked Then
            If folder1 <> "" Then
                folder1 = folder1 + ", Imiona_Word"
            Else
                folder1 = "Imiona_Word"
            End If
        End If
        If Not Dir(sciezkaZapisu + "\Numerologia\*.*") = Nothing And chkSpisImion.Checked Then
            If folder1 <> "" Then
                folder1 = folder1 + ", Numerologia"
            Else
                folder1 = "Numerologia"
            End If
        End If
        ' Answering No stops before anything is copied. Answering Yes, or an empty folder1, goes
        ' on to the copy.
        If folder1 <> Nothing Then
            If MsgBox("W tej lokalizacji znajdują się już dane ezoteryczne: " + folder1 + Chr(13) + Chr(10) + "Czy chcesz je nadpisać?",
                      MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwizacja danych ezoterycznych") = MsgBoxResult.No Then
                MsgBox("Wybierz inny folder archiwizacyjny", MsgBoxStyle.Exclamation, "Archiwizacja danych horoskopowych")
                Exit Sub
            End If
        End If
        ' Each copy is synchronous and blocks the UI thread, so lblKopia is refreshed before every
        ' step to repaint its new text, and the wait cursor shows that work is in progress.
        Me.Cursor = Cursors.WaitCursor
        sciezka = sciezkaZapisu + "\Osoby"
        lblKopia.Text = "Kopiowanie spisów numerologicznych z folderu Osoby"
        lblKopia.Refresh()
        ' Osoby and Archiwum are copied every time. CopyDirectory with overwrite True replaces
        ' files that have the same name, creates the destination when it is missing, and leaves
        ' unrelated files in the target as they were.
        My.Computer.FileSystem.CopyDirectory(sciezkaOsoby, sciezka, True)
        sciezka = sciezkaZapisu + "\Archiwum"
        lblKopia.Text = "Kopiowanie archiwalnych plików dat i old z folderu Archiwum"
        lblKopia.Refresh()
        My.Computer.FileSystem.CopyDirectory(sciezkaArchiwum, sciezka, True)

        ' Each optional folder is copied only when its checkbox is ticked at the moment of the
        ' click.
        If chkExcel.Checked = True Then
            sciezka = sciezkaZapisu + "\Archiwum_Excel"
            lblKopia.Text = "Kopiowanie archiwizacyjnych plików Excel z folderu Archiwum_Excel"
            lblKopia.Refresh()
            My.Computer.FileSystem.CopyDirectory(sciezkaExcel, sciezka, True)
        End If
        If chkOpisy.Checked = True Then
            sciezka = sciezkaZapisu + "\Opisy"
            lblKopia.Text = "Kopiowanie plików opisów txt z folderu Opisy"
            lblKopia.Refresh()
            My.Computer.FileSystem.CopyDirectory(sciezkaOpisy, sciezka, True)
        End If
        If chkWord.Checked = True Then
            sciezka = sciezkaZapisu + "\Opisy_Word"
            If iDruk(23) = "T" Then
                lblKopia.Text = "Kopiowanie plików opisów docx z folderu Opisy_Word"
            Else
                lblKopia.Text = "Kopiowanie plików opisów odt z folderu Opisy_Word"
            End If
            lblKopia.Refresh()
            My.Computer.FileSystem.CopyDirectory(sciezkaWord, sciezka, True)
        End If
        If chkObrazy.Checked = True Then
            sciezka = sciezkaZapisu + "\Obrazy"
            lblKopia.Text = "Kopiowanie map bitowych bmp i png z folderu Obrazy"
            lblKopia.Refresh()
            My.Computer.FileSystem.CopyDirectory(sciezkaObrazy, sciezka, True)
        End If
        If chkPdf.Checked = True Then
            sciezka = sciezkaZapisu + "\Obrazy_Pdf"
            lblKopia.Text = "Kopiowanie plików pdf z folderu Obrazy_Pdf"
            lblKopia.Refresh()
            My.Computer.FileSystem.CopyDirectory(sciezkaPdf, sciezka, True)
        End If
        If chkImiona.Checked = True Then
            sciezka = sciezkaZapisu + "\Imiona_Word"
            lblKopia.Text = "Kopiowanie plików imion z folderu Imiona_Word"
            lblKopia.Refresh()
            My.Computer.FileSystem.CopyDirectory(sciezkaImiona, sciezka, True)
        End If
        If chkSpisImion.Checked = True Then
            sciezka = sciezkaZapisu + "\Numerologia"
            lblKopia.Text = "Kopiowanie spisu imion z folderu Numerologia"
            lblKopia.Refresh()
            My.Computer.FileSystem.CopyDirectory(sciezkaNumer, sciezka, True)
        End If
        lblKopia.Text = "Kopiowanie folderu Backup do zapasowego folderu Kopia"
        lblKopia.Refresh()
        ' The second copy takes the whole sciezkaZapisu tree, including anything else that was
        ' already in that folder, not only the subfolders copied just now.
        If MsgBox("Czy chcesz zarchiwizować dane również w folderze zewnętrznym?",
                      MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwizacja danych ezoterycznych") = MsgBoxResult.Yes Then
            lblKopia.Text = "Kopiowanie folderu Backup do zewnętrznego folderu C:\Ezoteryk_Kopia_Danych"
            lblKopia.Refresh()
            If Not Directory.Exists(sciezkaKopia) Then
                My.Computer.FileSystem.CreateDirectory(sciezkaKopia)
            End If
            My.Computer.FileSystem.CopyDirectory(sciezkaZapisu, sciezkaKopia, True)
            MsgBox("Dane horoskopowe zostały zarchiwizowane w folderze " + sciezkaZapisu + " i w zewnętrznym folderze " + sciezkaKopia,
                   MsgBoxStyle.Information, "Archiwizacja danych horoskopowych")
        Else
            MsgBox("Dane ezoteryczne zostały zarchiwizowane w folderze " + sciezkaZapisu, MsgBoxStyle.Information, "Archiwizacja danych ezoterycznych")
            lblKopia.Text = "Wybrane dane zostały zarchiwizowane w folderze " + sciezkaZapisu
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub chkOpisy_CheckedChanged(sender As Object, e As EventArgs) Handles chkOpisy.CheckedChanged
        ' These CheckedChanged handlers only grey out or enable the matching list box. The copy in
        ' cmdZapisz reads the checkboxes directly.
        lstOpisy.Enabled = chkOpisy.Checked
    End Sub

    Private Sub chkExcel_CheckedChanged(sender As Object, e As EventArgs) Handles chkExcel.CheckedChanged
        lstExcel.Enabled = chkExcel.Checked
    End Sub

    Private Sub chkObrazy_CheckedChanged(sender As Object, e As EventArgs) Handles chkObrazy.CheckedChanged
        lstObrazy.Enabled = chkObrazy.Checked
    End Sub

    Private Sub chkWord_CheckedChanged(sender As Object, e As EventArgs) Handles chkWord.CheckedChanged
        lstWord.Enabled = chkWord.Checked
    End Sub

    Private Sub chkImiona_CheckedChanged(sender As Object, e As EventArgs) Handles chkImiona.CheckedChanged
        lstImiona.Enabled = chkImiona.Checked
    End Sub

    Private Sub chkPdf_CheckedChanged(sender As Object, e As EventArgs) Handles chkPdf.CheckedChanged
        lstPdf.Enabled = chkPdf.Checked
    End Sub

    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
		' gFlag is cleared before the form closes, and wczytajMenu runs after Close returns.
		gFlag = 0
		Me.Close()
        wczytajMenu()
    End Sub

    ''' <summary>
    ''' The counters are reset so the summary covers this run only. The folders are scanned in this
    ''' fixed order, and zliczPliki then refreshes every list to show the moves.
    ''' </summary>
    Private Sub cmdSprawdz_Click(sender As Object, e As EventArgs) Handles cmdSprawdz.Click
        iplik = 0
        jplik = 0
        sciezka = sciezkaOsoby
        sprawdzPliki()
        sciezka = sciezkaArchiwum
        sprawdzPliki()
        sciezka = sciezkaExcel
        sprawdzPliki()
        sciezka = sciezkaOpisy
        sprawdzPliki()
        sciezka = sciezkaWord
        sprawdzPliki()
        sciezka = sciezkaImiona
        sprawdzPliki()
        sciezka = sciezkaObrazy
        sprawdzPliki()
        sciezka = sciezkaPdf
        sprawdzPliki()
        sciezka = sciezkaNumer
        sprawdzPliki()

        ' The summary shows both tallies; for example, 2 moved and 1 deleted gives one message
        ' with both numbers, while 0 and 0 gives the message that all files are in place.
        If iplik > 0 Or jplik > 0 Then
            MsgBox("Przeniesione pliki do innych folderów: " + iplik.ToString + Chr(13) + Chr(10) +
                   "Usunięte podwójne pliki: " + jplik.ToString, MsgBoxStyle.Exclamation, "Sprawdzaie plików danych ezoterycznych")
        Else
            MsgBox("Pliki w folderach Ezoteryka są poprawne", MsgBoxStyle.Information, "Sprawdzaie plików danych ezoterycznych")
        End If
        zliczPliki()
    End Sub

    ''' <summary>
    ''' Scaling runs only while forma is "Backup". When lupka is set, the factors are the form's
    ''' size over the design size of 990 by 636. For example, a width of 1485 gives skalaX = 1.5,
    ''' which moves a control stored at Left 100 to 150. When lupka is not set, both factors are 1
    ''' and the stored layout is restored.
    ''' </summary>
    Private Sub frmBackup_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim kontrolki As Control() = {cmdWybierz, cmdSprawdz, cmdZapisz, lblZapis, txtZapis, lblOsoby, lstOsoby, txtOsoby,
            lblArchiwum, lstArchiwum, txtArchiwum, chkExcel, lstExcel, txtExcel, chkOpisy, lstOpisy, txtOpisy, chkPdf, lstPdf, txtPdf,
            chkObrazy, lstObrazy, txtObrazy, chkWord, lstWord, txtWord, chkImiona, lstImiona, txtImiona, chkSpisImion, lstSpisImion, txtSpisImion,
            lblInfo, lblKopia, cmdExit}
        If forma = "Backup" Then
            If lupka Then
                skalaX = Me.Width / 990
                skalaY = Me.Height / 636
            Else
                skalaX = 1
                skalaY = 1
                skalaF = 1
            End If
            ' With a zero factor every control would be sized to nothing, so that case is skipped.
            If Not (skalaX = 0 Or skalaY = 0) Then
                If Not blokuj Then
                    For i As Int16 = 0 To 34
                        ' The stored base values are multiplied, never the current ones. Left,
                        ' Top, Width and Height are Integer, so each product is rounded when it is
                        ' assigned.
                        kontrolki(i).Left = kartaL(i) * skalaX
                        kontrolki(i).Top = kartaT(i) * skalaY
                        kontrolki(i).Width = kartaW(i) * skalaX
                        kontrolki(i).Height = kartaH(i) * skalaY
                        ' A new Font is built from the stored design size times skalaY, so text
                        ' scales with height only and repeated resizes do not compound.
                        kontrolki(i).Font = New Font(kontrolki(i).Font.Name, kartaF(i) * skalaY, kontrolki(i).Font.Style, kontrolki(i).Font.Unit)
                    Next
                End If
                ' Setting the form's Width and Height to frmEzo's size minus 20 and minus 43 can
                ' raise Resize again. Because scaling always starts from the stored base values,
                ' that repeat pass gives the same layout for the same size.
                Me.Width = frmEzo.Width - 20
                Me.Height = frmEzo.Height - 43
            End If
        End If
    End Sub

    Private Sub chkSpisImion_CheckedChanged(sender As Object, e As EventArgs) Handles chkSpisImion.CheckedChanged
        ' Like the other checkbox handlers, this one only enables or greys out lstSpisImion;
        ' cmdZapisz reads chkSpisImion itself.
        lstSpisImion.Enabled = chkSpisImion.Checked
    End Sub

End Class
