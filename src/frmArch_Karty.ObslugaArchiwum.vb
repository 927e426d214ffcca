' Browses the archive of classic-card readings kept as fixed-length records in Archiwum\Karty.dat,
' opened for random access under the shared handle file_num. Loading the form opens the file,
' WypelnijArchiwum fills the grid and the drop-down list in file order, and WyswietlKarty shows
' the reading in grid row ij. The navigator buttons, grid clicks, a typed record number and a pick
' from the list each choose ij and then call WyswietlKarty. The record number is read back from
' the grid's first column, so each record's id must equal its position in the file; deletion keeps
' this by renumbering while copying the file through roboczy.dat. The Resize handlers lay the
' controls out from a 990 by 609 design size, scaled when lupka is set.
Partial Public Class frmArch_Karty
    Inherits Form

    ''' <summary>
    ''' Nothing happens unless the archive file exists. Setting forma to "Arch_Karty" is what
    ''' frmArch_Karty_Resize checks before laying out. The frmEzo menu is switched to the set used
    ''' with this archive: export, print, picture and delete items shown, and save, next and archive
    ''' items hidden.
    ''' </summary>
    Private Sub frmArchiwum_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If IO.File.Exists(Application.StartupPath + "\Archiwum\Karty.dat") Then
            MdiParent = frmEzo
            forma = "Arch_Karty"
            menuHide()
            frmEzo.MenuForm.Show()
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
            frmEzo.mnuUsunDew.Text = "Usuń rozkład kart"
            frmEzo.mnuMenu.Visible = True
            frmEzo.mnuWykresl.Visible = False
            frmEzo.mnuZapisz.Visible = False
            frmEzo.mnuNastepny.Visible = False
            frmEzo.mnuArch.Visible = False
            BindingNavigatorMovePreviousIndex.Enabled = True
            BindingNavigatorMoveFirstIndex.Enabled = True
            BindingNavigatorMoveNextIndex.Enabled = True
            BindingNavigatorMoveLastIndex.Enabled = True
            BindingNavigatorCurrentIndex.Enabled = True
            BindingNavigatorLastIndex.Enabled = False
            BindingNavigatorDeleteIndex.Enabled = True

            ' FileClose with no number closes every open file, so an earlier handle is released
            ' before file_num is reused.
            If file_num = 0 Then
                file_num = FreeFile()
            Else
                FileClose()
            End If
            ' The record count comes from the file size divided by the fixed record length. For
            ' example, 1200 bytes with 300-byte records gives 4.
            ' An empty file is told of by mnuArch_Karty_Click, which then does not show the form.
            LastRecord = FileLen(Application.StartupPath + "\Archiwum\Karty.dat") / Len(Karty)
            BindingNavigatorLastIndex.Text = "z {" + LastRecord.ToString + "}"
            ' The record length given here must match Len(Karty), the same length that FileGet and
            ' the record count rely on.
            FileOpen(file_num, Application.StartupPath + "\Archiwum\Karty.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
            dgvArchiwum.Rows.Clear()

            WypelnijArchiwum()

            ' Row 1 of the grid holds record 1, so the first reading is shown.
            ij = 1
            WyswietlKarty()
        End If
    End Sub

    ''' <summary>Fills the grid and the list from the open archive (file_num), a row and an entry a reading.</summary>
    Private Sub WypelnijArchiwum()
        ' One pass per record, so grid row i - 1 holds record i.
        For i As Int16 = 1 To LastRecord

            FileGet(file_num, objK, i)
            Karty = objK

            ' The id is right-aligned to four characters for the lp column, for example "7"
            ' becomes "   7".
            id = Space(4 - Len(Trim(Karty.idInfo))) + Trim(Karty.idInfo)
            dataproj = Karty.datanewInfo
            pytanko = Trim(Karty.pytanieInfo)
            taliakart = Karty.taliakartInfo
            los = Karty.losInfo
            lj = Karty.ukladInfo

            ' With Y, U or R the spread name comes from the designed spreads for deck code 2, 3 or
            ' 5 (24, 32 or 52 cards), indexed by ukladInfo. An index above the table's max is
            ' reported with the record number and leaves układ Nothing. Any other deck code leaves
            ' układ as the previous record set it. Other sygnifik codes read uka(lj) after
            ' WczytajUkładyKart.
            If Karty.sygnifikInfo = "Y" Or Karty.sygnifikInfo = "U" Or Karty.sygnifikInfo = "R" Then

                If taliakart = "2" Then
                    If projektK24max < lj Then MsgBox("Błąd indexu rozkładu projektowanego - rekord " + i.ToString, MsgBoxStyle.Exclamation, "Talia 24 kart klasycznych") : układ = Nothing Else układ = projektK24(lj)
                ElseIf taliakart = "3" Then
                    If projektK32max < lj Then MsgBox("Błąd indexu rozkładu projektowanego - rekord " + i.ToString, MsgBoxStyle.Exclamation, "Talia 32 kart klasycznych") : układ = Nothing Else układ = projektK32(lj)
                ElseIf taliakart = "5" Then 'układ 52 kart
                    If projektK52max < lj Then MsgBox("Błąd indexu rozkładu projektowanego - rekord " + i.ToString, MsgBoxStyle.Exclamation, "Talia 52 kart klasycznych") : układ = Nothing Else układ = projektK52(lj)
                End If
                k = Len(Trim(Karty.kartkiInfo))
                If k / 3 = Int(k / 3) Then
                    k = k / 3
                Else
                    k = Int(k / 3) + 1
                End If
            Else
                WczytajUkładyKart()
                układ = uka(lj)
            End If

            ' The codes C, L and K get their own word; any other code, blank included, shows as
            ' "własne".
            If los = "C" Then
                losik = "ciągnięte"
            ElseIf los = "L" Then
                losik = "losowane"
            ElseIf los = "K" Then
                losik = "kolejne"
            Else
                losik = "własne"
            End If

            ' The column order is lp, pytanie, data, układkart, wyblos. WyswietlKarty reads
            ' columns 0, 3 and 4 back.
            dgvArchiwum.Rows.Add(id, pytanko, dataproj, układ, losik)

            ' A reading whose question trims to empty gets no list entry, so the list can be
            ' shorter than the grid. The "[i]" ending carries the record number for
            ' ToolStripArchiwum_SelectedIndexChanged.
            If Trim(Karty.pytanieInfo) <> Nothing Then

                ' A question that starts with Chr(0) survives Trim, but it is left out of the
                ' entry text.
                If Asc(Karty.pytanieInfo) > 0 Then
                    ToolStripArchiwum.Items.Add(Karty.datanewInfo + "  " + Trim(Karty.pytanieInfo) + "  " + Trim(układ) + "  " + losik + "  [" + Trim(i.ToString) + "]")
                Else
                    ToolStripArchiwum.Items.Add(Karty.datanewInfo + "  " + Trim(układ) + "  " + losik + "  [" + Trim(i.ToString) + "]")
                End If

            End If
        Next i
    End Sub

    ''' <summary>
    ''' Shows the reading in grid row ij: its date, question, spread, choice of cards and the cards
    ''' themselves. Up to 12 cards are shown as pictures in Panel12, up to 24 smaller in Panel24,
    ''' more only by name in Panel32.
    ''' </summary>
    Public Sub WyswietlKarty()
        Dim obrazki() As PictureBox = {ImgTarot0, ImgTarot1, ImgTarot2, ImgTarot3, ImgTarot4, ImgTarot5, ImgTarot6, ImgTarot7, ImgTarot8, ImgTarot9, ImgTarot10, ImgTarot11}
        Dim etykiety() As Label = {lblTarot0, lblTarot1, lblTarot2, lblTarot3, lblTarot4, lblTarot5, lblTarot6, lblTarot7, lblTarot8, lblTarot9, lblTarot10, lblTarot11}
        Dim imgTar As PictureBox() = {imgTar0, imgTar1, imgTar2, imgTar3, imgTar4, imgTar5, imgTar6, imgTar7, imgTar8, imgTar9, imgTar10, imgTar11, imgTar12, imgTar13, imgTar14, imgTar15, imgTar16, imgTar17, imgTar18, imgTar19, imgTar20, imgTar21, imgTar22, imgTar23}
        Dim lblTar As Label() = {lblTar0, lblTar1, lblTar2, lblTar3, lblTar4, lblTar5, lblTar6, lblTar7, lblTar8, lblTar9, lblTar10, lblTar11, lblTar12, lblTar13, lblTar14, lblTar15, lblTar16, lblTar17, lblTar18, lblTar19, lblTar20, lblTar21, lblTar22, lblTar23}
        Dim plKarta As Label() = {lblKarta0, lblKarta1, lblKarta2, lblKarta3, lblKarta4, lblKarta5, lblKarta6, lblKarta7, lblKarta8, lblKarta9, lblKarta10, lblKarta11, lblKarta12, lblKarta13, lblKarta14, lblKarta15, lblKarta16, lblKarta17, lblKarta18, lblKarta19, lblKarta20, lblKarta21, lblKarta22, lblKarta23, lblKarta24, lblKarta25, lblKarta26, lblKarta27, lblKarta28, lblKarta29, lblKarta30, lblKarta31}
        Dim ile, lz, karta As Short
        Dim opis As String

        ' The count is taken again from the file size, so an emptied file ends the call before row
        ' ij - 1 is read.
        LastRecord = FileLen(Application.StartupPath + "\Archiwum\Karty.dat") / Len(Karty)
        If LastRecord = 0 Then Exit Sub

        frmEzo.Text = "EZOTERYK 2.0 DEMO      A R C H I W U M   K A R T   K L A S Y C Z N Y C H"
        BindingNavigatorLastIndex.Text = "z {" + LastRecord.ToString + "}"
        ' ij is the 1-based grid row; its lp cell gives the record number in the file.
        dgvArchiwum.Rows(ij - 1).Selected = True
        dgvArchiwum.CurrentCell = dgvArchiwum.Item(0, ij - 1)
        ' The padded lp text, for example "   7", converts to record 7 for the FileGet below.
        CurrentRecord = dgvArchiwum.Item(0, ij - 1).Value
        BindingNavigatorCurrentIndex.Text = CurrentRecord.ToString

        FileGet(file_num, objK, CurrentRecord)
        Karty = objK
        lblDatanew.Text = Karty.datanewInfo
        txtPytanie.Text = Trim(Karty.pytanieInfo)
        ' ukladkart names the layout of the reading shown: Usuń (frmEzo) asks about it by name.
        ukladkart = dgvArchiwum.Item(3, ij - 1).Value
        lblUkład.Text = ukladkart
        lblWybor.Text = dgvArchiwum.Item(4, ij - 1).Value

        ' One signed 3-character field per card, rounded up because Trim drops the leading blanks
        ' of the first field. With S, Y, K or U the first field is the significator.
        ile = Len(Trim(Karty.kartkiInfo))
        ' For example, eight fields that trim to 23 characters give 23 / 3, which is not whole, so
        ' Int(7.67) + 1 = 8 cards.
        If ile / 3 = Int(ile / 3) Then ile = ile / 3 Else ile = Int(ile / 3) + 1
        ' lz is 1 when the first card is a significator, which shifts the numbering of the rest.
        If UCase(Karty.sygnifikInfo) = "S" Or UCase(Karty.sygnifikInfo) = "Y" Or UCase(Karty.sygnifikInfo) = "K" Or UCase(Karty.sygnifikInfo) = "U" Then lz = 1 Else lz = 0

        ' Exactly one panel is visible: 12 cards use Panel12, 13 to 24 use Panel24, and 25 or more
        ' use Panel32.
        Panel12.Visible = ile <= 12
        Panel24.Visible = ile > 12 And ile <= 24
        Panel32.Visible = ile > 24
        ' All 32 slots are visited so labels and pictures left by a longer earlier reading are
        ' cleared or hidden. Cards past the 32nd are not shown.
        For a As Short = 1 To 32
            If a <= ile Then
                ' Card n is kar(n - 1) and Cassino_(n - 1); a negative number is the reversed card
                ' with the "o" picture.
                karta = CShort(Mid(Karty.kartkiInfo, 3 * a - 2, 3))
                ' With lz = 1 the labels run "S - ", "1 - ", "2 - " and so on; with lz = 0 they
                ' start at "1 - ".
                If a <= lz Then opis = "S - " Else opis = (a - lz).ToString + " - "
                opis = opis + kar(Math.Abs(karta) - 1)
                If karta < 0 Then opis = opis + " (odwr.)"
                plKarta(a - 1).Text = opis
                If ile <= 12 Then
                    ' Card 12 gives Str(11) = " 11" and so "Cassino_11.bmp". Card -5 gives Str(4)
                    ' = " 4", and with it the blank that Str puts before a positive number, so
                    ' "Cassino_ 4o.bmp".
                    obrazki(a - 1).Image = New Bitmap(Application.StartupPath + "/Karty/Cassino_" + Strings.Right(Str(Math.Abs(karta) - 1), 2) + If(karta < 0, "o", "") + ".bmp")
                    etykiety(a - 1).Text = opis
                ElseIf ile <= 24 Then
                    imgTar(a - 1).Image = New Bitmap(Application.StartupPath + "/Karty/Cassino_" + Strings.Right(Str(Math.Abs(karta) - 1), 2) + If(karta < 0, "o", "") + ".bmp")
                    lblTar(a - 1).Text = opis
                End If
            Else
                plKarta(a - 1).Text = Nothing
            End If
            ' On a single-line If both statements after Then depend on a <= 12. Slots past ile are
            ' hidden but keep their last image.
            If a <= 12 Then obrazki(a - 1).Visible = a <= ile : etykiety(a - 1).Visible = a <= ile
            If a <= 24 Then imgTar(a - 1).Visible = a <= ile : lblTar(a - 1).Visible = a <= ile
        Next a

        ' The text keeps its "[n]" ending, which ToolStripArchiwum_SelectedIndexChanged reads.
        ToolStripArchiwum.Text = Karty.datanewInfo + "  " + Trim(Karty.pytanieInfo) + "  " + Trim(lblUkład.Text) + "  " + lblWybor.Text + "  [" + Trim(CurrentRecord.ToString) + "]"
    End Sub

    ''' <summary>
    ''' Moves ij to the clicked row. It takes that row's index directly, or it finds the row whose
    ''' lp value equals the clicked record number. The click is ignored while the archive count is
    ''' zero.
    ''' </summary>
    Private Sub dgvArchiwum_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvArchiwum.CellContentClick
        If LastRecord > 0 Then
            CurrentRecord = dgvArchiwum.CurrentRow.Cells("lp").Value
            If CurrentRecord = CShort(dgvArchiwum.Item(0, (ij - 1)).Value) Then
                ij = dgvArchiwum.CurrentRow.Index + 1
            Else
                For z As Int16 = 1 To LastRecord
                    If CurrentRecord = CShort(dgvArchiwum.Item(0, z - 1).Value) Then ij = z : Exit For
                Next
            End If
            WyswietlKarty()
        End If
    End Sub

    ''' <summary>
    ''' Only digits, backspace (8) and Enter (13) get through; any other key is swallowed by setting
    ''' KeyChar to Chr(0). Enter moves focus to the list, which raises LostFocus below and so
    ''' performs the jump.
    ''' </summary>
    Private Sub BindingNavigatorCurrentIndex_KeyPress(sender As Object, e As KeyPressEventArgs) Handles BindingNavigatorCurrentIndex.KeyPress
        keyascii = Asc(e.KeyChar)
        If (keyascii < 48 Or keyascii > 57) And keyascii <> 8 And keyascii <> 13 Then
            MsgBox("Wprowadzony znak nie jest cyfrą.", MsgBoxStyle.Exclamation, "Wprowadzanie numeru rekordu")
            e.KeyChar = Chr(0)
            keyascii = 0
        Else
            If keyascii = 13 Then
                keyascii = 0
                ToolStripArchiwum.Focus()
            End If
        End If
    End Sub

    Private Sub BindingNavigatorCurrentIndex_LostFocus(sender As Object, e As EventArgs) Handles BindingNavigatorCurrentIndex.LostFocus
        ' Val turns blank text into 0, so an empty or out-of-range entry (for example 11 with 10
        ' records) beeps, restores the shown number and keeps focus in the box.
        If Val(BindingNavigatorCurrentIndex.Text) > 0 And Val(BindingNavigatorCurrentIndex.Text) <= LastRecord Then
            CurrentRecord = BindingNavigatorCurrentIndex.Text
            For i As Int16 = 1 To LastRecord
                ' If no row has that number, ij is left as it was and the same row is shown again.
                If CurrentRecord = CShort(dgvArchiwum.Item(0, i - 1).Value) Then ij = i : Exit For
            Next
            WyswietlKarty()
        Else
            Beep()
            BindingNavigatorCurrentIndex.Text = CurrentRecord.ToString
            BindingNavigatorCurrentIndex.Focus()
        End If
    End Sub

    Private Sub BindingNavigatorDeleteIndex_Click(sender As Object, e As EventArgs) Handles BindingNavigatorDeleteIndex.Click
        Dim ji As Short
        ' idi is the id of the reading last loaded into Karty, which is the one WyswietlKarty is
        ' showing.
        Dim idi As Short = Karty.idInfo
            If MsgBox("Czy na pewno chcesz usunąć dywinację" + Str(idi) + vbCrLf + " z dnia " + Karty.datanewInfo + " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Archiwum dywinacji") = vbYes Then
                Dim file_temp As Byte = FreeFile()
                Dim kart As New KartyInfo
                FileOpen(file_temp, Application.StartupPath + "\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
                ji = 0
                LastRecord = FileLen(Application.StartupPath + "\Archiwum\Karty.dat") / Len(Karty)
                ' The loop compares each position with the id, relying on id = position. For
                ' example, deleting 3 of 5 records copies records 1, 2, 4 and 5 as ids "   1" to "
                ' 4".
                For i As Short = 1 To LastRecord
                    If i <> idi Then
                        ji += 1
                        FileGet(file_num, objK, i)
                        Karty = objK
                        kart.idInfo = Space(4 - Len(Trim(ji.ToString))) + Trim(ji.ToString)
                        kart.pytanieInfo = Karty.pytanieInfo
                        kart.datanewInfo = Karty.datanewInfo
                        kart.ukladInfo = Karty.ukladInfo
                        kart.taliakartInfo = Karty.taliakartInfo
                        kart.losInfo = Karty.losInfo
                        kart.sygnifikInfo = Karty.sygnifikInfo
                        kart.kartkiInfo = Karty.kartkiInfo
                        FilePut(file_temp, kart, ji)
                    End If
                Next i
                ' The grid and the list are emptied so WypelnijArchiwum does not add a second copy
                ' of the rows.
                dgvArchiwum.Rows.Clear()
                ToolStripArchiwum.Items.Clear()
                ' Both files are closed before the archive is deleted and the temporary file is
                ' renamed in its place.
                FileClose(file_num)
                file_num = 0
                FileClose(file_temp)
                file_temp = 0
                Kill(Application.StartupPath + "\Archiwum\Karty.dat")
                ' When no reading remains, the archive stays deleted, the form closes and the main
                ' menu is reloaded, so nothing below runs.
                If ji = 0 Then
                    MsgBox("Archiwum dywinacji jest puste", MsgBoxStyle.Exclamation, "Archiwum dywinacji")
                    frmEzo.Show()
                    Me.Close() : wczytajMenu()
                    Exit Sub
                End If
                Rename(Application.StartupPath + "\roboczy.dat", Application.StartupPath + "\Archiwum\Karty.dat")
                LastRecord = FileLen(Application.StartupPath + "\Archiwum\Karty.dat") / Len(Karty)
                ' A fresh handle number is taken because file_num was released above.
                file_num = FreeFile()
                FileOpen(file_num, Application.StartupPath + "\Archiwum\Karty.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Karty))
                WypelnijArchiwum()
                ' The reading before the deleted one is shown (the first if it was the first).
                If idi > 1 Then ij = idi - 1 Else ij = 1
                WyswietlKarty()

            End If

    End Sub

    Private Sub BindingNavigatorMoveFirstIndex_Click(sender As Object, e As EventArgs) Handles BindingNavigatorMoveFirstIndex.Click
        ij = 1
        WyswietlKarty()
    End Sub

    Private Sub BindingNavigatorMoveNextIndex_Click(sender As Object, e As EventArgs) Handles BindingNavigatorMoveNextIndex.Click
        ' On the last row Next beeps and shows the same row again, so ij stays within 1 to
        ' LastRecord.
        If ij < LastRecord Then
            ij += 1
        Else
            Beep()
        End If
        WyswietlKarty()
    End Sub

    Private Sub BindingNavigatorMovePreviousIndex_Click(sender As Object, e As EventArgs) Handles BindingNavigatorMovePreviousIndex.Click
        If ij > 1 Then
            ij -= 1
        Else
            Beep()
        End If
        WyswietlKarty()
    End Sub

    Private Sub BindingNavigatorMoveLastIndex_Click(sender As Object, e As EventArgs) Handles BindingNavigatorMoveLastIndex.Click
        ' The grid has one row per record, so the last row is row LastRecord.
        ij = LastRecord
        WyswietlKarty()
    End Sub

    Private Sub ToolStripArchiwum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripArchiwum.SelectedIndexChanged
        ' The record number is cut from the "[n]" ending. For "…  losowane  [12]" the last six
        ' characters are "  [12]", the first five of those are "  [12", dropping characters up to
        ' "[" leaves "[12", and the number is 12. A number can therefore have at most four digits.
        Dim rek As String = Mid(Strings.Right(ToolStripArchiwum.Text, 6), 1, 5)
        While Strings.Left(rek, 1) <> "["
            rek = Strings.Right(rek, Len(rek) - 1)
        End While
        CurrentRecord = Strings.Right(rek, Len(rek) - 1)
        ' In VB a True comparison is -1, so a record number of 0 becomes 1 and any other number is
        ' unchanged.
        CurrentRecord -= (CurrentRecord = 0)
        FileGet(file_num, objK, CurrentRecord)
        Karty = objK
        For i As Int16 = 1 To LastRecord
            If CurrentRecord = CShort(dgvArchiwum.Item(0, (i - 1)).Value) Then ij = i : Exit For
        Next
        WyswietlKarty()

    End Sub
    ''' <summary>
    ''' With lupka the scale is the form size over the design size, for example a width of 1485
    ''' gives skalaX 1.5. Without it the scale is 1. Each position is a design pixel value times the
    ''' scale.
    ''' </summary>
    Private Sub frmArch_Karty_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If forma = "Arch_Karty" Then
            If lupka Then
                skalaX = Me.Width / 990
                skalaY = Me.Height / 609
            Else
                skalaX = 1
                skalaY = 1
            End If
            ' Zero scale is skipped, since it would collapse every control to nothing. So is a
            ' vertical scale so small that the smallest font here and in the grid's, navigator's
            ' and panels' Resize handlers (8) rounds to 0, which the Font constructor rejects.
            If skalaX = 0 Or CInt(8 * skalaY) = 0 Then Exit Sub
            dgvArchiwum.Left = skalaX * 12
            dgvArchiwum.Width = skalaX * 966
            dgvArchiwum.Top = skalaY * 12
            dgvArchiwum.Height = skalaY * 270

            BindingNavigator1.Left = skalaX * 12
            BindingNavigator1.Width = skalaX * 991
            BindingNavigator1.Top = skalaY * 290
            BindingNavigator1.Height = skalaY * 27

            lblData.Left = skalaX * 12
            lblData.Top = skalaY * 326
            ' Captions sit at 326 and their values at 346. lblUklad and lblUkład, and lblWybór and
            ' lblWybor, are separate caption and value controls.
            lblData.Font = New Drawing.Font(lblData.Font.Name, CInt(12 * skalaY), lblData.Font.Style, lblData.Font.Unit)
            lblDatanew.Left = skalaX * 12
            lblDatanew.Top = skalaY * 346
            lblDatanew.Font = New Drawing.Font(lblDatanew.Font.Name, CInt(12 * skalaY), lblDatanew.Font.Style, lblDatanew.Font.Unit)
            lblPytanie.Left = skalaX * 164
            lblPytanie.Top = skalaY * 326
            lblPytanie.Font = New Drawing.Font(lblPytanie.Font.Name, CInt(12 * skalaY), lblPytanie.Font.Style, lblPytanie.Font.Unit)
            txtPytanie.Left = skalaX * 164
            txtPytanie.Top = skalaY * 346
            txtPytanie.Font = New Drawing.Font(txtPytanie.Font.Name, CInt(12 * skalaY), txtPytanie.Font.Style, txtPytanie.Font.Unit)

            lblUklad.Left = skalaX * 575
            lblUklad.Top = skalaY * 326
            lblUklad.Font = New Drawing.Font(lblUklad.Font.Name, CInt(12 * skalaY), lblUklad.Font.Style, lblUklad.Font.Unit)
            lblUkład.Left = skalaX * 575
            lblUkład.Top = skalaY * 346
            lblUkład.Font = New Drawing.Font(lblUkład.Font.Name, CInt(12 * skalaY), lblUkład.Font.Style, lblUkład.Font.Unit)
            lblWybór.Left = skalaX * 878
            lblWybór.Top = skalaY * 326
            lblWybór.Font = New Drawing.Font(lblWybór.Font.Name, CInt(12 * skalaY), lblWybór.Font.Style, lblWybór.Font.Unit)
            lblWybor.Left = skalaX * 878
            lblWybor.Top = skalaY * 346
            lblWybor.Font = New Drawing.Font(lblWybor.Font.Name, CInt(12 * skalaY), lblWybor.Font.Style, lblWybor.Font.Unit)

            ' All three card panels share one rectangle, because WyswietlKarty shows only one of
            ' them at a time.
            Panel12.Left = skalaX * 12
            Panel12.Width = skalaX * 966
            Panel12.Top = skalaY * 382
            Panel12.Height = skalaY * 213
            Panel24.Left = skalaX * 12
            Panel24.Width = skalaX * 966
            Panel24.Top = skalaY * 382
            Panel24.Height = skalaY * 213
            Panel32.Left = skalaX * 12
            Panel32.Width = skalaX * 966
            Panel32.Top = skalaY * 382
            Panel32.Height = skalaY * 213

            ' The form follows the size of frmEzo, less fixed margins, whatever the scale.
            Me.Width = frmEzo.Width - 20
            Me.Height = frmEzo.Height - 70
        End If
    End Sub

    ''' <summary>
    ''' The scale is worked out again here because this handler can fire on its own. A header below
    ''' 4 px is skipped: at skalaY 0.15, 21 × 0.15 rounds to 3. At 0.2 the header is 4 and the font
    ''' is CInt(1.8) = 2, so the font size is never 0.
    ''' </summary>
    Private Sub dgvArchiwum_Resize(sender As Object, e As EventArgs) Handles dgvArchiwum.Resize
        If lupka Then
            skalaX = Me.Width / 990
            skalaY = Me.Height / 609
        Else
            skalaX = 1
            skalaY = 1
        End If
        If skalaX = 0 Or CInt(21 * skalaY) < 4 Then Exit Sub
        dgvArchiwum.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font(dgvArchiwum.ColumnHeadersDefaultCellStyle.Font.Name, CInt(9 * skalaY), dgvArchiwum.ColumnHeadersDefaultCellStyle.Font.Style, dgvArchiwum.ColumnHeadersDefaultCellStyle.Font.Unit)
        dgvArchiwum.ColumnHeadersHeight = 21 * skalaY
        dgvArchiwum.AlternatingRowsDefaultCellStyle.Font = New Drawing.Font(dgvArchiwum.AlternatingRowsDefaultCellStyle.Font.Name, CInt(9 * skalaY), dgvArchiwum.AlternatingRowsDefaultCellStyle.Font.Style, dgvArchiwum.AlternatingRowsDefaultCellStyle.Font.Unit)
        dgvArchiwum.RowsDefaultCellStyle.Font = New Drawing.Font(dgvArchiwum.RowsDefaultCellStyle.Font.Name, CInt(9 * skalaY), dgvArchiwum.RowsDefaultCellStyle.Font.Style, dgvArchiwum.RowsDefaultCellStyle.Font.Unit)
        ' The row height follows the header height, so rows scale with the header.
        dgvArchiwum.RowTemplate.Height = dgvArchiwum.ColumnHeadersHeight
        ' At scale 1 the column widths add up to 955 px, which fits the 966-px grid.
        lp.Width = CInt(45 * SkalaX)
        pytanie.Width = CInt(400 * SkalaX)
        data.Width = CInt(100 * skalaX)
        układkart.Width = CInt(320 * skalaX)
        wyblos.Width = CInt(90 * skalaX)
    End Sub

    ''' <summary>
    ''' Uses the skalaX and skalaY values last set by the other Resize handlers. The cards sit in
    ''' 80-px slots. Width and height use skalaY, so each card keeps its 66 by 100 shape while Left
    ''' follows skalaX. At scale 1 card 11 spans 888 to 954, which fits inside the 966-px panel.
    ''' </summary>
    Private Sub Panel12_Resize(sender As Object, e As EventArgs) Handles Panel12.Resize
        Dim obrazki() As PictureBox = {ImgTarot0, ImgTarot1, ImgTarot2, ImgTarot3, ImgTarot4, ImgTarot5, ImgTarot6, ImgTarot7, ImgTarot8, ImgTarot9, ImgTarot10, ImgTarot11}
        Dim etykiety() As Label = {lblTarot0, lblTarot1, lblTarot2, lblTarot3, lblTarot4, lblTarot5, lblTarot6, lblTarot7, lblTarot8, lblTarot9, lblTarot10, lblTarot11}
        For n As Short = 0 To 11
            obrazki(n).Left = (8 + 80 * n) * skalaX
            obrazki(n).Top = 30 * skalaY
            obrazki(n).Width = 66 * skalaY
            obrazki(n).Height = 100 * skalaY
            etykiety(n).Left = 80 * n * skalaX
            etykiety(n).Top = 140 * skalaY
            etykiety(n).Width = 80 * skalaY
            etykiety(n).Height = 39 * skalaY
            etykiety(n).Font = New Drawing.Font(etykiety(n).Font.Name, CInt(8 * skalaY), etykiety(n).Font.Style, etykiety(n).Font.Unit)
        Next n
    End Sub

End Class
