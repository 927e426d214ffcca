Option Explicit On
Imports Ezoteryk.Deklar


Partial Public Class frmEzo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The whole delete for the active archive runs in this handler, and each branch of the forma
    ''' test is self-contained, ending in its own re-read or an Exit Sub. A forma value that matches
    ''' none of the five archive names and not "Arch_Projekt" falls through the chain and nothing
    ''' happens.
    ''' </summary>
    Private Sub mnuUsunDew_Click(sender As Object, e As EventArgs) Handles mnuUsunDew.Click
        ' i is the record number being deleted, jd counts the records written to the working file
        ' and so is also each survivor's new record number, and lp walks the records of the
        ' original file.
        Dim i, jd, lp As Short
        ' lp1 walks the readings archive when a design is deleted. k holds one reading's layout
        ' number, k3 counts the readings made with the deleted design and k2 keeps the last such
        ' record number. Because this local k hides the module field of the same name, that field
        ' is reached below as Deklar.k.
        Dim lp1, k, k3, k2 As Short
        Dim file_temp, bazaadat, rozklad, uklad, datanew, runki As String

        ' These zero starts are relied on later: the design branches add to jd while copying the
        ' design file and add to k3 while scanning readings, without resetting either before that
        ' first use.
        jd = 0
        lp = 0

        k2 = 0
        k3 = 0
        k = 0
        ' bazaadat is set only by the design branch, from the combo text; if that text matches
        ' none of the known bases it stays Nothing.
        bazaadat = Nothing


        ' forma names the archive window the user is working in; only that archive's files and
        ' form are touched by the matching branch.
        If forma = "Arch_YiJing" Then
            ' The record to delete is the one held in the shared YiJing buffer. Its id is stored
            ' right-aligned with spaces, and CShort accepts that, so "  12" gives 12.
            i = CShort(YiJing.idInfo)
            ' Str puts a leading space before a positive number, which separates it from the word
            ' before it. Answering No skips the whole branch and leaves both the file and the form
            ' as they were.
            If MsgBox("Czy na pewno chcesz usunąć dywinację" & Str(i) & vbCrLf & " z dnia " & YiJing.datanewInfo & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum dywinacji") = MsgBoxResult.Yes Then
                Dim file_comit As Byte
                ' FreeFile returns the lowest unused file number, so the working file cannot
                ' collide with file_num, which still has Iching.dat open for reading.
                file_comit = FreeFile()
                Dim YJinfo As New YiJingInfo
                ' The working file is opened in Random mode with YiJing's record length, which
                ' creates it if it is missing; the surviving records are written into it from
                ' record 1 upward.
                FileOpen(file_comit, Application.StartupPath & "\Archiwum\roboczy.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(YiJing))
                jd = 0
                ' The number of records is the file length divided by the record length, so a file
                ' holding five records gives 5.
                LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\Iching.dat") / Len(YiJing))
                For lp = 1 To LastRecord
                    ' Every record except i is copied, and jd gives its new position, so the
                    ' records after the deleted one move up by one: deleting 3 of 5 writes old
                    ' records 1, 2, 4 and 5 as 1, 2, 3 and 4.
                    If lp <> i Then
                        jd = jd + 1
                        ' Reading goes through file_num, the handle on Iching.dat that the archive
                        ' form already holds. The record lands in objY and is cast into the shared
                        ' YiJing buffer, which therefore holds the last copied record when the
                        ' loop ends.
                        FileGet(file_num, objY, lp)
                        YiJing = CType(objY, YiJingInfo)
                        ' The stored id is rebuilt from jd and right-aligned in four characters,
                        ' so jd 7 becomes "   7". Space needs a count of zero or more, which holds
                        ' while jd has at most four digits.
                        YJinfo.idInfo = Space(4 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                        YJinfo.pytanieInfo = YiJing.pytanieInfo
                        YJinfo.datanewInfo = YiJing.datanewInfo
                        YJinfo.typdewInfo = YiJing.typdewInfo
                        YJinfo.hex_przedInfo = YiJing.hex_przedInfo
                        YJinfo.hex_poInfo = YiJing.hex_poInfo
                        ' A new YiJingInfo is built from the copied fields so the record written
                        ' at position jd carries the new id rather than the old one.
                        FilePut(file_comit, New YiJingInfo(YJinfo.idInfo, YJinfo.pytanieInfo, YJinfo.datanewInfo, YJinfo.typdewInfo, YJinfo.hex_przedInfo, YJinfo.hex_poInfo), jd)

                    End If
                Next lp

                ' The grid and tool strip are emptied before the files are swapped, so they never
                ' keep showing the deleted record.
                frmArch_YiJing.dgvArchiwum.Rows.Clear()
                frmArch_YiJing.ToolStripArchiwum.Items.Clear()
                frmArch_YiJing.ToolStripArchiwum.Text = Nothing
                ' Both files are closed before Kill and Rename, because a file that is still open
                ' cannot be deleted or renamed.
                FileClose(file_num)
                FileClose(file_comit)
                ' Zeroing the local number marks the working file as no longer open.
                file_comit = 0
                Kill(Application.StartupPath & "\Archiwum\Iching.dat")

                ' jd stays at 0 only when the deleted record was the last one in the archive.
                If jd = 0 Then
                    MsgBox("Archiwum dywinacji jest puste", MsgBoxStyle.Information, "Archiwum dywinacji")
                    ' Opening Iching.dat in Random mode recreates it as an empty file, so later
                    ' code that measures it with FileLen finds a zero-length file instead of a
                    ' missing one.
                    FileOpen(file_num, Application.StartupPath & "\Archiwum\Iching.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(YiJing))
                    FileClose(file_num)
                    ' file_num is zeroed so that later code sees no open archive handle.
                    file_num = 0
                    ' With nothing left to browse, the archive window is closed and the main
                    ' windows are hidden and shown again in turn.
                    Me.Hide()
                    MenuForm.Hide()
                    frmArch_YiJing.Close()
                    Me.Show()
                    MenuEzo1.Show()
                    Exit Sub
                End If

                'zapisywanie bazy archiwum oraz ponowny odczyt
                Rename(Application.StartupPath & "\Archiwum\roboczy.dat", Application.StartupPath & "\Archiwum\Iching.dat")
                ' The Kill above leaves the target name free, which Rename needs. The recount then
                ' gives one record fewer than before the delete.
                LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\Iching.dat") / Len(YiJing))
                ' The renamed file is reopened under the same file_num, so the archive form keeps
                ' reading through the handle it already uses.
                FileOpen(file_num, Application.StartupPath & "\Archiwum\Iching.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(YiJing))
                ' Both lists are cleared once more before the refill loop, which adds one grid row
                ' per record in file order.
                frmArch_YiJing.dgvArchiwum.Rows.Clear()
                frmArch_YiJing.ToolStripArchiwum.Items.Clear()
                For lp = 1 To LastRecord
                    FileGet(file_num, objY, lp)
                    YiJing = CType(objY, YiJingInfo)
                    ' aw is set just before dewinacje() is called and dewinacja is read right
                    ' after it, so those two globals carry the reading type into that call and its
                    ' name out.
                    aw = YiJing.typdewInfo
                    frmArch_YiJing.dewinacje()
                    ' Each hexagram column joins the stored number with the text hexa returns for
                    ' it. CByte needs the stored field to hold a number from 0 to 255.
                    frmArch_YiJing.dgvArchiwum.Rows.Add(YiJing.idInfo, YiJing.pytanieInfo, YiJing.datanewInfo, dewinacja, YiJing.hex_przedInfo & "   " & hexa(CByte(YiJing.hex_przedInfo)), YiJing.hex_poInfo & "   " & hexa(CByte(YiJing.hex_poInfo)))
                    ' The list is refilled as the archive's Load fills it.
                    frmArch_YiJing.DodajDoListy(lp)
                Next lp
                ' The record before the deleted one becomes current: deleting 5 leaves 4 and
                ' deleting 1 leaves 1. Deleting the last of six records gives 5, which is still
                ' present after the file shrank.
                If i > 1 Then
                    i = i - 1
                Else
                    i = 1
                End If
                ' ij is the shared record number handed on to the display call that follows.
                ij = i
                ' WyswietlKarty is called only after the grid and tool strip are full again.
                frmArch_YiJing.WyswietlKarty()
            End If
            '-----------------------------------------------------------------------------------------------------------------------------------------------
        ElseIf forma = "Arch_Numer" Then


            ' An empty tool-strip text is taken to mean the person list has no entries; the Else
            ' part reports this and stops without touching any file.
            If frmArch_Numer.ToolStripArchiwum.Text <> Nothing Then
                ' The person to delete is the binding navigator's current position, read from its
                ' text box as a number.
                i = CShort(frmArch_Numer.BindingNavigatorCurrentIndex.Text)
                If MsgBox("Czy na pewno chcesz usunąć rekord" & Str(i) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Baza numerologiczna") = MsgBoxResult.Yes Then
                    Dim n_numer As Byte
                    Dim n_informacja As String
                    ' The working file gets its own free number because numerNum still has bazadat
                    ' open for reading.
                    n_numer = FreeFile()
                    Dim Ninfo As New NumerolInfo
                    n_informacja = Nothing
                    ' The working file is created in the Osoby folder with the person record
                    ' length, and the surviving persons are written into it from record 1.
                    FileOpen(n_numer, Application.StartupPath & "\Osoby\roboczy.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Numerol))
                    jd = 0
                    ' bazadat is the path of the person list currently open, and its length
                    ' divided by the record length gives the number of persons.
                    LastRecord = CShort(FileLen(bazadat) / Len(Numerol))
                    For lp = 1 To LastRecord
                        ' Persons other than i are copied field by field through Ninfo. No id
                        ' field is rewritten here, so only the record position changes.
                        If lp <> i Then
                            jd = jd + 1
                            FileGet(numerNum, objN, lp)
                            Numerol = CType(objN, NumerolInfo)
                            Ninfo.Imie1 = Numerol.Imie1
                            Ninfo.Imie2 = Numerol.Imie2
                            Ninfo.Imie3 = Numerol.Imie3
                            Ninfo.Nazwisko1 = Numerol.Nazwisko1
                            Ninfo.Nazwisko2 = Numerol.Nazwisko2
                            Ninfo.Nazwisko3 = Numerol.Nazwisko3
                            Ninfo.Podpis = Numerol.Podpis
                            Ninfo.Plec = Numerol.Plec
                            Ninfo.Rok1 = Numerol.Rok1
                            Ninfo.Miesiac1 = Numerol.Miesiac1
                            Ninfo.Dzien1 = Numerol.Dzien1
                            Ninfo.Rok2 = Numerol.Rok2
                            Ninfo.Miesiac2 = Numerol.Miesiac2
                            Ninfo.Dzien2 = Numerol.Dzien2
                            Ninfo.Rok3 = Numerol.Rok3
                            Ninfo.Miesiac3 = Numerol.Miesiac3
                            Ninfo.Dzien3 = Numerol.Dzien3
                            Ninfo.Akturo = Numerol.Akturo
                            Ninfo.Uzywka = Numerol.Uzywka
                            Ninfo.Pseudo = Numerol.Pseudo
                            Ninfo.DŻ = Numerol.DŻ
                            Ninfo.LD = Numerol.LD
                            Ninfo.LR = Numerol.LR
                            Ninfo.CE = Numerol.CE
                            Ninfo.LM = Numerol.LM
                            Ninfo.OP = Numerol.OP
                            Ninfo.PR = Numerol.PR
                            ' Writing at jd closes the gap left by the deleted person: every later
                            ' person moves up by one position.
                            FilePut(n_numer, Ninfo, jd)
                        Else
                            ' The deleted person is still read, only to build the
                            ' surname-and-first-name text that the message after the swap uses.
                            FileGet(numerNum, objN, i)
                            Numerol = CType(objN, NumerolInfo)
                            n_informacja = Trim(Numerol.Nazwisko1) & " " & Trim(Numerol.Imie1)
                        End If
                    Next lp
                    ' The grid and list are emptied before the files are closed and swapped.
                    frmArch_Numer.dgvArchiwum.Rows.Clear()
                    frmArch_Numer.ToolStripArchiwum.Items.Clear()
                    ' numerNum is closed and zeroed before the Kill, because an open file cannot
                    ' be deleted.
                    FileClose(numerNum)
                    numerNum = 0
                    FileClose(n_numer)
                    n_numer = 0
                    ' Deleting bazadat frees its name for the Rename further down.
                    Kill(bazadat)

                    ' jd is 0 only when the deleted person was the only entry in the list.
                    If jd = 0 Then
                        MsgBox("Baza danych numerologicznych jest pusta", MsgBoxStyle.Information, "Numerologiczny spis osób")
                        numerNum = FreeFile()
                        ' Opening bazadat in Random mode recreates the list as an empty file, so
                        ' the list still exists under its name.
                        FileOpen(numerNum, bazadat, vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Numerol))
                        FileClose(numerNum)
                        numerNum = 0
                        ' The empty working file goes too: left in Osoby it would be listed as a person list.
                        Kill(Application.StartupPath & "\Osoby\roboczy.dat")
                        frmArch_Numer.dgvArchiwum.Rows.Clear()
                        frmArch_Numer.ToolStripArchiwum.Items.Clear()
                        frmArch_Numer.ToolStripArchiwum.Text = Nothing
                        ' schowajRecord is the last step for an empty list, after the grid, list
                        ' and text are cleared; the handler then ends without reading anything
                        ' back.
                        frmArch_Numer.schowajRecord()

                        Exit Sub
                    End If

                    'zapisywanie bazy archiwum oraz ponowny odczyt
                    Rename(Application.StartupPath & "\Osoby\roboczy.dat", bazadat)
                    LastRecord = CShort(FileLen(bazadat) / 238)
                    ' The message names the deleted person from n_informacja and shows the list
                    ' name from spistemat(0) in upper case.
                    MsgBox("Osoba " & n_informacja & " została usunięta ze spisu " & UCase(spistemat(0)), MsgBoxStyle.Information, "Numerologiczny spis osób")

                    ' numerNum was zeroed above, so a fresh file number is taken before the
                    ' renamed list is reopened.
                    numerNum = FreeFile()
                    FileOpen(numerNum, bazadat, vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Numerol))
                    ' Every remaining person is read again to rebuild both the grid row and the
                    ' tool-strip entry.
                    For lp = 1 To LastRecord
                        FileGet(numerNum, objN, lp)
                        Numerol = CType(objN, NumerolInfo)

                        ' Characters 4, 5 and 6 of Uzywka choose which surname is shown, checked
                        ' in that order. CInt raises an error on a non-digit. If none of them is
                        ' 1, the first surname is used, as the archive's Load shows it.
                        If CInt(Mid(Numerol.Uzywka, 4, 1)) = 1 Then
                            n_informacja = Trim(Numerol.Nazwisko1)
                        ElseIf CInt(Mid(Numerol.Uzywka, 5, 1)) = 1 Then
                            n_informacja = Trim(Numerol.Nazwisko2)
                        ElseIf CInt(Mid(Numerol.Uzywka, 6, 1)) = 1 Then
                            n_informacja = Trim(Numerol.Nazwisko3)
                        Else
                            n_informacja = Trim(Numerol.Nazwisko1)
                        End If
                        ' A first character with code 0 means the name field was never filled; it
                        ' is replaced with 25 spaces so that Trim yields an empty name for the
                        ' grid.
                        If Asc(Numerol.Imie1) = 0 Then
                            Numerol.Imie1 = Space(25)
                        End If
                        If Asc(Numerol.Imie2) = 0 Then
                            Numerol.Imie2 = Space(25)
                        End If

                        ' Day and month are each shown as a two-character piece of ng starting at
                        ' position value*2+1, so day 5 takes characters 11 and 12. The year is
                        ' trimmed and added after the second dot.
                        file_temp = Mid$(ng, CShort(Numerol.Dzien1) * 2 + 1, 2) & "." & _
                        Mid$(ng, CShort(Numerol.Miesiac1) * 2 + 1, 2) & "." & Trim(Numerol.Rok1)

                        ' When the chosen surname is not Nazwisko1, the other-surname column shows
                        ' Nazwisko1; otherwise it shows Nazwisko2. This keeps the shown surname
                        ' from appearing twice in one row.
                        If n_informacja <> Trim(Numerol.Nazwisko1) Then
                            frmArch_Numer.dgvArchiwum.Rows.Add(lp, Numerol.Plec, n_informacja, Trim(Numerol.Imie1), Trim(Numerol.Imie2), _
                            Trim(Numerol.Nazwisko1), file_temp, Trim(Numerol.Podpis), Numerol.DŻ, Numerol.LD, Numerol.LR, Numerol.CE, Numerol.LM, Numerol.OP, Numerol.PR)
                        Else
                            frmArch_Numer.dgvArchiwum.Rows.Add(lp, Numerol.Plec, n_informacja, Trim(Numerol.Imie1), Trim(Numerol.Imie2), _
                            Trim(Numerol.Nazwisko2), file_temp, Trim(Numerol.Podpis), Numerol.DŻ, Numerol.LD, Numerol.LR, Numerol.CE, Numerol.LM, Numerol.OP, Numerol.PR)
                        End If
                        ' The tool strip's list gets every person again, as the archive's Load fills
                        ' it; its text is overwritten for every record and ends with the last one.
                        ' The bracketed number is CurrentRecord, not lp.
                        frmArch_Numer.ToolStripArchiwum.Items.Add(n_informacja & " " & Trim(Numerol.Imie1) & " " & Trim(Numerol.Imie2) & " " & file_temp & "  [" & Trim(lp.ToString) & "]")
                        frmArch_Numer.ToolStripArchiwum.Text = n_informacja & " " & Trim(Numerol.Imie1) & " " & Trim(Numerol.Imie2) & " " & file_temp & "  [" & Trim(CurrentRecord.ToString) & "]"
                    Next lp
                    ' As in the other archives, the person before the deleted one becomes current,
                    ' or the first person when record 1 was deleted.
                    If i > 1 Then
                        ij = i - 1
                    Else
                        ij = 1
                    End If
                    ' WyswietlNumer runs after ij is set and the lists are refilled.
                    frmArch_Numer.WyswietlNumer()
                End If
            Else
                ' This message is reached only when the tool strip was empty, so nothing has been
                ' read or deleted.
                MsgBox("Baza danych numerologicznych jest pusta", MsgBoxStyle.Exclamation, "Numerologiczny spis osób")
                Exit Sub
            End If
            '-----------------------------------------------------------------------------------------------------------------------------------------------
        ElseIf forma = "Arch_Runy" Then
            ' The layout to delete is the one held in the shared Runy buffer; its padded id
            ' converts to a record number.
            i = CShort(Runy.idInfo)
            If MsgBox("Czy na pewno chcesz usunąć układ run" & Str(i) & vbCrLf & "z dnia " & Runy.datanewInfo & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum Run") = MsgBoxResult.Yes Then
                Dim r_runy_file As Byte

                ' The working file gets its own number while file_num keeps Runy.dat open for
                ' reading.
                r_runy_file = FreeFile()

                FileOpen(r_runy_file, Application.StartupPath & "\Archiwum\roboczy.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Runy))
                jd = 0
                ' The count of rune layouts is the length of Runy.dat divided by one record's
                ' length.
                LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\Runy.dat") / Len(Runy))
                For lp = 1 To LastRecord
                    If lp <> i Then
                        jd = jd + 1
                        ' Each record is read through file_num into objR and cast into the shared
                        ' Runy buffer.
                        FileGet(file_num, objR, lp)
                        Runy = CType(objR, RunyInfo)
                        ' The fields pass through module-level variables such as id, pytanie, los
                        ' and sygnifik, which are left holding the last copied record. The id is
                        ' rebuilt from jd and right-aligned in four characters.
                        id = Space(4 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                        pytanie = Runy.pytanieInfo
                        datanew = Runy.datanewInfo
                        uklad = Runy.ukladInfo
                        los = Runy.losInfo
                        sygnifik = Runy.sygnifikInfo
                        runki = Runy.runkiInfo
                        ' The constructor builds the renumbered record, which is written at
                        ' position jd so later records move up by one.
                        FilePut(r_runy_file, New RunyInfo(id, pytanie, datanew, uklad, los, sygnifik, runki), jd)


                    End If
                Next lp

                ' Grid and list are cleared before the swap, so no row of the deleted layout
                ' remains visible.
                frmArch_Runy.dgvArchiwum.Rows.Clear()
                frmArch_Runy.ToolStripArchiwum.Items.Clear()
                ' The archive and the working file are closed before the Kill, since an open file
                ' cannot be deleted.
                FileClose(file_num)
                FileClose(r_runy_file)
                r_runy_file = 0
                Kill(Application.StartupPath & "\Archiwum\Runy.dat")

                ' When no layout is left, an empty Runy.dat is recreated by the Random-mode open
                ' and the rune archive window is closed.
                If jd = 0 Then
                    MsgBox("Archiwum układów run jest puste", MsgBoxStyle.Information, "Archiwum Run")
                    FileOpen(file_num, Application.StartupPath & "\Archiwum\Runy.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Runy))
                    FileClose(file_num)
                    file_num = 0
                    Me.Hide()
                    MenuForm.Hide()
                    frmArch_Runy.Close()
                    Me.Show()
                    MenuEzo1.Show()
                    Exit Sub
                End If

                'zapisywanie bazy archiwum oraz ponowny odczyt
                Rename(Application.StartupPath & "\Archiwum\roboczy.dat", Application.StartupPath & "\Archiwum\Runy.dat")
                ' The recount after the Rename gives one layout fewer than before.
                LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\Runy.dat") / Len(Runy))
                ' Runy.dat is reopened under file_num, the handle the rune form reads through.
                FileOpen(file_num, Application.StartupPath & "\Archiwum\Runy.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Runy))
                For lp = 1 To LastRecord
                    FileGet(file_num, objR, lp)
                    Runy = CType(objR, RunyInfo)
                    ' aw is set before układyRun() is called and układRun is read after it,
                    ' carrying the layout number into that call and its name out.
                    aw = Runy.ukladInfo
                    los = Runy.losInfo
                    ' los "W" is shown as the own-choice text; every other value is shown as the
                    ' drawn text.
                    If los = "W" Then
                        losik = "własne"
                    Else
                        losik = "losowane"
                    End If
                    frmArch_Runy.układyRun()
                    frmArch_Runy.dgvArchiwum.Rows.Add(Runy.idInfo, Runy.pytanieInfo, Runy.datanewInfo, układRun, losik)
                    ' A question that trims to nothing gives no tool-strip entry at all, so list
                    ' positions can differ from record numbers; the bracketed lp still carries the
                    ' record number.
                    If Trim(Runy.pytanieInfo) <> Nothing Then
                        ' A question whose first character has code 0 is an unwritten field that
                        ' Trim does not strip, so such a layout gets an entry without the question
                        ' text.
                        If Asc(Runy.pytanieInfo) > 0 Then
                            frmArch_Runy.ToolStripArchiwum.Items.Add(Runy.datanewInfo & "  " & Trim(Runy.pytanieInfo) & "  " & Trim(układRun) & "    [" & Trim(lp.ToString) & "]")
                        Else
                            frmArch_Runy.ToolStripArchiwum.Items.Add(Runy.datanewInfo & "  " & Trim(układRun) & "    [" & Trim(lp.ToString) & "]")
                        End If
                    End If
                Next lp
                ' The layout before the deleted one becomes current, or the first when record 1
                ' was deleted, and WyswietlRuny is called only after the lists are refilled.
                If i > 1 Then
                    ij = i - 1
                Else
                    ij = 1
                End If
                frmArch_Runy.WyswietlRuny()
            End If
            '-----------------------------------------------------------------------------------------------------------------------------------------------
        ElseIf forma = "Arch_Tarot" Then
            ' The Tarot spread to delete is the one held in the shared Tarot buffer.
            i = CShort(Tarot.idInfo)
            If MsgBox("Czy na pewno chcesz usunąć rozkład Tarota" & Str(i) & vbCrLf & "z dnia " & Tarot.datanewInfo & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum Tarota") = MsgBoxResult.Yes Then
                Dim file_comit_T As Byte
                ' The working file gets a separate number; file_num still holds Tarot.dat open.
                file_comit_T = FreeFile()
                Dim Tinfo As New TarotInfo
                FileOpen(file_comit_T, Application.StartupPath & "\Archiwum\roboczy.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Tarot))
                jd = 0
                ' The spread count is the file length divided by Len(Tarot).
                LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\Tarot.dat") / Len(Tarot))
                For lp = 1 To LastRecord
                    ' All records except i are copied through Tinfo, with ids renumbered from jd.
                    ' Tinfo is reused for every record, but each of its fields is assigned on
                    ' every pass, so nothing carries over from the previous spread.
                    If lp <> i Then
                        jd = jd + 1
                        FileGet(file_num, objT, lp)
                        Tarot = CType(objT, TarotInfo)
                        Tinfo.idInfo = Space(4 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                        Tinfo.pytanieInfo = Tarot.pytanieInfo
                        Tinfo.datanewInfo = Tarot.datanewInfo
                        Tinfo.rozkladInfo = Tarot.rozkladInfo
                        Tinfo.ukladInfo = Tarot.ukladInfo
                        Tinfo.taliakartInfo = Tarot.taliakartInfo
                        Tinfo.losInfo = Tarot.losInfo
                        Tinfo.sygnifikInfo = Tarot.sygnifikInfo
                        Tinfo.kartkiInfo = Tarot.kartkiInfo
                        Tinfo.taliaLPZInfo = Tarot.taliaLPZInfo

                        ' Writing at jd closes the gap left by the deleted spread.
                        FilePut(file_comit_T, Tinfo, jd)
                    End If
                Next lp
                frmArch_Tarot.dgvArchiwum.Rows.Clear()
                frmArch_Tarot.ToolStripArchiwum.Items.Clear()
                ' Both files are closed before the Kill and Rename.
                FileClose(file_num)
                FileClose(file_comit_T)
                file_comit_T = 0
                Kill(Application.StartupPath & "\Archiwum\Tarot.dat")

                ' When no spread is left, an empty Tarot.dat is recreated, the Tarot window is
                ' closed and the handler ends.
                If jd = 0 Then
                    MsgBox("Archiwum rozkładów Tarota jest puste", MsgBoxStyle.Information, "Archiwum Tarota")
                    FileOpen(file_num, Application.StartupPath & "\Archiwum\Tarot.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Tarot))
                    FileClose(file_num)
                    file_num = 0
                    Me.Hide()
                    MenuForm.Hide()
                    frmArch_Tarot.Close()
                    Me.Show()
                    MenuEzo1.Show()
                    Exit Sub
                End If

                'zapisywanie bazy archiwum oraz ponowny odczyt
                Rename(Application.StartupPath & "\Archiwum\roboczy.dat", Application.StartupPath & "\Archiwum\Tarot.dat")

                ' The recount after the Rename gives one spread fewer.
                LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\Tarot.dat") / Len(Tarot))
                FileOpen(file_num, Application.StartupPath & "\Archiwum\Tarot.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Tarot))
                For lp = 1 To LastRecord
                    FileGet(file_num, objT, lp)
                    Tarot = CType(objT, TarotInfo)
                    ' lj is the spread number and li the layout number within it; both stored
                    ' fields must convert to a Byte.
                    lj = CByte(Tarot.rozkladInfo)
                    li = CByte(Tarot.ukladInfo)
                    taliakart = Tarot.taliakartInfo
                    los = Tarot.losInfo
                    taliaLPZ = Tarot.taliaLPZInfo
                    ' Any deck letter other than P, L or Z is shown as P.
                    If taliaLPZ <> "P" And taliaLPZ <> "L" And taliaLPZ <> "Z" Then
                        taliaLPZ = "P"
                    End If
                    ' uklad restarts as Nothing on each pass, so a designed spread whose deck
                    ' letter is not D, M or C shows no layout name.
                    uklad = Nothing
                    ' The letters C, L, K and W select the text shown for the way the cards were
                    ' taken; any other letter leaves losik as the previous record set it.
                    If los = "C" Then
                        losik = "ciągnięte"
                    ElseIf los = "L" Then
                        losik = "losowane"
                    ElseIf los = "K" Then
                        losik = "kolejne"
                    ElseIf los = "W" Then
                        losik = "własne"
                    End If
                    ' Spread numbers below 17 index the built-in table uk of the reading's deck,
                    ' where column 0 holds the spread name and column li holds the layout. Numbers
                    ' from 17 up are user-designed spreads, looked up in the design tables.
                    If lj < 17 Then
                        ' The deck letter picks which built-in table fills uk: D and M each have
                        ' their own loader, and any other letter uses WczytajUkłady.
                        If taliakart = "D" Then WczytajUkłady1() Else If taliakart = "M" Then WczytajUkłady1a() Else WczytajUkłady()
                        ' A reading saved without its deck takes the first table that has its layout.
                        If taliakart <> "C" And taliakart <> "D" And taliakart <> "M" And uk(lj, li) = Nothing Then WczytajUkłady1() : If uk(lj, li) = Nothing Then WczytajUkłady1a()
                        rozklad = uk(lj, 0)
                        uklad = uk(lj, li)
                    Else
                        ' For designed spreads the layout name comes from the design table of the
                        ' reading's deck. A layout number above that table's current maximum gives
                        ' no name: with projektTDmax at 3, li 5 shows nothing.
                        rozklad = "Rozkłady projektowane"
                        If taliakart = "D" Then
                            If projektTDmax < li Then
                                uklad = Nothing
                            Else
                                uklad = projektTD(li)
                            End If
                        ElseIf taliakart = "M" Then
                            If projektTMmax < li Then
                                uklad = Nothing
                            Else
                                uklad = projektTM(li)
                            End If
                        ElseIf taliakart = "C" Then
                            If projektTTmax < li Then
                                uklad = Nothing
                            Else
                                uklad = projektTT(li)
                            End If
                        End If
                    End If
                    ' One grid row is added per record in file order, so grid row lp-1 matches
                    ' record lp.
                    frmArch_Tarot.dgvArchiwum.Rows.Add(Tarot.idInfo, Tarot.pytanieInfo, Tarot.datanewInfo, rozklad, uklad, losik, taliaLPZ)
                    ' The tool strip follows the same rules as the rune archive: a blank question
                    ' gives no entry, and a question starting with code 0 gives an entry without
                    ' it.
                    If Trim(Tarot.pytanieInfo) <> Nothing Then
                        If Asc(Tarot.pytanieInfo) > 0 Then
                            frmArch_Tarot.ToolStripArchiwum.Items.Add(Tarot.datanewInfo & "  " & Trim(Tarot.pytanieInfo) & "  " & Trim(uklad) & "    [" & Trim(lp.ToString) & "]")
                        Else
                            frmArch_Tarot.ToolStripArchiwum.Items.Add(Tarot.datanewInfo & "  " & Trim(uklad) & "    [" & Trim(lp.ToString) & "]")
                        End If
                    End If
                Next lp
                ' The spread before the deleted one becomes current, or the first when record 1
                ' was deleted.
                If i > 1 Then
                    ij = i - 1
                Else
                    ij = 1
                End If
                frmArch_Tarot.WyswietlKarty()
            End If

        ElseIf forma = "Arch_Karty" Then
            ' The card spread to delete is the one held in the shared Karty buffer.
            i = CShort(Karty.idInfo)
            ' The prompt names the layout from ukladkart and shows only the first ten characters
            ' of the stored date.
            If MsgBox("Czy na pewno chcesz usunąć rozkład kart klasycznych " & vbCrLf & i.ToString & ". " & ukladkart & " z dnia " & Strings.Left(Karty.datanewInfo, 10) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum Kart klasycznych") = MsgBoxResult.Yes Then
                Dim file_comit As Byte
                ' A separate number is taken for the working file; file_num still has Karty.dat
                ' open.
                file_comit = FreeFile()
                Dim K_record As New KartyInfo
                FileOpen(file_comit, Application.StartupPath & "\Archiwum\roboczy.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
                jd = 0
                ' The spread count is the length of Karty.dat divided by Len(Karty).
                LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\Karty.dat") / Len(Karty))
                For lp = 1 To LastRecord
                    ' Every spread except i is copied, so the later spreads move up by one record.
                    If lp <> i Then
                        jd = jd + 1
                        FileGet(file_num, objK, lp)
                        Karty = CType(objK, KartyInfo)
                        ' The id is rebuilt from jd and right-aligned in four characters: jd 12
                        ' gives "  12".
                        K_record.idInfo = Space(4 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                        K_record.pytanieInfo = Karty.pytanieInfo
                        K_record.datanewInfo = Karty.datanewInfo
                        K_record.ukladInfo = Karty.ukladInfo
                        K_record.taliakartInfo = Karty.taliakartInfo
                        K_record.losInfo = Karty.losInfo
                        K_record.sygnifikInfo = Karty.sygnifikInfo
                        K_record.kartkiInfo = Karty.kartkiInfo
                        FilePut(file_comit, K_record, jd)
                    End If
                Next lp

                ' Grid and list are emptied before the files are swapped.
                frmArch_Karty.dgvArchiwum.Rows.Clear()
                frmArch_Karty.ToolStripArchiwum.Items.Clear()
                ' Both files are closed before the Kill, since an open file cannot be deleted.
                FileClose(file_num)
                FileClose(file_comit)
                file_comit = 0
                Kill(Application.StartupPath & "\Archiwum\Karty.dat")

                ' When no spread is left, an empty Karty.dat is recreated and the card archive
                ' window closed.
                If jd = 0 Then
                    MsgBox("Archiwum rozkładów Kart klasycznych jest puste", MsgBoxStyle.Information, "Archiwum Kart klasycznych")
                    FileOpen(file_num, Application.StartupPath & "\Archiwum\Karty.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
                    FileClose(file_num)
                    file_num = 0
                    Me.Hide()
                    MenuForm.Hide()
                    frmArch_Karty.Close()
                    Me.Show()
                    MenuEzo1.Show()
                    Exit Sub
                End If

                'zapisywanie bazy archiwum oraz ponowny odczyt
                Rename(Application.StartupPath & "\Archiwum\roboczy.dat", Application.StartupPath & "\Archiwum\Karty.dat")

                ' The recount after the Rename gives one spread fewer.
                LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\Karty.dat") / Len(Karty))
                FileOpen(file_num, Application.StartupPath & "\Archiwum\Karty.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
                ' Only the grid is cleared here; the tool strip was already emptied before the
                ' swap.
                frmArch_Karty.dgvArchiwum.Rows.Clear()
                For lp = 1 To LastRecord
                    FileGet(file_num, objK, lp)
                    Karty = CType(objK, KartyInfo)
                    id = Space(4 - Len(Trim(Karty.idInfo))) & Trim(Karty.idInfo)
                    taliakart = Karty.taliakartInfo
                    los = Karty.losInfo
                    ' lj is the layout number stored with the reading, converted to a Byte.
                    lj = CByte(Karty.ukladInfo)
                    ' A sygnifikInfo of Y, U or R marks a reading made with a user design. The
                    ' deck letter 2, 3 or 5 picks the design table for 24, 32 or 52 cards, and a
                    ' number above that table's current maximum gives no name.
                    If Karty.sygnifikInfo = "Y" Or Karty.sygnifikInfo = "U" Or Karty.sygnifikInfo = "R" Then
                        If taliakart = "2" Then
                            If projektK24max < lj Then
                                układ = Nothing
                            Else
                                układ = projektK24(lj)
                            End If
                        ElseIf taliakart = "3" Then
                            If projektK32max < lj Then
                                układ = Nothing
                            Else
                                układ = projektK32(lj)
                            End If
                        ElseIf taliakart = "5" Then
                            If projektK52max < lj Then
                                układ = Nothing
                            Else
                                układ = projektK52(lj)
                            End If
                        End If
                        ' Deklar.k becomes the number of cards in the reading, three characters of
                        ' kartkiInfo per card, rounded up: 15 characters give 5, and 14 give
                        ' Int(4.67) + 1 = 5.
                        Deklar.k = CByte(Len(Trim(Karty.kartkiInfo)))
                        If Deklar.k / 3 = Int(Deklar.k / 3) Then
                            Deklar.k = CByte(Deklar.k / 3)
                        Else
                            Deklar.k = CByte(Int(Deklar.k / 3) + 1)
                        End If
                    Else
                        ' For built-in layouts the table is loaded first by WczytajUkładyKart, and
                        ' then uka(lj) gives the name.
                        Dewinacje.WczytajUkładyKart()
                        układ = uka(lj)
                    End If
                    ' The way the cards were taken is mapped to grid text as in the Tarot archive.
                    If los = "C" Then
                        losik = "ciągnięte"
                    ElseIf los = "L" Then
                        losik = "losowane"
                    ElseIf los = "K" Then
                        losik = "kolejne"
                    ElseIf los = "W" Then
                        losik = "własne"
                    End If
                    frmArch_Karty.dgvArchiwum.Rows.Add(Karty.idInfo, Karty.pytanieInfo, Karty.datanewInfo, układ, losik)
                    ' The tool-strip rules match the other archives, except that this entry also
                    ' carries the losik text.
                    If Trim(Karty.pytanieInfo) <> Nothing Then
                        If Asc(Karty.pytanieInfo) > 0 Then
                            frmArch_Karty.ToolStripArchiwum.Items.Add(Karty.datanewInfo & "  " & Trim(Karty.pytanieInfo) & "  " & Trim(układ) & "  " & losik & "  [" & Trim(lp.ToString) & "]")
                        Else
                            frmArch_Karty.ToolStripArchiwum.Items.Add(Karty.datanewInfo & "  " & Trim(układ) & "  " & losik & "  [" & Trim(lp.ToString) & "]")
                        End If
                    End If
                Next lp
                ' The spread before the deleted one becomes current, or the first when record 1
                ' was deleted.
                If i > 1 Then
                    ij = i - 1
                Else
                    ij = 1
                End If
                frmArch_Karty.WyswietlKarty()
            End If
            '-----------------------------------------------------------------------------------------------------------------------------------------------
        ElseIf forma = "Arch_Projekt" Then
            ' sygprojekt will hold the deleted design's sygnifikInfo, which the readings scan uses
            ' to recognise readings made with that design.
            Dim sygprojekt As String = Nothing
            ' odp keeps the answer of each confirmation box, and e_projekt keeps the record length
            ' of the chosen design base.
            Dim odp, e_projekt As Integer
            ' The combo text selects the design file name; a text matching none of these leaves
            ' bazaadat Nothing, and then no prompt below matches it.
            If frmArch_Projekt.cboBaza.Text = "Karty klasyczne 24" Then
                bazaadat = "ProjektKarty24"
            ElseIf frmArch_Projekt.cboBaza.Text = "Karty klasyczne 32" Then
                bazaadat = "ProjektKarty32"
            ElseIf frmArch_Projekt.cboBaza.Text = "Karty klasyczne 52" Then
                bazaadat = "ProjektKarty52"
            ElseIf frmArch_Projekt.cboBaza.Text = "Runy" Then
                bazaadat = "ProjektRuny"
            ElseIf frmArch_Projekt.cboBaza.Text = "Tarot Arkana Duże" Then
                bazaadat = "ProjektTarotD"
            ElseIf frmArch_Projekt.cboBaza.Text = "Tarot Arkana Małe" Then
                bazaadat = "ProjektTarotM"
            ElseIf frmArch_Projekt.cboBaza.Text = "Tarot Talia Tarota" Then
                bazaadat = "ProjektTarotT"
            End If

            ' The layout title, record label and design date are taken from the design form's
            ' fields, to be shown in the prompt.
            ukladkart = Trim(frmArch_Projekt.txtUklad.Text)
            id = frmArch_Projekt.lblRecord.Text
            dataproj = frmArch_Projekt.lblDataproj.Text
            ' An empty record label is taken to mean the chosen design base has nothing to delete.
            If id <> Nothing Then
                If bazaadat = "ProjektKarty24" Then
                    odp = MsgBox("Czy na pewno chcesz usunąć zaprojektowany rozkład kart klasycznych: " & ukladkart & " z dnia " & dataproj & vbCrLf & " - Rekord " & Trim(id) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum projektów rozkładów kart klasycznych Użytkownika")
                    ' The record length is taken from the base's own buffer, so the count and the
                    ' later reopen use the right size.
                    e_projekt = Len(ProjektKarty24)
                ElseIf bazaadat = "ProjektKarty32" Then
                    odp = MsgBox("Czy na pewno chcesz usunąć zaprojektowany rozkład kart klasycznych: " & ukladkart & " z dnia " & dataproj & vbCrLf & " - Rekord " & Trim(id) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum projektów rozkładów kart klasycznych Użytkownika")
                    e_projekt = Len(ProjektKarty32)
                ElseIf bazaadat = "ProjektKarty52" Then
                    odp = MsgBox("Czy na pewno chcesz usunąć zaprojektowany rozkład kart klasycznych: " & ukladkart & " z dnia " & dataproj & vbCrLf & " - Rekord " & Trim(id) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum projektów rozkładów kart klasycznych Użytkownika")
                    e_projekt = Len(ProjektKarty52)
                ElseIf bazaadat = "ProjektRuny" Then
                    odp = MsgBox("Czy na pewno chcesz usunąć zaprojektowany rozkład run: " & ukladkart & " z dnia " & dataproj & vbCrLf & " - Rekord " & Trim(id) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum rojektów rozkładów run Użytkownika")
                    e_projekt = Len(ProjektRuny)
                ElseIf bazaadat = "ProjektTarotD" Then
                    odp = MsgBox("Czy na pewno chcesz usunąć zaprojektowany rozkład kart tarota: " & ukladkart & " z dnia " & dataproj & vbCrLf & " - Rekord " & Trim(id) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum projektów rozkładów kart tarota")
                    e_projekt = Len(ProjektTarotD)
                ElseIf bazaadat = "ProjektTarotM" Then
                    odp = MsgBox("Czy na pewno chcesz usunąć zaprojektowany rozkład tarota: " & ukladkart & " z dnia " & dataproj & vbCrLf & " - Rekord " & Trim(id) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum projektów rozkładów kart tarota")
                    e_projekt = Len(ProjektTarotM)
                ElseIf bazaadat = "ProjektTarotT" Then
                    odp = MsgBox("Czy na pewno chcesz usunąć zaprojektowany rozkład  tarota: " & ukladkart & " z dnia " & dataproj & vbCrLf & " - Rekord " & Trim(id) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum projektów rozkładów kart tarota")
                    e_projekt = Len(ProjektTarotT)
                End If
            Else
                ' For an empty base the handler reports it and ends without opening any file.
                MsgBox("Baza projektowa" & Trim(frmArch_Projekt.cboBaza.Text) & " jest pusta", MsgBoxStyle.Information, "Archiwum projektów Użytkownika")
                Exit Sub
            End If
            'usuwanie projektu
            If odp = vbYes Then
                ' proj_record_del is the design record being deleted. It is also the layout number
                ' that readings made with this design store in ukladInfo.
                Dim proj_record_del As Short
                Dim comit_num As Byte
                ' A free number is taken for the working file that will hold the new design list.
                comit_num = FreeFile()
                ' The design count is computed once here and reused for whichever kind of design
                ' the branch below handles.
                LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\" & bazaadat & ".dat") / e_projekt)
                ' CurrentRecord is the design shown in the form. It is copied into proj_record_del
                ' because the readings loops compare layout numbers against it.
                proj_record_del = CurrentRecord
                If bazaadat = "ProjektKarty24" Then
                    Dim ProjektKartyInfo24 As New ProjektKarty24Info

                    'zapisywanie bazy archiwum oraz ponowny odczyt
                    FileOpen(comit_num, Application.StartupPath & "\Archiwum\roboczy.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty24))
                    ' Every design except CurrentRecord is copied, with ids renumbered from jd in
                    ' three characters, so jd 4 gives "  4".
                    For lp = 1 To LastRecord
                        ' Each design is read, the deleted one included, so its fields are at hand
                        ' in the Else part.
                        FileGet(projektNum, objPK24, lp)
                        ProjektKarty24 = CType(objPK24, ProjektKarty24Info)
                        If lp <> CurrentRecord Then
                            jd = jd + 1
                            ProjektKartyInfo24.idInfo = Space(3 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                            ProjektKartyInfo24.dataprojInfo = ProjektKarty24.dataprojInfo
                            ProjektKartyInfo24.ilekartInfo = ProjektKarty24.ilekartInfo
                            ProjektKartyInfo24.ukladkartInfo = ProjektKarty24.ukladkartInfo
                            ProjektKartyInfo24.taliakartInfo = ProjektKarty24.taliakartInfo
                            ProjektKartyInfo24.kolejnekartyInfo = ProjektKarty24.kolejnekartyInfo
                            ProjektKartyInfo24.rozmiarkartInfo = ProjektKarty24.rozmiarkartInfo
                            ProjektKartyInfo24.znaczeniekartInfo = ProjektKarty24.znaczeniekartInfo
                            ProjektKartyInfo24.sygnifikInfo = ProjektKarty24.sygnifikInfo
                            ProjektKartyInfo24.sygnifiInfo = ProjektKarty24.sygnifiInfo
                            FilePut(comit_num, ProjektKartyInfo24, jd)
                        Else
                            ' The deleted design's sygnifikInfo is kept in sygprojekt to recognise
                            ' the readings made with it.
                            sygprojekt = ProjektKarty24.sygnifikInfo
                        End If
                    Next lp
                    ' The new design list is complete in roboczy.dat but not yet in place; the
                    ' swap happens after the readings check, near the end of the handler.
                    FileClose(comit_num)
                    comit_num = 0
                    ' Both windows are hidden while the readings archive is processed.
                    Me.Hide()
                    frmArch_Projekt.Hide()
                    'deklaracja wstępna bazy kart potrzebnej do usunięcia kart ewentualnie wykonanych za pomocą usuwajego projektu
                    OstatniRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\Karty.dat") / Len(Karty))
                    If OstatniRecord > 0 Then
                        ' The card archive form becomes a child of this window so its grid is
                        ' visible while matching readings are marked in it.
                        frmArch_Karty.MdiParent = Me
                        frmArch_Karty.Show()
                        Show()
                        ' file_num is closed and its number reused if it was open; otherwise a
                        ' free number is taken. Karty.dat is then opened under it.
                        If file_num > 0 Then
                            FileClose(file_num)
                        Else
                            file_num = FreeFile()
                        End If
                        FileOpen(file_num, Application.StartupPath & "\Archiwum\Karty.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
                        Dim KartyInfo24 As New KartyInfo
                        Dim comit_num24 As Byte
                        comit_num24 = FreeFile()
                        ' A second working file, roboczy1.dat, is needed because roboczy.dat still
                        ' holds the pending design list. Readings are copied here with their
                        ' layout numbers shifted, and this file replaces Karty.dat unless the
                        ' user refuses to remove the readings made with the deleted design.
                        FileOpen(comit_num24, Application.StartupPath & "\Archiwum\roboczy1.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
                        ' jd restarts at 0, since it now counts the readings that are kept; the
                        ' design count it held is no longer used.
                        jd = 0
                        For lp1 = 1 To OstatniRecord
                            FileGet(file_num, objK, lp1)
                            Karty = CType(objK, KartyInfo)
                            ' A reading counts as made with the deleted design when its deck is 2,
                            ' its layout number equals the deleted design and its sygnifikInfo
                            ' equals the design's.
                            If Not (Karty.taliakartInfo = "2" And CShort(Karty.ukladInfo) = proj_record_del And Karty.sygnifikInfo = sygprojekt) Then
                                jd = jd + 1
                                ' The kept reading gets a new id from jd, right-aligned in four
                                ' characters.
                                KartyInfo24.idInfo = Space(4 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                                KartyInfo24.pytanieInfo = Karty.pytanieInfo
                                KartyInfo24.datanewInfo = Karty.datanewInfo
                                k = CShort(Karty.ukladInfo)
                                ' Designed readings of deck 2 whose layout number is above the
                                ' deleted design are moved down by one, since those designs moved
                                ' up. With design 3 deleted, layout " 5" becomes " 4" and " 2"
                                ' stays; the new number is right-aligned in two characters.
                                If k > proj_record_del And Karty.taliakartInfo = "2" And (Karty.sygnifikInfo = "Y" Or Karty.sygnifikInfo = "U" Or Karty.sygnifikInfo = "R") Then
                                    KartyInfo24.ukladInfo = Space(2 - Len(Trim((k - 1).ToString))) & Trim((k - 1).ToString)
                                Else
                                    KartyInfo24.ukladInfo = Karty.ukladInfo
                                End If
                                KartyInfo24.taliakartInfo = Karty.taliakartInfo
                                KartyInfo24.losInfo = Karty.losInfo
                                KartyInfo24.sygnifikInfo = Karty.sygnifikInfo
                                KartyInfo24.kartkiInfo = Karty.kartkiInfo
                                FilePut(comit_num24, KartyInfo24, jd)
                            Else
                                ' Grid rows count from 0 while records count from 1, so record lp1
                                ' sits in row lp1-1. This needs the grid to hold one row per
                                ' record in file order.
                                frmArch_Karty.dgvArchiwum.Rows(lp1 - 1).DefaultCellStyle.BackColor = Color.Red
                                If frmArch_Karty.dgvArchiwum.Rows(lp1 - 1).Selected = True Then
                                    frmArch_Karty.dgvArchiwum.Rows(lp1 - 1).Selected = False
                                End If
                                ' k3 counts the matched readings and k2 keeps the record number of
                                ' the last one.
                                k3 = k3 + 1
                                k2 = lp1
                            End If
                        Next lp1
                        FileClose(comit_num24)
                        comit_num24 = 0
                        ' When at least one reading matched, the last matched one is displayed,
                        ' its row deselected, and the user asked whether to delete all marked
                        ' readings.
                        If k3 > 0 Then
                            ij = k2
                            frmArch_Karty.WyswietlKarty()
                            frmArch_Karty.dgvArchiwum.Rows(k2 - 1).Selected = False
                            odp = MsgBox("Czy na pewno chcesz usunąć zapisane w archiwum, zaznaczone na czerwono rozkłady kart wykonane według usuwanego projektu ( " & k3.ToString & " )  ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum rozkładów kart klasycznych")
                            ' On Yes, Karty.dat is replaced by roboczy1.dat, which lacks the
                            ' matched readings and carries the shifted layout numbers.
                            If odp = vbYes Then
                                FileClose(file_num)
                                file_num = 0

                                Kill(Application.StartupPath & "\Archiwum\Karty.dat")
                                Rename(Application.StartupPath & "\Archiwum\roboczy1.dat", Application.StartupPath & "\Archiwum\Karty.dat")
                            Else
                                ' On No, both working files are deleted, so neither the readings
                                ' nor the design base changes, and the design form is shown again
                                ' at its first record.
                                FileClose(file_num)
                                file_num = 0
                                Kill(Application.StartupPath & "\Archiwum\roboczy1.dat")
                                Kill(Application.StartupPath & "\Archiwum\roboczy.dat")
                                Me.Hide()
                                frmArch_Karty.Close()
                                frmArch_Projekt.Show()
                                ij = 1
                                ' wyraz hands the base name on to the design form's WyswietlKarty.
                                wyraz = bazaadat
                                frmArch_Projekt.WyswietlKarty()
                                Show()
                                Exit Sub
                            End If
                        Else
                            ' With no matching readings, Karty.dat is still replaced by roboczy1.dat, so
                            ' the readings of the designs after the deleted one keep their renumbering.
                            FileClose(file_num)
                            file_num = 0
                            Kill(Application.StartupPath & "\Archiwum\Karty.dat")
                            Rename(Application.StartupPath & "\Archiwum\roboczy1.dat", Application.StartupPath & "\Archiwum\Karty.dat")
                            MsgBox("Nie znaleziono rozkładów kart wykonanych według usuwanego projektu. Projekt zostanie usunięty", MsgBoxStyle.Information, "Archiwum rozkładów kart klasycznych")
                        End If
                        ' After the swap the card archive window is closed and control goes on to
                        ' replace the design base.
                        Me.Hide()
                        frmArch_Karty.Close()
                    End If

                ElseIf bazaadat = "ProjektKarty32" Then
                    ' The 32-card design base follows the same steps as the 24-card one, with deck
                    ' letter 3 in place of 2.
                    Dim ProjektKartyInfo32 As New ProjektKarty32Info

                    'zapisywanie bazy archiwum oraz ponowny odczyt
                    FileOpen(comit_num, Application.StartupPath & "\Archiwum\roboczy.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty32))
                    ' All designs except CurrentRecord are copied with ids renumbered from jd, and
                    ' the deleted design's sygnifikInfo is saved in sygprojekt.
                    For lp = 1 To LastRecord
                        FileGet(projektNum, objPK32, lp)
                        ProjektKarty32 = CType(objPK32, ProjektKarty32Info)
                        If lp <> CurrentRecord Then
                            jd = jd + 1
                            ProjektKartyInfo32.idInfo = Space(3 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                            ProjektKartyInfo32.dataprojInfo = ProjektKarty32.dataprojInfo
                            ProjektKartyInfo32.ilekartInfo = ProjektKarty32.ilekartInfo
                            ProjektKartyInfo32.ukladkartInfo = ProjektKarty32.ukladkartInfo
                            ProjektKartyInfo32.taliakartInfo = ProjektKarty32.taliakartInfo
                            ProjektKartyInfo32.kolejnekartyInfo = ProjektKarty32.kolejnekartyInfo
                            ProjektKartyInfo32.rozmiarkartInfo = ProjektKarty32.rozmiarkartInfo
                            ProjektKartyInfo32.znaczeniekartInfo = ProjektKarty32.znaczeniekartInfo
                            ProjektKartyInfo32.sygnifikInfo = ProjektKarty32.sygnifikInfo
                            ProjektKartyInfo32.sygnifiInfo = ProjektKarty32.sygnifiInfo
                            FilePut(comit_num, ProjektKartyInfo32, jd)
                        Else
                            sygprojekt = ProjektKarty32.sygnifikInfo
                        End If
                    Next lp
                    ' The new list waits in roboczy.dat until the readings check is finished.
                    FileClose(comit_num)
                    comit_num = 0
                    Me.Hide()
                    frmArch_Projekt.Hide()
                    'deklaracja wstępna bazy kart potrzebnej do usunięcia kart ewentualnie wykonanych za pomocą usuwajego projektu
                    OstatniRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\Karty.dat") / Len(Karty))
                    If OstatniRecord > 0 Then
                        ' The card archive form is shown as a child window so the matching rows
                        ' can be marked.
                        frmArch_Karty.MdiParent = Me
                        frmArch_Karty.Show()
                        Show()
                        ' file_num is reused if it was open, or a free number is taken, before
                        ' Karty.dat is opened.
                        If file_num > 0 Then
                            FileClose(file_num)
                        Else
                            file_num = FreeFile()
                        End If
                        FileOpen(file_num, Application.StartupPath & "\Archiwum\Karty.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
                        Dim KartyInfo32 As New KartyInfo
                        Dim comit_num32 As Byte
                        comit_num32 = FreeFile()
                        FileOpen(comit_num32, Application.StartupPath & "\Archiwum\roboczy1.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
                        ' jd restarts at 0 to count the readings that are kept.
                        jd = 0
                        For lp1 = 1 To OstatniRecord
                            FileGet(file_num, objK, lp1)
                            Karty = CType(objK, KartyInfo)
                            ' The match rule for deck 3: the same layout number as the deleted
                            ' design and the same sygnifikInfo.
                            If Not (Karty.taliakartInfo = "3" And CShort(Karty.ukladInfo) = proj_record_del And Karty.sygnifikInfo = sygprojekt) Then
                                jd = jd + 1
                                KartyInfo32.idInfo = Space(4 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                                KartyInfo32.pytanieInfo = Karty.pytanieInfo
                                KartyInfo32.datanewInfo = Karty.datanewInfo
                                k = CShort(Karty.ukladInfo)
                                ' Later designed layouts of deck 3, marked by Y, U or R, are
                                ' lowered by one, kept in two characters.
                                If k > proj_record_del And Karty.taliakartInfo = "3" And (Karty.sygnifikInfo = "Y" Or Karty.sygnifikInfo = "U" Or Karty.sygnifikInfo = "R") Then
                                    KartyInfo32.ukladInfo = Space(2 - Len(Trim((k - 1).ToString))) & Trim((k - 1).ToString)
                                Else
                                    KartyInfo32.ukladInfo = Karty.ukladInfo
                                End If
                                KartyInfo32.taliakartInfo = Karty.taliakartInfo
                                KartyInfo32.losInfo = Karty.losInfo
                                KartyInfo32.sygnifikInfo = Karty.sygnifikInfo
                                KartyInfo32.kartkiInfo = Karty.kartkiInfo
                                FilePut(comit_num32, KartyInfo32, jd)
                            Else
                                ' A matched reading is marked red in grid row lp1-1 and
                                ' deselected.
                                frmArch_Karty.dgvArchiwum.Rows(lp1 - 1).DefaultCellStyle.BackColor = Color.Red
                                If frmArch_Karty.dgvArchiwum.Rows(lp1 - 1).Selected = True Then
                                    frmArch_Karty.dgvArchiwum.Rows(lp1 - 1).Selected = False
                                End If
                                ' k3 counts the matches and k2 remembers the last one.
                                k3 = k3 + 1
                                k2 = lp1
                            End If
                        Next lp1
                        FileClose(comit_num32)
                        comit_num32 = 0
                        ' When matches exist, the last one is shown and the user asked whether to
                        ' delete them.
                        If k3 > 0 Then
                            ij = k2
                            frmArch_Karty.WyswietlKarty()
                            frmArch_Karty.dgvArchiwum.Rows(k2 - 1).Selected = False
                            odp = MsgBox("Czy na pewno chcesz usunąć zapisane w archiwum, zaznaczone na czerwono rozkłady kart wykonane według usuwanego projektu ( " & k3.ToString & " )  ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum rozkładów kart klasycznych")
                            ' On Yes the filtered file replaces Karty.dat.
                            If odp = vbYes Then
                                FileClose(file_num)
                                file_num = 0

                                Kill(Application.StartupPath & "\Archiwum\Karty.dat")
                                Rename(Application.StartupPath & "\Archiwum\roboczy1.dat", Application.StartupPath & "\Archiwum\Karty.dat")
                            Else
                                ' On No both working files are removed and the design form returns
                                ' unchanged.
                                FileClose(file_num)
                                file_num = 0
                                Kill(Application.StartupPath & "\Archiwum\roboczy1.dat")
                                Kill(Application.StartupPath & "\Archiwum\roboczy.dat")
                                Me.Hide()
                                frmArch_Karty.Close()
                                frmArch_Projekt.Show()
                                ij = 1
                                wyraz = bazaadat
                                frmArch_Projekt.WyswietlKarty()
                                Show()
                                Exit Sub
                            End If
                        Else
                            FileClose(file_num)
                            file_num = 0
                            ' The readings of the designs after the deleted one keep their renumbering.
                            Kill(Application.StartupPath & "\Archiwum\Karty.dat")
                            Rename(Application.StartupPath & "\Archiwum\roboczy1.dat", Application.StartupPath & "\Archiwum\Karty.dat")
                            MsgBox("Nie znaleziono rozkładów kart wykonanych według usuwanego projektu. Projekt zostanie usunięty", MsgBoxStyle.Information, "Archiwum rozkładów kart klasycznych")
                        End If
                        ' The card archive window is closed before the design base is replaced.
                        Me.Hide()
                        frmArch_Karty.Close()
                    End If


                ElseIf bazaadat = "ProjektKarty52" Then
                    ' The 52-card design base follows the same steps, with deck letter 5.
                    Dim ProjektKartyInfo52 As New ProjektKarty52Info

                    'zapisywanie bazy archiwum oraz ponowny odczyt
                    FileOpen(comit_num, Application.StartupPath & "\Archiwum\roboczy.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty52))
                    ' All designs except CurrentRecord are copied with ids renumbered from jd, and
                    ' the deleted design's sygnifikInfo is saved in sygprojekt.
                    For lp = 1 To LastRecord
                        FileGet(projektNum, objPK52, lp)
                        ProjektKarty52 = CType(objPK52, ProjektKarty52Info)
                        If lp <> CurrentRecord Then
                            jd = jd + 1
                            ProjektKartyInfo52.idInfo = Space(3 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                            ProjektKartyInfo52.dataprojInfo = ProjektKarty52.dataprojInfo
                            ProjektKartyInfo52.ilekartInfo = ProjektKarty52.ilekartInfo
                            ProjektKartyInfo52.ukladkartInfo = ProjektKarty52.ukladkartInfo
                            ProjektKartyInfo52.taliakartInfo = ProjektKarty52.taliakartInfo
                            ProjektKartyInfo52.kolejnekartyInfo = ProjektKarty52.kolejnekartyInfo
                            ProjektKartyInfo52.rozmiarkartInfo = ProjektKarty52.rozmiarkartInfo
                            ProjektKartyInfo52.znaczeniekartInfo = ProjektKarty52.znaczeniekartInfo
                            ProjektKartyInfo52.sygnifikInfo = ProjektKarty52.sygnifikInfo
                            ProjektKartyInfo52.sygnifiInfo = ProjektKarty52.sygnifiInfo
                            FilePut(comit_num, ProjektKartyInfo52, jd)
                        Else
                            sygprojekt = ProjektKarty52.sygnifikInfo
                        End If
                    Next lp
                    ' The new design list stays in roboczy.dat until the end of the handler.
                    FileClose(comit_num)
                    comit_num = 0
                    Me.Hide()
                    frmArch_Projekt.Hide()
                    'deklaracja wstępna bazy kart potrzebnej do usunięcia kart ewentualnie wykonanych za pomocą usuwajego projektu
                    OstatniRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\Karty.dat") / Len(Karty))
                    If OstatniRecord > 0 Then
                        ' The card archive form is shown as a child window so matches can be
                        ' marked in its grid.
                        frmArch_Karty.MdiParent = Me
                        frmArch_Karty.Show()
                        Show()
                        If file_num > 0 Then
                            FileClose(file_num)
                        Else
                            file_num = FreeFile()
                        End If
                        FileOpen(file_num, Application.StartupPath & "\Archiwum\Karty.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
                        Dim KartyInfo52 As New KartyInfo
                        Dim comit_num52 As Byte
                        comit_num52 = FreeFile()
                        FileOpen(comit_num52, Application.StartupPath & "\Archiwum\roboczy1.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
                        ' jd now counts the kept readings.
                        jd = 0
                        For lp1 = 1 To OstatniRecord
                            FileGet(file_num, objK, lp1)
                            Karty = CType(objK, KartyInfo)
                            ' A reading matches when it has deck 5, the deleted layout number and
                            ' the design's sygnifikInfo.
                            If Not (Karty.taliakartInfo = "5" And CShort(Karty.ukladInfo) = proj_record_del And Karty.sygnifikInfo = sygprojekt) Then
                                jd = jd + 1
                                KartyInfo52.idInfo = Space(4 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                                KartyInfo52.pytanieInfo = Karty.pytanieInfo
                                KartyInfo52.datanewInfo = Karty.datanewInfo
                                k = CShort(Karty.ukladInfo)
                                ' Later designed layouts of deck 5 move down by one, so their
                                ' numbers keep pointing at the same designs.
                                If k > proj_record_del And Karty.taliakartInfo = "5" And (Karty.sygnifikInfo = "Y" Or Karty.sygnifikInfo = "U" Or Karty.sygnifikInfo = "R") Then
                                    KartyInfo52.ukladInfo = Space(2 - Len(Trim((k - 1).ToString))) & Trim((k - 1).ToString)
                                Else
                                    KartyInfo52.ukladInfo = Karty.ukladInfo
                                End If
                                KartyInfo52.taliakartInfo = Karty.taliakartInfo
                                KartyInfo52.losInfo = Karty.losInfo
                                KartyInfo52.sygnifikInfo = Karty.sygnifikInfo
                                KartyInfo52.kartkiInfo = Karty.kartkiInfo
                                FilePut(comit_num52, KartyInfo52, jd)
                            Else
                                ' A matched reading is coloured red in row lp1-1, and any
                                ' selection on it is cleared.
                                frmArch_Karty.dgvArchiwum.Rows(lp1 - 1).DefaultCellStyle.BackColor = Color.Red
                                If frmArch_Karty.dgvArchiwum.Rows(lp1 - 1).Selected = True Then
                                    frmArch_Karty.dgvArchiwum.Rows(lp1 - 1).Selected = False
                                End If
                                k3 = k3 + 1
                                k2 = lp1
                            End If
                        Next lp1
                        FileClose(comit_num52)
                        comit_num52 = 0
                        ' When matches exist, the last one is displayed and the user asked to
                        ' confirm their removal.
                        If k3 > 0 Then
                            ij = k2
                            frmArch_Karty.WyswietlKarty()
                            frmArch_Karty.dgvArchiwum.Rows(k2 - 1).Selected = False
                            odp = MsgBox("Czy na pewno chcesz usunąć zapisane w archiwum, zaznaczone na czerwono rozkłady kart wykonane według usuwanego projektu ( " & k3.ToString & " )  ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum rozkładów kart klasycznych")
                            ' On Yes, roboczy1.dat replaces Karty.dat.
                            If odp = vbYes Then
                                FileClose(file_num)
                                file_num = 0

                                Kill(Application.StartupPath & "\Archiwum\Karty.dat")
                                Rename(Application.StartupPath & "\Archiwum\roboczy1.dat", Application.StartupPath & "\Archiwum\Karty.dat")
                            Else
                                ' On No the working files are deleted and the design form is shown
                                ' again unchanged.
                                FileClose(file_num)
                                file_num = 0
                                Kill(Application.StartupPath & "\Archiwum\roboczy1.dat")
                                Kill(Application.StartupPath & "\Archiwum\roboczy.dat")
                                Me.Hide()
                                frmArch_Karty.Close()
                                frmArch_Projekt.Show()
                                ij = 1
                                wyraz = bazaadat
                                frmArch_Projekt.WyswietlKarty()
                                Show()
                                Exit Sub
                            End If
                        Else
                            FileClose(file_num)
                            file_num = 0
                            ' The readings of the designs after the deleted one keep their renumbering.
                            Kill(Application.StartupPath & "\Archiwum\Karty.dat")
                            Rename(Application.StartupPath & "\Archiwum\roboczy1.dat", Application.StartupPath & "\Archiwum\Karty.dat")
                            MsgBox("Nie znaleziono rozkładów kart wykonanych według usuwanego projektu. Projekt zostanie usunięty", MsgBoxStyle.Information, "Archiwum rozkładów kart klasycznych")
                        End If
                        ' The card archive window closes and the design base is replaced below.
                        Me.Hide()
                        frmArch_Karty.Close()
                    End If


                ElseIf bazaadat = "ProjektRuny" Then
                    ' Rune designs are copied the same way, but these records have no deck field
                    ' and nothing is stored in sygprojekt here.
                    Dim ProjektRunyInfo As New ProjektRunyInfo
                    'zapisywanie bazy archiwum oraz ponowny odczyt
                    FileOpen(comit_num, Application.StartupPath & "\Archiwum\roboczy.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektRuny))
                    ' Only designs other than CurrentRecord are read and copied, with ids
                    ' renumbered from jd in three characters.
                    For lp = 1 To LastRecord
                        If lp <> CurrentRecord Then
                            jd = jd + 1
                            FileGet(projektNum, objPR, lp)
                            ProjektRuny = CType(objPR, ProjektRunyInfo)
                            ProjektRunyInfo.idInfo = Space(3 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                            ProjektRunyInfo.dataprojInfo = ProjektRuny.dataprojInfo
                            ProjektRunyInfo.ilekartInfo = ProjektRuny.ilekartInfo
                            ProjektRunyInfo.ukladkartInfo = ProjektRuny.ukladkartInfo
                            ProjektRunyInfo.kolejnekartyInfo = ProjektRuny.kolejnekartyInfo
                            ProjektRunyInfo.rozmiarkartInfo = ProjektRuny.rozmiarkartInfo
                            ProjektRunyInfo.znaczeniekartInfo = ProjektRuny.znaczeniekartInfo
                            ProjektRunyInfo.sygnifikInfo = ProjektRuny.sygnifikInfo
                            FilePut(comit_num, ProjektRunyInfo, jd)
                        End If
                    Next lp
                    ' The new rune design list waits in roboczy.dat.
                    FileClose(comit_num)
                    comit_num = 0
                    Me.Hide()
                    frmArch_Projekt.Hide()

                    'deklaracja wstępna bazy kart potrzebnej do usunięcia kart ewentualnie wykonanych za pomocą usuwajego projektu
                    ' Main does not create a missing Runy.dat: with no rune readings there are none to check.
                    OstatniRecord = If(IO.File.Exists(Application.StartupPath & "\Archiwum\Runy.dat"), CShort(FileLen(Application.StartupPath & "\Archiwum\Runy.dat") / Len(Runy)), 0)
                    ' When rune readings exist, the rune archive form is shown as a child window
                    ' so matching rows can be marked.
                    If OstatniRecord > 0 Then
                        frmArch_Runy.MdiParent = Me
                        frmArch_Runy.Show()
                        Show()
                        ' file_num is reused if open, or a free number is taken, before Runy.dat
                        ' is opened.
                        If file_num > 0 Then
                            FileClose(file_num)
                        Else
                            file_num = FreeFile()
                        End If
                        FileOpen(file_num, Application.StartupPath & "\Archiwum\Runy.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Runy))
                        Dim RunyInfo As New RunyInfo
                        Dim comit_num_R As Byte
                        comit_num_R = FreeFile()
                        FileOpen(comit_num_R, Application.StartupPath & "\Archiwum\roboczy1.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Runy))
                        ' jd restarts at 0 to count the rune readings kept.
                        jd = 0
                        For lp1 = 1 To OstatniRecord
                            FileGet(file_num, objR, lp1)
                            Runy = CType(objR, RunyInfo)
                            ' A rune reading counts as made with the deleted design when its
                            ' layout number equals it and its sygnifikInfo is "P" and also equal
                            ' to the current value of sygnifik.
                            If Not (CShort(Runy.ukladInfo) = proj_record_del And Runy.sygnifikInfo = sygnifik And Runy.sygnifikInfo = "P") Then
                                jd = jd + 1
                                RunyInfo.idInfo = Space(4 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                                RunyInfo.pytanieInfo = Runy.pytanieInfo
                                RunyInfo.datanewInfo = Runy.datanewInfo
                                k = CShort(Runy.ukladInfo)
                                ' Readings marked "P" with a higher layout number are lowered by
                                ' one: with design 4 deleted, " 7" becomes " 6".
                                If k > proj_record_del And Runy.sygnifikInfo = "P" Then
                                    RunyInfo.ukladInfo = Space(2 - Len(Trim((k - 1).ToString))) & Trim((k - 1).ToString)
                                Else
                                    RunyInfo.ukladInfo = Runy.ukladInfo
                                End If
                                RunyInfo.losInfo = Runy.losInfo
                                RunyInfo.sygnifikInfo = Runy.sygnifikInfo
                                RunyInfo.runkiInfo = Runy.runkiInfo
                                FilePut(comit_num_R, RunyInfo, jd)
                            Else
                                ' A matched rune reading is coloured red in row lp1-1 and
                                ' deselected.
                                frmArch_Runy.dgvArchiwum.Rows(lp1 - 1).DefaultCellStyle.BackColor = Color.Red
                                If frmArch_Runy.dgvArchiwum.Rows(lp1 - 1).Selected = True Then
                                    frmArch_Runy.dgvArchiwum.Rows(lp1 - 1).Selected = False
                                End If
                                k3 = k3 + 1
                                k2 = lp1
                            End If
                        Next lp1
                        FileClose(comit_num_R)
                        comit_num_R = 0
                        ' When matches exist, the last one is shown in the rune form and the user
                        ' asked whether to delete them.
                        If k3 > 0 Then
                            ij = k2
                            frmArch_Runy.WyswietlRuny()
                            frmArch_Runy.dgvArchiwum.Rows(k2 - 1).Selected = False
                            odp = MsgBox("Czy na pewno chcesz usunąć zapisane w archiwum, zaznaczone na czerwono rozkłady run wykonane według usuwanego projektu ( " & k3.ToString & " )  ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum rozkładów run")
                            ' On Yes the filtered file replaces Runy.dat.
                            If odp = vbYes Then
                                FileClose(file_num)
                                file_num = 0
                                Kill(Application.StartupPath & "\Archiwum\Runy.dat")
                                Rename(Application.StartupPath & "\Archiwum\roboczy1.dat", Application.StartupPath & "\Archiwum\Runy.dat")
                            Else
                                ' On No both working files are deleted and the design form returns
                                ' unchanged.
                                FileClose(file_num)
                                file_num = 0
                                Kill(Application.StartupPath & "\Archiwum\roboczy1.dat")
                                Kill(Application.StartupPath & "\Archiwum\roboczy.dat")
                                Me.Hide()
                                frmArch_Runy.Close()
                                frmArch_Projekt.Show()
                                ij = 1
                                wyraz = bazaadat
                                frmArch_Projekt.WyswietlKarty()
                                Show()
                                Exit Sub
                            End If
                        Else
                            FileClose(file_num)
                            file_num = 0
                            ' The readings of the designs after the deleted one keep their renumbering.
                            Kill(Application.StartupPath & "\Archiwum\Runy.dat")
                            Rename(Application.StartupPath & "\Archiwum\roboczy1.dat", Application.StartupPath & "\Archiwum\Runy.dat")
                            MsgBox("Nie znaleziono rozkładów run wykonanych według usuwanego projektu. Projekt zostanie usunięty", MsgBoxStyle.Information, "Archiwum rozkładów run")
                        End If

                        ' The rune archive window closes before the design base is replaced.
                        Me.Hide()
                        frmArch_Runy.Close()
                    End If


                ElseIf bazaadat = "ProjektTarotD" Then
                    ' Designs for deck D are copied like the card designs.
                    Dim ProjektTarotDInfo As New ProjektTarotDInfo

                    'zapisywanie bazy archiwum oraz ponowny odczyt
                    FileOpen(comit_num, Application.StartupPath & "\Archiwum\roboczy.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotD))
                    ' All designs except CurrentRecord are copied with ids renumbered from jd, and
                    ' the deleted one's sygnifikInfo is saved in sygprojekt.
                    For lp = 1 To LastRecord
                        FileGet(projektNum, objPTD, lp)
                        ProjektTarotD = CType(objPTD, ProjektTarotDInfo)
                        If lp <> CurrentRecord Then
                            jd = jd + 1
                            ProjektTarotDInfo.idInfo = Space(3 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                            ProjektTarotDInfo.dataprojInfo = ProjektTarotD.dataprojInfo
                            ProjektTarotDInfo.ilekartInfo = ProjektTarotD.ilekartInfo
                            ProjektTarotDInfo.ukladkartInfo = ProjektTarotD.ukladkartInfo
                            ProjektTarotDInfo.taliakartInfo = ProjektTarotD.taliakartInfo
                            ProjektTarotDInfo.kolejnekartyInfo = ProjektTarotD.kolejnekartyInfo
                            ProjektTarotDInfo.rozmiarkartInfo = ProjektTarotD.rozmiarkartInfo
                            ProjektTarotDInfo.znaczeniekartInfo = ProjektTarotD.znaczeniekartInfo
                            ProjektTarotDInfo.sygnifikInfo = ProjektTarotD.sygnifikInfo
                            ProjektTarotDInfo.sygnifiInfo = ProjektTarotD.sygnifiInfo
                            FilePut(comit_num, ProjektTarotDInfo, jd)
                        Else
                            sygprojekt = ProjektTarotD.sygnifikInfo
                        End If
                    Next lp
                    ' The new design list waits in roboczy.dat.
                    FileClose(comit_num)
                    comit_num = 0
                    Me.Hide()
                    frmArch_Projekt.Hide()
                    'deklaracja wstępna bazy kart potrzebnej do usunięcia kart ewentualnie wykonanych za pomocą usuwajego projektu
                    OstatniRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\Tarot.dat") / Len(Tarot))
                    If OstatniRecord > 0 Then
                        ' The Tarot archive form is shown as a child window so matching rows can
                        ' be marked.
                        frmArch_Tarot.MdiParent = Me
                        frmArch_Tarot.Show()
                        Show()
                        ' file_num is reused if open, or a free number is taken, before Tarot.dat
                        ' is opened.
                        If file_num > 0 Then
                            FileClose(file_num)
                        Else
                            file_num = FreeFile()
                        End If
                        FileOpen(file_num, Application.StartupPath & "\Archiwum\Tarot.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Tarot))
                        Dim TarotInfoD As New TarotInfo
                        Dim comit_num_TD As Byte
                        comit_num_TD = FreeFile()
                        FileOpen(comit_num_TD, Application.StartupPath & "\Archiwum\roboczy1.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Tarot))
                        ' jd restarts at 0 to count kept readings.
                        jd = 0
                        For lp1 = 1 To OstatniRecord
                            FileGet(file_num, objT, lp1)
                            Tarot = CType(objT, TarotInfo)
                            ' A Tarot reading matches when its deck letter, taken in upper case,
                            ' is D, its layout number is the deleted one and its sygnifikInfo
                            ' equals the design's.
                            If Not (UCase(Tarot.taliakartInfo) = "D" And CShort(Tarot.ukladInfo) = proj_record_del And Tarot.sygnifikInfo = sygprojekt) Then
                                jd = jd + 1
                                TarotInfoD.idInfo = Space(4 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                                TarotInfoD.pytanieInfo = Tarot.pytanieInfo
                                TarotInfoD.datanewInfo = Tarot.datanewInfo
                                TarotInfoD.rozkladInfo = Tarot.rozkladInfo
                                k = CShort(Tarot.ukladInfo)
                                ' Readings with deck letter exactly D and sygnifikInfo Y, U, A or
                                ' R whose layout number is above the deleted design move down by
                                ' one.
                                If k > proj_record_del And Tarot.taliakartInfo = "D" And (Tarot.sygnifikInfo = "Y" Or Tarot.sygnifikInfo = "U" Or Tarot.sygnifikInfo = "A" Or Tarot.sygnifikInfo = "R") Then
                                    TarotInfoD.ukladInfo = Space(2 - Len(Trim((k - 1).ToString))) & Trim((k - 1).ToString)
                                Else
                                    TarotInfoD.ukladInfo = Tarot.ukladInfo
                                End If
                                TarotInfoD.taliakartInfo = Tarot.taliakartInfo
                                TarotInfoD.losInfo = Tarot.losInfo
                                TarotInfoD.sygnifikInfo = Tarot.sygnifikInfo
                                TarotInfoD.kartkiInfo = Tarot.kartkiInfo
                                TarotInfoD.taliaLPZInfo = Tarot.taliaLPZInfo
                                FilePut(comit_num_TD, TarotInfoD, jd)
                            Else
                                ' A matched Tarot reading is coloured red in row lp1-1 and
                                ' deselected.
                                frmArch_Tarot.dgvArchiwum.Rows(lp1 - 1).DefaultCellStyle.BackColor = Color.Red
                                If frmArch_Tarot.dgvArchiwum.Rows(lp1 - 1).Selected = True Then
                                    frmArch_Tarot.dgvArchiwum.Rows(lp1 - 1).Selected = False
                                End If
                                k3 = k3 + 1
                                k2 = lp1
                            End If
                        Next lp1
                        FileClose(comit_num_TD)
                        comit_num_TD = 0
                        ' When matches exist, the last one is displayed and the user asked to
                        ' confirm.
                        If k3 > 0 Then
                            ij = k2
                            frmArch_Tarot.WyswietlKarty()
                            frmArch_Tarot.dgvArchiwum.Rows(k2 - 1).Selected = False
                            odp = MsgBox("Czy na pewno chcesz usunąć zapisane w archiwum, zaznaczone na czerwono rozkłady kart wykonane według usuwanego projektu ( " & k3.ToString & " )  ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum rozkładów kart Tarota")
                            ' On Yes, roboczy1.dat replaces Tarot.dat.
                            If odp = vbYes Then
                                FileClose(file_num)
                                file_num = 0

                                Kill(Application.StartupPath & "\Archiwum\Tarot.dat")
                                Rename(Application.StartupPath & "\Archiwum\roboczy1.dat", Application.StartupPath & "\Archiwum\Tarot.dat")
                            Else
                                ' On No the working files are removed and the design form is shown
                                ' at its first record.
                                FileClose(file_num)
                                file_num = 0
                                Kill(Application.StartupPath & "\Archiwum\roboczy1.dat")
                                Kill(Application.StartupPath & "\Archiwum\roboczy.dat")
                                Me.Hide()
                                frmArch_Tarot.Close()
                                frmArch_Projekt.Show()
                                ij = 1
                                wyraz = bazaadat
                                frmArch_Projekt.WyswietlKarty()
                                Show()
                                Exit Sub
                            End If
                        Else
                            FileClose(file_num)
                            file_num = 0
                            ' The readings of the designs after the deleted one keep their renumbering.
                            Kill(Application.StartupPath & "\Archiwum\Tarot.dat")
                            Rename(Application.StartupPath & "\Archiwum\roboczy1.dat", Application.StartupPath & "\Archiwum\Tarot.dat")
                            MsgBox("Nie znaleziono rozkładów kart Tarota wykonanych według usuwanego projektu. Projekt zostanie usunięty", MsgBoxStyle.Information, "Archiwum rozkładów kart Tarota")
                        End If
                        ' The Tarot archive window closes before the design base is replaced.
                        Me.Hide()
                        frmArch_Tarot.Close()
                    End If

                ElseIf bazaadat = "ProjektTarotM" Then
                    ' Designs for deck M follow the same steps as deck D.
                    Dim ProjektTarotMInfo As New ProjektTarotMInfo

                    'zapisywanie bazy archiwum oraz ponowny odczyt
                    FileOpen(comit_num, Application.StartupPath & "\Archiwum\roboczy.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotM))
                    ' All designs except CurrentRecord are copied with ids renumbered from jd, and
                    ' the deleted design's sygnifikInfo is saved in sygprojekt.
                    For lp = 1 To LastRecord
                        FileGet(projektNum, objPTM, lp)
                        ProjektTarotM = CType(objPTM, ProjektTarotMInfo)
                        If lp <> CurrentRecord Then
                            jd = jd + 1
                            ProjektTarotMInfo.idInfo = Space(3 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                            ProjektTarotMInfo.dataprojInfo = ProjektTarotM.dataprojInfo
                            ProjektTarotMInfo.ilekartInfo = ProjektTarotM.ilekartInfo
                            ProjektTarotMInfo.ukladkartInfo = ProjektTarotM.ukladkartInfo
                            ProjektTarotMInfo.taliakartInfo = ProjektTarotM.taliakartInfo
                            ProjektTarotMInfo.kolejnekartyInfo = ProjektTarotM.kolejnekartyInfo
                            ProjektTarotMInfo.rozmiarkartInfo = ProjektTarotM.rozmiarkartInfo
                            ProjektTarotMInfo.znaczeniekartInfo = ProjektTarotM.znaczeniekartInfo
                            ProjektTarotMInfo.sygnifikInfo = ProjektTarotM.sygnifikInfo
                            ProjektTarotMInfo.sygnifiInfo = ProjektTarotM.sygnifiInfo
                            FilePut(comit_num, ProjektTarotMInfo, jd)
                        Else
                            sygprojekt = ProjektTarotM.sygnifikInfo
                        End If
                    Next lp
                    FileClose(comit_num)
                    comit_num = 0
                    Me.Hide()
                    frmArch_Projekt.Hide()
                    'deklaracja wstępna bazy kart potrzebnej do usunięcia kart ewentualnie wykonanych za pomocą usuwajego projektu
                    OstatniRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\Tarot.dat") / Len(Tarot))
                    If OstatniRecord > 0 Then
                        ' The Tarot archive form opens as a child window for marking.
                        frmArch_Tarot.MdiParent = Me
                        frmArch_Tarot.Show()
                        Show()
                        If file_num > 0 Then
                            FileClose(file_num)
                        Else
                            file_num = FreeFile()
                        End If
                        FileOpen(file_num, Application.StartupPath & "\Archiwum\Tarot.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Tarot))
                        Dim TarotInfoM As New TarotInfo
                        Dim comit_num_TM As Byte
                        comit_num_TM = FreeFile()
                        FileOpen(comit_num_TM, Application.StartupPath & "\Archiwum\roboczy1.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Tarot))
                        ' jd restarts at 0 to count the kept readings.
                        jd = 0
                        For lp1 = 1 To OstatniRecord
                            FileGet(file_num, objT, lp1)
                            Tarot = CType(objT, TarotInfo)
                            ' The match test uses deck M in upper case, the deleted layout number
                            ' and the design's sygnifikInfo.
                            If Not (UCase(Tarot.taliakartInfo) = "M" And CShort(Tarot.ukladInfo) = proj_record_del And Tarot.sygnifikInfo = sygprojekt) Then
                                jd = jd + 1
                                TarotInfoM.idInfo = Space(4 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                                TarotInfoM.pytanieInfo = Tarot.pytanieInfo
                                TarotInfoM.datanewInfo = Tarot.datanewInfo
                                TarotInfoM.rozkladInfo = Tarot.rozkladInfo
                                k = CShort(Tarot.ukladInfo)
                                ' Designed readings of deck M with a higher layout number are
                                ' lowered by one, kept in two characters.
                                If k > proj_record_del And Tarot.taliakartInfo = "M" And (Tarot.sygnifikInfo = "Y" Or Tarot.sygnifikInfo = "U" Or Tarot.sygnifikInfo = "A" Or Tarot.sygnifikInfo = "R") Then
                                    TarotInfoM.ukladInfo = Space(2 - Len(Trim((k - 1).ToString))) & Trim((k - 1).ToString)
                                Else
                                    TarotInfoM.ukladInfo = Tarot.ukladInfo
                                End If
                                TarotInfoM.taliakartInfo = Tarot.taliakartInfo
                                TarotInfoM.losInfo = Tarot.losInfo
                                TarotInfoM.sygnifikInfo = Tarot.sygnifikInfo
                                TarotInfoM.kartkiInfo = Tarot.kartkiInfo
                                TarotInfoM.taliaLPZInfo = Tarot.taliaLPZInfo
                                FilePut(comit_num_TM, TarotInfoM, jd)
                            Else
                                ' A matched reading is shown red in row lp1-1 and deselected.
                                frmArch_Tarot.dgvArchiwum.Rows(lp1 - 1).DefaultCellStyle.BackColor = Color.Red
                                If frmArch_Tarot.dgvArchiwum.Rows(lp1 - 1).Selected = True Then
                                    frmArch_Tarot.dgvArchiwum.Rows(lp1 - 1).Selected = False
                                End If
                                k3 = k3 + 1
                                k2 = lp1
                            End If
                        Next lp1
                        FileClose(comit_num_TM)
                        comit_num_TM = 0
                        ' When matches exist, the last one is shown and the user asked to confirm.
                        If k3 > 0 Then
                            ij = k2
                            frmArch_Tarot.WyswietlKarty()
                            frmArch_Tarot.dgvArchiwum.Rows(k2 - 1).Selected = False
                            odp = MsgBox("Czy na pewno chcesz usunąć zapisane w archiwum, zaznaczone na czerwono rozkłady kart wykonane według usuwanego projektu ( " & k3.ToString & " )  ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum rozkładów kart Tarota")
                            ' On Yes the filtered file replaces Tarot.dat.
                            If odp = vbYes Then
                                FileClose(file_num)
                                file_num = 0

                                Kill(Application.StartupPath & "\Archiwum\Tarot.dat")
                                Rename(Application.StartupPath & "\Archiwum\roboczy1.dat", Application.StartupPath & "\Archiwum\Tarot.dat")
                            Else
                                ' On No both working files are deleted and nothing changes.
                                FileClose(file_num)
                                file_num = 0
                                Kill(Application.StartupPath & "\Archiwum\roboczy1.dat")
                                Kill(Application.StartupPath & "\Archiwum\roboczy.dat")
                                Me.Hide()
                                frmArch_Tarot.Close()
                                frmArch_Projekt.Show()
                                ij = 1
                                wyraz = bazaadat
                                frmArch_Projekt.WyswietlKarty()
                                Show()
                                Exit Sub
                            End If
                        Else
                            FileClose(file_num)
                            file_num = 0
                            ' The readings of the designs after the deleted one keep their renumbering.
                            Kill(Application.StartupPath & "\Archiwum\Tarot.dat")
                            Rename(Application.StartupPath & "\Archiwum\roboczy1.dat", Application.StartupPath & "\Archiwum\Tarot.dat")
                            MsgBox("Nie znaleziono rozkładów kart Tarota wykonanych według usuwanego projektu, Projekt zostanie usunięty", MsgBoxStyle.Information, "Archiwum rozkładów kart Tarota")
                        End If
                        Me.Hide()
                        frmArch_Tarot.Close()
                    End If

                ElseIf bazaadat = "ProjektTarotT" Then
                    ' Designs for deck C follow the same steps.
                    Dim ProjektTarotTInfo As New ProjektTarotTInfo
                    'zapisywanie bazy archiwum oraz ponowny odczyt
                    FileOpen(comit_num, Application.StartupPath & "\Archiwum\roboczy.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotT))
                    ' All designs except CurrentRecord are copied with ids renumbered from jd, and
                    ' the deleted design's sygnifikInfo is saved in sygprojekt.
                    For lp = 1 To LastRecord
                        FileGet(projektNum, objPTT, lp)
                        ProjektTarotT = CType(objPTT, ProjektTarotTInfo)
                        If lp <> CurrentRecord Then
                            jd = jd + 1
                            ProjektTarotTInfo.idInfo = Space(3 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                            ProjektTarotTInfo.dataprojInfo = ProjektTarotT.dataprojInfo
                            ProjektTarotTInfo.ilekartInfo = ProjektTarotT.ilekartInfo
                            ProjektTarotTInfo.ukladkartInfo = ProjektTarotT.ukladkartInfo
                            ProjektTarotTInfo.taliakartInfo = ProjektTarotT.taliakartInfo
                            ProjektTarotTInfo.kolejnekartyInfo = ProjektTarotT.kolejnekartyInfo
                            ProjektTarotTInfo.rozmiarkartInfo = ProjektTarotT.rozmiarkartInfo
                            ProjektTarotTInfo.znaczeniekartInfo = ProjektTarotT.znaczeniekartInfo
                            ProjektTarotTInfo.sygnifikInfo = ProjektTarotT.sygnifikInfo
                            ProjektTarotTInfo.sygnifiInfo = ProjektTarotT.sygnifiInfo
                            FilePut(comit_num, ProjektTarotTInfo, jd)
                        Else
                            sygprojekt = ProjektTarotT.sygnifikInfo
                        End If
                    Next lp
                    FileClose(comit_num)
                    comit_num = 0
                    Me.Hide()
                    frmArch_Projekt.Hide()

                    'deklaracja wstępna bazy kart potrzebnej do usunięcia kart ewentualnie wykonanych za pomocą usuwajego projektu
                    OstatniRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\Tarot.dat") / Len(Tarot))
                    If OstatniRecord > 0 Then
                        ' The Tarot archive form opens as a child window for marking.
                        frmArch_Tarot.MdiParent = Me
                        frmArch_Tarot.Show()
                        Show()
                        If file_num > 0 Then
                            FileClose(file_num)
                        Else
                            file_num = FreeFile()
                        End If
                        FileOpen(file_num, Application.StartupPath & "\Archiwum\Tarot.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Tarot))
                        Dim TarotInfoT As New TarotInfo
                        Dim comit_num_TT As Byte
                        comit_num_TT = FreeFile()
                        FileOpen(comit_num_TT, Application.StartupPath & "\Archiwum\roboczy1.dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(Tarot))
                        ' jd restarts at 0 to count the kept readings.
                        jd = 0
                        For lp1 = 1 To OstatniRecord
                            FileGet(file_num, objT, lp1)
                            Tarot = CType(objT, TarotInfo)
                            ' The match test uses deck C in upper case, the deleted layout number
                            ' and the design's sygnifikInfo.
                            If Not (UCase(Tarot.taliakartInfo) = "C" And CShort(Tarot.ukladInfo) = proj_record_del And Tarot.sygnifikInfo = sygprojekt) Then
                                jd = jd + 1
                                TarotInfoT.idInfo = Space(4 - Len(Trim(jd.ToString))) & Trim(jd.ToString)
                                TarotInfoT.pytanieInfo = Tarot.pytanieInfo
                                TarotInfoT.datanewInfo = Tarot.datanewInfo
                                TarotInfoT.rozkladInfo = Tarot.rozkladInfo
                                k = CShort(Tarot.ukladInfo)
                                ' Designed readings of deck C with a higher layout number move
                                ' down by one.
                                If k > proj_record_del And Tarot.taliakartInfo = "C" And (Tarot.sygnifikInfo = "Y" Or Tarot.sygnifikInfo = "U" Or Tarot.sygnifikInfo = "A" Or Tarot.sygnifikInfo = "R") Then
                                    TarotInfoT.ukladInfo = Space(2 - Len(Trim((k - 1).ToString))) & Trim((k - 1).ToString)
                                Else
                                    TarotInfoT.ukladInfo = Tarot.ukladInfo
                                End If
                                TarotInfoT.taliakartInfo = Tarot.taliakartInfo
                                TarotInfoT.losInfo = Tarot.losInfo
                                TarotInfoT.sygnifikInfo = Tarot.sygnifikInfo
                                TarotInfoT.kartkiInfo = Tarot.kartkiInfo
                                TarotInfoT.taliaLPZInfo = Tarot.taliaLPZInfo
                                FilePut(comit_num_TT, TarotInfoT, jd)
                            Else
                                ' A matched reading is coloured red in row lp1-1 and deselected.
                                frmArch_Tarot.dgvArchiwum.Rows(lp1 - 1).DefaultCellStyle.BackColor = Color.Red
                                If frmArch_Tarot.dgvArchiwum.Rows(lp1 - 1).Selected = True Then
                                    frmArch_Tarot.dgvArchiwum.Rows(lp1 - 1).Selected = False
                                End If
                                k3 = k3 + 1
                                k2 = lp1
                            End If
                        Next lp1
                        FileClose(comit_num_TT)
                        comit_num_TT = 0
                        ' When matches exist, the last one is shown and the user asked to confirm.
                        If k3 > 0 Then
                            ij = k2
                            frmArch_Tarot.WyswietlKarty()
                            frmArch_Tarot.dgvArchiwum.Rows(k2 - 1).Selected = False
                            odp = MsgBox("Czy na pewno chcesz usunąć zapisane w archiwum, zaznaczone na czerwono rozkłady kart wykonane według usuwanego projektu ( " & k3.ToString & " )  ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Archiwum rozkładów kart Tarota")
                            ' On Yes the filtered file replaces Tarot.dat.
                            If odp = vbYes Then
                                FileClose(file_num)
                                file_num = 0

                                Kill(Application.StartupPath & "\Archiwum\Tarot.dat")
                                Rename(Application.StartupPath & "\Archiwum\roboczy1.dat", Application.StartupPath & "\Archiwum\Tarot.dat")
                            Else
                                ' On No both working files are deleted and the design form returns
                                ' unchanged.
                                FileClose(file_num)
                                file_num = 0
                                Kill(Application.StartupPath & "\Archiwum\roboczy1.dat")
                                Kill(Application.StartupPath & "\Archiwum\roboczy.dat")
                                Me.Hide()
                                frmArch_Tarot.Close()
                                frmArch_Projekt.Show()
                                ij = 1
                                wyraz = bazaadat
                                frmArch_Projekt.WyswietlKarty()
                                Show()
                                Exit Sub
                            End If
                        Else
                            FileClose(file_num)
                            file_num = 0
                            ' The readings of the designs after the deleted one keep their renumbering.
                            Kill(Application.StartupPath & "\Archiwum\Tarot.dat")
                            Rename(Application.StartupPath & "\Archiwum\roboczy1.dat", Application.StartupPath & "\Archiwum\Tarot.dat")
                            MsgBox("Nie znaleziono rozkładów kart Tarota wykonanych według usuwanego projektu. Projekt zostanie usunięty", MsgBoxStyle.Information, "Archiwum rozkładów kart Tarota")
                        End If
                        Me.Hide()
                        frmArch_Tarot.Close()
                    End If

                End If
                ' Every path that reaches this point has the new design list in roboczy.dat. The
                ' design file is closed, deleted and replaced by it, in that order, since an open
                ' or existing target blocks the Rename.
                FileClose(projektNum)
                projektNum = 0
                Kill(Application.StartupPath & "\Archiwum\" & bazaadat & ".dat")
                Rename(Application.StartupPath & "\Archiwum\roboczy.dat", Application.StartupPath & "\Archiwum\" & bazaadat & ".dat")
                ' The new design count is read from the replaced file using the same record
                ' length, so it is one fewer than before.
                LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\" & bazaadat & ".dat") / e_projekt)
                ' The design form is shown again and its grid cleared, ready for either the
                ' empty-base reset or the refill.
                frmArch_Projekt.Show()
                Show()
                frmArch_Projekt.dgvArchiwum.Rows.Clear()
                ' When the last design was deleted, the form's fields are emptied and the counter
                ' of that base set to 0, so the archive lookups above find no designed layout
                ' name. The matching archive form is closed and the panel disabled.
                If LastRecord = 0 Then
                    frmArch_Projekt.WyswietlKarty()
                    frmArch_Projekt.lblRecord.Text = Nothing
                    frmArch_Projekt.lblDataproj.Text = Nothing
                    frmArch_Projekt.txtUklad.Text = Nothing
                    frmArch_Projekt.lblIle.Text = Nothing
                    frmArch_Projekt.lblRozmiar.Text = Nothing
                    frmArch_Projekt.numKarta.Text = Nothing
                    frmArch_Projekt.txtZnaczenie.Text = Nothing
                    frmArch_Projekt.lblSygnif.Text = Nothing
                    frmArch_Projekt.lblSygUkł.Text = Nothing
                    frmArch_Projekt.imgSygnif.Image = Nothing
                    frmArch_Projekt.txtUklad.Text = Nothing
                    frmArch_Projekt.cboArchiwum.Text = Nothing
                    If frmArch_Projekt.cboBaza.Text = "Karty klasyczne 24" Then
                        projektK24max = 0
                        frmArch_Karty.Close()
                        MsgBox("Archiwum projektowe talii 24 kart klasycznych jest puste", MsgBoxStyle.Exclamation, "Archiwum projektów kart klasycznych")
                        frmArch_Projekt.panArchiwum.Enabled = False
                        Exit Sub
                    ElseIf frmArch_Projekt.cboBaza.Text = "Karty klasyczne 32" Then
                        projektK32max = 0
                        frmArch_Karty.Close()
                        MsgBox("Archiwum projektowe talii 32 kart klasycznych jest puste", MsgBoxStyle.Exclamation, "Archiwum projektów kart klasycznych")
                        frmArch_Projekt.panArchiwum.Enabled = False
                        Exit Sub
                    ElseIf frmArch_Projekt.cboBaza.Text = "Karty klasyczne 52" Then
                        projektK52max = 0
                        frmArch_Karty.Close()
                        MsgBox("Archiwum projektowe talii 52 kart klasycznych jest puste", MsgBoxStyle.Exclamation, "Archiwum projektów kart klasycznych")
                        frmArch_Projekt.panArchiwum.Enabled = False
                        Exit Sub
                    ElseIf frmArch_Projekt.cboBaza.Text = "Runy" Then
                        projektRmax = 0
                        frmArch_Runy.Close()
                        MsgBox("Archiwum projektowe run jest puste", MsgBoxStyle.Exclamation, "Archiwum projektów run")
                        frmArch_Projekt.panArchiwum.Enabled = False
                        Exit Sub
                    ElseIf frmArch_Projekt.cboBaza.Text = "Tarot Arkana Duże" Then
                        projektTDmax = 0
                        frmArch_Tarot.Close()
                        MsgBox("Archiwum projektowe Arkanów Dużych jest puste", MsgBoxStyle.Exclamation, "Archiwum projektów kart Tarota")
                        frmArch_Projekt.panArchiwum.Enabled = False
                        Exit Sub
                    ElseIf frmArch_Projekt.cboBaza.Text = "Tarot Arkana Małe" Then
                        projektTMmax = 0
                        frmArch_Tarot.Close()
                        MsgBox("Archiwum projektowe Arkanów Małych jest puste", MsgBoxStyle.Exclamation, "Archiwum projektów kart Tarota")
                        frmArch_Projekt.panArchiwum.Enabled = False
                        Exit Sub
                    ElseIf frmArch_Projekt.cboBaza.Text = "Tarot Talia Tarota" Then
                        projektTTmax = 0
                        frmArch_Tarot.Close()
                        MsgBox("Archiwum projektowe Talii Tarota jest puste", MsgBoxStyle.Exclamation, "Archiwum projektów kart Tarota")
                        frmArch_Projekt.panArchiwum.Enabled = False
                        Exit Sub
                    End If
                Else
                    ' Otherwise the design file is reopened under a fresh number with the record
                    ' length of its own base.
                    projektNum = FreeFile()
                    If bazaadat = "ProjektKarty24" Then
                        FileOpen(projektNum, Application.StartupPath & "\Archiwum\" & bazaadat & ".dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty24))
                    ElseIf bazaadat = "ProjektKarty32" Then
                        FileOpen(projektNum, Application.StartupPath & "\Archiwum\" & bazaadat & ".dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty32))
                    ElseIf bazaadat = "ProjektKarty52" Then
                        FileOpen(projektNum, Application.StartupPath & "\Archiwum\" & bazaadat & ".dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty52))
                    ElseIf bazaadat = "ProjektRuny" Then
                        FileOpen(projektNum, Application.StartupPath & "\Archiwum\" & bazaadat & ".dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektRuny))
                    ElseIf bazaadat = "ProjektTarotD" Then
                        FileOpen(projektNum, Application.StartupPath & "\Archiwum\" & bazaadat & ".dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotD))
                    ElseIf bazaadat = "ProjektTarotM" Then
                        FileOpen(projektNum, Application.StartupPath & "\Archiwum\" & bazaadat & ".dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotM))
                    ElseIf bazaadat = "ProjektTarotT" Then
                        FileOpen(projektNum, Application.StartupPath & "\Archiwum\" & bazaadat & ".dat", vbRandom, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotT))
                    End If
                    frmArch_Projekt.dgvArchiwum.Rows.Clear()
                    ' Each design is read to refill the grid and the name table of its base. Entry
                    ' lp2 becomes the layout name the archives show for layout number lp2, and the
                    ' counter ends at the design count; CByte raises an overflow above 255.
                    For lp2 As Short = 1 To LastRecord
                        If bazaadat = "ProjektKarty24" Then
                            FileGet(projektNum, objPK24, lp2)
                            ProjektKarty24 = CType(objPK24, ProjektKarty24Info)
                            dataproj = ProjektKarty24.dataprojInfo
                            ukladkart = ProjektKarty24.ukladkartInfo
                            ilekart = ProjektKarty24.ilekartInfo
                            rozmiarkart = ProjektKarty24.rozmiarkartInfo
                            sygnifik = ProjektKarty24.sygnifikInfo
                            ' Entries above the new maximum stay in the table, but the archive
                            ' lookups compare against the maximum first.
                            projektK24(lp2) = Trim(ProjektKarty24.ukladkartInfo)
                            projektK24max = CByte(lp2)
                        ElseIf bazaadat = "ProjektKarty32" Then
                            FileGet(projektNum, objPK32, lp2)
                            ProjektKarty32 = CType(objPK32, ProjektKarty32Info)
                            dataproj = ProjektKarty32.dataprojInfo
                            ukladkart = ProjektKarty32.ukladkartInfo
                            ilekart = ProjektKarty32.ilekartInfo
                            rozmiarkart = ProjektKarty32.rozmiarkartInfo
                            sygnifik = ProjektKarty32.sygnifikInfo
                            projektK32(lp2) = Trim(ProjektKarty32.ukladkartInfo)
                            projektK32max = CByte(lp2)
                        ElseIf bazaadat = "ProjektKarty52" Then
                            FileGet(projektNum, objPK52, lp2)
                            ProjektKarty52 = CType(objPK52, ProjektKarty52Info)
                            dataproj = ProjektKarty52.dataprojInfo
                            ukladkart = ProjektKarty52.ukladkartInfo
                            ilekart = ProjektKarty52.ilekartInfo
                            rozmiarkart = ProjektKarty52.rozmiarkartInfo
                            sygnifik = ProjektKarty52.sygnifikInfo
                            projektK52(lp2) = Trim(ProjektKarty52.ukladkartInfo)
                            projektK52max = CByte(lp2)
                        ElseIf bazaadat = "ProjektRuny" Then
                            FileGet(projektNum, objPR, lp2)
                            ProjektRuny = CType(objPR, ProjektRunyInfo)
                            dataproj = ProjektRuny.dataprojInfo
                            ukladkart = ProjektRuny.ukladkartInfo
                            ilekart = ProjektRuny.ilekartInfo
                            rozmiarkart = ProjektRuny.rozmiarkartInfo
                            sygnifik = ProjektRuny.sygnifikInfo
                            projektR(lp2) = Trim(ProjektRuny.ukladkartInfo)
                            projektRmax = CByte(lp2)
                        ElseIf bazaadat = "ProjektTarotD" Then
                            FileGet(projektNum, objPTD, lp2)
                            ProjektTarotD = CType(objPTD, ProjektTarotDInfo)
                            dataproj = ProjektTarotD.dataprojInfo
                            ukladkart = ProjektTarotD.ukladkartInfo
                            ilekart = ProjektTarotD.ilekartInfo
                            rozmiarkart = ProjektTarotD.rozmiarkartInfo
                            sygnifik = ProjektTarotD.sygnifikInfo
                            projektTD(lp2) = Trim(ProjektTarotD.ukladkartInfo)
                            projektTDmax = CByte(lp2)
                        ElseIf bazaadat = "ProjektTarotM" Then
                            FileGet(projektNum, objPTM, lp2)
                            ProjektTarotM = CType(objPTM, ProjektTarotMInfo)
                            dataproj = ProjektTarotM.dataprojInfo
                            ukladkart = ProjektTarotM.ukladkartInfo
                            ilekart = ProjektTarotM.ilekartInfo
                            rozmiarkart = ProjektTarotM.rozmiarkartInfo
                            sygnifik = ProjektTarotM.sygnifikInfo
                            projektTM(lp2) = Trim(ProjektTarotM.ukladkartInfo)
                            projektTMmax = CByte(lp2)
                        ElseIf bazaadat = "ProjektTarotT" Then
                            FileGet(projektNum, objPTT, lp2)
                            ProjektTarotT = CType(objPTT, ProjektTarotTInfo)
                            dataproj = ProjektTarotT.dataprojInfo
                            ukladkart = ProjektTarotT.ukladkartInfo
                            ilekart = ProjektTarotT.ilekartInfo
                            rozmiarkart = ProjektTarotT.rozmiarkartInfo
                            sygnifik = ProjektTarotT.sygnifikInfo
                            projektTT(lp2) = Trim(ProjektTarotT.ukladkartInfo)
                            projektTTmax = CByte(lp2)
                        End If
                        ' The stored size is shown as its first and last three characters:
                        ' "120080" becomes "120 x 080".
                        rozmiarkart = Strings.Left(rozmiarkart, 3) & " x " & Strings.Right(rozmiarkart, 3)
                        ' Y, A and U set the signifier column text; any other letter leaves wyrazS
                        ' as the previous design set it.
                        If sygnifik = "Y" Then
                            wyrazS = "Własny"
                        ElseIf sygnifik = "A" Then
                            wyrazS = "Własny i Partnera"
                        ElseIf sygnifik = "U" Then
                            wyrazS = "Układu"
                        End If
                        ' The row number is lp2, which matches the new record numbers after the
                        ' renumbering.
                        frmArch_Projekt.dgvArchiwum.Rows.Add(lp2, dataproj, ukladkart, ilekart, rozmiarkart, wyrazS)
                    Next lp2
                    ' After a design is deleted, the first design becomes current in the design
                    ' form.
                    ij = 1
                    frmArch_Projekt.WyswietlKarty()
                End If
            End If

        End If
    End Sub
End Class
