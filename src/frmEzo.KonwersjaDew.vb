' Converts divination databases written by older program versions, found in the Archiwum folder
' beside the executable, into the current fixed-length record layouts. Each file is recognised by
' its extension, its base name and a length that is an exact multiple of an old record size. It is
' then read record by record with the Visual Basic random-access FileGet/FilePut calls and
' rewritten into the work file roboczy.dat. After a full pass the source is deleted, an existing
' Iching.dat, Runy.dat or Tarot.dat is renamed with a "1" suffix, and roboczy.dat takes that
' target name. The record variables (objYO, YiJing, Runy, Tarot and the rest) and the counters
' file_num, zet, zet0 and LastRecord are not locals, so the record lengths passed to FileOpen must
' match the sizes of those structures.
Imports System.IO

Partial Public Class frmEzo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs as one pass over the folder with no return value; the menu, cursor and title are
    ''' restored both at the end and on each of the five early exits for a blank date, so any new
    ''' exit path needs the same restore steps.
    ''' </summary>
    Private Sub mnuKonwersjaDew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKonwersjaDew.Click
        ' i holds the file number of the source database and j that of roboczy.dat; both come from
        ' FreeFile and are set back to 0 after each pair is closed.
        Dim i As Byte
        Dim j As Byte
        Dim MyPath As String = Application.StartupPath & "\Archiwum"
        Dim klad1 As String
        Dim A As String
        ' Set by every conversion branch; it stays False only when no file matched, which decides
        ' the final "nothing found" message.
        Dim old As Boolean = False
        ' Reused as scratch text by the rune and tarot branches, first for the raw layout string
        ' and, in the tarot branch, also for the one-letter significator code.
        Dim klad As String = Nothing

        ' A form that is not fully opaque is made fully visible for the run, with Timer1 stopped
        ' first.
        If Me.Opacity < 1 Then
            Timer1.Stop()
            Me.Opacity = 1
        End If

        ' A database kept open by the form under the shared file number is closed before any file
        ' in the folder is deleted or renamed; konwert is set to 1 only on this path, that is,
        ' only when such a file was open.
        If file_num > 0 Then
            konwert = 1
            FileClose(file_num)
            file_num = 0
        End If

        Me.Cursor = Cursors.WaitCursor()
        ' The menu stays disabled for the whole run so the conversion cannot be started again from
        ' the menu while its files are open.
        MenuEzo1.Enabled = False
        A = "EZOTERYK 2.0 DEMO"
        Me.Text = A & "      Korekta starych wersji baz dywinacyjnych"

        ' A work file left by an aborted earlier run goes first: each branch writes roboczy.dat in
        ' Random mode, which does not truncate it, and it must not be in the list scanned below.
        If File.Exists(MyPath & "\roboczy.dat") Then Kill(MyPath & "\roboczy.dat")
        ' The name list is read once, so files created by a conversion during this pass are not
        ' rescanned as new entries. Sorting by full path makes the processing order follow the
        ' file names.
        Dim filenames As String() = IO.Directory.GetFiles(MyPath)
        Array.Sort(filenames)

        For Each filename In filenames
            ' zet is the size in bytes; every branch test below divides it by a record size to
            ' decide whether the file has that layout.
            zet = FileLen(Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename))
            ' Empty files are deleted whatever their name or extension, including names that no
            ' branch would ever convert.
            If zet = 0 Then
                Kill(Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename))
            Else
                ' Old Yi Jing base: a .txt named icing or iching whose length divides evenly by
                ' 120. For example 2400 bytes gives 20 = Int(20) and matches, while 2410 gives
                ' 20.08 and the file is left alone.
                If LCase(Path.GetExtension(filename)) = ".txt" And (LCase(Path.GetFileNameWithoutExtension(filename)) = "icing" Or LCase(Path.GetFileNameWithoutExtension(filename)) = "iching") And (zet / 120 = Int(zet / 120)) Then
                    MsgBox("Znaleziono bazę dywinacji Yi Jing wersji 3.7 lub starszej programu Astrolog " & Path.GetFileNameWithoutExtension(filename) & ".txt", MsgBoxStyle.Information, "Konwersja starszej wersji bazy numerologicznej")
                    old = True
                    Me.Refresh()
                    i = FreeFile()
                    ' Random mode with a record length of 120 lets FileGet fetch whole records by
                    ' their 1-based number.
                    FileOpen(i, Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 120)
                    Me.Text = A & "      Konwersja starej wersji bazy dywinacji Yi Jing " & Path.GetFileName(filename)
                    j = FreeFile()
                    ' The converted Yi Jing records are 91 bytes long, so the same record number
                    ' lands at a different byte offset in roboczy.dat.
                    FileOpen(j, Application.StartupPath & "\Archiwum\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 91)
                    ' The division is exact because the branch test passed. The count must fit in
                    ' a Short, since CShort throws on values above 32767.
                    LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename)) / 120)

                    ' Each output record keeps the number of its source record, so the converted
                    ' file has the same order and count.
                    For TekstR As Short = 1 To LastRecord
                        FileGet(i, objYO, TekstR)
                        YiJingOld = objYO
                        ' Blank is either a NUL first character or text that is all spaces once
                        ' trimmed.
                        If (Asc(YiJingOld.pytanie) = 0 Or Trim(YiJingOld.pytanie) = vbNullString) Then
                            YiJing.pytanieInfo = Space(64)
                        End If
                        ' A blank date stops the whole run at this record. Both files are closed
                        ' but the source is not deleted or renamed, files later in the list are
                        ' not examined, and the half-written roboczy.dat stays until the next run
                        ' removes it.
                        If (Asc(YiJingOld.datanew) = 0 Or Trim(YiJingOld.datanew) = vbNullString) Then
                            Me.Text = "EZOTERYK 2.0 DEMO"
                            FileClose(i)
                            FileClose(j)
                            MenuEzo1.Enabled = True
                            Me.Cursor = Cursors.Default()
                            MsgBox("Błędna data dywinacji " & TekstR.ToString, MsgBoxStyle.Information, " Sprawdzanie i korekta bazy dewincyjnej")
                            Me.Refresh()
                            Exit Sub
                        End If
                        ' The record number is right-aligned in four characters, for example 7
                        ' becomes "   7" and 123 becomes " 123"; a five-digit number would make
                        ' the Space argument negative.
                        YiJing.idInfo = Space(4 - Len(Trim(TekstR.ToString))) & Trim(TekstR.ToString)
                        YiJing.pytanieInfo = Strings.Left(YiJingOld.pytanie, 64)
                        ' Keeps characters 1–10 and 13–17 of the old date and joins them with two
                        ' spaces, so characters 11–12 are dropped and the result is 17 characters
                        ' long.
                        YiJing.datanewInfo = Mid(YiJingOld.datanew, 1, 10) & "  " & Mid(YiJingOld.datanew, 13, 5)
                        ' The old typdew field is split into three 2-character fields: for
                        ' "ABCDEF" the fields receive "AB", "CD" and "EF".
                        YiJing.typdewInfo = Mid(YiJingOld.typdew, 1, 2)
                        YiJing.hex_przedInfo = Mid(YiJingOld.typdew, 3, 2)
                        YiJing.hex_poInfo = Mid(YiJingOld.typdew, 5, 2)
                        FilePut(j, YiJing, TekstR)
                    Next
                    FileClose(i)
                    i = 0
                    FileClose(j)
                    j = 0
                    ' The source is deleted only after both files are closed. An existing
                    ' Iching.dat is moved aside before the rename, because Rename needs the target
                    ' name to be free.
                    Kill(Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename))
                    If File.Exists(Application.StartupPath & "\Archiwum\Iching.dat") Then
                        Rename(Application.StartupPath & "\Archiwum\Iching.dat", Application.StartupPath & "\Archiwum\Iching1.dat")
                        MsgBox("Istniejący plik Iching.dat zmieniono na Iching1.dat", MsgBoxStyle.Information, "Konwersja starszej wersji bazy dywinacyjnej")
                    End If
                    ' roboczy.dat is renamed away here, so the next conversion in the same pass
                    ' opens a fresh work file under that name.
                    Rename(Application.StartupPath & "\Archiwum\roboczy.dat", Application.StartupPath & "\Archiwum\Iching.dat")
                    MsgBox("Przekonwertowano plik " & Path.GetFileNameWithoutExtension(filename) & ".txt jako Iching.dat", MsgBoxStyle.Information, "Konwersja starszej wersji bazy dywinacyjnej")
                    Me.Refresh()
                Else
                    ' Old rune base: runy.txt made of 170-byte records, rewritten as 125-byte
                    ' records.
                    If LCase(Path.GetExtension(filename)) = ".txt" And LCase(Path.GetFileNameWithoutExtension(filename)) = "runy" And zet / 170 = Int(zet / 170) Then
                        MsgBox("Znaleziono bazę dywinacji Run wersji 3.7 lub starszej programu Astrolog " & Path.GetFileNameWithoutExtension(filename) & ".txt", MsgBoxStyle.Information, "Konwersja starszej wersji bazy dywinacyjnej")
                        old = True
                        Me.Refresh()
                        i = FreeFile()
                        FileOpen(i, Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 170)
                        Me.Text = A & "      Konwersja starej wersji bazy układów Run " & Path.GetFileName(filename)
                        j = FreeFile()
                        FileOpen(j, Application.StartupPath & "\Archiwum\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 125)
                        LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename)) / 170)

                        For TekstR As Short = 1 To LastRecord
                            FileGet(i, objRO, TekstR)
                            RunyOld = objRO
                            If (Asc(RunyOld.pytanie) = 0 Or Trim(RunyOld.pytanie) = vbNullString) Then
                                Runy.pytanieInfo = Space(64)
                            End If
                            If (Asc(RunyOld.datanew) = 0 Or Trim(RunyOld.datanew) = vbNullString) Then
                                FileClose(i)
                                FileClose(j)
                                Me.Text = "EZOTERYK 2.0 DEMO"
                                MenuEzo1.Enabled = True
                                Me.Cursor = Cursors.Default()
                                MsgBox("Błędna data dywinacji " & TekstR.ToString, MsgBoxStyle.Information, " Sprawdzanie i korekta bazy dewincyjnej")
                                Me.Refresh()
                                Exit Sub
                            End If
                            Runy.idInfo = Space(4 - Len(Trim(TekstR.ToString))) & Trim(TekstR.ToString)
                            Runy.pytanieInfo = Strings.Left(RunyOld.pytanie, 64)
                            Runy.datanewInfo = Mid(RunyOld.datanew, 1, 10) & "  " & Mid(RunyOld.datanew, 13, 5)
                            ' The layout text is copied unchanged, while the draw and significator
                            ' codes get the fixed values "L" and "E" because the old record has no
                            ' such fields.
                            Runy.ukladInfo = RunyOld.rozkład
                            Runy.losInfo = "L"
                            Runy.sygnifikInfo = "E"
                            ' Only the first 36 characters of the old layout are used, and every
                            ' "+" becomes a space: "12+34" becomes "12 34". Mid past the end of a
                            ' shorter string returns nothing, so a short layout simply yields a
                            ' shorter result.
                            klad = Strings.Left(RunyOld.układ, 36)
                            klad1 = Nothing
                            For TekstK As Short = 1 To 36
                                If Mid(klad, TekstK, 1) = "+" Then
                                    klad1 = klad1 & " "
                                Else
                                    klad1 = klad1 & Mid(klad, TekstK, 1)
                                End If
                            Next TekstK
                            ' Padding keeps the field at exactly 36 characters; a layout that is
                            ' Nothing or empty becomes 36 spaces.
                            If Len(klad1) < 36 Then
                                klad1 = klad1 & Space(36 - Len(klad1))
                            End If

                            Runy.runkiInfo = klad1
                            FilePut(j, Runy, TekstR)
                        Next
                        FileClose(i)
                        i = 0
                        FileClose(j)
                        j = 0
                        Kill(Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename))
                        If File.Exists(Application.StartupPath & "\Archiwum\Runy.dat") Then
                            Rename(Application.StartupPath & "\Archiwum\Runy.dat", Application.StartupPath & "\Archiwum\Runy1.dat")
                            MsgBox("Istniejący plik Runy.dat zmieniono na Runy1.dat", MsgBoxStyle.Information, "Konwersja starszej wersji bazy dywinacyjnej")
                        End If
                        Rename(Application.StartupPath & "\Archiwum\roboczy.dat", Application.StartupPath & "\Archiwum\Runy.dat")
                        MsgBox("Przekonwertowano plik " & Path.GetFileNameWithoutExtension(filename) & ".txt jako Runy.dat", MsgBoxStyle.Information, "Konwersja starszej wersji bazy dywinacyjnej")
                        Me.Refresh()
                    Else
                        ' Rune base from Ezoteryk 1.0: runy.dat with a length divisible by 123 or
                        ' 124 but not by 125. A file already in the 125-byte layout is therefore
                        ' skipped even if it also fits an old size, for example 15375 = 123 × 125
                        ' or 15500 = 124 × 125.
                        If LCase(Path.GetExtension(filename)) = ".dat" And LCase(Path.GetFileNameWithoutExtension(filename)) = "runy" And (zet / 123 = Int(zet / 123) Or zet / 124 = Int(zet / 124)) And Not (zet / 125 = Int(zet / 125)) Then
                            MsgBox("Znaleziono bazę dywinacji Run programu Ezoteryk 1.0 " & Path.GetFileNameWithoutExtension(filename) & ".dat", MsgBoxStyle.Information, "Konwersja starszej wersji bazy rozkładów Run")
                            old = True
                            Me.Refresh()
                            i = FreeFile()
                            ' The old record size is taken from the file length: 2460 bytes (20 ×
                            ' 123) selects 123 and 2480 bytes (20 × 124) selects 124. A length
                            ' divisible by both, that is a multiple of 15252, is read as 123.
                            If zet / 123 = Int(zet / 123) Then
                                zet0 = 123
                            Else
                                If zet / 124 = Int(zet / 124) Then
                                    zet0 = 124
                                End If
                            End If
                            FileOpen(i, Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, zet0)
                            Me.Text = A & "      Konwersja starej wersji bazy układów Run " & Path.GetFileName(filename)
                            j = FreeFile()
                            FileOpen(j, Application.StartupPath & "\Archiwum\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 125)
                            ' zet0 is the record size chosen above, so LastRecord counts records
                            ' of that size.
                            LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename)) / zet0)

                            For TekstR As Short = 1 To LastRecord
                                FileGet(i, objRE, TekstR)
                                RunyEzo = objRE
                                If (Asc(RunyEzo.pytanieInfo) = 0 Or Trim(RunyEzo.pytanieInfo) = vbNullString) Then
                                    Runy.pytanieInfo = Space(64)
                                End If
                                If (Asc(RunyEzo.datanewInfo) = 0 Or Trim(RunyEzo.datanewInfo) = vbNullString) Then
                                    FileClose(i)
                                    FileClose(j)
                                    Me.Text = "EZOTERYK 2.0 DEMO"
                                    MenuEzo1.Enabled = True
                                    Me.Cursor = Cursors.Default()
                                    MsgBox("Błędna data dywinacji " & TekstR.ToString, MsgBoxStyle.Information, " Sprawdzanie i korekta bazy dewincyjnej")
                                    Me.Refresh()
                                    Exit Sub
                                End If
                                Runy.idInfo = Space(4 - Len(Trim(TekstR.ToString))) & Trim(TekstR.ToString)
                                Runy.pytanieInfo = Strings.Left(RunyEzo.pytanieInfo, 64)
                                Runy.datanewInfo = Mid(RunyEzo.datanewInfo, 1, 10) & "  " & Mid(RunyEzo.datanewInfo, 13, 5)
                                Runy.ukladInfo = RunyEzo.ukladInfo
                                Runy.losInfo = "L"
                                Runy.sygnifikInfo = "E"
                                ' In this layout the question, date, layout and card fields
                                ' already exist and are copied across; only the draw and
                                ' significator codes get fixed values.
                                Runy.runkiInfo = RunyEzo.runkiInfo

                                FilePut(j, Runy, TekstR)
                            Next
                            FileClose(i)
                            i = 0
                            FileClose(j)
                            j = 0
                            Kill(Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename))
                            If File.Exists(Application.StartupPath & "\Archiwum\Runy.dat") Then
                                Rename(Application.StartupPath & "\Archiwum\Runy.dat", Application.StartupPath & "\Archiwum\Runy1.dat")
                                MsgBox("Istniejący plik Runy.dat zmieniono na Runy1.dat", MsgBoxStyle.Information, "Konwersja starszej wersji bazy dywinacyjnej")
                            End If
                            Rename(Application.StartupPath & "\Archiwum\roboczy.dat", Application.StartupPath & "\Archiwum\Runy.dat")
                            MsgBox("Przekonwertowano plik " & Path.GetFileNameWithoutExtension(filename) & ".dat", MsgBoxStyle.Information, "Konwersja starszej wersji bazy dywinacyjnej")
                            Me.Refresh()
                        Else
                            ' Old tarot base: tarot.txt with 271-byte records, rewritten as
                            ' 228-byte records.
                            If LCase(Path.GetExtension(filename)) = ".txt" And LCase(Path.GetFileNameWithoutExtension(filename)) = "tarot" And zet / 271 = Int(zet / 271) Then
                                MsgBox("Znaleziono bazę dywinacji Tarota wersji 3.7 lub starszej programu Astrolog " & Path.GetFileNameWithoutExtension(filename) & ".txt", MsgBoxStyle.Information, "Konwersja starszej wersji bazy rozkładów Tarota")
                                old = True
                                Me.Refresh()
                                i = FreeFile()
                                FileOpen(i, Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 271)
                                Me.Text = A & "      Konwersja starej wersji bazy rozkładów Tarota " & Path.GetFileName(filename)
                                j = FreeFile()
                                FileOpen(j, Application.StartupPath & "\Archiwum\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 228)
                                LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename)) / 271)

                                For TekstR As Short = 1 To LastRecord
                                    FileGet(i, objTO, TekstR)
                                    TarotOld = objTO
                                    If (Asc(TarotOld.pytanie) = 0 Or Trim(TarotOld.pytanie) = vbNullString) Then
                                        Tarot.pytanieInfo = Space(64)
                                    End If
                                    If (Asc(TarotOld.datanew) = 0 Or Trim(TarotOld.datanew) = vbNullString) Then
                                        FileClose(i)
                                        FileClose(j)
                                        Me.Text = "EZOTERYK 2.0 DEMO"
                                        MenuEzo1.Enabled = True
                                        Me.Cursor = Cursors.Default()
                                        MsgBox("Błędna data dywinacji " & TekstR.ToString, MsgBoxStyle.Information, " Sprawdzanie i korekta bazy dewincyjnej")
                                        Me.Refresh()
                                        Exit Sub
                                    End If
                                    Tarot.idInfo = Space(4 - Len(Trim(TekstR.ToString))) & Trim(TekstR.ToString)
                                    Tarot.pytanieInfo = Strings.Left(TarotOld.pytanie, 64)
                                    ' Unlike the Yi Jing and rune branches, the second part of the
                                    ' date starts at character 12, so only character 11 is
                                    ' dropped.
                                    Tarot.datanewInfo = Mid(TarotOld.datanew, 1, 10) & "  " & Mid(TarotOld.datanew, 12, 5)
                                    ' The first two characters of the old rozkład field become the
                                    ' spread code and its last two the layout code.
                                    Tarot.rozkladInfo = Strings.Left(TarotOld.rozkład, 2)
                                    Tarot.ukladInfo = Strings.Right(TarotOld.rozkład, 2)
                                    Tarot.taliakartInfo = " "
                                    Tarot.losInfo = " "
                                    klad1 = Nothing
                                    ' The significator code comes from 3-character groups at
                                    ' positions 3, 6 and 9 of rozkład, each counted as present
                                    ' when its last two characters are not "00". A group at 3
                                    ' gives "S", or "P" when the group at 6 is also present (both
                                    ' groups kept, 6 characters). Otherwise a group at 9 gives
                                    ' "K", and if none is present the code is "B" with no prefix.
                                    If Mid(TarotOld.rozkład, 4, 2) <> "00" Then
                                        klad = "S"
                                        klad1 = Mid(TarotOld.rozkład, 3, 3)
                                        If Mid(TarotOld.rozkład, 7, 2) <> "00" Then
                                            klad = "P"
                                            klad1 = klad1 & Mid(TarotOld.rozkład, 6, 3)
                                        End If
                                    ElseIf Mid(TarotOld.rozkład, 10, 2) <> "00" Then
                                        klad = "K"
                                        klad1 = Mid(TarotOld.rozkład, 9, 3)
                                    Else
                                        klad = "B"
                                    End If
                                    Tarot.sygnifikInfo = klad
                                    ' The kept groups go in front of the old card text and the
                                    ' card text is cut so the total stays at 135: with "P" (6
                                    ' characters) only 129 characters of układ are used, and with
                                    ' "B" all 135.
                                    klad = klad1 & Strings.Left(TarotOld.układ, 135 - Len(klad1))
                                    klad1 = Nothing
                                    ' As in the rune branch, "+" becomes a space, and the result
                                    ' is padded below so the field is exactly 135 characters.
                                    For TekstK As Short = 1 To 135
                                        If Mid(klad, TekstK, 1) = "+" Then
                                            klad1 = klad1 & " "
                                        Else
                                            klad1 = klad1 & Mid(klad, TekstK, 1)
                                        End If
                                    Next TekstK

                                    If Len(klad1) < 135 Then
                                        klad1 = klad1 & Space(135 - Len(klad1))
                                    End If

                                    Tarot.kartkiInfo = klad1
                                    ' Every converted tarot record gets deck variant "P"; the
                                    ' 227-byte branch below sets the same value.
                                    Tarot.taliaLPZInfo = "P"

                                    FilePut(j, Tarot, TekstR)
                                Next
                                FileClose(i)
                                i = 0
                                FileClose(j)
                                j = 0
                                Kill(Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename))
                                If File.Exists(Application.StartupPath & "\Archiwum\Tarot.dat") Then
                                    Rename(Application.StartupPath & "\Archiwum\Tarot.dat", Application.StartupPath & "\Archiwum\Tarot1.dat")
                                    MsgBox("Istniejący plik Tarot.dat zmieniono na Tarot1.dat", MsgBoxStyle.Information, "Konwersja starszej wersji bazy dywinacyjnej")
                                End If
                                Rename(Application.StartupPath & "\Archiwum\roboczy.dat", Application.StartupPath & "\Archiwum\Tarot.dat")
                                MsgBox("Przekonwertowano plik " & Path.GetFileNameWithoutExtension(filename) & ".txt jako Tarot.dat" & vbCrLf & "Zakończono konwersję baz dywinacyjnych", MsgBoxStyle.Information, "Konwersja starszej wersji bazy dywinacyjnej")
                                Me.Refresh()
                            Else
                                ' Tarot base from versions 1.0–1.2: tarot.dat with a length
                                ' divisible by 227 but not by 228. A file that also fits the
                                ' current 228-byte size, such as 51756 = 227 × 228, is treated as
                                ' already converted.
                                If LCase(Path.GetExtension(filename)) = ".dat" And LCase(Path.GetFileNameWithoutExtension(filename)) = "tarot" And Int(zet / 227) = zet / 227 And Not (zet / 228 = Int(zet / 228)) Then
                                    MsgBox("Znaleziono bazę dywinacji Tarota wersji 1.0 - 1.2 " & Path.GetFileNameWithoutExtension(filename) & ".dat" & vbCrLf & "o dlugości rekordu 227 bajtów", MsgBoxStyle.Information, "Konwersja starszej wersji bazy rozkładów Tarota")
                                    old = True
                                    Me.Refresh()
                                    i = FreeFile()
                                    FileOpen(i, Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 227)
                                    Me.Text = A & "      Konwersja starej wersji bazy rozkładów Tarota " & Path.GetFileName(filename)
                                    j = FreeFile()
                                    FileOpen(j, Application.StartupPath & "\Archiwum\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 228)
                                    LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename)) / 227)

                                    For TekstR As Short = 1 To LastRecord
                                        FileGet(i, objTN, TekstR)
                                        TarotNew = objTN
                                        If (Asc(TarotNew.pytanie) = 0 Or Trim(TarotNew.pytanie) = vbNullString) Then
                                            Tarot.pytanieInfo = Space(64)
                                        End If
                                        If (Asc(TarotNew.datanew) = 0 Or Trim(TarotNew.datanew) = vbNullString) Then
                                            FileClose(i)
                                            FileClose(j)
                                            Me.Text = "EZOTERYK 2.0 DEMO"
                                            MenuEzo1.Enabled = True
                                            Me.Cursor = Cursors.Default()
                                            MsgBox("Błędna data dywinacji " & TekstR.ToString, MsgBoxStyle.Information, " Sprawdzanie i korekta bazy dewincyjnej")
                                            Me.Refresh()
                                            Exit Sub
                                        End If
                                        Tarot.idInfo = Space(4 - Len(Trim(TekstR.ToString))) & Trim(TekstR.ToString)
                                        Tarot.pytanieInfo = Strings.Left(TarotNew.pytanie, 64)
                                        Tarot.datanewInfo = Mid(TarotNew.datanew, 1, 10) & "  " & Mid(TarotNew.datanew, 12, 5)
                                        Tarot.rozkladInfo = Strings.Left(TarotNew.rozklad, 2)
                                        ' Layout and deck take the last two characters of their
                                        ' old fields, while the draw, significator and card fields
                                        ' are copied whole.
                                        Tarot.ukladInfo = Strings.Right(TarotNew.uklad, 2)
                                        Tarot.taliakartInfo = Strings.Right(TarotNew.taliakart, 2)
                                        Tarot.losInfo = TarotNew.los
                                        Tarot.sygnifikInfo = TarotNew.sygnifik
                                        Tarot.kartkiInfo = TarotNew.kartki
                                        Tarot.taliaLPZInfo = "P"

                                        FilePut(j, Tarot, TekstR)
                                    Next
                                    FileClose(i)
                                    i = 0
                                    FileClose(j)
                                    j = 0
                                    Kill(Application.StartupPath & "\Archiwum\" & IO.Path.GetFileName(filename))
                                    If File.Exists(Application.StartupPath & "\Archiwum\Tarot.dat") Then
                                        Rename(Application.StartupPath & "\Archiwum\Tarot.dat", Application.StartupPath & "\Archiwum\Tarot1.dat")
                                        MsgBox("Istniejący plik Tarot.dat zmieniono na Tarot1.dat", MsgBoxStyle.Information, "Konwersja starszej wersji bazy dywinacyjnej")
                                    End If
                                    Rename(Application.StartupPath & "\Archiwum\roboczy.dat", Application.StartupPath & "\Archiwum\Tarot.dat")
                                    MsgBox("Przekonwertowano plik " & Path.GetFileNameWithoutExtension(filename) & ".dat" & vbCrLf & "do długości rekordu 228 bajtów, uwzględniający wybór talii Tarota." & vbCrLf & "Zakończono konwersję baz dywinacyjnych", MsgBoxStyle.Information, "Konwersja starszej wersji bazy dywinacyjnej")
                                    Me.Refresh()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next filename

        ' Shown only when no file in the folder matched any of the five layouts; deleting empty
        ' files alone does not count as a conversion.
        If old = False Then
            MsgBox("Nie znaleziono żadnych plików wymagających konwersji", MsgBoxStyle.Information, "Konwersja starszych wersji baz dywinacyjnych")
        End If

        ' The title, menu and cursor are restored here only on a normal finish; the blank-date
        ' exits restore them themselves.
        Me.Text = "EZOTERYK 2.0 DEMO"

        MenuEzo1.Enabled = True
        Me.Cursor = Cursors.Default()
    End Sub

End Class
