' Converts and checks the numerology record files in the Osoby folder under the start-up
' directory, as the handler for this form's conversion menu item. A first pass walks the sorted
' file list and deletes zero-length files. It rewrites each .txt file whose size divides by 200 or
' 227 into a 238-byte work file, recomputing the derived numbers, then deletes the source and
' renames the work file to a .dat with the same base name. A second pass lists the folder again
' and collects each .dat file whose size divides by 238. For each one the user accepts, it copies
' the records through a work file, repairing fields and dropping records without a birth date. The
' routine shares form-wide state with the helpers it calls: the record variables, n1, n0, zn, l1,
' l2, wyraz, the lookup strings ng and nd, and the open base file in numerNum, which is closed
' first and reopened at the end.
Partial Public Class frmEzo
    Inherits System.Windows.Forms.Form

''' <summary>
''' Converts every old numerology file in the osoby folder to the current 238-byte record format,
''' recomputing the numbers. It then offers to check each current .dat file, and a checked file is
''' rewritten with its records repaired, without those whose birth date is bad.
''' </summary>
Private Sub mnuKonwersja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKonwersja.Click

    ' a and b are FreeFile numbers, b for the source file and a for the work file in both passes;
    ' each is set back to 0 after closing so the check pass can tell whether b is still open.
    ' liczn counts the records written so far.
    Dim a, b As Byte, liczn As Short
    ' lol walks the source record numbers and loe, m1 and m2 walk character positions; n7 marks
    ' the current record, as one to drop during conversion or as repaired during the check.
    Dim lol As Short, loe As Short, m1 As Short, m2 As Short, n7 As Boolean

    ' Counts the records reported as corrected in one checked file, records dropped for a bad
    ' birth date included.
    Dim liczKor As Short
    ' Window title prefix; each stage appends its own text to it.
    Dim ped As String

    ' Every file read or written here lives in this folder, except the check pass's work file,
    ' which sits one level up in the start-up folder.
    Dim katalog As String = System.Windows.Forms.Application.StartupPath & "\Osoby"
    wyraz = Nothing
    If Me.Opacity < 1 Then Me.Opacity = 1
    ' Both statements belong to the single-line If: an open base file is closed so its file can be
    ' deleted or renamed, and konwert = 1 asks for a file to be reopened at the end.
    If numerNum > 0 Then konwert = 1 : FileClose(numerNum)
    Me.Cursor = Cursors.WaitCursor
    ' The menu stays disabled while files are closed, deleted and renamed, so no other menu action
    ' can run against a file that is gone; it is enabled again at the end.
    MenuEzo1.Enabled = False
    ped = "EZOTERYK 2.0 DEMO      Korekta starej wersji bazy numerologicznej"
    Me.Text = ped
    ' Sorting fixes the order in which files are converted and their messages appear.
    Dim pliki As String() = System.IO.Directory.GetFiles(katalog)
    System.Array.Sort(pliki)
    For Each datfile As String In pliki
        ' The byte length in zet is the only format test: divisibility by 200, 227 or 238 decides
        ' how a file is read.
        zet = FileLen(System.Windows.Forms.Application.StartupPath & "\Osoby\" & System.IO.Path.GetFileName(datfile))
        ' An empty file is deleted whatever its extension, and the GoTo jumps to the label just
        ' before Next, moving on to the next file.
        If zet = 0 Then
            ' jezeli plik pusty
            Kill(System.Windows.Forms.Application.StartupPath & "\Osoby\" & System.IO.Path.GetFileName(datfile))
            ' wywal plik
            GoTo 52091
        End If
        ' A size divisible by 200 is read as the older layout. A size divisible by both 200 and
        ' 227, such as 45400, takes this branch because it is tested first. The / and Int
        ' comparison checks divisibility in floating point: 600 / 200 = 3 = Int(3).
        If LCase(System.IO.Path.GetExtension(datfile)) = ".txt" And zet / 200 = Int(zet / 200) Then
            ' znaleziono bazę txt z poprzedniej wersji
            If zet = 0 Then
                ' jezeli plik pusty
                Kill(System.Windows.Forms.Application.StartupPath & "\Osoby\" & System.IO.Path.GetFileName(datfile))
                ' wywal plik
                GoTo 52091
            End If
            MsgBox("Znaleziono bazę danych numerologicznych wersji 3.7 lub starszej programu Astrolog " & System.IO.Path.GetFileNameWithoutExtension(datfile) & ".txt", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Konwersja starszej wersji bazy numerologicznej")
            Me.Refresh()
            ' b is opened before a is requested, so the second FreeFile call returns a different
            ' number.
            b = FreeFile()
            FileOpen(b, System.Windows.Forms.Application.StartupPath & "\Osoby\" & System.IO.Path.GetFileName(datfile), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 200)
            Me.Text = ped & "      Korekta starej wersji bazy numerologicznej - baza numerologiczna " & System.IO.Path.GetFileName(datfile)
            a = FreeFile()
            ' The work file gets the current 238-byte record length; Random mode creates it if it
            ' does not exist.
            FileOpen(a, System.Windows.Forms.Application.StartupPath & "\Osoby\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
            ' Record count is length / 200, so 1000 bytes gives records 1 to 5.
            LastRecord = CShort(FileLen(System.Windows.Forms.Application.StartupPath & "\Osoby\" & System.IO.Path.GetFileName(datfile)) / 200)
            liczn = 0
            For lol = 1 To LastRecord
                n7 = False
                ' FileGet reads record lol, counting from 1, into objNO; the fields are then
                ' handled through NumerolOld.
                FileGet(b, objNO, lol)
                NumerolOld = objNO

                ' Two kinds of empty field are caught: a NUL first character (Asc = 0) and an
                ' all-space field, since Trim strips spaces only and VB compares a Nothing string
                ' as equal to "". Either is set to 20 spaces so later concatenation has a fixed
                ' width.
                If Asc(NumerolOld.Nazwisko1) = 0 Or Trim(NumerolOld.Nazwisko1) = Nothing Then
                    NumerolOld.Nazwisko1 = Space(20)
                End If
                If Asc(NumerolOld.Nazwisko2) = 0 Or Trim(NumerolOld.Nazwisko2) = Nothing Then
                    NumerolOld.Nazwisko2 = Space(20)
                End If
                If Asc(NumerolOld.Nazwisko3) = 0 Or Trim(NumerolOld.Nazwisko3) = Nothing Then
                    NumerolOld.Nazwisko3 = Space(20)
                End If
                If Asc(NumerolOld.Imie1) = 0 Or Trim(NumerolOld.Imie1) = Nothing Then
                    NumerolOld.Imie1 = Space(20)
                End If
                If Asc(NumerolOld.Imie2) = 0 Or Trim(NumerolOld.Imie2) = Nothing Then
                    NumerolOld.Imie2 = Space(20)
                End If
                If Asc(NumerolOld.Imie3) = 0 Or Trim(NumerolOld.Imie3) = Nothing Then
                    NumerolOld.Imie3 = Space(20)
                End If
                '  wersja starsza 3.7

                ' ciągnie wersję stamtąd
                Numerol.Nazwisko1 = NumerolOld.Nazwisko1 & "    "
                ' Four extra spaces widen a 20-character surname to 24, and first names get five
                ' to reach 25, the widths the 3.8 branch and the check pass use when blanking.
                Numerol.Nazwisko2 = NumerolOld.Nazwisko2 & "    "
                Numerol.Nazwisko3 = NumerolOld.Nazwisko3 & "    "
                Numerol.Imie1 = NumerolOld.Imie1 & "     "
                Numerol.Imie2 = NumerolOld.Imie2 & "     "
                Numerol.Imie3 = NumerolOld.Imie3 & "     "
                If Asc(NumerolOld.Podpis) = 0 Or Trim(NumerolOld.Podpis) = Nothing Then
                    ' With 20-character fields, the trimmed first name, space and surname is at
                    ' most 41 characters, so Space(41 - Len(wyraz)) never gets a negative count
                    ' and the signature is exactly 41 wide. Trim only strips the ends, so padding
                    ' inside the first name stays.
                    wyraz = Trim(NumerolOld.Imie1 & " " & NumerolOld.Nazwisko1)
                    Numerol.Podpis = wyraz & Space(41 - Len(wyraz))
                Else
                    Numerol.Podpis = NumerolOld.Podpis
                End If
                Numerol.Plec = NumerolOld.Plec
                ' The birth date is required: if any of its three parts is NUL-led or blank, the
                ' record is reported and flagged to be dropped, though the other fields are still
                ' filled below.
                If Asc(NumerolOld.Rok1) = 0 Or Trim(NumerolOld.Rok1) = Nothing Or _
                           Asc(NumerolOld.Miesiac1) = 0 Or Trim(NumerolOld.Miesiac1) = Nothing Or _
                           Asc(NumerolOld.Dzien1) = 0 Or Trim(NumerolOld.Dzien1) = Nothing Then
                    MsgBox("Błędna data urodzenia rekordu " & lol.ToString & vbCrLf & "Rekord zostanie pominiety", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Sprawdzanie i korekta bazy numerologicznej")
                    Me.Refresh()
                    n7 = True
                Else
                    ' Day and month are re-encoded as the two-character entry of ng at index d,
                    ' counting from 0; for d = 7, Mid starts at position 15. The year is written
                    ' as the integer's plain text, so " 1985" becomes "1985".
                    d = CInt(NumerolOld.Dzien1)
                    Numerol.Dzien1 = Mid(ng, 2 * d + 1, 2)
                    m = CInt(NumerolOld.Miesiac1)
                    Numerol.Miesiac1 = Mid(ng, 2 * m + 1, 2)
                    y = CInt(NumerolOld.Rok1)
                    Numerol.Rok1 = y.ToString
                End If
                ' Second date is optional: when any part is missing, all three parts become spaces
                ' of the record widths, and in this branch the record is still converted.
                If Asc(NumerolOld.Rok2) = 0 Or Trim(NumerolOld.Rok2) = Nothing Or _
                           Asc(NumerolOld.Miesiac2) = 0 Or Trim(NumerolOld.Miesiac2) = Nothing Or _
                           Asc(NumerolOld.Dzien2) = 0 Or Trim(NumerolOld.Dzien2) = Nothing Then
                    Numerol.Rok2 = Space(4)
                    Numerol.Miesiac2 = Space(2)
                    Numerol.Dzien2 = Space(2)
                Else
                    d = CInt(NumerolOld.Dzien2)
                    Numerol.Dzien2 = Mid(ng, 2 * d + 1, 2)
                    m = CInt(NumerolOld.Miesiac2)
                    Numerol.Miesiac2 = Mid(ng, 2 * m + 1, 2)
                    y = CInt(NumerolOld.Rok2)
                    Numerol.Rok2 = y.ToString
                End If

                '############   plikolek 3-ki

                If Asc(NumerolOld.Rok3) = 0 Or Trim(NumerolOld.Rok3) = Nothing Or _
                           Asc(NumerolOld.Miesiac3) = 0 Or Trim(NumerolOld.Miesiac3) = Nothing Or _
                           Asc(NumerolOld.Dzien3) = 0 Or Trim(NumerolOld.Dzien3) = Nothing Then
                    Numerol.Rok3 = Space(4)
                    Numerol.Miesiac3 = Space(2)
                    Numerol.Dzien3 = Space(2)
                Else
                    d = CInt(NumerolOld.Dzien3)
                    Numerol.Dzien3 = Mid(ng, 2 * d + 1, 2)
                    m = CInt(NumerolOld.Miesiac3)
                    Numerol.Miesiac3 = Mid(ng, 2 * m + 1, 2)
                    y = CInt(NumerolOld.Rok3)
                    Numerol.Rok3 = y.ToString
                End If

                ' Only records with a valid birth date reach the numerology calculation and get
                ' written.
                If Not n7 Then

                    Numerol.Akturo = NumerolOld.Akturo
                    Numerol.Uzywka = NumerolOld.Uzywka
                    Numerol.Pseudo = NumerolOld.Pseudo
                    ' The raw date parts are summed, for example 1985 + 7 + 14 = 2006, and
                    ' numerek33 is called with the sum left in n1; whatever n1 holds after the
                    ' call selects the two-character entry at index n1 of nd as DŻ.
                    n1 = CInt(NumerolOld.Rok1) + CInt(NumerolOld.Miesiac1) + CInt(NumerolOld.Dzien1)
                    numerek33()
                    Numerol.DŻ = Mid(nd, 2 * n1 + 1, 2)
                    ' The whole name, padding included, becomes one string; only its outer ends
                    ' are trimmed.
                    wyraz = Trim(NumerolOld.Nazwisko1 & NumerolOld.Nazwisko2 & NumerolOld.Nazwisko3 & _
                                 NumerolOld.Imie1 & NumerolOld.Imie2 & NumerolOld.Imie3)
                    ' n1 totals every character's value, l1 only vowels, and l2 the remaining
                    ' characters except space, hyphen and period. All three are shared fields, so
                    ' they must be zeroed before the loop.
                    n1 = 0 : l1 = 0 : l2 = 0
                    ' **** niemodyfikowane - księżyc
                    For loe = 1 To Len(wyraz)
                        ' ObliczNumerBis is called with the position; the loop then adds n0 as
                        ' that character's value and tests zn as the character.
                        ObliczNumerBis(loe)
                        n1 = n1 + n0
                        ' And binds tighter than Or, so Y counts as a vowel only when iDruk(1) is
                        ' "T", while A, E, I, O, U, Ą, Ę and Ó always count. Separators skip l1
                        ' and l2 but have already been added to n1.
                        If zn = "A" Or zn = "E" Or zn = "I" Or zn = "O" Or zn = "U" Or zn = "Ą" _
                         Or zn = "Ę" Or zn = "Ó" Or zn = "Y" And iDruk(1) = "T" Then
                            l1 = l1 + n0
                        ElseIf Not (zn = " " Or zn = "-" Or zn = ".") Then
                            l2 = l2 + n0
                        End If  ' samogłoski cyfra osobowości
                    Next loe
                    numerek33()
                    ' Str puts a leading space before a non-negative number, so Right(…, 2) gives
                    ' " 7" for 7 and "11" for 11; a three-digit number would keep only its last
                    ' two digits.
                    Numerol.CE = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Str(n1), 2)
                    ' cyfra ewolucji
                    n1 = l1
                    numerek33()
                    Numerol.LD = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Str(n1), 2)
                    ' licznia liczba dusza
                    n1 = l2
                    numerek33()
                    Numerol.LR = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Str(n1), 2)
                    ' liczba ukrytych życzeń
                    n1 = CShort(Numerol.DŻ) + CShort(Numerol.CE)
                    numereczek()
                    Numerol.LM = n1.ToString
                    ' The signature may be the one just rebuilt from the name fields, so OP, and
                    ' PR after it, must be computed after Podpis is assigned.
                    wyraz = Trim(Numerol.Podpis)
                    n1 = 0
                    For m1 = 1 To Len(wyraz)
                        ObliczNumerBis(m1)
                        n1 = n1 + n0
                    Next m1
                    numereczek()
                    Numerol.OP = n1.ToString
                    n1 = CShort(Numerol.DŻ) + CShort(Numerol.OP)
                    numereczek()
                    Numerol.PR = n1.ToString
                    ' 2 stopień dla podpisu
                    liczn = liczn + 1
                    FilePut(a, Numerol, liczn)
                    Me.Text = ped & " - rekord " & lol.ToString

                End If
            Next lol
            ' Both files must be closed before Kill and Rename touch them.
            FileClose(b) : b = 0
            FileClose(a) : a = 0
            Kill(System.Windows.Forms.Application.StartupPath & "\Osoby\" & System.IO.Path.GetFileName(datfile))
            ' The work file takes the source's base name with .dat; Rename raises an error if a
            ' file with that name already exists.
            Rename(System.Windows.Forms.Application.StartupPath & "\Osoby\roboczy.dat", System.Windows.Forms.Application.StartupPath & "\Osoby\" & System.IO.Path.GetFileNameWithoutExtension(datfile) & ".dat")
            MsgBox("Przekonwertowano plik " & System.IO.Path.GetFileNameWithoutExtension(datfile) & ".txt", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Konwersja starszej wersji bazy numerologicznej")
            Me.Refresh()
        ElseIf LCase(System.IO.Path.GetExtension(datfile)) = ".txt" And zet / 227 = Int(zet / 227) Then
            ' znaleziono bazę txt z poprzedniej wersji
            If zet = 0 Then
                ' jezeli plik pusty
                Kill(System.Windows.Forms.Application.StartupPath & "\Osoby\" & System.IO.Path.GetFileName(datfile))
                ' wywal plik
                GoTo 52091
            End If
            MsgBox("Znaleziono bazę danych numerologicznych wersji 3.8 programu Astrolog " & System.IO.Path.GetFileNameWithoutExtension(datfile) & ".txt", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Konwersja starszej wersji bazy numerologicznej")
            Me.Refresh()
            b = FreeFile()
            ' The 3.8 layout is read with 227-byte records; its name fields already have the
            ' current widths of 24 and 25, so they are copied without padding.
            FileOpen(b, System.Windows.Forms.Application.StartupPath & "\Osoby\" & System.IO.Path.GetFileName(datfile), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 227)
            Me.Text = ped & "      Korekta starej wersji bazy numerologicznej - baza numerologiczna " & System.IO.Path.GetFileName(datfile)
            a = FreeFile()
            FileOpen(a, System.Windows.Forms.Application.StartupPath & "\Osoby\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
            ' For example, 681 bytes gives 3 records.
            LastRecord = CShort(FileLen(System.Windows.Forms.Application.StartupPath & "\Osoby\" & System.IO.Path.GetFileName(datfile)) / 227)
            liczn = 0
            For lol = 1 To LastRecord
                n7 = False
                FileGet(b, objN38, lol)
                Numerol38 = objN38

                If Asc(Numerol38.Nazwisko1) = 0 Or Trim(Numerol38.Nazwisko1) = Nothing Then
                    Numerol38.Nazwisko1 = Space(24)
                End If
                If Asc(Numerol38.Nazwisko2) = 0 Or Trim(Numerol38.Nazwisko2) = Nothing Then
                    Numerol38.Nazwisko2 = Space(24)
                End If
                ' In this branch a blank third surname also flags the record, so a record without
                ' one is not written.
                If Asc(Numerol38.Nazwisko3) = 0 Or Trim(Numerol38.Nazwisko3) = Nothing Then
                    Numerol38.Nazwisko3 = Space(24)
                    n7 = True
                End If
                If Asc(Numerol38.Imie1) = 0 Or Trim(Numerol38.Imie1) = Nothing Then
                    Numerol38.Imie1 = Space(25)
                End If
                If Asc(Numerol38.Imie2) = 0 Or Trim(Numerol38.Imie2) = Nothing Then
                    Numerol38.Imie2 = Space(25)
                End If
                If Asc(Numerol38.Imie3) = 0 Or Trim(Numerol38.Imie3) = Nothing Then
                    Numerol38.Imie3 = Space(25)
                End If
                ' wersja 3.8

                Numerol.Nazwisko1 = Numerol38.Nazwisko1
                Numerol.Nazwisko2 = Numerol38.Nazwisko2
                Numerol.Nazwisko3 = Numerol38.Nazwisko3
                Numerol.Imie1 = Numerol38.Imie1
                Numerol.Imie2 = Numerol38.Imie2
                Numerol.Imie3 = Numerol38.Imie3
                If Asc(Numerol38.Podpis) = 0 Or Trim(Numerol38.Podpis) = Nothing Then
                    ' Here the parts can total 25 + 1 + 24 = 50 characters, so Left caps the text
                    ' at 41 before padding and the Space count stays non-negative.
                    wyraz = Microsoft.VisualBasic.Left(Trim(Numerol38.Imie1 & " " & Numerol38.Nazwisko1), 41)
                    Numerol.Podpis = wyraz & Space(41 - Len(wyraz))
                Else
                    Numerol.Podpis = Numerol38.Podpis
                End If
                Numerol.Plec = Numerol38.Plec
                If Asc(Numerol38.Rok1) = 0 Or Trim(Numerol38.Rok1) = Nothing Or _
                           Asc(Numerol38.Miesiac1) = 0 Or Trim(Numerol38.Miesiac1) = Nothing Or _
                           Asc(Numerol38.Dzien1) = 0 Or Trim(Numerol38.Dzien1) = Nothing Then
                    MsgBox("Błędna data urodzenia rekordu " & lol.ToString & vbCrLf & "Rekord zostanie pominiety", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Sprawdzanie i korekta bazy numerologicznej")
                    n7 = True
                Else
                    d = CInt(Numerol38.Dzien1)
                    Numerol.Dzien1 = Mid(ng, 2 * d + 1, 2)
                    m = CInt(Numerol38.Miesiac1)
                    Numerol.Miesiac1 = Mid(ng, 2 * m + 1, 2)
                    y = CInt(Numerol38.Rok1)
                    Numerol.Rok1 = y.ToString
                End If
                If Asc(Numerol38.Rok2) = 0 Or Trim(Numerol38.Rok2) = Nothing Or _
                           Asc(Numerol38.Miesiac2) = 0 Or Trim(Numerol38.Miesiac2) = Nothing Or _
                           Asc(Numerol38.Dzien2) = 0 Or Trim(Numerol38.Dzien2) = Nothing Then
                    Numerol.Rok2 = Space(4)
                    Numerol.Miesiac2 = Space(2)
                    Numerol.Dzien2 = Space(2)
                    ' Unlike the older branch, a missing second or third date also flags the
                    ' record here, so it is dropped without a message.
                    n7 = True
                Else
                    d = CInt(Numerol38.Dzien2)
                    Numerol.Dzien2 = Mid(ng, 2 * d + 1, 2)
                    m = CInt(Numerol38.Miesiac2)
                    Numerol.Miesiac2 = Mid(ng, 2 * m + 1, 2)
                    y = CInt(Numerol38.Rok2)
                    Numerol.Rok2 = y.ToString
                End If

                '############   plikolek 3-ki

                If Asc(Numerol38.Rok3) = 0 Or Trim(Numerol38.Rok3) = Nothing Or _
                           Asc(Numerol38.Miesiac3) = 0 Or Trim(Numerol38.Miesiac3) = Nothing Or _
                           Asc(Numerol38.Dzien3) = 0 Or Trim(Numerol38.Dzien3) = Nothing Then
                    Numerol.Rok3 = Space(4)
                    Numerol.Miesiac3 = Space(2)
                    Numerol.Dzien3 = Space(2)
                    n7 = True
                Else
                    d = CInt(Numerol38.Dzien3)
                    Numerol.Dzien3 = Mid(ng, 2 * d + 1, 2)
                    m = CInt(Numerol38.Miesiac3)
                    Numerol.Miesiac3 = Mid(ng, 2 * m + 1, 2)
                    y = CInt(Numerol38.Rok3)
                    Numerol.Rok3 = y.ToString
                End If

                If Not n7 Then

                    Numerol.Akturo = Numerol38.Akturo
                    Numerol.Uzywka = Numerol38.Uzywka
                    Numerol.Pseudo = Numerol38.Pseudo
                    ' Same calculation as the older branch, from the 3.8 fields. The order DŻ, CE,
                    ' LD, LR, LM, OP, PR matters because LM and PR reuse DŻ, CE and OP.
                    n1 = CInt(Numerol38.Rok1) + CInt(Numerol38.Miesiac1) + CInt(Numerol38.Dzien1)
                    numerek33()
                    Numerol.DŻ = Mid(nd, 2 * n1 + 1, 2)
                    wyraz = Trim(Numerol38.Nazwisko1 & Numerol38.Nazwisko2 & Numerol38.Nazwisko3 & _
                                 Numerol38.Imie1 & Numerol38.Imie2 & Numerol38.Imie3)
                    n1 = 0 : l1 = 0 : l2 = 0
                    ' **** niemodyfikowane - księżyc
                    For loe = 1 To Len(wyraz)
                        ObliczNumerBis(loe)
                        n1 = n1 + n0
                        If zn = "A" Or zn = "E" Or zn = "I" Or zn = "O" Or zn = "U" Or zn = "Ą" _
                         Or zn = "Ę" Or zn = "Ó" Or zn = "Y" And iDruk(1) = "T" Then
                            l1 = l1 + n0
                        ElseIf Not (zn = " " Or zn = "-" Or zn = ".") Then
                            l2 = l2 + n0
                        End If  ' samogłoski cyfra osobowości
                    Next loe
                    numerek33()
                    Numerol.CE = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Str(n1), 2)
                    ' cyfra ewolucji
                    n1 = l1
                    numerek33()
                    Numerol.LD = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Str(n1), 2)
                    ' licznia liczba dusza
                    n1 = l2
                    numerek33()
                    Numerol.LR = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Str(n1), 2)
                    ' liczba ukrytych życzeń
                    n1 = CShort(Numerol.DŻ) + CShort(Numerol.CE)
                    numereczek()
                    Numerol.LM = n1.ToString
                    wyraz = Trim(Numerol.Podpis)
                    n1 = 0
                    For m2 = 1 To Len(wyraz)
                        ObliczNumerBis(m2)
                        n1 = n1 + n0
                    Next m2
                    numereczek()
                    Numerol.OP = n1.ToString
                    n1 = CShort(Numerol.DŻ) + CShort(Numerol.OP)
                    numereczek()
                    Numerol.PR = n1.ToString
                    ' 2 stopień dla podpisu
                    liczn = liczn + 1
                    FilePut(a, Numerol, liczn)
                    Me.Text = ped & " - rekord " & lol.ToString

                End If
            Next lol
            FileClose(b) : b = 0
            FileClose(a) : a = 0
            ' Once the .txt is deleted, its content lives only in the renamed .dat, which the
            ' second listing then picks up.
            Kill(System.Windows.Forms.Application.StartupPath & "\Osoby\" & System.IO.Path.GetFileName(datfile))
            Rename(System.Windows.Forms.Application.StartupPath & "\Osoby\roboczy.dat", System.Windows.Forms.Application.StartupPath & "\Osoby\" & System.IO.Path.GetFileNameWithoutExtension(datfile) & ".dat")
            MsgBox("Przekonwertowano plik " & System.IO.Path.GetFileNameWithoutExtension(datfile) & ".txt", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Konwersja starszej wersji bazy numerologicznej")
            Me.Refresh()
        End If
52091:
    Next
    ' spistemat is filled from index 1 and spistem ends as the count; index 0 is not assigned in
    ' this routine.
    spistem = 0
    ' The folder is listed again after the conversions, so newly written .dat files are included;
    ' this listing is not sorted.
    For Each datfile As String In System.IO.Directory.GetFiles _
    (katalog)
        ' This extension test is case-sensitive, unlike the LCase tests for .txt, so only a
        ' lower-case ".dat" qualifies.
        If System.IO.Path.GetExtension(datfile) = ".dat" Then
            zet = FileLen(System.Windows.Forms.Application.StartupPath & "\Osoby\" & System.IO.Path.GetFileName(datfile))
            ' For example, 2380 bytes is 10 whole records and qualifies; 2400 bytes does not.
            If zet / 238 = Int(zet / 238) Then
                spistem = spistem + 1
                spistemat(spistem) = System.IO.Path.GetFileNameWithoutExtension(datfile)
            End If
        End If
    Next
    Me.Cursor = Cursors.Default
    Me.Text = ped & "      Sprawdzenie i korekta bazy numerologicznej"
    For ll As Byte = 1 To spistem
        ' Only a file with at least one byte is offered; 0 / 238 = 0 skips it without a question.
        If FileLen((System.Windows.Forms.Application.StartupPath & "\Osoby\" & spistemat(ll) & ".dat")) / 238 > 0 Then
            Dim odpowiedz As MsgBoxResult = MsgBox("Czy chcesz sprawdzić bazę  numerologiczną " & spistemat(ll) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "  Sprawdzenie bazy numerologicznej " & spistemat(ll))
            Me.Refresh()
            Select Case odpowiedz
                Case MsgBoxResult.Yes
                    Me.Cursor = Cursors.WaitCursor
                    bazadat = System.Windows.Forms.Application.StartupPath & "\Osoby\" & spistemat(ll) & ".dat"
                    LastRecord = CShort(FileLen(bazadat) / 238)
                    ' Every close above sets b back to 0, so a nonzero b means a file is still
                    ' open under that number, and it is closed before reuse.
                    If b > 0 Then FileClose(b)
                    b = FreeFile()
                    FileOpen(b, System.Windows.Forms.Application.StartupPath & "\Osoby\" & spistemat(ll) & ".dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
                    Me.Text = ped & "      Sprawdzenie i korekta bazy numerologicznej - baza numerologiczna " & spistemat(ll)
                    Me.Refresh()
                    a = FreeFile()
                    ' The final rename moves this work file into Osoby under the checked file's
                    ' name.
                    FileOpen(a, System.Windows.Forms.Application.StartupPath & "\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
                    ' Both counters restart for each checked file.
                    liczKor = 0 : liczn = 0
                    For lol = 1 To LastRecord
                        n7 = False
                        ' Records are read with the current structure through objN into Numerol,
                        ' which the repairs below change before it is written.
                        FileGet(b, objN, lol)
                        Numerol = objN
                        ' In the check pass a record with a field repaired here, including a
                        ' rebuilt signature, is written repaired and counted as corrected. Names
                        ' that are merely blank are kept; only a NUL first character flags them.
                        If Asc(Numerol.Nazwisko1) = 0 Then
                            Numerol.Nazwisko1 = Space(24)
                            n7 = True
                        End If
                        If Asc(Numerol.Nazwisko2) = 0 Then
                            Numerol.Nazwisko2 = Space(24)
                            n7 = True
                        End If
                        If Asc(Numerol.Nazwisko3) = 0 Then
                            Numerol.Nazwisko3 = Space(24)
                            n7 = True
                        End If
                        If Asc(Numerol.Imie1) = 0 Then
                            Numerol.Imie1 = Space(25)
                            n7 = True
                        End If
                        If Asc(Numerol.Imie2) = 0 Then
                            Numerol.Imie2 = Space(25)
                            n7 = True
                        End If
                        If Asc(Numerol.Imie3) = 0 Then
                            Numerol.Imie3 = Space(25)
                            n7 = True
                        End If
                        ' Rebuilds a missing signature the same way as the 3.8 branch, capped at
                        ' 41 characters and padded to that width.
                        If Asc(Numerol.Podpis) = 0 Or Trim(Numerol.Podpis) = Nothing Then
                            wyraz = Microsoft.VisualBasic.Left(Trim(Numerol.Imie1 & " " & Numerol.Nazwisko1), 41)
                            Numerol.Podpis = wyraz & Space(41 - Len(wyraz))
                            n7 = True
                        End If
                        If Asc(Numerol.Rok1) = 0 Or Trim(Numerol.Rok1) = Nothing Or _
                           Asc(Numerol.Miesiac1) = 0 Or Trim(Numerol.Miesiac1) = Nothing Or _
                           Asc(Numerol.Dzien1) = 0 Or Trim(Numerol.Dzien1) = Nothing Then
                            MsgBox("Błędna data urodzenia rekordu " & lol.ToString, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Sprawdzanie i korekta bazy numerologicznej")
                            n7 = True
                            liczKor = liczKor + 1
                        Else
                            ' Stored day and month are parsed back with CInt and re-encoded
                            ' through ng as in conversion, so they must hold digits; the year is
                            ' rewritten without padding.
                            d = CInt(Numerol.Dzien1)
                            Numerol.Dzien1 = Mid(ng, 2 * d + 1, 2)
                            m = CInt(Numerol.Miesiac1)
                            Numerol.Miesiac1 = Mid(ng, 2 * m + 1, 2)
                            y = CInt(Numerol.Rok1)
                            Numerol.Rok1 = y.ToString
                            ' A missing second or third date is only blanked: it neither drops the
                            ' record nor counts as a correction.
                            If Asc(Numerol.Rok2) = 0 Or Trim(Numerol.Rok2) = Nothing Or _
                            Asc(Numerol.Miesiac2) = 0 Or Trim(Numerol.Miesiac2) = Nothing Or _
                            Asc(Numerol.Dzien2) = 0 Or Trim(Numerol.Dzien2) = Nothing Then
                                Numerol.Rok2 = Space(4)
                                Numerol.Miesiac2 = Space(2)
                                Numerol.Dzien2 = Space(2)
                            Else
                                d = CInt(Numerol.Dzien2)
                                Numerol.Dzien2 = Mid(ng, 2 * d + 1, 2)
                                m = CInt(Numerol.Miesiac2)
                                Numerol.Miesiac2 = Mid(ng, 2 * m + 1, 2)
                                y = CInt(Numerol.Rok2)
                                Numerol.Rok2 = y.ToString
                            End If
                            If Asc(Numerol.Rok3) = 0 Or Trim(Numerol.Rok3) = Nothing Or _
                            Asc(Numerol.Miesiac3) = 0 Or Trim(Numerol.Miesiac3) = Nothing Or _
                            Asc(Numerol.Dzien3) = 0 Or Trim(Numerol.Dzien3) = Nothing Then
                                Numerol.Rok3 = Space(4)
                                Numerol.Miesiac3 = Space(2)
                                Numerol.Dzien3 = Space(2)
                            Else
                                d = CInt(Numerol.Dzien3)
                                Numerol.Dzien3 = Mid(ng, 2 * d + 1, 2)
                                m = CInt(Numerol.Miesiac3)
                                Numerol.Miesiac3 = Mid(ng, 2 * m + 1, 2)
                                y = CInt(Numerol.Rok3)
                                Numerol.Rok3 = y.ToString
                            End If
                            ' Only records with a valid birth date reach this test. A record with
                            ' a bad birth date is not written, but it is counted in liczKor where
                            ' its message is shown.
                            If n7 Then
                                liczKor = liczKor + 1
                            End If
                            ' Only the fields repaired above change; the derived numbers already
                            ' in the record are written back as read.
                            liczn = liczn + 1
                            FilePut(a, Numerol, liczn)
                        End If
                    Next lol
                    FileClose(b) : b = 0
                    FileClose(a) : a = 0
                    ' The original is deleted only after both files are closed. The checked base
                    ' keeps its name but holds only the written records, renumbered from 1.
                    Kill(System.Windows.Forms.Application.StartupPath & "\Osoby\" & spistemat(ll) & ".dat")
                    Rename(System.Windows.Forms.Application.StartupPath & "\roboczy.dat", System.Windows.Forms.Application.StartupPath & "\Osoby\" & spistemat(ll) & ".dat")
                    ' liczKor picks the message: any repaired or dropped record gives the count,
                    ' otherwise the file is reported as consistent.
                    If liczKor > 0 Then
                        MsgBox("Baza numerologiczna " & spistemat(ll) & " została sprawdzona i skorygowana" & vbCrLf & "Liczba skorygowanych rekordów: " & liczKor.ToString, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Sprawdzenie i korekta bazy numerologicznej " & spistemat(ll))
                    Else
                        MsgBox("Baza numerologiczna " & spistemat(ll) & " została sprawdzona, nie znaleziono niezgodności.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Sprawdzenie bazy numerologicznej " & spistemat(ll))
                    End If
                    Me.Refresh()
                    Me.Cursor = Cursors.Default
            End Select
        End If
    Next ll

    MsgBox("Zakończono sprawdzanie i konwersję bazy numerologicznej", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Sprawdzanie i korekta bazy numerologicznej")
    Me.Refresh()
    ' When a base file was open at the start, the file named by spistemat(0) is reopened under a
    ' fresh FreeFile number with 238-byte records, and bazadat is set to match it.
    If konwert = 1 Then
        numerNum = FreeFile() : bazadat = System.Windows.Forms.Application.StartupPath & "\Osoby\" & spistemat(0) & ".dat"
        FileOpen(numerNum, System.Windows.Forms.Application.StartupPath & "\Osoby\" & spistemat(0) & ".dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
    End If
    MenuEzo1.Enabled = True
    ' Restores the plain title, and wyraz is cleared because other code shares it.
    Me.Text = "EZOTERYK 2.0 DEMO"
    wyraz = Nothing
End Sub

End Class
