' Handles the confirm button of the name list form, which adds, deletes or corrects one name
' record in a fixed-length random-access file. The background colour of cboImiona chooses the
' action. optAnalizaM versus optAnalizaK picks the set the messages call male or female, and
' optUrodzenie picks the 14-byte Imiona records instead of the 16-byte Bierzmo records. Additions
' and deletions copy every record into a temporary file and then swap it in, keeping the previous
' file as .old. Corrections copy the file to .old and overwrite one record in place. After a
' change the file is reopened under its usual handle number and the combo list is reloaded, and
' the handler ends by restoring the form caption and calling colorek.
Imports System.IO

Partial Public Class frmSpisImion
    Inherits System.Windows.Forms.Form

#Region " " ' wciśnięcie przycisku: ZATWIERDZENIE -----------------------------------------------------
    ''' <summary>
    ''' The combo's background colour is the only mode switch: light green adds, white deletes,
    ''' light yellow corrects, and any other colour skips straight to restoring the caption.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' p and t are file numbers for the temporary Imiona and Bierzmo files. Only the one
        ' matching optUrodzenie is opened and later closed in each run.
        Dim p As Byte
        Dim t As Byte
        Dim iminfo As New ImionaInfo
        Dim bierzmo As New BierzmoInfo
        ' Adding: the typed name is normalised, rejected if already stored, and otherwise merged
        ' into a rebuilt file.
        If cboImiona.BackColor = Color.FromArgb(192, 255, 192) Then ' jest dodawanie nowego imienia do bazy
            wyraz2 = LCase(Trim(cboImiona.Text))
            ' Normalising turns " aNNA " into "anna" and then into "Anna", so stored names are
            ' expected in this capitalisation.
            wyraz2 = UCase(Strings.Left(wyraz2, 1)) + Mid(wyraz2, 2, Len(wyraz2) - 1)
            'sprawdza czy takie imię już jest w bazie!
            Dim ZnalezionyRek As Short = 0
            ' The duplicate scan runs over records 1..LastRecord as already set for the list on
            ' screen, reading from whichever of the four open files the options select.
            For i As Short = 1 To LastRecord
                If optAnalizaK.Checked Then
                    If optUrodzenie.Checked Then
                        FileGet(Imiona_kNum, objYK, i)
                        Imiona_k = objYK
                        wyraz1 = Trim(Imiona_k.imie)
                    Else
                        FileGet(Bierzmo_kNum, objBK, i)
                        Bierzmo_k = objBK
                        wyraz1 = Trim(Bierzmo_k.imie)
                    End If
                    ' The comparison is exact and case-sensitive against the trimmed stored name,
                    ' so it only catches names stored with the same normalised capitalisation.
                    If wyraz1 = wyraz2 Then
                        ZnalezionyRek = i
                        Exit For
                    End If
                ElseIf optAnalizaM.Checked Then
                    If optUrodzenie.Checked Then
                        FileGet(Imiona_mNum, objYM, i)
                        Imiona_m = objYM
                        wyraz1 = Trim(Imiona_m.imie)
                    Else
                        FileGet(Bierzmo_mNUm, objBM, i)
                        Bierzmo_m = objBM
                        wyraz1 = Trim(Bierzmo_m.imie)
                    End If
                    If wyraz1 = wyraz2 Then
                        ZnalezionyRek = i
                        Exit For
                    End If
                End If
            Next
            'jeżeli imie jeszcze nie ma w bazie to dopiszemy je
            If ZnalezionyRek > 0 Then
                wyraz = "Imię " + wyraz2 + " jest już w bazie imion "
                If optAnalizaM.Checked Then
                    wyraz += "męskich"
                Else
                    wyraz += "żeńskich"
                End If
                MsgBox(wyraz, MsgBoxStyle.Exclamation, "DODAWANIE IMIENIA")
            Else
                'tworzymy plik dla operacji
                If optUrodzenie.Checked Then
                    p = FreeFile()
                    ' The last argument is the record length. It must match the 14 bytes used for
                    ' the live Imiona files, because the swap below renames this file over them.
                    FileOpen(p, Application.StartupPath + "\Numerologia\Imiona_tmp.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 14)
                Else
                    t = FreeFile()
                    FileOpen(t, Application.StartupPath + "\Numerologia\Bierzmo_tmp.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 16)
                End If
                ' k is the read position in the live file, k1 the write position in the temporary
                ' file, and k2 becomes 1 once the new name has been written.
                k = 1
                k1 = 1
                k2 = 0
                ' The copy loop bound is reset from the male or female count, so it matches the
                ' file that is about to be copied.
                If optAnalizaM.Checked Then LastRecord = LastIm Else LastRecord = LastIk
                Do While k <= LastRecord
                    If optAnalizaM.Checked Then
                        If optUrodzenie.Checked Then
                            FileGet(Imiona_mNum, objYM, k)
                            Imiona_m = objYM
                            wyraz1 = Imiona_m.imie
                            wyraz = Imiona_m.liczba
                        Else
                            FileGet(Bierzmo_mNUm, objBM, k)
                            Bierzmo_m = objBM
                            wyraz1 = Bierzmo_m.imie
                            wyraz = Bierzmo_m.liczba
                            wyraz3 = Bierzmo_m.ranga
                        End If
                    Else
                        If optUrodzenie.Checked Then
                            FileGet(Imiona_kNum, objYK, k)
                            Imiona_k = objYK
                            wyraz1 = Imiona_k.imie
                            wyraz = Imiona_k.liczba
                        Else
                            FileGet(Bierzmo_kNum, objBK, k)
                            Bierzmo_k = objBK
                            wyraz1 = Bierzmo_k.imie
                            wyraz = Bierzmo_k.liczba
                            wyraz3 = Bierzmo_k.ranga
                        End If
                    End If
                    ' porównaj is consulted only until the new name has been placed, and its
                    ' verdict is read back through ik2.
                    If k2 = 0 Then porównaj()
                    ' When ik2 or k2 is 1, the record just read is copied unchanged to position k1
                    ' of the temporary file.
                    If ik2 = 1 Or k2 = 1 Then
                        If optUrodzenie.Checked Then
                            iminfo.imie = wyraz1
                            iminfo.liczba = wyraz
                            FilePut(p, iminfo, k1)
                        Else
                            bierzmo.imie = wyraz1
                            bierzmo.liczba = wyraz
                            bierzmo.ranga = wyraz3
                            FilePut(t, bierzmo, k1)
                        End If
                    Else
                        ' Otherwise the new name takes slot k1 in place of the record just read.
                        If optUrodzenie.Checked Then
                            iminfo.imie = wyraz2
                            iminfo.liczba = " " + Trim(txtWibracja.Text)
                            FilePut(p, iminfo, k1)
                        Else
                            bierzmo.imie = wyraz2
                            If chkŚwięci.Checked Then
                                sb = "s"
                            Else
                                sb = " "
                            End If
                            If chkBłogosławieni.Checked Then
                                sb += "b"
                            Else
                                sb += " "
                            End If
                            ' The vibration value is stored with one leading space, the same form
                            ' the correction branch writes.
                            bierzmo.liczba = " " + Trim(txtWibracja.Text)
                            bierzmo.ranga = sb
                            FilePut(t, bierzmo, k1)
                        End If
                        k2 = 1
                        ' k is stepped back so the displaced record is read again and copied on
                        ' the next pass. Example: stored A, C with the insert before C at k=2
                        ' gives B at slot 2, k0=1, and C copied to slot 3.
                        k = k - 1
                        ' k0 is later used as the new name's zero-based combo index, and k0+1 as
                        ' its record number.
                        k0 = k
                    End If
                    k1 = k1 + 1
                    k = k + 1
                Loop
                ' A name that sorts after every stored one, or the first name of an empty file, is
                ' still unplaced here and goes after the last copied record.
                If k2 = 0 Then
                    If optUrodzenie.Checked Then
                        iminfo.imie = wyraz2
                        iminfo.liczba = " " + Trim(txtWibracja.Text)
                        FilePut(p, iminfo, k1)
                    Else
                        bierzmo.imie = wyraz2
                        If chkŚwięci.Checked Then sb = "s" Else sb = " "
                        If chkBłogosławieni.Checked Then sb += "b" Else sb += " "
                        bierzmo.liczba = " " + Trim(txtWibracja.Text)
                        bierzmo.ranga = sb
                        FilePut(t, bierzmo, k1)
                    End If
                    ' After the loop k is LastRecord+1, so k0 = LastRecord. For three stored
                    ' names, the new fourth record gets combo index 3.
                    k0 = k - 1
                End If
                'koniec petli
                'wymiana plików w operacjach
                If optAnalizaM.Checked Then
                    If optUrodzenie.Checked Then
                        ' The swap order matters: the old backup is deleted first so the rename
                        ' can succeed, and each file is closed before it is renamed. The live file
                        ' becomes .old and the temporary file takes its name.
                        If File.Exists(Application.StartupPath + "\Numerologia\Imiona_m.old") Then Kill(Application.StartupPath + "\Numerologia\Imiona_m.old")
                        FileClose(Imiona_mNum)
                        Rename(Application.StartupPath + "\Numerologia\Imiona_m.dat", Application.StartupPath + "\Numerologia\Imiona_m.old")
                        FileClose(p)
                        Rename(Application.StartupPath + "\Numerologia\Imiona_tmp.dat", Application.StartupPath + "\Numerologia\Imiona_m.dat")
                        ' The record count comes from the file size. For example, 392 bytes / 14
                        ' gives 28 records.
                        LastIm = Math.Round(FileLen(Application.StartupPath + "\Numerologia\Imiona_m.dat") / 14)
                        LastRecord = LastIm
                        ' Reopening under the same handle number keeps the other code that reads
                        ' through Imiona_mNum working.
                        FileOpen(Imiona_mNum, Application.StartupPath + "\Numerologia\Imiona_m.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 14)
                    Else
                        If File.Exists(Application.StartupPath + "\Numerologia\Bierzmo_m.old") Then Kill(Application.StartupPath + "\Numerologia\Bierzmo_m.old")
                        FileClose(Bierzmo_mNUm)
                        Rename(Application.StartupPath + "\Numerologia\Bierzmo_m.dat", Application.StartupPath + "\Numerologia\Bierzmo_m.old")
                        FileClose(t)
                        Rename(Application.StartupPath + "\Numerologia\Bierzmo_tmp.dat", Application.StartupPath + "\Numerologia\Bierzmo_m.dat")
                        ' The male Bierzmo count is also kept in LastIm, divided by its 16-byte
                        ' record length.
                        LastIm = Math.Round(FileLen(Application.StartupPath + "\Numerologia\Bierzmo_m.dat") / 16)
                        LastRecord = LastIm
                        FileOpen(Bierzmo_mNUm, Application.StartupPath + "\Numerologia\Bierzmo_m.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 16)
                    End If
                Else
                    If optUrodzenie.Checked Then
                        If File.Exists(Application.StartupPath + "\Numerologia\Imiona_k.old") Then Kill(Application.StartupPath + "\Numerologia\Imiona_k.old")
                        FileClose(Imiona_kNum)
                        Rename(Application.StartupPath + "\Numerologia\Imiona_k.dat", Application.StartupPath + "\Numerologia\Imiona_k.old")
                        FileClose(p)
                        Rename(Application.StartupPath + "\Numerologia\Imiona_tmp.dat", Application.StartupPath + "\Numerologia\Imiona_k.dat")
                        ' The female counts live in LastIk. Here they are refreshed from the new
                        ' file size and copied into LastRecord.
                        LastIk = Math.Round(FileLen(Application.StartupPath + "\Numerologia\Imiona_k.dat") / 14)
                        LastRecord = LastIk
                        FileOpen(Imiona_kNum, Application.StartupPath + "\Numerologia\Imiona_k.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 14)
                    Else
                        If File.Exists(Application.StartupPath + "\Numerologia\Bierzmo_k.old") Then Kill(Application.StartupPath + "\Numerologia\Bierzmo_k.old")
                        FileClose(Bierzmo_kNum)
                        Rename(Application.StartupPath + "\Numerologia\Bierzmo_k.dat", Application.StartupPath + "\Numerologia\Bierzmo_k.old")
                        FileClose(t)
                        Rename(Application.StartupPath + "\Numerologia\Bierzmo_tmp.dat", Application.StartupPath + "\Numerologia\Bierzmo_k.dat")
                        LastIk = Math.Round(FileLen(Application.StartupPath + "\Numerologia\Bierzmo_k.dat") / 16)
                        LastRecord = LastIk
                        FileOpen(Bierzmo_kNum, Application.StartupPath + "\Numerologia\Bierzmo_k.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 16)
                    End If
                End If
                wyraz = "Imię " + wyraz2 + " zostało dopisane do bazy imion "
                If optAnalizaM.Checked Then
                    wyraz += "męskich"
                Else
                    wyraz += "żeńskich"
                End If
                MsgBox(wyraz, MsgBoxStyle.Information, "DODANIE IMIENIA")
                ' The list is reloaded from the new file before k0 is used as an index into
                ' cboImiona.Items.
                If optAnalizaM.Checked Then WczytajMęskie() Else WczytajŻeńskie()
                cboImiona.Text = cboImiona.Items.Item(k0).ToString
                ' The record box shows the one-based position, k0+1.
                txtRecord.Text = Trim((k0 + 1).ToString)
            End If
            'koniec dopisania imienia !!
        ElseIf cboImiona.BackColor = Color.White Then ' jest usuwanie imienia z bazy
            wyraz = cboImiona.Text
            ' With an empty combo text nothing is changed, and control falls through to the
            ' caption reset at the end.
            If wyraz <> "" Then
                If optAnalizaM.Checked Then
                    ' An empty list ends the handler early. It still resets the caption and calls
                    ' colorek, because Exit Sub skips the shared ending.
                    If LastRecord = 0 Then
                        Beep()
                        MsgBox("Baza imion męskich jest pusta!", MsgBoxStyle.Information, "USUWANIE IMIENIA")
                        frmEzo.Text = "P R Z E G L Ą D A N I E   I M I O N"
                        colorek()
                        Exit Sub
                    End If
                Else
                    If LastRecord = 0 Then
                        Beep()
                        MsgBox("Baza imion żeńskich jest pusta!", MsgBoxStyle.Information, "USUWANIE IMIENIA")
                        frmEzo.Text = "P R Z E G L Ą D A N I E   I M I O N"
                        colorek()
                        Exit Sub
                    End If
                End If
                'tworzymy plik dla operacji
                If optUrodzenie.Checked Then
                    p = FreeFile()
                    FileOpen(p, Application.StartupPath + "\Numerologia\Imiona_tmp.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 14)
                Else
                    t = FreeFile()
                    FileOpen(t, Application.StartupPath + "\Numerologia\Bierzmo_tmp.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 16)
                End If
                ' k walks the live file, while k1 only advances when a record is written, so the
                ' temporary file closes up the gap.
                k = 1
                k1 = 1
                Do While k <= LastRecord
                    If optAnalizaM.Checked Then
                        If optUrodzenie.Checked Then
                            FileGet(Imiona_mNum, objYM, k)
                            Imiona_m = objYM
                            wyraz1 = Imiona_m.imie
                            ' In this branch wyraz2 holds the stored number field, not a name,
                            ' because wyraz keeps the name being deleted.
                            wyraz2 = Imiona_m.liczba
                        Else
                            FileGet(Bierzmo_mNUm, objBM, k)
                            Bierzmo_m = objBM
                            wyraz1 = Bierzmo_m.imie
                            wyraz2 = Bierzmo_m.liczba
                            wyraz3 = Bierzmo_m.ranga
                        End If
                    Else
                        If optUrodzenie.Checked Then
                            FileGet(Imiona_kNum, objYK, k)
                            Imiona_k = objYK
                            wyraz1 = Imiona_k.imie
                            wyraz2 = Imiona_k.liczba
                        Else
                            FileGet(Bierzmo_kNum, objBK, k)
                            Bierzmo_k = objBK
                            wyraz1 = Bierzmo_k.imie
                            wyraz2 = Bierzmo_k.liczba
                            wyraz3 = Bierzmo_k.ranga
                        End If
                    End If
                    'jeżeli trafimy na imie ktore usuwamy to go nie kopiujemy
                    If wyraz <> Trim(wyraz1) Then
                        If optUrodzenie.Checked Then
                            iminfo.imie = wyraz1
                            iminfo.liczba = wyraz2
                            FilePut(p, iminfo, k1)
                        Else
                            bierzmo.imie = wyraz1
                            bierzmo.liczba = wyraz2
                            bierzmo.ranga = wyraz3
                            FilePut(t, bierzmo, k1)
                        End If
                        k1 = k1 + 1
                    End If
                    k = k + 1
                Loop
                'koniec petli sprawdzania i przepisywania imion
                'wymiana plików w operacjach
                If optAnalizaM.Checked Then
                    If optUrodzenie.Checked Then
                        If File.Exists(Application.StartupPath + "\Numerologia\Imiona_m.old") Then Kill(Application.StartupPath + "\Numerologia\Imiona_m.old")
                        FileClose(Imiona_mNum) ' zamknięcie pliku 
                        Rename(Application.StartupPath + "\Numerologia\Imiona_m.dat", Application.StartupPath + "\Numerologia\Imiona_m.old")
                        FileClose(p)
                        Rename(Application.StartupPath + "\Numerologia\Imiona_tmp.dat", Application.StartupPath + "\Numerologia\Imiona_m.dat")
                        ' The count is recomputed from the file size, so after one removal it is
                        ' one less than before, or unchanged if nothing matched.
                        LastIm = Math.Round(FileLen(Application.StartupPath + "\Numerologia\Imiona_m.dat") / 14)
                        FileOpen(Imiona_mNum, Application.StartupPath + "\Numerologia\Imiona_m.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 14)
                    Else
                        If File.Exists(Application.StartupPath + "\Numerologia\Bierzmo_m.old") Then Kill(Application.StartupPath + "\Numerologia\Bierzmo_m.old")
                        FileClose(Bierzmo_mNUm) ' zamknięcie pliku 
                        Rename(Application.StartupPath + "\Numerologia\Bierzmo_m.dat", Application.StartupPath + "\Numerologia\Bierzmo_m.old")
                        FileClose(t)
                        Rename(Application.StartupPath + "\Numerologia\Bierzmo_tmp.dat", Application.StartupPath + "\Numerologia\Bierzmo_m.dat")
                        LastIm = Math.Round(FileLen(Application.StartupPath + "\Numerologia\Bierzmo_m.dat") / 16)
                        FileOpen(Bierzmo_mNUm, Application.StartupPath + "\Numerologia\Bierzmo_m.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 16)
                    End If
                Else
                    If optUrodzenie.Checked Then
                        If File.Exists(Application.StartupPath + "\Numerologia\Imiona_k.old") Then Kill(Application.StartupPath + "\Numerologia\Imiona_k.old")
                        FileClose(Imiona_kNum) ' zamknięcie pliku 
                        Rename(Application.StartupPath + "\Numerologia\Imiona_k.dat", Application.StartupPath + "\Numerologia\Imiona_k.old")
                        FileClose(p)
                        Rename(Application.StartupPath + "\Numerologia\Imiona_tmp.dat", Application.StartupPath + "\Numerologia\Imiona_k.dat")
                        LastIk = Math.Round(FileLen(Application.StartupPath + "\Numerologia\Imiona_k.dat") / 14)
                        FileOpen(Imiona_kNum, Application.StartupPath + "\Numerologia\Imiona_k.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 14)
                    Else
                        If File.Exists(Application.StartupPath + "\Numerologia\Bierzmo_k.old") Then Kill(Application.StartupPath + "\Numerologia\Bierzmo_k.old")
                        FileClose(Bierzmo_kNum) ' zamknięcie pliku 
                        Rename(Application.StartupPath + "\Numerologia\Bierzmo_k.dat", Application.StartupPath + "\Numerologia\Bierzmo_k.old")
                        FileClose(t)
                        Rename(Application.StartupPath + "\Numerologia\Bierzmo_tmp.dat", Application.StartupPath + "\Numerologia\Bierzmo_k.dat")
                        LastIk = Math.Round(FileLen(Application.StartupPath + "\Numerologia\Bierzmo_k.dat") / 16)
                        FileOpen(Bierzmo_kNum, Application.StartupPath + "\Numerologia\Bierzmo_k.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 16)
                    End If
                End If
                ' wyraz still holds the deleted name here, since the copy loop only reads into
                ' wyraz1, wyraz2 and wyraz3.
                wyraz = "Imię " + wyraz + " zostało usunięte z bazy imion "
                If optAnalizaM.Checked Then
                    wyraz += "męskich"
                Else
                    wyraz += "żeńskich"
                End If
                MsgBox(wyraz, MsgBoxStyle.Information, "USUNIĘCIE IMIENIA")
                If optAnalizaM.Checked Then WczytajMęskie() Else WczytajŻeńskie()
            End If
        ElseIf cboImiona.BackColor = Color.FromArgb(255, 255, 192) Then ' jest modyfikacja imienia
            wyraz1 = cboImiona.Text
            ' As in the add path, the number field gets one leading space before the trimmed text.
            wyraz2 = " " + Trim(txtWibracja.Text)
            If optUrodzenie.Checked Then
                If optAnalizaM.Checked Then
                    If File.Exists(Application.StartupPath + "\Numerologia\Imiona_m.old") Then Kill(Application.StartupPath + "\Numerologia\Imiona_m.old")
                    FileClose(Imiona_mNum) ' zamknięcie pliku 
                    ' The file is copied rather than renamed because it stays live and is edited
                    ' in place. It is closed first so the copy reads the complete file.
                    FileCopy(Application.StartupPath + "\Numerologia\Imiona_m.dat", Application.StartupPath + "\Numerologia\Imiona_m.old")
                    FileOpen(Imiona_mNum, Application.StartupPath + "\Numerologia\Imiona_m.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 14)
                    Imiona_m.imie = wyraz1
                    Imiona_m.liczba = wyraz2
                    ' CShort throws if txtRecord is not numeric. The record number is one-based
                    ' and must fall within the file for the write to replace an existing entry.
                    FilePut(Imiona_mNum, Imiona_m, CShort(txtRecord.Text))
                Else
                    If File.Exists(Application.StartupPath + "\Numerologia\Imiona_k.old") Then Kill(Application.StartupPath + "\Numerologia\Imiona_k.old")
                    FileClose(Imiona_kNum) ' zamknięcie pliku 
                    FileCopy(Application.StartupPath + "\Numerologia\Imiona_k.dat", Application.StartupPath + "\Numerologia\Imiona_k.old")
                    FileOpen(Imiona_kNum, Application.StartupPath + "\Numerologia\Imiona_k.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 14)
                    Imiona_k.imie = wyraz1
                    Imiona_k.liczba = wyraz2
                    FilePut(Imiona_kNum, Imiona_k, CShort(txtRecord.Text))
                End If
            Else
                ' ranga is two characters: "s" or a space for the saints box, then "b" or a space
                ' for the blessed box. Ticking only the first gives "s ".
                If chkŚwięci.Checked Then
                    sb = "s"
                Else
                    sb = " "
                End If
                If chkBłogosławieni.Checked Then
                    sb += "b"
                Else
                    sb += " "
                End If
                If optAnalizaM.Checked Then
                    If File.Exists(Application.StartupPath + "\Numerologia\Bierzmo_m.old") Then Kill(Application.StartupPath + "\Numerologia\Bierzmo_m.old")
                    FileClose(Bierzmo_mNUm) ' zamknięcie pliku 
                    FileCopy(Application.StartupPath + "\Numerologia\Bierzmo_m.dat", Application.StartupPath + "\Numerologia\Bierzmo_m.old")
                    FileOpen(Bierzmo_mNUm, Application.StartupPath + "\Numerologia\Bierzmo_m.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 16)
                    Bierzmo_m.imie = wyraz1
                    Bierzmo_m.liczba = wyraz2
                    Bierzmo_m.ranga = sb
                    FilePut(Bierzmo_mNUm, Bierzmo_m, CShort(txtRecord.Text))
                Else
                    If File.Exists(Application.StartupPath + "\Numerologia\Bierzmo_k.old") Then Kill(Application.StartupPath + "\Numerologia\Bierzmo_k.old")
                    FileClose(Bierzmo_kNum) ' zamknięcie pliku 
                    FileCopy(Application.StartupPath + "\Numerologia\Bierzmo_k.dat", Application.StartupPath + "\Numerologia\Bierzmo_k.old")
                    FileOpen(Bierzmo_kNum, Application.StartupPath + "\Numerologia\Bierzmo_k.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 16)
                    Bierzmo_k.imie = wyraz1
                    Bierzmo_k.liczba = wyraz2
                    Bierzmo_k.ranga = sb
                    FilePut(Bierzmo_kNum, Bierzmo_k, CShort(txtRecord.Text))
                End If
            End If
            wyraz = "Imię " + wyraz1 + " zostało skorygowane w bazie imion "
            If optAnalizaM.Checked Then
                wyraz += "męskich"
            Else
                wyraz += "żeńskich"
            End If
            MsgBox(wyraz, MsgBoxStyle.Information, "KORYGOWANIE IMIENIA")
            If optAnalizaM.Checked Then WczytajMęskie() Else WczytajŻeńskie()
        End If
        ' Every path that reaches the end restores the browsing caption on frmEzo and calls
        ' colorek, the same steps the empty-list exits take.
        frmEzo.Text = "P R Z E G L Ą D A N I E   I M I O N"
        colorek()
    End Sub
#End Region


End Class
