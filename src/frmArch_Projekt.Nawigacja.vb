' Handles navigation and deletion in the archive of designed card and rune spreads, each kept as a
' fixed-length random-access file in the Archiwum folder under the startup path. Load counts the
' records in seven archive files and puts the first non-empty archive into cboBaza, or closes the
' form when every archive is empty. The grid, the navigator buttons, the record-number box and
' cboArchiwum each turn a stored record number into Deklar.ij, the 1-based grid row, and then call
' WyswietlKarty. Deklar.wyraz names the active archive and chooses both the record type and,
' through DlugoscRekordu, the record length, while Deklar.projektNum holds the open file number
' that reads use.
Imports System.IO

Partial Public Class frmArch_Projekt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The clicked row's lp value is the stored record number, which may differ from the row's
    ''' position. It is first compared with the row at the current position ij. If that misses, rows
    ''' 1..LastRecord are scanned for the first whose first column holds the same number. Nothing
    ''' happens while the archive is empty.
    ''' </summary>
    Private Sub dgvArchiwum_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvArchiwum.CellContentClick
        'nr rekordu
        If Deklar.LastRecord > 0 Then
            Deklar.CurrentRecord = dgvArchiwum.CurrentRow.Cells("lp").Value
            If Deklar.CurrentRecord = dgvArchiwum.Item(0, Deklar.ij - 1).Value Then
                Deklar.ij = Deklar.CurrentRecord
            Else
                ' Example: with LastRecord 5 and the clicked number in the third row, the loop
                ' stops at n = 3 and ij becomes 3.
                For n = 1 To Deklar.LastRecord
                    If Deklar.CurrentRecord = dgvArchiwum.Item(0, n - 1).Value Then
                        Deklar.ij = n
                        Exit For
                    End If
                Next
            End If
            WyswietlKarty()
        End If
    End Sub

    Private Sub frmArch_Projekt_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.VisibleChanged
        ' Activated fires each time the form regains focus, so the position reset and
        ' wczytajProjektLocal run on every activation, not just once. Under Mono a child form shown
        ' again (after a deletion checked the readings' archive) is not activated, so showing it
        ' does the same.
        Me.Top = 0
        Me.Left = 0
        ' Because this runs on every activation and show, the shared forma value names this form
        ' again each time it comes back to the front.
        Deklar.forma = "Arch_Projekt"
        frmEzo.mnuOdtwórz.Visible = False
        wczytajProjektLocal()
    End Sub

    Private Sub frmArch_Projekt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form becomes an MDI child of frmEzo. menuHide resets the shared menu first, and then
        ' only the items this view uses are shown and enabled.
        MdiParent = frmEzo
        Deklar.forma = "Arch_Projekt"
        Proced.menuHide()
        frmEzo.MenuForm.Show()
        frmEzo.mnuMenu.Visible = True
        frmEzo.imgDruk.Visible = True
        frmEzo.imgDruk.Enabled = True
        frmEzo.imgPDF.Visible = True
        frmEzo.imgPDF.Enabled = True
        frmEzo.mnuDruk.Visible = True
        frmEzo.mnuObraz.Visible = True
        frmEzo.mnuObraz.Enabled = True
        frmEzo.mnuWykresl.Visible = False
        frmEzo.mnuZapisz.Visible = False
        frmEzo.mnuExcel.Visible = True
        frmEzo.mnuNastepny.Visible = False
        frmEzo.mnuArch.Visible = False
        BindingNavigatorMovePreviousIndex.Enabled = True
        BindingNavigatorMoveFirstIndex.Enabled = True
        BindingNavigatorMoveNextIndex.Enabled = True
        BindingNavigatorMoveLastIndex.Enabled = True
        BindingNavigatorCurrentIndex.Enabled = True
        BindingNavigatorLastIndex.Enabled = False
        BindingNavigatorDeleteIndex.Enabled = True

        ' Starting at 0 means no row is selected yet: Next then moves to row 1, and Previous
        ' beeps.
        Deklar.ij = 0

        ' Each archive's record count is its file length divided by the length of its record
        ' structure, e.g. a 3000-byte file of 600-byte records gives 5. A missing file leaves its
        ' counter at whatever value it already had.
        If File.Exists(Application.StartupPath & "\Archiwum\ProjektKarty24.dat") = True Then
            LastRecord1 = FileLen(Application.StartupPath & "\Archiwum\ProjektKarty24.dat") / Len(Deklar.ProjektKarty24)
        End If
        If File.Exists(Application.StartupPath & "\Archiwum\ProjektKarty32.dat") = True Then
            LastRecord2 = FileLen(Application.StartupPath & "\Archiwum\ProjektKarty32.dat") / Len(Deklar.ProjektKarty32)
        End If
        If File.Exists(Application.StartupPath & "\Archiwum\ProjektKarty52.dat") = True Then
            LastRecord3 = FileLen(Application.StartupPath & "\Archiwum\ProjektKarty52.dat") / Len(Deklar.ProjektKarty52)
        End If
        If File.Exists(Application.StartupPath & "\Archiwum\ProjektRuny.dat") = True Then
            LastRecord4 = FileLen(Application.StartupPath & "\Archiwum\ProjektRuny.dat") / Len(Deklar.ProjektRuny)
        End If
        If File.Exists(Application.StartupPath & "\Archiwum\ProjektTarotD.dat") = True Then
            LastRecord5 = FileLen(Application.StartupPath & "\Archiwum\ProjektTarotD.dat") / Len(Deklar.ProjektTarotD)
        End If
        If File.Exists(Application.StartupPath & "\Archiwum\ProjektTarotM.dat") = True Then
            LastRecord6 = FileLen(Application.StartupPath & "\Archiwum\ProjektTarotM.dat") / Len(Deklar.ProjektTarotM)
        End If
        If File.Exists(Application.StartupPath & "\Archiwum\ProjektTarotT.dat") = True Then
            LastRecord7 = FileLen(Application.StartupPath & "\Archiwum\ProjektTarotT.dat") / Len(Deklar.ProjektTarotT)
        End If
        frmEzo.mnuUsunDew.Visible = True
        ' After the grid is cleared, the first archive with records is put into cboBaza and the
        ' method returns. The order is 24, 32 and 52 cards, runes, then the three Tarot files. The
        ' delete menu text says runes only for the rune archive.
        dgvArchiwum.Rows.Clear()
        If LastRecord1 > 0 Then
            cboBaza.Text = "Karty klasyczne 24"
            frmEzo.mnuUsunDew.Text = "Usuń rozkład kart"
            Exit Sub
        End If
        If LastRecord2 > 0 Then
            cboBaza.Text = "Karty klasyczne 32"
            frmEzo.mnuUsunDew.Text = "Usuń rozkład kart"
            Exit Sub
        End If
        If LastRecord3 > 0 Then
            cboBaza.Text = "Karty klasyczne 52"
            frmEzo.mnuUsunDew.Text = "Usuń rozkład kart"
            Exit Sub
        End If
        If LastRecord4 > 0 Then
            cboBaza.Text = "Runy"
            frmEzo.mnuUsunDew.Text = "Usuń rozkład run"
            Exit Sub
        End If
        If LastRecord5 > 0 Then
            cboBaza.Text = "Tarot Arkana Duże"
            frmEzo.mnuUsunDew.Text = "Usuń rozkład kart"
            Exit Sub
        End If
        If LastRecord6 > 0 Then
            cboBaza.Text = "Tarot Arkana Małe"
            frmEzo.mnuUsunDew.Text = "Usuń rozkład kart"
            Exit Sub
        End If
        If LastRecord7 > 0 Then
            cboBaza.Text = "Tarot Talia Tarota"
            frmEzo.mnuUsunDew.Text = "Usuń rozkład kart"
            Exit Sub
        Else
            MsgBox("Baza rozkładów projektowanych jest pusta", MsgBoxStyle.Information, "Archiwum rozkładów projektowanych")
        End If
        ' Reached only when all seven counters are zero. The menu is hidden, the form closes and
        ' MenuEzo1 is shown again.
        Proced.menuHide()
        Me.Close()
        frmEzo.MenuEzo1.Show()
    End Sub

    Private Sub BindingNavigatorCurrentIndex_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BindingNavigatorCurrentIndex.KeyPress
        '** wpisywanie numeru rekordu **
        Dim k As Integer
        ' Only digits (48 to 57), Backspace (8) and Enter (13) are accepted. Any other key shows a
        ' warning and is dropped by clearing KeyChar. Enter moves focus to cboArchiwum, so this
        ' box loses focus and its LostFocus handler takes the typed number.
        k = Asc(e.KeyChar)
        If (k < 48 Or k > 57) And (k <> 8) And (k <> 13) Then
            MsgBox("Wprowadzony znak nie jest cyfrą.", MsgBoxStyle.Exclamation, "Wprowadzanie numeru rekordu")
            e.KeyChar = ""
            k = 0
        ElseIf k = 13 Then
            k = 0
            cboArchiwum.Focus()
        End If
    End Sub

    Private Sub BindingNavigatorCurrentIndex_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorCurrentIndex.LostFocus
        'wyjście z textbox - przekazanie wprowadzonego numeru karty
        If Val(BindingNavigatorCurrentIndex.Text) > 0 And Val(BindingNavigatorCurrentIndex.Text) <= Deklar.LastRecord Then
            Deklar.CurrentRecord = BindingNavigatorCurrentIndex.Text
            For n = 1 To Deklar.LastRecord
                If Deklar.CurrentRecord = dgvArchiwum.Item(0, n - 1).Value Then
                    Deklar.ij = n
                    Exit For
                End If
            Next
            WyswietlKarty()
        Else
            Beep()
            BindingNavigatorCurrentIndex.Text = Deklar.CurrentRecord.ToString
            BindingNavigatorCurrentIndex.Focus()
        End If
    End Sub

    Private Sub BindingNavigatorDeleteIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteIndex.Click
        'usuwa zapisany projekt rozkładu, wyświetla dialog pytający o potwierdzenie
        Dim odp As Integer
        Dim i0, j As Short
        ' Each archive type builds the same confirmation from its currently loaded record's idInfo
        ' and dataprojInfo, and i0 keeps that number for the copy loop. If wyraz matches none of
        ' the seven names, odp stays 0 and nothing is deleted.
        If Deklar.wyraz = "ProjektKarty24" Then
            i0 = Deklar.ProjektKarty24.idInfo
            odp = MsgBox("Czy na pewno chcesz usunąć dywinację" & Str(i0) & vbCrLf & " z dnia " & Deklar.ProjektKarty24.dataprojInfo & " ?",
             MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Archiwum dywinacji")
        ElseIf Deklar.wyraz = "ProjektKarty32" Then
            i0 = Deklar.ProjektKarty32.idInfo
            odp = MsgBox("Czy na pewno chcesz usunąć dywinację" & Str(i0) & vbCrLf & " z dnia " & Deklar.ProjektKarty32.dataprojInfo & " ?",
            MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Archiwum dywinacji")
        ElseIf Deklar.wyraz = "ProjektKarty52" Then
            i0 = Deklar.ProjektKarty52.idInfo
            odp = MsgBox("Czy na pewno chcesz usunąć dywinację" & Str(i0) & vbCrLf & " z dnia " & Deklar.ProjektKarty52.dataprojInfo & " ?",
            MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Archiwum dywinacji")
        ElseIf Deklar.wyraz = "ProjektRuny" Then
            i0 = Deklar.ProjektRuny.idInfo
            odp = MsgBox("Czy na pewno chcesz usunąć dywinację" & Str(i0) & vbCrLf & " z dnia " & Deklar.ProjektRuny.dataprojInfo & " ?",
            MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Archiwum dywinacji")
        ElseIf Deklar.wyraz = "ProjektTarotD" Then
            i0 = Deklar.ProjektTarotD.idInfo
            odp = MsgBox("Czy na pewno chcesz usunąć dywinację" & Str(i0) & vbCrLf & " z dnia " & Deklar.ProjektTarotD.dataprojInfo & " ?",
            MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Archiwum dywinacji")
        ElseIf Deklar.wyraz = "ProjektTarotM" Then
            i0 = Deklar.ProjektTarotM.idInfo
            odp = MsgBox("Czy na pewno chcesz usunąć dywinację" & Str(i0) & vbCrLf & " z dnia " & Deklar.ProjektTarotM.dataprojInfo & " ?",
            MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Archiwum dywinacji")
        ElseIf Deklar.wyraz = "ProjektTarotT" Then
            i0 = Deklar.ProjektTarotT.idInfo
            odp = MsgBox("Czy na pewno chcesz usunąć dywinację" & Str(i0) & vbCrLf & " z dnia " & Deklar.ProjektTarotT.dataprojInfo & " ?",
            MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Archiwum dywinacji")
        End If
        ' 6 is the Yes result of MsgBox.
        If odp = 6 Then
            ' Deletion copies every other record into roboczy.dat in the startup folder, numbering
            ' them consecutively, and then replaces the archive file with it. Both files use the
            ' record length from DlugoscRekordu, so wyraz must still name the archive being
            ' edited.
            Dim I1 As Byte = FreeFile()
            Dim obPK32 As New ProjektKarty32Info
            FileOpen(I1, Application.StartupPath & "\roboczy.dat", OpenMode.Random,
             OpenAccess.ReadWrite, OpenShare.Shared, DlugoscRekordu())
            j = 0
            Deklar.LastRecord = FileLen(Application.StartupPath & "\Archiwum\" & Deklar.wyraz & ".dat") / DlugoscRekordu()
            For i As Short = 1 To Deklar.LastRecord
                ' Skipping i0 closes the gap: with records 1 to 5 and i0 = 3, records 1, 2, 4 and
                ' 5 are written as 1, 2, 3 and 4. Each new number is stored in idInfo
                ' right-aligned to three characters, e.g. j = 7 gives two spaces then 7, so the
                ' format fits numbers up to 999.
                If i <> i0 Then
                    j = j + 1
                    If Deklar.wyraz = "ProjektKarty24" Then
                        FileGet(Deklar.projektNum, Deklar.objPK24, i)
                        Deklar.objPK24.idInfo = Space(3 - Len(Trim(j.ToString))) & Trim(j.ToString)
                        FilePut(I1, Deklar.objPK24, j)
                    ElseIf Deklar.wyraz = "ProjektKarty52" Then
                        FileGet(Deklar.projektNum, Deklar.objPK52, i)
                        Deklar.objPK52.idInfo = Space(3 - Len(Trim(j.ToString))) & Trim(j.ToString)
                        FilePut(I1, Deklar.objPK52, j)
                    ElseIf Deklar.wyraz = "ProjektRuny" Then
                        FileGet(Deklar.projektNum, Deklar.objPR, i)
                        Deklar.objPR.idInfo = Space(3 - Len(Trim(j.ToString))) & Trim(j.ToString)
                        FilePut(I1, Deklar.objPR, j)
                    ElseIf Deklar.wyraz = "ProjektTarotD" Then
                        FileGet(Deklar.projektNum, Deklar.objPTD, i)
                        Deklar.objPTD.idInfo = Space(3 - Len(Trim(j.ToString))) & Trim(j.ToString)
                        FilePut(I1, Deklar.objPTD, j)
                    ElseIf Deklar.wyraz = "ProjektTarotM" Then
                        FileGet(Deklar.projektNum, Deklar.objPTM, i)
                        Deklar.objPTM.idInfo = Space(3 - Len(Trim(j.ToString))) & Trim(j.ToString)
                        FilePut(I1, Deklar.objPTM, j)
                    ElseIf Deklar.wyraz = "ProjektTarotT" Then
                        FileGet(Deklar.projektNum, Deklar.objPTT, i)
                        Deklar.objPTT.idInfo = Space(3 - Len(Trim(j.ToString))) & Trim(j.ToString)
                        FilePut(I1, Deklar.objPTT, j)
                    Else
                    ' This last branch handles ProjektKarty32 and any other name. The record is
                    ' read into objPK32 and then assigned field by field to the local obPK32,
                    ' where only idInfo takes the new number. Deklar.ProjektKarty32 ends up
                    ' holding the last record read.
                    FileGet(Deklar.projektNum, Deklar.objPK32, i)
                    Deklar.ProjektKarty32 = Deklar.objPK32
                    obPK32.idInfo = Space(3 - Len(Trim(j.ToString))) & Trim(j.ToString)
                    obPK32.dataprojInfo = Deklar.ProjektKarty32.dataprojInfo
                    obPK32.ilekartInfo = Deklar.ProjektKarty32.ilekartInfo
                    obPK32.ukladkartInfo = Deklar.ProjektKarty32.ukladkartInfo
                    obPK32.taliakartInfo = Deklar.ProjektKarty32.taliakartInfo
                    obPK32.kolejnekartyInfo = Deklar.ProjektKarty32.kolejnekartyInfo
                    obPK32.rozmiarkartInfo = Deklar.ProjektKarty32.rozmiarkartInfo
                    obPK32.znaczeniekartInfo = Deklar.ProjektKarty32.znaczeniekartInfo
                    obPK32.sygnifikInfo = Deklar.ProjektKarty32.sygnifikInfo
                    obPK32.sygnifiInfo = Deklar.ProjektKarty32.sygnifiInfo
                    FilePut(I1, obPK32, j)
                    End If
                End If
            Next
            ' Both files are closed before Kill and Rename touch them, and projektNum is reset to
            ' 0 because its file is no longer open.
            dgvArchiwum.Rows.Clear()
            FileClose(Deklar.projektNum)
            Deklar.projektNum = 0
            FileClose(I1)
            I1 = 0
            Kill(Application.StartupPath & "\Archiwum\" & Deklar.wyraz & ".dat")
            ' j = 0 means the deleted record was the only one. The archive file is already gone,
            ' so the user is told it is empty and the form closes.
            If j = 0 Then
                MsgBox("Archiwum dywinacji jest puste", MsgBoxStyle.Exclamation, "Archiwum dywinacji")
                frmEzo.Show()
                Me.Close()
                Exit Sub
            End If
            ' The working file becomes the new archive. LastRecord is recounted from its length,
            ' and the file is reopened under a fresh number in projektNum so that later FileGet
            ' calls read the renumbered records.
            Rename(Application.StartupPath & "\roboczy.dat", Application.StartupPath & "\Archiwum\" & Deklar.wyraz & ".dat")
            Deklar.LastRecord = FileLen(Application.StartupPath & "\Archiwum\" & Deklar.wyraz & ".dat") / DlugoscRekordu()
            Deklar.projektNum = FreeFile()
            FileOpen(Deklar.projektNum, Application.StartupPath & "\Archiwum\" & Deklar.wyraz & ".dat", OpenMode.Random,
                     OpenAccess.ReadWrite, OpenShare.Shared, DlugoscRekordu())
            '** aktualizacja dgrid
            ' The grid is rebuilt from the renumbered records, as a change of date format rebuilds
            ' it, and the view returns to the first design, as the menu's Usuń leaves it.
            cboData_SelectedIndexChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' ij is set straight to row 1 without checking the count.
    ''' </summary>
    Private Sub BindingNavigatorMoveFirstIndex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveFirstIndex.Click
        'Przejście na pierwszy rekord
        Deklar.ij = 1
        WyswietlKarty()
    End Sub

    ''' <summary>
    ''' Stops at LastRecord with a beep instead of wrapping around. WyswietlKarty still runs, so the
    ''' same row is drawn again.
    ''' </summary>
    Private Sub BindingNavigatorMoveNextIndex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveNextIndex.Click
        'Przejście do następnego rekordu
        If Deklar.ij < Deklar.LastRecord Then
            Deklar.ij = Deklar.ij + 1
        Else
            Beep()
        End If
        WyswietlKarty()
    End Sub

    ''' <summary>
    ''' Stops at row 1 with a beep instead of wrapping around, and still redraws the current row.
    ''' </summary>
    Private Sub BindingNavigatorMovePreviousIndex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMovePreviousIndex.Click
        'Przejście do poprzedniego rekordu
        If Deklar.ij > 1 Then
            Deklar.ij = Deklar.ij - 1
        Else
            Beep()
        End If
        WyswietlKarty()
    End Sub

    ''' <summary>
    ''' ij takes the current count directly, so an empty archive gives ij = 0.
    ''' </summary>
    Private Sub BindingNavigatorMoveLastIndex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveLastIndex.Click
        'Przejście na ostatni rekord
        Deklar.ij = Deklar.LastRecord
        WyswietlKarty()
    End Sub

    Private Sub cboArchiwum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboArchiwum.SelectedIndexChanged
        '** do pojedynczej karty rozkładu **
        Dim lp As String

        ' The record number is taken from the item's text. The last six characters, minus the
        ' final one, are trimmed from the left up to the '['. Example: an item ending in "bc[12]"
        ' gives "bc[12", then "[12", then 12. The text must therefore end with a bracketed number
        ' of at most four digits.
        lp = Mid(Strings.Right(cboArchiwum.Text, 6), 1, 5)
        Do While Strings.Left(lp, 1) <> "["
            lp = Strings.Right(lp, Len(lp) - 1)
        Loop
        Deklar.CurrentRecord = Strings.Right(lp, Len(lp) - 1)
        ' In VB, True converts to -1, so subtracting the comparison adds 1 only when the number is
        ' 0. This turns 0 into 1 and leaves every other value unchanged.
        Deklar.CurrentRecord = Deklar.CurrentRecord - (Deklar.CurrentRecord = 0)

        ' The selected record is read from the open archive into the shared object for the active
        ' type and assigned to the Deklar field that the delete confirmation reads.
        If Deklar.wyraz = "ProjektKarty24" Then
            FileGet(Deklar.projektNum, Deklar.objPK24, Deklar.CurrentRecord)
            Deklar.ProjektKarty24 = Deklar.objPK24
        ElseIf Deklar.wyraz = "ProjektKarty32" Then
            FileGet(Deklar.projektNum, Deklar.objPK32, Deklar.CurrentRecord)
            Deklar.ProjektKarty32 = Deklar.objPK32
        ElseIf Deklar.wyraz = "ProjektKarty52" Then
            FileGet(Deklar.projektNum, Deklar.objPK52, Deklar.CurrentRecord)
            Deklar.ProjektKarty52 = Deklar.objPK52
        ElseIf Deklar.wyraz = "ProjektRuny" Then
            FileGet(Deklar.projektNum, Deklar.objPR, Deklar.CurrentRecord)
            Deklar.ProjektRuny = Deklar.objPR
        ElseIf Deklar.wyraz = "ProjektTarotD" Then
            FileGet(Deklar.projektNum, Deklar.objPTD, Deklar.CurrentRecord)
            Deklar.ProjektTarotD = Deklar.objPTD
        ElseIf Deklar.wyraz = "ProjektTarotM" Then
            FileGet(Deklar.projektNum, Deklar.objPTM, Deklar.CurrentRecord)
            Deklar.ProjektTarotM = Deklar.objPTM
        ElseIf Deklar.wyraz = "ProjektTarotT" Then
            FileGet(Deklar.projektNum, Deklar.objPTT, Deklar.CurrentRecord)
            Deklar.ProjektTarotT = Deklar.objPTT
        End If
        '** nr rekordu
        For n = 1 To Deklar.LastRecord
            If Deklar.CurrentRecord = dgvArchiwum.Item(0, n - 1).Value Then
                Deklar.ij = n
                Exit For
            End If
        Next

        WyswietlKarty()
    End Sub

    Private Sub numKarta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numKarta.ValueChanged
        'dla każdej karty wyświetla znaczenie
        txtZnaczenie.Text = Deklar.toolcik(Convert.ToInt32(numKarta.Value))
        ' When korekta is off, the meaning text is always read-only. When it is on, editing is
        ' blocked for every card if sygnifik is R or P, for card 1 if it is Y, U or A, and for
        ' card 2 if it is A. For example, sygnifik A with card 3 stays editable.
        If korekta = True Then
            If Deklar.sygnifik = "R" Or Deklar.sygnifik = "P" Or (numKarta.Value = 1 And
            (Deklar.sygnifik = "Y" Or Deklar.sygnifik = "U" Or Deklar.sygnifik = "A")) Or
            (numKarta.Value = 2 And Deklar.sygnifik = "A") Then txtZnaczenie.ReadOnly = True Else txtZnaczenie.ReadOnly = False
        Else
            txtZnaczenie.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Returns the record length of the active archive type. The form uses it both to count records
    ''' and as the record length for FileOpen. Any wyraz outside the six named types, including
    ''' ProjektKarty32, falls through to the ProjektKarty32 length.
    ''' </summary>
    Private Function DlugoscRekordu() As Integer
        If Deklar.wyraz = "ProjektKarty24" Then Return Len(Deklar.ProjektKarty24)
        If Deklar.wyraz = "ProjektKarty52" Then Return Len(Deklar.ProjektKarty52)
        If Deklar.wyraz = "ProjektRuny" Then Return Len(Deklar.ProjektRuny)
        If Deklar.wyraz = "ProjektTarotD" Then Return Len(Deklar.ProjektTarotD)
        If Deklar.wyraz = "ProjektTarotM" Then Return Len(Deklar.ProjektTarotM)
        If Deklar.wyraz = "ProjektTarotT" Then Return Len(Deklar.ProjektTarotT)
        Return Len(Deklar.ProjektKarty32)
    End Function

End Class
