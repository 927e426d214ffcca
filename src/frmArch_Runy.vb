''' <summary>
''' Browses the archive of rune readings kept in the random-access file Runy.dat, shown as a child
''' of the main frmEzo window. Load reads every record into the grid and the drop-down list, naming
''' each layout through układyRun or the projektR table, then WyswietlRuny draws the reading at grid
''' row ij with up to twelve rune pictures. The navigator buttons, the record box, grid clicks and
''' the drop-down each set ij by finding the grid row whose lp cell holds a record number, then call
''' WyswietlRuny. Deleting rewrites the file without the chosen record and reloads the lists. The
''' Resize handlers scale controls from geometry captured once by wczytajRunyLocal, and blokuj keeps
''' them idle until that capture has run.
''' </summary>
Public Class frmArch_Runy


    Dim hexprzed, hexpo As String
    Dim keyascii As Integer
    ''' <summary>
    ''' Stays True until wczytajRunyLocal has stored the design geometry; every Resize handler
    ''' checks it so that nothing is scaled from values not yet captured.
    ''' </summary>
    Dim blokuj As Boolean = True

    ''' <summary>
    ''' Maps the layout index in aw to its fixed name for records marked "E"; indexes 0 to 19 each
    ''' have a name, and any other value leaves układRun as it was.
    ''' </summary>
    Sub układyRun()
        If CShort(aw) = 0 Then
            układRun = "Futhark starszy"
        ElseIf CShort(aw) = 1 Then
            układRun = "Runa Odyna"
        ElseIf CShort(aw) = 2 Then
            układRun = "Trzy Norny"
        ElseIf CShort(aw) = 3 Then
            układRun = "Trzy runy I"
        ElseIf CShort(aw) = 4 Then
            układRun = "Trzy runy II"
        ElseIf CShort(aw) = 5 Then
            układRun = "Chusta Eddy"
        ElseIf CShort(aw) = 6 Then
            układRun = "Cztery żywioły"
        ElseIf CShort(aw) = 7 Then
            układRun = "Pięć run"
        ElseIf CShort(aw) = 8 Then
            układRun = "Trzy okresy życia"
        ElseIf CShort(aw) = 9 Then
            układRun = "Układ partnerski"
        ElseIf CShort(aw) = 10 Then
            układRun = "Krzyż runiczny"
        ElseIf CShort(aw) = 11 Then
            układRun = "Krzyż celtycki"
        ElseIf CShort(aw) = 12 Then
            układRun = "Przyszłość"
        ElseIf CShort(aw) = 13 Then
            układRun = "Drzewo świata"
        ElseIf CShort(aw) = 14 Then
            układRun = "Siedem pereł Izydy"
        ElseIf CShort(aw) = 15 Then
            układRun = "Rozkład cygański"
        ElseIf CShort(aw) = 16 Then
            układRun = "Młot Thora"
        ElseIf CShort(aw) = 17 Then
            układRun = "Siedem czakramów"
        ElseIf CShort(aw) = 18 Then
            układRun = "Koło runiczne"
        ElseIf CShort(aw) = 19 Then
            układRun = "Jesion Odyna"
        End If
    End Sub

    ''' <summary>
    ''' Stores the position, size and font size of the eleven scalable controls in kartaL, kartaT,
    ''' kartaW, kartaH and kartaF, only on the first call. The Resize handler multiplies these
    ''' stored values, not the current ones, so repeated resizes do not compound. For example, a
    ''' width of 400 at scale 1.5 gives 600, and the next resize again starts from 400.
    ''' </summary>
    Private Sub wczytajRunyLocal()
        Dim i As Short
        Dim kontrolki() As Control = {dgvArchiwum, BindingNavigator1, lblData, lblDataNew, _
            lblPytanie, txtPytanie, lblUklad, lblDewinacja, lblLos, lblLosik, panRuny}
        If blokuj Then
            ' Index i here matches index i in frmArch_Runy_Resize, so both arrays must list the
            ' same controls in the same order.
            For i = 0 To 10
                kartaL(i) = kontrolki(i).Left
                kartaT(i) = kontrolki(i).Top
                kartaW(i) = kontrolki(i).Width
                kartaH(i) = kontrolki(i).Height
                kartaF(i) = kontrolki(i).Font.Size
            Next i
            blokuj = False
        End If
    End Sub

    Private Sub frmArchiwum_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        ' Pins the form to the top-left corner of the parent window each time it is activated.
        Top = 0
        Left = 0
        ' frmArch_Runy_Resize acts only while forma holds this value, so another form taking focus
        ' stops this one from rescaling.
        forma = "Arch_Runy"
    End Sub

    Private Sub frmArchiwum_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' If the archive file is absent, nothing is set up.
        If System.IO.File.Exists(Application.StartupPath & "\Archiwum\Runy.dat") Then
            Me.MdiParent = frmEzo
            forma = "Arch_Runy"
            menuHide()
            frmEzo.MenuForm.Show()
            ' Sets up the parent's menu for browsing: saving is hidden, while restore, export,
            ' delete, print, PDF and image are shown, and the delete item is relabelled for runes.
            frmEzo.mnuZapisz.Visible = False
            frmEzo.mnuOdtwórz.Visible = True
            frmEzo.mnuExcel.Visible = True
            frmEzo.mnuUsunDew.Visible = True
            frmEzo.imgDruk.Visible = True
            frmEzo.imgDruk.Enabled = True
            frmEzo.imgPDF.Visible = True
            frmEzo.imgPDF.Enabled = True
            frmEzo.mnuDruk.Visible = True
            frmEzo.mnuObraz.Visible = True
            frmEzo.mnuObraz.Enabled = True
            frmEzo.mnuUsunDew.Text = "Usuń układ Run"
            frmEzo.mnuMenu.Visible = True
            frmEzo.mnuArch.Visible = False
            BindingNavigatorMovePreviousIndex.Enabled = True
            BindingNavigatorMoveFirstIndex.Enabled = True
            BindingNavigatorMoveNextIndex.Enabled = True
            BindingNavigatorMoveLastIndex.Enabled = True
            BindingNavigatorCurrentIndex.Enabled = True
            ' The total-count box only displays "z {n}", so it is not editable.
            BindingNavigatorLastIndex.Enabled = False
            BindingNavigatorDeleteIndex.Enabled = True

            ' FileClose with no argument closes every file opened with FileOpen, and the old
            ' number in file_num is then reused for the reopen below.
            If file_num = 0 Then
                file_num = FreeFile()
            Else
                FileClose()
            End If
            ' The record count assumes 125-byte records, so a 1250-byte file gives 10 readings.
            ' A missing or empty file is told of by mnuArch_Runy_Click, which then does not show the
            ' form.
            LastRecord = FileLen(Application.StartupPath & "\Archiwum\Runy.dat") / 125
            BindingNavigatorLastIndex.Text = "z {" & LastRecord.ToString & "}"

            FileOpen(file_num, Application.StartupPath & "\Archiwum\Runy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Runy))
            ' Each pass reads record a into Runy and works out the layout name and choice text
            ' that the grid row and list entry need.
            For a As Short = 1 To LastRecord
                FileGet(file_num, objR, a)
                Runy = objR
                aw = Runy.ukladInfo
                If Runy.sygnifikInfo = "E" Then     'runa encyklopedii
                    układyRun()
                ElseIf aw = vbNullString OrElse projektRmax < CShort(aw) OrElse CShort(aw) = 0 Then
                    MsgBox("Błąd indexu rozkładu projektowanego - rekord " & a.ToString, vbExclamation, "Runy")
                    układ = vbNullString
                Else
                    układRun = Trim(projektR(CShort(aw)))
                End If
                los = Runy.losInfo
                If los = "W" Then
                    losik = "własne"
                Else
                    losik = "losowane"
                End If
                ' Column 0 (lp) holds the record's id, which the navigation handlers later read
                ' back as a file record number.
                dgvArchiwum.Rows.Add(Runy.idInfo, Runy.pytanieInfo, Runy.datanewInfo, układRun, losik)
                DodajDoListy(a)
            Next
            ' Starts on the first grid row. wczytajRunyLocal runs after the first display, so the
            ' captured geometry is the design layout.
            ij = 1
            WyswietlRuny()
            wczytajRunyLocal()
        End If
    End Sub

    ''' <summary>Adds reading a (Runy, with its układRun) to the archive's list.</summary>
    Private Sub DodajDoListy(a As Short)
        ' Readings with a blank question are left out of the drop-down list, though they still
        ' appear in the grid.
        If Trim(Runy.pytanieInfo) <> vbNullString Then
            ' Trim does not strip Chr(0), so a question field filled with null characters passes
            ' the check above. Such an entry is listed without its question.
            If Asc(Runy.pytanieInfo) > 0 Then
                ToolStripArchiwum.Items.Add(Runy.datanewInfo & "  " & Trim(Runy.pytanieInfo) & _
                "  " & Trim(układRun) & "    [" & Trim(a.ToString) & "]")
            Else
                ToolStripArchiwum.Items.Add(Runy.datanewInfo & "  " & Trim(układRun) & _
                "    [" & Trim(a.ToString) & "]")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the reading in grid row ij: date, question, layout, choice and its runes, each as a
    ''' picture in panRuny with its name below.
    ''' </summary>
    Public Sub WyswietlRuny()
        Dim img() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5, imgRuna6, imgRuna7, imgRuna8, _
                                    imgRuna9, imgRuna10, imgRuna11}
        Dim lbl() As Label = {lblRuna0, lblRuna1, lblRuna2, lblRuna3, lblRuna4, lblRuna5, _
                                    lblRuna6, lblRuna7, lblRuna8, lblRuna9, lblRuna10, lblRuna11}
        Dim ile, runka As Short

        LastRecord = FileLen(Application.StartupPath & "\Archiwum\Runy.dat") / 125
        ' An empty file leaves the current display unchanged.
        If LastRecord = 0 Then Exit Sub

        frmEzo.Text = "EZOTERYK 2.0 DEMO      A R C H I W U M   R U N"
        BindingNavigatorLastIndex.Text = "z {" & LastRecord.ToString & "}"
        ' ij is the 1-based grid row; its lp cell gives the record number in the file.
        dgvArchiwum.Rows(ij - 1).Selected = True
        dgvArchiwum.CurrentCell = dgvArchiwum.Item(0, ij - 1)
        ' The record number comes from the lp cell rather than from ij, so the grid order and the
        ' file order do not need to match.
        CurrentRecord = dgvArchiwum.Item(0, ij - 1).Value
        BindingNavigatorCurrentIndex.Text = CurrentRecord.ToString

        ' The whole record is read again from the open file, because the grid holds only the
        ' summary columns.
        FileGet(file_num, objR, CurrentRecord)
        Runy = objR
        lblDataNew.Text = Runy.datanewInfo
        txtPytanie.Text = Trim(Runy.pytanieInfo)
        ' układRun names the layout of the reading shown: Odtwórz (frmEzo) redraws it with it.
        układRun = dgvArchiwum.Item(3, ij - 1).Value
        lblDewinacja.Text = układRun
        ' The choice text ("własne" or "losowane") was worked out at load time and is taken from
        ' column 4.
        lblLosik.Text = dgvArchiwum.Item(4, ij - 1).Value

        ' One signed 3-character field per rune; a blank field ends the list. Rune n is runa0(n)
        ' and "Runa n.jpg" (two characters, so "Runa 5.jpg"); a negative n is the reversed rune
        ' with the "o" picture.
        ile = 0
        For a As Short = 1 To 12
            ' Field a covers characters 3a−2 to 3a: field 1 is 1–3 and field 2 is 4–6, so twelve
            ' fields use 36 characters.
            If Trim(Mid(Runy.runkiInfo, 3 * a - 2, 3)) = vbNullString Then Exit For
            runka = CShort(Mid(Runy.runkiInfo, 3 * a - 2, 3))
            img(a - 1).Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(runka)), 2) & If(runka < 0, "o", "") & ".jpg")
            lbl(a - 1).Text = a.ToString & " - " & runa0(Math.Abs(runka)) & If(runka < 0, " (odwr.)", "")
            ile = a
        Next a
        ' Only the first ile slots are shown. With 5 runes, slots 0 to 4 are visible and 5 to 11
        ' are hidden, so pictures from an earlier, longer reading do not stay on screen.
        For a As Short = 0 To 11
            img(a).Visible = a < ile
            lbl(a).Visible = a < ile
        Next a

        ' The text keeps its "[n]" ending, which ToolStripArchiwum_SelectedIndexChanged reads.
        ToolStripArchiwum.Text = Runy.datanewInfo & "  " & Trim(Runy.pytanieInfo) & "  " & Trim(lblDewinacja.Text) & "    [" & Trim(CurrentRecord.ToString) & "]"
    End Sub

    Private Sub dgvArchiwum_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvArchiwum.CellContentClick
        If LastRecord > 0 Then
            ' Takes the record number from the clicked row's lp cell.
            CurrentRecord = dgvArchiwum.CurrentRow.Cells.Item("lp").Value
            ' If it matches the reading already at row ij, ij moves to the clicked row directly;
            ' otherwise the grid is searched for the row holding that record number.
            If CurrentRecord = CShort(dgvArchiwum.Item(0, ij - 1).Value) Then
                ij = dgvArchiwum.CurrentRow.Index + 1
            Else
                For a As Short = 1 To LastRecord
                    If CurrentRecord = CShort(dgvArchiwum.Item(0, a - 1).Value) Then
                        ij = a
                        Exit For
                    End If
                Next
            End If
            WyswietlRuny()
        End If
    End Sub

    ''' <summary>
    ''' Lets through only the digits (codes 48–57), Backspace (8) and Enter (13). Any other key is
    ''' cancelled with a message.
    ''' </summary>
    Private Sub BindingNavigatorCurrentIndex_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles BindingNavigatorCurrentIndex.KeyPress
        keyascii = Asc(e.KeyChar)
        If (keyascii < 48 Or keyascii > 57) And keyascii <> 8 And keyascii <> 13 Then
            MsgBox("Wprowadzony znak nie jest cyfrą.", vbExclamation, "Wprowadzanie numeru rekordu")
            e.KeyChar = ""
            keyascii = 0
            Exit Sub
        End If
        If keyascii = 13 Then
            keyascii = 0
            ' Enter moves the focus away, which raises LostFocus below, and that is where the
            ' typed number is applied.
            ToolStripArchiwum.Focus()
        End If
    End Sub

    Private Sub BindingNavigatorCurrentIndex_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorCurrentIndex.LostFocus
        ' Val reads the leading digits, so the number must lie between 1 and LastRecord. Otherwise
        ' the box beeps, reverts to the shown record and keeps the focus.
        If Val(BindingNavigatorCurrentIndex.Text) > 0 And Val(BindingNavigatorCurrentIndex.Text) <= LastRecord Then
            CurrentRecord = BindingNavigatorCurrentIndex.Text
            ' Finds the grid row whose lp cell equals the typed record number and shows that row.
            For a As Short = 1 To LastRecord
                If CurrentRecord = CShort(dgvArchiwum.Item(0, a - 1).Value) Then
                    ij = a
                    Exit For
                End If
            Next
            WyswietlRuny()
        Else
            Beep()
            BindingNavigatorCurrentIndex.Text = CurrentRecord.ToString
            BindingNavigatorCurrentIndex.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Copies every record except the shown one into roboczy.dat, deletes Runy.dat, and then either
    ''' renames the copy into place and reloads the lists, or closes the form if nothing is left.
    ''' </summary>
    Private Sub BindingNavigatorDeleteIndex_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorDeleteIndex.Click
        Dim id As Short
        Dim fn As Byte
        Dim Runy2 As RunyInfo
        id = Runy.idInfo
        If MsgBox("Czy na pewno chcesz usunąć dywinację" & Str(id) & vbCrLf & " z dnia " & Runy.datanewInfo & " ?", vbQuestion Or vbYesNo, "Archiwum dywinacji") <> vbYes Then
            Exit Sub
        End If
        ' The working file gets its own free file number, because file_num stays open on Runy.dat
        ' for reading during the copy.
        fn = FreeFile()
        Runy2 = New RunyInfo
        FileOpen(fn, Application.StartupPath & "\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Runy))
        Dim j As Short
        j = 0
        LastRecord = FileLen(Application.StartupPath & "\Archiwum\Runy.dat") / 125
        For a As Short = 1 To LastRecord
            ' Records are skipped by position, with a compared to id. This works because ids are
            ' rewritten as consecutive positions below, so each id equals its record number.
            If a <> id Then
                j = j + 1
                FileGet(file_num, objR, a)
                Runy = objR

                ' Renumbers the kept records 1, 2, 3 and so on, right-aligned in 4 characters: j =
                ' 7 gives "   7".
                Runy2.idInfo = Space(4 - Len(Trim(j.ToString))) & Trim(j.ToString)
                Runy2.pytanieInfo = Runy.pytanieInfo
                Runy2.datanewInfo = Runy.datanewInfo
                Runy2.ukladInfo = Runy.ukladInfo
                Runy2.losInfo = Runy.losInfo
                Runy2.sygnifikInfo = Runy.sygnifikInfo
                Runy2.runkiInfo = Runy.runkiInfo

                FilePut(fn, Runy2, j)
            End If
        Next a
        dgvArchiwum.Rows.Clear()
        ToolStripArchiwum.Items.Clear()
        ' Both files must be closed before Runy.dat can be deleted and the copy renamed over it.
        FileClose(file_num)
        file_num = 0
        FileClose(fn)
        fn = 0
        Kill(Application.StartupPath & "\Archiwum\Runy.dat")
        ' With no records left, Runy.dat is gone and not replaced, so the archive counts as empty.
        If j = 0 Then
            MsgBox("Archiwum dywinacji jest puste", vbExclamation, "Archiwum dywinacji")
            frmEzo.Show()
            Me.Close() : wczytajMenu()
        Else
            Rename(Application.StartupPath & "\roboczy.dat", Application.StartupPath & "\Archiwum\Runy.dat")
            LastRecord = FileLen(Application.StartupPath & "\Archiwum\Runy.dat") / 125
            file_num = FreeFile()
            ' The archive is reopened with a new file number, since file_num was set to 0 when the
            ' old file was closed.
            FileOpen(file_num, Application.StartupPath & "\Archiwum\Runy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Runy))
            For a As Short = 1 To LastRecord
                FileGet(file_num, objR, a)
                Runy = objR
                ' The rows are listed as Load lists them: the layout by name, and the choice.
                aw = Runy.ukladInfo
                If Runy.sygnifikInfo = "E" Then
                    układyRun()
                ElseIf CShort(aw) <= projektRmax Then
                    układRun = Trim(projektR(CShort(aw)))
                End If
                dgvArchiwum.Rows.Add(Runy.idInfo, Runy.pytanieInfo, Runy.datanewInfo, układRun, If(Runy.losInfo = "W", "własne", "losowane"))
                DodajDoListy(a)
            Next
            ' The reading before the deleted one is shown (the first if it was the first); the old
            ' row number may now be past the end.
            If id > 1 Then ij = id - 1 Else ij = 1
            WyswietlRuny()
        End If
    End Sub

    Private Sub BindingNavigatorMoveFirstIndex_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorMoveFirstIndex.Click
        ij = 1
        WyswietlRuny()
    End Sub

    ''' <summary>
    ''' At the last row the button beeps but still redraws the current reading.
    ''' </summary>
    Private Sub BindingNavigatorMoveNextIndex_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorMoveNextIndex.Click
        If ij < LastRecord Then
            ij = ij + 1
        Else
            Beep()
        End If
        WyswietlRuny()
    End Sub

    Private Sub BindingNavigatorMovePreviousIndex_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorMovePreviousIndex.Click
        If ij > 1 Then
            ij = ij - 1
        Else
            Beep()
        End If
        WyswietlRuny()
    End Sub

    Private Sub BindingNavigatorMoveLastIndex_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorMoveLastIndex.Click
        ' The grid holds one row per record, so row LastRecord is the last one.
        ij = LastRecord
        WyswietlRuny()
    End Sub

    ''' <summary>
    ''' Recovers the record number from the "[n]" ending of the chosen list text, finds its grid row
    ''' and shows it.
    ''' </summary>
    Private Sub ToolStripArchiwum_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripArchiwum.SelectedIndexChanged
        Dim s As String
        ' Takes the last six characters, drops the closing bracket, then strips characters up to
        ' "[". For example, "...    [12]" gives "  [12", then "[12", and finally 12.
        s = Mid(Strings.Right(ToolStripArchiwum.Text, 6), 1, 5)
        While Strings.Left(s, 1) <> "["
            s = Strings.Right(s, Len(s) - 1)
        End While
        CurrentRecord = Strings.Right(s, Len(s) - 1)
        ' In VB a True comparison is −1, so a record number of 0 becomes 1 and any other number is
        ' unchanged.
        CurrentRecord = CurrentRecord - (CurrentRecord = 0)
        FileGet(file_num, objR, CurrentRecord)
        Runy = objR
        For a As Short = 1 To LastRecord
            If CurrentRecord = CShort(dgvArchiwum.Item(0, a - 1).Value) Then
                ij = a
                Exit For
            End If
        Next
        WyswietlRuny()
    End Sub

    Private Sub frmArch_Runy_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        Dim i As Short
        Dim kontrolki() As Control = {dgvArchiwum, BindingNavigator1, lblData, lblDataNew, _
           lblPytanie, txtPytanie, lblUklad, lblDewinacja, lblLos, lblLosik, panRuny}
        ' Scales by the form's size relative to 990×609 when lupka is set; otherwise it restores
        ' the stored design geometry at scale 1. For example, a form 1485 wide gives skalaX 1.5.
        If forma = "Arch_Runy" Then
            If lupka Then
                skalaX = Me.Width / 990
                skalaY = Me.Height / 609
            Else
                skalaX = 1
                skalaY = 1
            End If
            If skalaX <> 0 And skalaY <> 0 Then
                If Not blokuj Then
                    For i = 0 To 10
                        kontrolki(i).Left = kartaL(i) * skalaX
                        kontrolki(i).Top = kartaT(i) * skalaY
                        kontrolki(i).Width = kartaW(i) * skalaX
                        kontrolki(i).Height = kartaH(i) * skalaY
                        ' The font size scales with skalaY only, so text grows with the form's
                        ' height.
                        kontrolki(i).Font = New Font(kontrolki(i).Font.Name, kartaF(i) * skalaY, kontrolki(i).Font.Style, kontrolki(i).Font.Unit)
                    Next i
                End If
                ' Refits the form to the parent window, leaving margins of 20 and 70 pixels.
                Me.Width = frmEzo.Width - 20
                Me.Height = frmEzo.Height - 70
            End If
        End If
    End Sub

    Private Sub BindingNavigator1_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigator1.Resize
        If Not blokuj Then
            ' Every navigator item starts from a 9-point design size, so skalaY 1.2 gives 10.8
            ' points.
            BindingNavigator1.Font = New Font(BindingNavigator1.Font.Name, 9 * skalaY, BindingNavigator1.Font.Style, BindingNavigator1.Font.Unit)
            BindingNavigatorMoveFirstIndex.Font = New Font(BindingNavigatorMoveFirstIndex.Font.Name, 9 * skalaY, BindingNavigatorMoveFirstIndex.Font.Style, BindingNavigatorMoveFirstIndex.Font.Unit)
            BindingNavigatorMovePreviousIndex.Font = New Font(BindingNavigatorMovePreviousIndex.Font.Name, 9 * skalaY, BindingNavigatorMovePreviousIndex.Font.Style, BindingNavigatorMovePreviousIndex.Font.Unit)
            BindingNavigatorCurrentIndex.Font = New Font(BindingNavigatorCurrentIndex.Font.Name, 9 * skalaY, BindingNavigatorCurrentIndex.Font.Style, BindingNavigatorCurrentIndex.Font.Unit)
            BindingNavigatorLastIndex.Font = New Font(BindingNavigatorLastIndex.Font.Name, 9 * skalaY, BindingNavigatorLastIndex.Font.Style, BindingNavigatorLastIndex.Font.Unit)
            BindingNavigatorMoveNextIndex.Font = New Font(BindingNavigatorMoveNextIndex.Font.Name, 9 * skalaY, BindingNavigatorMoveNextIndex.Font.Style, BindingNavigatorMoveNextIndex.Font.Unit)
            BindingNavigatorMoveLastIndex.Font = New Font(BindingNavigatorMoveLastIndex.Font.Name, 9 * skalaY, BindingNavigatorMoveLastIndex.Font.Style, BindingNavigatorMoveLastIndex.Font.Unit)
            BindingNavigatorDeleteIndex.Font = New Font(BindingNavigatorDeleteIndex.Font.Name, 9 * skalaY, BindingNavigatorDeleteIndex.Font.Style, BindingNavigatorDeleteIndex.Font.Unit)
            ToolStripArchiwum.Font = New Font(ToolStripArchiwum.Font.Name, 9 * skalaY, ToolStripArchiwum.Font.Style, ToolStripArchiwum.Font.Unit)
        End If
    End Sub

    Private Sub panRuny_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles panRuny.Resize
        Dim i As Short
        Dim img() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5, imgRuna6, imgRuna7, imgRuna8, _
                                    imgRuna9, imgRuna10, imgRuna11}
        Dim lbl() As Label = {lblRuna0, lblRuna1, _
                                    lblRuna2, lblRuna3, _
                                    lblRuna4, lblRuna5, _
                                    lblRuna6, lblRuna7, _
                                    lblRuna8, lblRuna9, _
                                    lblRuna10, lblRuna11}
        If Not blokuj Then
            For i = 0 To 11
                ' Slot i starts 11 + 79·i design units from the left, so slot 2 at skalaX 2 lands
                ' at 338. Width and height scale with skalaY, which keeps the pictures' shape.
                img(i).Left = (11 + 79 * i) * skalaX
                img(i).Top = 33 * skalaY
                img(i).Width = 73 * skalaY
                img(i).Height = 87 * skalaY
            Next

            For i = 0 To 11
                lbl(i).Left = (11 + 79 * i) * skalaX
                ' Each name label sits under its picture in the same column, 133 units down.
                lbl(i).Top = 133 * skalaY
                lbl(i).Width = 73 * skalaY
                lbl(i).Height = 57 * skalaY
                lbl(i).Font = New Font(lbl(i).Font.Name, 9 * skalaY, lbl(i).Font.Style, lbl(i).Font.Unit)
            Next
        End If
    End Sub

    Private Sub dgvArchiwum_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles dgvArchiwum.Resize
        If Not blokuj Then
            dgvArchiwum.DefaultCellStyle.Font = New Font(dgvArchiwum.DefaultCellStyle.Font.Name, 8.25 * skalaY, _
            dgvArchiwum.DefaultCellStyle.Font.Style, dgvArchiwum.DefaultCellStyle.Font.Unit)
            dgvArchiwum.AlternatingRowsDefaultCellStyle.Font = New Font(dgvArchiwum.AlternatingRowsDefaultCellStyle.Font.Name, _
            8.25 * skalaY, dgvArchiwum.AlternatingRowsDefaultCellStyle.Font.Style, dgvArchiwum.AlternatingRowsDefaultCellStyle.Font.Unit)
            ' The five grid columns are sized from their design widths times skalaX. For example,
            ' the question column is 400 wide at scale 1 and 600 at 1.5.
            lp.Width = 45 * skalaX
            pytanie.Width = 400 * skalaX
            data.Width = 100 * skalaX
            typ_dew.Width = 320 * skalaX
            własny.Width = 90 * skalaX
        End If
    End Sub

    Private Sub frmArch_Runy_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Hides the export item that Load showed on the parent's menu.
        frmEzo.mnuExcel.Visible = False
    End Sub

End Class
