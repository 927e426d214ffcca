' Checks and repairs the numerology lists stored in the Osoby folder under the startup path as
' files of fixed 238-byte records, using the shared spistem count and the spistemat name array.
' One menu handler runs the passes in order: it validates each .dat against its .old backup and
' confirms that the number of valid .dat files matches spistem. It then compacts out empty
' records, offers restores from orphaned backups, rebuilds spistemat and the record totals from
' the folder, optionally rebuilds the Zbiorczy list, and optionally removes duplicates.
' Compaction, merging and deduplication all write into roboczy.dat, which then replaces the target
' file. If the file-count check fails, the menu is reloaded and the handler stops; otherwise it
' ends by reopening spistemat(0) on numerNum.
Option Strict Off
Option Explicit On
Imports System.IO
Partial Public Class frmEzo
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Runs every pass in a single click while the menu is disabled. The shared channels numerNum
	''' and osobyNum are closed and zeroed around the passes, so the files can be copied, renamed or
	''' deleted, and so FreeFile can hand out fresh channel numbers.
	''' </summary>
	Private Sub mnuSprawdzSpisy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSprawdzSpisy.Click
		Dim Tr As Boolean
		Dim i As Byte
        Dim nrPierwszy, nrOstatni As Short
        Dim j As Short
        Dim foldnam, rsql As String
        Dim infoOsoby2, NumerolInfo2 As NumerolInfo
		Dim lBook As Byte
        foldnam = Application.StartupPath & "\Osoby"
		wyraz = vbNullString
		' Stops Timer1 and forces full opacity whenever the form is partly transparent, so the
		' dialogs and title updates below appear over a fully visible form.
		If Me.Opacity < 1 Then
			Me.Timer1.Stop()
			Me.Opacity = 1
		End If
		' The menu stays disabled for the whole run and is re-enabled only on the early exit after
		' the file-count check and at the very end.
		MenuEzo1.Enabled = False
		' Closes the list held open on numerNum, because its .dat may be copied, renamed or
		' deleted below; numerNum is opened again at the end of the handler.
		If numerNum > 0 Then
			FileClose(numerNum)
			numerNum = 0
        End If
        If lBook > 0 Then
            FileClose(lBook)
            lBook = 0
        End If

        rsql = "EZOTERYK 2.0 DEMO"
        Me.Text = rsql & "      Sprawdzanie spisów numerologicznych w folderze OSOBY"
		lk1 = 0 'ilość rekordów w spisie zbiorczym
		lk2 = 0 'suma rekordów pozosttałych spisów
		lp = 0 'liczba poprawionych spisów po sprawdzeniu
        Me.Cursor = Cursors.WaitCursor
		Dim fildlugosc As Double
        ' First pass over spistemat(1..spistem): each list's .dat must be an exact multiple of the
        ' 238-byte record. Because i is a Byte, at most 255 lists can be walked.
        For i = 1 To spistem
            Me.Text = rsql & "      Sprawdzanie spisu numerologicznego: " & spistemat(i) & ".dat "
            If File.Exists(Application.StartupPath + "\Osoby\" + spistemat(i) + ".dat") Then
                ' The record count is kept as a fraction: 2380 bytes gives 10 records, while 2381
                ' bytes gives about 10.004, which the integer test below treats as a damaged file.
                zet = FileLen(Application.StartupPath + "\Osoby\" + spistemat(i) + ".dat") / 238
                Me.Text = Me.Text + LastRecord.ToString + " rekordów"
                ' A damaged .dat is overwritten from a non-empty, whole-record .old backup; if the
                ' backup is unusable it is renamed to .bad, and if there is no backup the .dat
                ' itself becomes .bad.
                If zet <> Int(zet) Then
                    If File.Exists(Application.StartupPath + "\Osoby\" + spistemat(i) + ".old") Then
                        zet = FileLen(Application.StartupPath + "\Osoby\" + spistemat(i) + ".old") / 238
                        If zet = Int(zet) And zet > 0 Then
                            FileCopy(Application.StartupPath + "\Osoby\" + spistemat(i) + ".old", Application.StartupPath + "\Osoby\" + spistemat(i) + ".dat")
                            MsgBox("Błędna długość spisu " & spistemat(i) & vbCrLf & "Plik " & spistemat(i) & ".dat odtworzono z kopii zapasowej", MsgBoxStyle.Exclamation, "Sprawdzanie spisów numerologicznych")
                        Else
                            Rename(Application.StartupPath + "\Osoby\" + spistemat(i) + ".old", Application.StartupPath + "\Osoby\" + spistemat(i) + ".bad")
                            MsgBox("Błędna długość spisu " & spistemat(i) & vbCrLf & "Plik " & spistemat(i) & ".old przemianowano na " & spistemat(i) & ".bad", MsgBoxStyle.Exclamation, "Sprawdzanie spisów numerologicznych")
                        End If
                    Else
                        Rename(Application.StartupPath + "\Osoby\" + spistemat(i) + ".dat", Application.StartupPath + "\Osoby\" + spistemat(i) + ".bad")
                        MsgBox("Błędna długość spisu " & spistemat(i) & vbCrLf & "Plik " & spistemat(i) & ".dat przemianowano na " & spistemat(i) & ".bad", MsgBoxStyle.Exclamation, "Sprawdzanie spisów numerologicznych")
                    End If
                Else
                    ' For a valid .dat, a new .old backup is made whenever the record count
                    ' differs from the backup's. With no backup zet is 0, so any non-empty list
                    ' gets one, while an empty list without a backup gets none.
                    fildlugosc = zet
                    ' lp is incremented for each list whose length passed the check.
                    lp = lp + 1
                    If File.Exists(Application.StartupPath + "\Osoby\" + spistemat(i) + ".old") Then
                        zet = FileLen(Application.StartupPath + "\Osoby\" + spistemat(i) + ".old") / 238
                    Else
                        zet = 0
                    End If
                    If fildlugosc <> zet Then
                        FileCopy(Application.StartupPath + "\Osoby\" + spistemat(i) + ".dat", Application.StartupPath + "\Osoby\" + spistemat(i) + ".old")
                        MsgBox("Utworzono kopię pliku " & spistemat(i) & ".dat o " & fildlugosc.ToString & " rekordach", MsgBoxStyle.Information, "Sprawdzanie spisów numerologicznych")
                    End If
                End If
            ElseIf File.Exists(Application.StartupPath + "\Osoby\" + spistemat(i) + ".old") Then
                ' With the .dat missing, zet holds the backup's length in bytes rather than
                ' records. A non-empty whole-record backup is copied back, an empty one is
                ' deleted, and any other is copied to .bad.
                zet = FileLen(Application.StartupPath + "\Osoby\" + spistemat(i) + ".old")
                If zet / 238 = Int(zet / 238) And zet > 0 Then
                    FileCopy(Application.StartupPath + "\Osoby\" + spistemat(i) + ".old", Application.StartupPath + "\Osoby\" + spistemat(i) + ".dat")
                    MsgBox("Brak spisu " + spistemat(i) & vbCrLf & "Plik " & spistemat(i) & ".dat odtworzono z kopii zapasowej", MsgBoxStyle.Exclamation, "Sprawdzanie spisów numerologicznych")
                Else
                    If zet = 0 Then
                        Kill(Application.StartupPath + "\Osoby\" + spistemat(i) + ".old")
                    Else
                        FileCopy(Application.StartupPath + "\Osoby\" + spistemat(i) + ".old", Application.StartupPath + "\Osoby\" + spistemat(i) + ".bad")
                        MsgBox("Błędna długość spisu " & spistemat(i) & vbCrLf & "Plik " & spistemat(i) & ".old przemianowano na " & spistemat(i) & ".bad", MsgBoxStyle.Exclamation, "Sprawdzanie spisów numerologicznych")
                    End If
                End If
            Else
                ' When neither file exists the list is only reported, which can make the
                ' file-count check below fail.
                MsgBox("Brak spisu " & spistemat(i) & ".dat i brak możliwości jego odtworzenia z kopii zapasowej", MsgBoxStyle.Exclamation, "Sprawdzanie spisów numerologicznych")
            End If

        Next i

        Me.Text = rsql & "      Sprawdzenie ilości spisów numerologicznych"
        ' i is reused to count the valid .dat files found; nrPierwszy is zeroed so the comparison
        ' below depends on i alone.
        i = 0 : nrPierwszy = 0
        Dim pliki1 As String() = IO.Directory.GetFiles(foldnam)
        Array.Sort(Of String)(pliki1)
        For Each sFile As String In pliki1
            ' Every file in Osoby is measured, but only .dat files of whole-record length are
            ' counted. An empty .dat counts, since 0/238 is whole, while a .dat renamed to .bad
            ' above drops out.
            zet = FileLen(Application.StartupPath + "\Osoby\" + Path.GetFileName(sFile))
            If LCase((Path.GetExtension(sFile))) = ".dat" And zet / 238 = Int(zet / 238) Then i = i + 1
        Next
        ' When the folder and spistem disagree, wczytajMenu is called and the handler returns
        ' before any record is rewritten.
        If i + nrPierwszy <> spistem Then
            MsgBox("Błąd liczby plików numerologicznych" & vbCrLf & "Znalezione pliki DAT:" + Str(i) & vbCrLf & "Wczytane przy uruchomieniu spisy numerologiczne:" + Str(spistem) & vbCrLf & "Sprawdź folder Osoby", MsgBoxStyle.Critical, "Sprawdzanie spisów numerologicznych")
            wczytajMenu()
            MenuEzo1.Enabled = True
            Me.Text = "EZOTERYK 2.0 DEMO"
            Me.Cursor = Cursors.Default
            Me.Refresh()
            Exit Sub
        End If
        ' Closes osobyNum before it is reused as the per-list channel in the compaction pass.
        If osobyNum > 0 Then FileClose(osobyNum)

        Me.Text = rsql & "      Sprawdzanie i usuwanie pustych rekordów spisów numerologicznych"
        ' Second pass: each list is copied record by record into roboczy.dat without its empty
        ' records, and roboczy.dat then replaces the original .dat.
        For i = 1 To spistem
            nrOstatni = 0 : nrPierwszy = 0
            osobyNum = FreeFile()
            If File.Exists(Application.StartupPath + "\Osoby\" + spistemat(i) + ".dat") Then
                Me.Text = rsql & "      Sprawdzanie pustych rekordów spisu tematycznego: " & spistemat(i) + ".dat "
                ' LastRecord is the record count, e.g. 2380 bytes gives 10, and bounds the loop; j
                ' is a Short, so counts up to 32767 are covered.
                LastRecord = FileLen(Application.StartupPath + "\Osoby\" + spistemat(i) + ".dat") / 238
                ' Random mode with a 238-byte record length lets FileGet and FilePut address
                ' records by their 1-based number.
                FileOpen(osobyNum, Application.StartupPath + "\Osoby\" + spistemat(i) + ".dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
                If lBook > 0 Then FileClose(lBook)
                lBook = FreeFile()
                ' Kept records are written to consecutive positions from 1 in the working file, so
                ' removed records leave no gaps.
                FileOpen(lBook, Application.StartupPath + "\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
                Me.Cursor = Cursors.WaitCursor

                For j = 1 To LastRecord
                    FileGet(osobyNum, objN, j)
                    Numerol = CType(objN, NumerolInfo)
                    ' A record is treated as empty when the first character of any of the day,
                    ' month, year, first given name, first surname or sex fields has code 0.
                    If Asc(Numerol.Dzien1) = 0 Or Asc(Numerol.Miesiac1) = 0 Or Asc(Numerol.Rok1) = 0 Or Asc(Numerol.Imie1) = 0 Or Asc(Numerol.Nazwisko1) = 0 Or Asc(Numerol.Plec) = 0 Then
                        ' nrPierwszy counts dropped records and nrOstatni is the last written
                        ' position; 10 records with 2 empty ones give nrPierwszy 2 and an 8-record
                        ' file.
                        nrPierwszy = nrPierwszy + 1
                    Else
                        nrOstatni = nrOstatni + 1
                        FilePut(lBook, (Numerol), nrOstatni)
                    End If
                Next
                ' Both channels are closed first, because the original cannot be deleted, nor
                ' roboczy.dat renamed over it, while they are open.
                FileClose(lBook)
                lBook = 0
                FileClose(osobyNum)
                osobyNum = 0
                ' The original is replaced even when nothing was removed; in that case the new
                ' file holds the same records in the same order.
                Kill(Application.StartupPath + "\Osoby\" + spistemat(i) + ".dat")
                Rename(Application.StartupPath + "\roboczy.dat", Application.StartupPath + "\Osoby\" + spistemat(i) + ".dat")
                If nrPierwszy > 0 Then
                    MsgBox("Ilość znalezionych i usuniętych pustych rekordów w spisie numnerologicznym " & spistemat(i) & " wynosi: " & nrPierwszy.ToString, MsgBoxStyle.Information, "Sprawdzanie pustych rekordów w spisach numerologicznych")
                End If
            End If
        Next
        ' Third pass: empty whole-record .old backups are deleted, and a backup whose .dat is
        ' missing can be copied back after confirmation.
        Me.Text = rsql & "      Sprawdzanie kopii zapasowych spisów numerologicznych"
        Dim pliki2 As String() = IO.Directory.GetFiles(foldnam)
        Array.Sort(Of String)(pliki2)
        For Each sFile As String In pliki2
            zet = FileLen(Application.StartupPath + "\Osoby\" + Path.GetFileName(sFile))
            If LCase((Path.GetExtension(sFile))) = ".old" And zet / 238 = Int(zet / 238) Then
                If zet = 0 Then
                    Kill(Application.StartupPath + "\Osoby\" + Path.GetFileName(sFile))

                ElseIf Not File.Exists(Application.StartupPath & "\Osoby\" + Path.GetFileNameWithoutExtension(sFile) + ".dat") Then
                    ' The restore happens only on Yes; on No the backup stays and the list is left
                    ' out of the rebuilt spistemat below.
                    If MsgBox("Brak spisu " & Path.GetFileNameWithoutExtension(sFile) & ".dat" & vbCrLf & "Czy odbudować go z kopii zapasowej ?", vbQuestion + vbYesNo, "Odbudowa spisu numerologicznego") = vbYes Then
                        FileCopy(Application.StartupPath & "\Osoby\" & Path.GetFileNameWithoutExtension(sFile) & ".old", Application.StartupPath & "\Osoby\" & Path.GetFileNameWithoutExtension(sFile) & ".dat")
                        MsgBox("Udbudowano plik " & Path.GetFileNameWithoutExtension(sFile) & ".dat", MsgBoxStyle.Information, "Odbudowa spisów numerologicznych")
                    End If
                End If
            End If
        Next
        ' Fourth pass: spistemat is refilled from the sorted .dat files of whole-record length.
        ' Entries for missing or damaged files disappear, and list order follows the sorted file
        ' paths.
        Me.Text = rsql & "      Korekta ilości spisów numerologicznych"
        i = 0
        Dim pliki3 As String() = IO.Directory.GetFiles(foldnam)
        Array.Sort(Of String)(pliki3)
        For Each sFile As String In pliki3
            zet = FileLen(Application.StartupPath & "\Osoby\" & Path.GetFileName(sFile)) / 238
            wyraz = Path.GetFileName(sFile)
            ' A .dat named zbiorczy, in any letter case, sets lk1 to its record count; every other
            ' list adds to lk2, so lists of 4 and 6 records give lk2 = 10.
            If LCase((Path.GetExtension(sFile))) = ".dat" And zet = Int(zet) Then
                i = i + 1
                spistemat(i) = Path.GetFileNameWithoutExtension(sFile)
                If LCase(spistemat(i)) = "zbiorczy" Then
                    lk1 = zet
                Else
                    lk2 = lk2 + zet
                End If

            ElseIf LCase((Path.GetExtension(sFile))) = "old" And zet = 0 Then
                Kill(Application.StartupPath & "\Osoby\" & Path.GetFileName(sFile))
            End If

        Next
        ' spistem becomes the count just found. Entries of spistemat beyond it keep their old
        ' names, but the loops below stop at spistem.
        spistem = i 'Korekta ilości spisów tematycznych
        wyraz = "Znaleziono " & spistem.ToString
        ' Chooses the Polish plural form for the count: 1 takes spis, 0 and 2 to 4 take spisy, and
        ' 5 or more take spisów.
        If spistem = 1 Then
            wyraz = wyraz & " spis numerologiczny:" & vbCrLf
        ElseIf spistem < 5 Then
            wyraz = wyraz & " spisy numerologiczne:" & vbCrLf
        Else
            wyraz = wyraz & " spisów numerologicznych:" & vbCrLf
        End If
        ' The summary shows each non-collective list with its record count, read again from the
        ' file length; the collective list gets its own line below.
        For i = 1 To spistem
            If LCase(spistemat(i)) <> "zbiorczy" Then
                LastRecord = FileLen(Application.StartupPath & "\Osoby\" & spistemat(i) & ".dat") / 238
                wyraz = wyraz & spistemat(i) & "   " & LastRecord.ToString & " rek." & vbCrLf
            End If
        Next i
        '************ LK1 - spis zbiozry, oraz suma LK2 pozostałych spisów
        If lk1 = 0 Then
            ' With no records in the collective list, a Zbiorczy entry is appended to spistemat.
            ' Zbiorczy.dat is then opened in Random mode and closed at once, which creates an
            ' empty file if none existed.
            wyraz = wyraz & "Brak SPISU ZBIORCZEGO" & vbCrLf & "Założono SPIS ZBIORCZY"
            spistem = spistem + 1
            spistemat(spistem) = "Zbiorczy"
            lBook = FreeFile()
            FileOpen(lBook, Application.StartupPath & "\Osoby\Zbiorczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
            FileClose(lBook)
            lBook = 0
        Else
            wyraz = wyraz & "SPIS ZBIORCZY" & "   " & lk1.ToString & " rek."
        End If
        MsgBox(wyraz, MsgBoxStyle.Information, "Sprawdzanie spisów numerologicznych")

        '***<><><><><><><><><><><><><><>< KOREKTA ILOSCI REKORDOW W SPISIE ZBIORCZYM ><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><>

        If lk1 <> lk2 Then
            ' The collective list should hold as many records as all the others together; a
            ' mismatch such as lk1 = 9 against lk2 = 10 offers a rebuild.
            Me.Text = rsql & "      Odbudowa spisu zbiorczy.dat"
            If MsgBox("Spis zbiorczy zawiera inną liczbę rekordów niż suma pozostałych spisów" & vbCrLf & "Czy checsz go odbudować ?", vbYesNo + vbQuestion, "Odbudowa spisu zbiorczego") = vbYes Then

                nrOstatni = 0
                ' Zbiorczy.dat is copied to Zbiorczy.old before anything is written, so the
                ' previous collective list survives the rebuild.
                FileCopy(Application.StartupPath & "\Osoby\Zbiorczy.dat", Application.StartupPath & "\Osoby\Zbiorczy.old")
                If lBook > 0 Then FileClose(lBook)
                lBook = FreeFile()
                FileOpen(lBook, Application.StartupPath & "\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
                For i = 1 To spistem
                    ' Names whose first eight letters read zbiorczy, in any case, are skipped, so
                    ' the collective list is never merged into itself. Other lists are added only
                    ' if confirmed, so the rebuilt total can be below lk2.
                    If Strings.Left(LCase(spistemat(i)), 8) <> "zbiorczy" Then
                        If MsgBox("Czy uwzględnić spis " & spistemat(i) & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Odbudowa spisu zbiorczego") = MsgBoxResult.Yes Then

                            If osobyNum > 0 Then FileClose(osobyNum)
                            osobyNum = FreeFile()
                            LastRecord = FileLen(Application.StartupPath & "\Osoby\" & spistemat(i) & ".dat") / 238

                            FileOpen(osobyNum, Application.StartupPath & "\Osoby\" & spistemat(i) & ".dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
                            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                            ' Records are appended in list order, and nrOstatni carries on across
                            ' lists: lists of 4 and 6 records fill positions 1–4 and 5–10.
                            For k As Short = 1 To LastRecord
                                nrOstatni = nrOstatni + 1
                                FileGet(osobyNum, objN, k)
                                Numerol = CType(objN, NumerolInfo)
                                FilePut(lBook, Numerol, nrOstatni)
                            Next
                            Me.Cursor = System.Windows.Forms.Cursors.Default
                            FileClose(osobyNum)
                            osobyNum = 0
                        End If
                    End If
                Next

                FileClose(lBook)
                lBook = 0
                FileClose(osobyNum)
                osobyNum = 0
                ' The old collective list is deleted and roboczy.dat takes its name; nrOstatni is
                ' the number of records written into it.
                Kill(Application.StartupPath & "\Osoby\Zbiorczy.dat")
                Rename(Application.StartupPath & "\roboczy.dat", Application.StartupPath & "\Osoby\Zbiorczy.dat")
                MsgBox("Spis zbiorczy został odbudowany i zawiera " & nrOstatni.ToString & " rekordów" + vbCrLf + _
                        "Poprzedni plik zbiorczy.dat zachowano jako zbiorczy.old", MsgBoxStyle.Information, "Odbudowa spisu zbiorczego")
            End If
        Else
            ' Reached when lk1 equals lk2, including when both are 0.
            MsgBox("Spis zbiorczy jest prawidłowy i zawiera " & lk1.ToString & " rekordów", MsgBoxStyle.Information, "Sprawdzenie spisu zbiorczego")
        End If
        Me.Text = "EZOTERYK 2.0 DEMO"
        Me.Cursor = Cursors.Default
        Me.Text = rsql & "     Sprawdzanie podwójnych rekordów w spisach numerologicznych"
        ' Sixth pass: duplicates are removed only with the user's agreement, asked first for all
        ' lists and then for each list separately.
        If MsgBox("Czy checsz sprawdzić i usunąć podwójne rekordy w spisach numerologicznych ?", vbYesNo + vbQuestion, "Sprawdzenie i korekta spisów numerologicznych") = vbYes Then
            If numerNum > 0 Then FileClose(numerNum)
            If lBook > 0 Then FileClose(lBook)

            For i = 1 To spistem
                ' Lists with zero or one record cannot hold duplicates and are not offered.
                If FileLen(Application.StartupPath & "\Osoby\" & spistemat(i) & ".dat") / 238 > 1 Then
                    If MsgBox("Czy checsz sprawdzić i usunąć podwójne rekordy w spisie tematycznym " & spistemat(i) & " ?", vbYesNo + vbQuestion, "Sprawdzenie i korekta spisów tematycznych") = vbYes Then
                        Me.Cursor = Cursors.WaitCursor
                        numerNum = FreeFile()
                        FileOpen(numerNum, Application.StartupPath & "\Osoby\" & spistemat(i) & ".dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
                        lBook = FreeFile()
                        FileOpen(lBook, Application.StartupPath & "\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
                        LastRecord = FileLen(Application.StartupPath & "\Osoby\" & spistemat(i) & ".dat") / 238
                        nrOstatni = 0
                        nrPierwszy = 0

                        ' Each record is compared with every record already kept in roboczy.dat
                        ' and written only if no match is found. The first copy of each record
                        ' stays in its original relative order, and the work grows with the square
                        ' of the list size.
                        For nr As Short = 1 To LastRecord
                            Me.Text = rsql & "     Korekta podwójnych rekordów w spisie numerologicznym " & spistemat(i) & " - rekord " + nr.ToString & " z " + LastRecord.ToString
                            FileGet(numerNum, objN, nr)
                            Numerol = CType(objN, NumerolInfo)

                            ' The current record is copied into infoOsoby2 because Numerol is
                            ' overwritten by each FileGet in the inner search loop.
                            infoOsoby2.Nazwisko1 = Numerol.Nazwisko1 : infoOsoby2.Nazwisko2 = Numerol.Nazwisko2 : infoOsoby2.Nazwisko3 = Numerol.Nazwisko3
                            infoOsoby2.Imie1 = Numerol.Imie1 : infoOsoby2.Imie2 = Numerol.Imie2 : infoOsoby2.Imie3 = Numerol.Imie3
                            infoOsoby2.Podpis = Numerol.Podpis : infoOsoby2.Plec = Numerol.Plec
                            infoOsoby2.Rok1 = Numerol.Rok1 : infoOsoby2.Miesiac1 = Numerol.Miesiac1 : infoOsoby2.Dzien1 = Numerol.Dzien1
                            infoOsoby2.Rok2 = Numerol.Rok2 : infoOsoby2.Miesiac2 = Numerol.Miesiac2 : infoOsoby2.Dzien2 = Numerol.Dzien2
                            infoOsoby2.Rok3 = Numerol.Rok3 : infoOsoby2.Miesiac3 = Numerol.Miesiac3 : infoOsoby2.Dzien3 = Numerol.Dzien3
                            infoOsoby2.Akturo = Numerol.Akturo : infoOsoby2.Uzywka = Numerol.Uzywka : infoOsoby2.Pseudo = Numerol.Pseudo
                            infoOsoby2.DŻ = Numerol.DŻ : infoOsoby2.LD = Numerol.LD : infoOsoby2.LR = Numerol.LR
                            infoOsoby2.CE = Numerol.CE : infoOsoby2.LM = Numerol.LM : infoOsoby2.OP = Numerol.OP : infoOsoby2.PR = Numerol.PR
                            Tr = 0 '=False -> załóż, że to nie dublik!
                            For k As Short = 1 To nrOstatni
                                FileGet(lBook, objN, k)
                                Numerol = CType(objN, NumerolInfo)
                                ' Two records are duplicates when all name, signature, sex and
                                ' date fields, plus DŻ, LD, LR, CE, LM, OP and PR, agree. Akturo,
                                ' Uzywka and Pseudo are not compared, so records differing only
                                ' there are merged and the first record's values are kept.
                                If infoOsoby2.Nazwisko1 = Numerol.Nazwisko1 And _
                                        infoOsoby2.Nazwisko2 = Numerol.Nazwisko2 And _
                                        infoOsoby2.Nazwisko3 = Numerol.Nazwisko3 And _
                                        infoOsoby2.Imie1 = Numerol.Imie1 And _
                                        infoOsoby2.Imie2 = Numerol.Imie2 And _
                                        infoOsoby2.Imie3 = Numerol.Imie3 And _
                                        infoOsoby2.Podpis = Numerol.Podpis And _
                                        infoOsoby2.Plec = Numerol.Plec And _
                                        infoOsoby2.Rok1 = Numerol.Rok1 And _
                                        infoOsoby2.Miesiac1 = Numerol.Miesiac1 And _
                                        infoOsoby2.Dzien1 = Numerol.Dzien1 And _
                                        infoOsoby2.Rok2 = Numerol.Rok2 And _
                                        infoOsoby2.Miesiac2 = Numerol.Miesiac2 And _
                                        infoOsoby2.Dzien2 = Numerol.Dzien2 And _
                                        infoOsoby2.Rok3 = Numerol.Rok3 And _
                                        infoOsoby2.Miesiac3 = Numerol.Miesiac3 And _
                                        infoOsoby2.Dzien3 = Numerol.Dzien3 And _
                                        infoOsoby2.DŻ = Numerol.DŻ And _
                                        infoOsoby2.LD = Numerol.LD And _
                                        infoOsoby2.LR = Numerol.LR And _
                                        infoOsoby2.CE = Numerol.CE And _
                                        infoOsoby2.LM = Numerol.LM And _
                                        infoOsoby2.OP = Numerol.OP And _
                                        infoOsoby2.PR = Numerol.PR Then

                                    ' nrPierwszy counts dropped duplicates, and Exit For ends the
                                    ' search at the first match.
                                    nrPierwszy = nrPierwszy + 1
                                    Tr = -1     'znaleziono duplikat
                                    Exit For
                                End If
                            Next k

                            If Tr = 0 Then      'brak duplikatu
                                ' NumerolInfo2 takes every field of infoOsoby2, including the ones
                                ' not compared, before it is written at the next free position.
                                NumerolInfo2.Nazwisko1 = infoOsoby2.Nazwisko1 : NumerolInfo2.Nazwisko2 = infoOsoby2.Nazwisko2
                                NumerolInfo2.Nazwisko3 = infoOsoby2.Nazwisko3 : NumerolInfo2.Imie1 = infoOsoby2.Imie1
                                NumerolInfo2.Imie2 = infoOsoby2.Imie2 : NumerolInfo2.Imie3 = infoOsoby2.Imie3 : NumerolInfo2.Podpis = infoOsoby2.Podpis
                                NumerolInfo2.Plec = infoOsoby2.Plec : NumerolInfo2.Rok1 = infoOsoby2.Rok1 : NumerolInfo2.Miesiac1 = infoOsoby2.Miesiac1
                                NumerolInfo2.Dzien1 = infoOsoby2.Dzien1 : NumerolInfo2.Rok2 = infoOsoby2.Rok2 : NumerolInfo2.Miesiac2 = infoOsoby2.Miesiac2
                                NumerolInfo2.Dzien2 = infoOsoby2.Dzien2 : NumerolInfo2.Rok3 = infoOsoby2.Rok3 : NumerolInfo2.Miesiac3 = infoOsoby2.Miesiac3 : NumerolInfo2.Dzien3 = infoOsoby2.Dzien3 : NumerolInfo2.Akturo = infoOsoby2.Akturo : NumerolInfo2.Uzywka = infoOsoby2.Uzywka : NumerolInfo2.Pseudo = infoOsoby2.Pseudo : NumerolInfo2.DŻ = infoOsoby2.DŻ : NumerolInfo2.LD = infoOsoby2.LD : NumerolInfo2.LR = infoOsoby2.LR : NumerolInfo2.CE = infoOsoby2.CE : NumerolInfo2.LM = infoOsoby2.LM : NumerolInfo2.OP = infoOsoby2.OP : NumerolInfo2.PR = infoOsoby2.PR

                                nrOstatni = nrOstatni + 1
                                FilePut(lBook, NumerolInfo2, nrOstatni)
                            End If
                        Next nr
                        FileClose(numerNum)
                        numerNum = 0
                        FileClose(lBook)
                        lBook = 0
                        ' Without duplicates the working copy is deleted and the original .dat is
                        ' left untouched. Otherwise the working copy replaces it: 10 records with
                        ' 3 duplicates leave 7, the figure shown as LastRecord - nrPierwszy.
                        If nrPierwszy = 0 Then
                            MsgBox("W spisie " & spistemat(i) & " nie znaleziono żadnych podwójnych rekordów", MsgBoxStyle.Information, "Sprawdzanie podwójnych rekordów w spisach numerologicznych")
                            Call Kill(Application.StartupPath & "\roboczy.dat")
                        Else
                            MsgBox("Ilość znalezionych i usuniętych rekordów podwójnych w spisie " & spistemat(i) & " wynosi: " + nrPierwszy.ToString + vbCrLf + _
                                    "Obecna ilośc rekordów wynosi:" & Str(LastRecord - nrPierwszy), MsgBoxStyle.Information, "Sprawdzanie podwójnych rekordów w spisach numerologicznych")
                            Call Kill(Application.StartupPath & "\Osoby\" & spistemat(i) & ".dat")
                            Call Rename(Application.StartupPath & "\roboczy.dat", Application.StartupPath & "\Osoby\" & spistemat(i) & ".dat")
                        End If
                        Me.Cursor = Cursors.Default
                    End If
                End If
            Next i
        End If
        ' The list named by spistemat(0) is opened on numerNum, and LastRecord and CurrentRecord
        ' are set for it, so the handler leaves that list open at its first record.
        numerNum = FreeFile()
        FileOpen(numerNum, Application.StartupPath & "\Osoby\" & spistemat(0) & ".dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
        LastRecord = FileLen(Application.StartupPath & "\Osoby\" & spistemat(0) & ".dat") / 238

        CurrentRecord = 1
        Me.Text = "EZOTERYK 2.0 DEMO"
        MenuEzo1.Enabled = True
    End Sub
End Class
