' Browses an archive of saved Tarot readings kept as fixed-length records in the random-access
' file Archiwum\Tarot.dat. Load opens the file on the shared number file_num and adds a grid row
' for each record, plus a list entry when its question is not blank. It then shows the first row.
' The navigation handlers set the 1-based grid row ij and call WyswietlKarty, which reads the
' record numbered in that row's first cell. Deleting copies the other records, renumbered, into a
' work file that replaces the archive, then rebuilds the grid and list. Resize scales fifteen
' controls from sizes captured once by wczytajTarotLocal, and only while forma names this form.
Partial Public Class frmArch_Tarot
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the left, top, width, height and font size of fifteen controls in kartaL, kartaT,
    ''' kartaW, kartaH and kartaF, each under the control's index in this list. Resize multiplies
    ''' exactly these values, so its GraphControls list must keep the same controls in the same
    ''' order. The values are stored only while blokuj is True; clearing it afterwards keeps later
    ''' calls from overwriting them and lets Resize start scaling.
    ''' </summary>
    Private Sub wczytajTarotLocal()
        Dim GraphControls As Control() = {dgvArchiwum,
                                          Me.BindingNavigator1,
                                          Me.lblData,
                                          Me.lblDatanew,
                                          Me.lblPytanie,
                                          Me.txtPytanie,
                                          Me.lblRozklad, Me.lblRozkład, Me.lblUklad, Me.lblUkład, Me.lblWybór,
                                          Me.lblWybor,
                                          Me.Panel12,
                                          Me.Panel24,
                                          Me.Panel32
                                          }
        Dim i As Short
        If blokuj Then
            ' The bound 14 matches the fifteen entries of GraphControls; adding a control means
            ' changing this bound, the list in Resize and its loop bound together.
            For i = 0 To 14
                kartaL(i) = GraphControls(i).Left
                kartaT(i) = GraphControls(i).Top
                kartaW(i) = GraphControls(i).Width
                kartaH(i) = GraphControls(i).Height
                kartaF(i) = GraphControls(i).Font.Size
            Next i
            blokuj = False
        End If
    End Sub
    ''' <summary>
    ''' Each time the form gains focus it is put back at the top-left corner of its MDI parent, and
    ''' forma is set again because Resize acts only while forma holds this form's name.
    ''' </summary>
    Private Sub frmArchiwum_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.Top = 0
        Me.Left = 0
        forma = "Arch_Tarot"
    End Sub
    ''' <summary>
    ''' All setup depends on the archive file existing. Without it the form is neither given its MDI
    ''' parent nor filled, and ij and file_num are left as they were.
    ''' </summary>
    Private Sub frmArchiwum_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If IO.File.Exists(Application.StartupPath + "\Archiwum\Tarot.dat") Then
            Me.MdiParent = frmEzo
            forma = "Arch_Tarot"
            menuHide()                              'ukrywanie wszystkich menu na Form1 formy i elementy
            frmEzo.MenuForm.Show()                  'włączanie menu na aktywnej formie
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
            frmEzo.mnuUsunDew.Text = "Usuń rozkład Tarota"
            frmEzo.mnuMenu.Visible = True
            frmEzo.mnuWykresl.Visible = False
            frmEzo.mnuZapisz.Visible = False
            frmEzo.mnuNastepny.Visible = False
            frmEzo.mnuArch.Visible = False
            Me.BindingNavigatorMovePreviousIndex.Enabled = True
            Me.BindingNavigatorMoveFirstIndex.Enabled = True
            Me.BindingNavigatorMoveNextIndex.Enabled = True
            Me.BindingNavigatorMoveLastIndex.Enabled = True
            Me.BindingNavigatorCurrentIndex.Enabled = True
            Me.BindingNavigatorLastIndex.Enabled = False
            Me.BindingNavigatorDeleteIndex.Enabled = True
            ' Keeps the deck that was in use before the archive opened, because WyswietlKarty
            ' switches taliaTarota to the deck of each reading it shows.
            TaliaTarotaPam = taliaTarota
            ' On first use a free file number is taken. Otherwise FileClose without arguments
            ' closes every file opened with FileOpen, so the old number can be reused for the
            ' archive.
            If file_num = 0 Then
                file_num = FreeFile()
            Else
                FileClose()
            End If
            ' The record count is file length divided by record length, e.g. 2280 bytes / 228 =
            ' 10. The literal 228 in the delete handler must equal Len(Tarot).
            ' An empty file is told of by mnuArch_Tarot_Click, which then does not show the form.
            LastRecord = FileLen(Application.StartupPath + "\Archiwum\Tarot.dat") / Len(Tarot)
            BindingNavigatorLastIndex.Text = "z " + "{" + LastRecord.ToString + "}"
            ' Random mode with record length Len(Tarot) lets FileGet and FilePut address a reading
            ' by its record number, from 1 to LastRecord.
            FileOpen(file_num, Application.StartupPath + "\Archiwum\Tarot.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Tarot))
            ' The grid must be filled before WyswietlKarty runs, because WyswietlKarty reads row
            ' ij - 1 of the grid; ij = 1 selects the first row.
            WypelnijArchiwum()
            WczytajArkana1()
            ij = 1
            WyswietlKarty()
            wczytajTarotLocal()
        End If
    End Sub

    ''' <summary>Fills the grid and the list from the open archive (file_num), a row and an entry a reading.</summary>
    Private Sub WypelnijArchiwum()
        Dim i As Short
        ' Records are read in file order and rows are only appended, so row k starts out holding
        ' record k and the grid is expected to be empty beforehand. Once the user sorts the grid,
        ' the row-to-record link is found through the lp column instead.
        For i = 1 To LastRecord
            FileGet(file_num, objT, i)
            Tarot = objT
            ' The id is right-aligned to four characters: an idInfo of "7" becomes "   7". The
            ' grid's first column keeps this text, and the handlers compare it with record
            ' numbers.
            id = Space(4 - Len(Trim(Tarot.idInfo))) + Trim(Tarot.idInfo)
            ' The labels serve as scratch space while the rows are built, so after the loop they
            ' hold the last record's values until WyswietlKarty overwrites them.
            lblDatanew.Text = Tarot.datanewInfo
            txtPytanie.Text = Trim(Tarot.pytanieInfo)
            lj = Tarot.rozkladInfo
            li = Tarot.ukladInfo
            taliakart = Tarot.taliakartInfo
            los = Tarot.losInfo
            taliaLPZ = Tarot.taliaLPZInfo
            ' A deck marker other than P, L or Z is read as P; WyswietlKarty and the delete
            ' handler apply the same rule.
            If taliaLPZ <> "P" And taliaLPZ <> "L" And taliaLPZ <> "Z" Then taliaLPZ = "P"
            ' Spread numbers below 17 are looked up in the uk table loaded for deck C, D or M:
            ' uk(lj, li) gives the layout and uk(lj, 0) the spread name. Numbers of 17 and above
            ' index the designed-layout tables projektTT, projektTD or projektTM by li.
            If lj < 17 Then                         'tylko dla zgodności wstecz z Ezoteryk_1995
                If taliakart = "C" Then
                    WczytajUkłady()
                ElseIf taliakart = "D" Then
                    WczytajUkłady1()
                ElseIf taliakart = "M" Then
                    WczytajUkłady1a()
                Else
                    ' A reading saved without its deck takes the first table that has its layout.
                    talia = " "
                    WczytajUkłady()
                    If uk(lj, li) <> Nothing Then
                        talia = "C"
                    End If
                    ' The search tries C, then D, then M. If none of them names the layout, the M
                    ' table stays loaded and układ gets its empty entry.
                    If talia = " " Then
                        WczytajUkłady1()
                        If uk(lj, li) <> Nothing Then
                            talia = "D"
                        End If
                    End If
                    If talia = " " Then
                        WczytajUkłady1a()
                        If uk(lj, li) <> Nothing Then
                            talia = "M"
                        End If
                    End If
                End If
                układ = uk(lj, li)
                rozkład = uk(lj, 0)
            Else
                ' An li past the deck's designed-layout maximum shows a message with the record
                ' number and leaves the layout empty. The row is still added.
                If taliakart = "C" Then
                    If projektTTmax < li Then
                        MsgBox("Błąd indexu rozkładu projektowanego - rekord " + i.ToString, MsgBoxStyle.Exclamation, "Talia Tarota")
                        układ = Nothing
                    Else
                        układ = projektTT(li)
                    End If
                ElseIf taliakart = "D" Then
                    If projektTDmax < li Then
                        MsgBox("Błąd indexu rozkładu projektowanego - rekord " + i.ToString, MsgBoxStyle.Exclamation, "Arkana Duże")
                        układ = Nothing
                    Else
                        układ = projektTD(li)
                    End If
                ElseIf taliakart = "M" Then
                    If projektTMmax < li Then
                        MsgBox("Błąd indexu rozkładu projektowanego - rekord " + i.ToString, MsgBoxStyle.Exclamation, "Arkana Małe")
                        układ = Nothing
                    Else
                        układ = projektTM(li)
                    End If
                End If
                rozkład = "Rozkłady projektowane"
            End If
            lblRozklad.Text = rozkład
            lblUklad.Text = układ
            If los = "C" Then losik = "ciągnięte"
            If los = "L" Then losik = "losowane"
            If los = "K" Then losik = "kolejne"
            If los = "W" Then losik = "własne"
            ' The cell order is lp, question, date, spread, layout, choice, deck. WyswietlKarty
            ' reads cells 0, 3, 4 and 5 by index, so this order must not change.
            Me.dgvArchiwum.Rows.Add(New Object() {id, Me.txtPytanie.Text, Me.lblDatanew.Text, Me.lblRozklad.Text, Me.lblUklad.Text, losik, taliaLPZ})
            ' Comparing with Nothing tests for an empty string, so a record whose question is all
            ' blanks gets no list entry. One whose question starts with Chr(0) gets an entry
            ' without the question text.
            If Trim(Tarot.pytanieInfo) <> Nothing Then
                If Asc(Tarot.pytanieInfo) > 0 Then
                    ' Each entry ends in "[i]", where i is the record's position in the file.
                    Me.ToolStripArchiwum.Items.Add(Tarot.datanewInfo + "  " + Trim(Tarot.pytanieInfo) + "  " + Trim(rozkład) + "  " + Trim(układ) + "  " + losik + "  " + "[" + Trim(i.ToString) + "]")
                Else
                    Me.ToolStripArchiwum.Items.Add(Tarot.datanewInfo + "  " + Trim(rozkład) + "  " + Trim(układ) + "  " + losik + "  " + "[" + Trim(i.ToString) + "]")
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the reading in grid row ij: date, question, spread, layout, choice and its cards, in
    ''' the deck it was laid with. Up to 12 cards are shown as pictures in Panel12, up to 24 smaller
    ''' in Panel24, more only by name in Panel32.
    ''' </summary>
    Public Sub WyswietlKarty()
        ' Card i (counting from 1) uses element i - 1 of these arrays: up to 12 large pictures, 24
        ' smaller ones and 45 name labels.
        Dim ImgTarot() As PictureBox = {ImgTarot0, ImgTarot1, ImgTarot2, ImgTarot3, ImgTarot4, ImgTarot5, ImgTarot6, ImgTarot7, ImgTarot8, ImgTarot9, ImgTarot10, ImgTarot11}
        Dim lblTarot() As Label = {lblTarot0, lblTarot1, lblTarot2, lblTarot3, lblTarot4, lblTarot5, lblTarot6, lblTarot7, lblTarot8, lblTarot9, lblTarot10, lblTarot11}
        Dim imgTar() As PictureBox = {imgTar0, imgTar1, imgTar2, imgTar3, imgTar4, imgTar5, imgTar6, imgTar7, imgTar8, imgTar9, imgTar10, imgTar11, imgTar12, imgTar13, imgTar14, imgTar15, imgTar16, imgTar17, imgTar18, imgTar19, imgTar20, imgTar21, imgTar22, imgTar23}
        Dim lblTar() As Label = {lblTar0, lblTar1, lblTar2, lblTar3, lblTar4, lblTar5, lblTar6, lblTar7, lblTar8, lblTar9, lblTar10, lblTar11, lblTar12, lblTar13, lblTar14, lblTar15, lblTar16, lblTar17, lblTar18, lblTar19, lblTar20, lblTar21, lblTar22, lblTar23}
        Dim lblKarta() As Label =
        {
        lblKarta0, lblKarta1, lblKarta2, lblKarta3, lblKarta4, lblKarta5, lblKarta6, lblKarta7, lblKarta8, lblKarta9, lblKarta10, lblKarta11, lblKarta12, lblKarta13, lblKarta14, lblKarta15, lblKarta16, lblKarta17, lblKarta18, lblKarta19, lblKarta20, lblKarta21, lblKarta22,
        lblKarta23, lblKarta24, lblKarta25, lblKarta26, lblKarta27, lblKarta28, lblKarta29, lblKarta30, lblKarta31, lblKarta32, lblKarta33, lblKarta34, lblKarta35, lblKarta36, lblKarta37, lblKarta38, lblKarta39, lblKarta40, lblKarta41, lblKarta42, lblKarta43, lblKarta44
        }
        Dim ile, lz, karta As Short
        Dim opis As String
        Dim obraz As Image

        ' LastRecord is computed again from the file length on every call. An empty file ends the
        ' method here and leaves the display unchanged.
        LastRecord = FileLen(Application.StartupPath + "\Archiwum\Tarot.dat") / Len(Tarot)
        If LastRecord = 0 Then Exit Sub

        frmEzo.Text = "EZOTERYK 2.0 DEMO      A R C H I W U M   K A R T   T A R O T A"
        BindingNavigatorLastIndex.Text = "z " + "{" + LastRecord.ToString + "}"
        ' ij is the 1-based grid row; its lp cell gives the record number in the file.
        dgvArchiwum.Rows(ij - 1).Selected = True
        dgvArchiwum.CurrentCell = dgvArchiwum.Item(0, ij - 1)
        ' The padded id text in cell 0 is converted to the record number and passed to FileGet.
        ' This holds because the delete handler rewrites each id to match its record's position.
        CurrentRecord = dgvArchiwum.Item(0, ij - 1).Value
        BindingNavigatorCurrentIndex.Text = CurrentRecord.ToString

        FileGet(file_num, objT, CurrentRecord)
        Tarot = objT
        lblDatanew.Text = Tarot.datanewInfo
        txtPytanie.Text = Trim(Tarot.pytanieInfo)
        ' Spread, layout and choice are taken from the grid row already built rather than worked
        ' out again from the record.
        lblRozklad.Text = dgvArchiwum.Item(3, ij - 1).Value
        lblUklad.Text = dgvArchiwum.Item(4, ij - 1).Value
        lblWybor.Text = dgvArchiwum.Item(5, ij - 1).Value

        ' The cards are shown in the deck of the reading; FormClosed gives taliaTarota back.
        taliaLPZ = Tarot.taliaLPZInfo
        If taliaLPZ <> "P" And taliaLPZ <> "L" And taliaLPZ <> "Z" Then taliaLPZ = "P"
        ' Reloading happens only when the deck changes. Deck P reads its pictures from files
        ' below, so wczytajBitmapyR runs only for L and Z, whose pictures come from bitmapR and
        ' bitmapRo.
        If taliaTarota <> taliaLPZ Then
            taliaTarota = taliaLPZ
            If taliaTarota <> "P" Then wczytajBitmapyR()
            WczytajArkana1()
        End If

        ' One signed 3-character field per card, rounded up because Trim drops the leading blanks
        ' of the first field. S and K put one significator first, P two (own and partner's).
        ile = Len(Trim(Tarot.kartkiInfo))
        ' Example: the fields "  5", "-12" and "  3" trim to "5-12  3", which is 7 characters; 7 /
        ' 3 is not whole, so ile = Int(2.33) + 1 = 3. If the first field has no leading blanks, as
        ' in "-12  5", the length of 6 divides exactly into 2.
        If ile / 3 = Int(ile / 3) Then ile = ile / 3 Else ile = Int(ile / 3) + 1
        If UCase(Tarot.sygnifikInfo) = "S" Or UCase(Tarot.sygnifikInfo) = "K" Then
            lz = 1
        ElseIf UCase(Tarot.sygnifikInfo) = "P" Then
            lz = 2
        Else
            lz = 0
        End If

        ' Exactly one panel is visible: 10 cards use Panel12, 20 use Panel24 and 30 use Panel32.
        Panel12.Visible = ile <= 12
        Panel24.Visible = ile > 12 And ile <= 24
        Panel32.Visible = ile > 24
        ' All 45 name labels are visited, so labels left over from a longer reading are cleared.
        ' Cards beyond the 45th are not shown.
        For i As Short = 1 To 45
            If i <= ile Then
                ' Card n is ark(n - 1) and Arkan(n - 1); a negative number is the reversed card.
                karta = CShort(Mid(Tarot.kartkiInfo, 3 * i - 2, 3))
                ' With one significator the first card is labelled "S - ". With two they are "S1 -
                ' " and "S2 - ". The rest count from 1, so with lz = 2 card i = 3 is labelled "1 -
                ' ".
                If lz = 1 And i = 1 Then
                    opis = "S - "
                ElseIf i <= lz Then
                    opis = "S" + i.ToString + " - "
                Else
                    opis = (i - lz).ToString + " - "
                End If
                opis = opis + ark(Math.Abs(karta) - 1)
                If karta < 0 Then opis = opis + " (odwr.)"
                lblKarta(i - 1).Text = opis
                ' Pictures are loaded only for readings of up to 24 cards; longer readings show
                ' names only, in Panel32.
                If ile <= 24 Then
                    If taliaTarota = "P" Then
                        ' The file name is "Arkan" plus the last two characters of Str(n - 1),
                        ' which puts a blank before non-negative numbers. Card 12 gives
                        ' Arkan11.jpg, its reversed form Arkan11o.jpg, and card 5 gives "Arkan
                        ' 4.jpg". A missing file makes New Bitmap throw.
                        obraz = New Bitmap(Application.StartupPath + "/Tarot/Arkan" + Microsoft.VisualBasic.Right(Str(Math.Abs(karta) - 1), 2) + If(karta < 0, "o", "") + ".jpg")
                    ElseIf karta > 0 Then
                        obraz = bitmapR(karta - 1)
                    Else
                        obraz = bitmapRo(Math.Abs(karta) - 1)
                    End If
                    ' Readings of up to 12 cards fill the large pictures in Panel12; readings of
                    ' 13 to 24 fill the smaller ones in Panel24.
                    If ile <= 12 Then
                        ImgTarot(i - 1).Image = obraz
                        lblTarot(i - 1).Text = opis
                    Else
                        imgTar(i - 1).Image = obraz
                        lblTar(i - 1).Text = opis
                    End If
                End If
            Else
                lblKarta(i - 1).Text = Nothing
            End If
            ' On a single-line If, both statements after the colon depend on the condition. The
            ' first ile pictures and labels of each panel become visible and the rest are hidden.
            If i <= 12 Then ImgTarot(i - 1).Visible = i <= ile : lblTarot(i - 1).Visible = i <= ile
            If i <= 24 Then imgTar(i - 1).Visible = i <= ile : lblTar(i - 1).Visible = i <= ile
        Next i

        ' The text keeps its "[n]" ending, which ToolStripArchiwum_SelectedIndexChanged reads.
        Me.ToolStripArchiwum.Text = Tarot.datanewInfo + "  " + Trim(Tarot.pytanieInfo) + "  " + Trim(lblRozklad.Text) + "  " + Trim(lblUklad.Text) + "  " + lblWybor.Text + "  " + "[" + Trim(CurrentRecord.ToString) + "]"
    End Sub

    ''' <summary>
    ''' Runs only when the archive has records, so an empty grid is never indexed.
    ''' </summary>
    Private Sub dgvArchiwum_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvArchiwum.CellContentClick
        If LastRecord > 0 Then
            CurrentRecord = dgvArchiwum.CurrentRow.Cells("lp").Value
            ' ij is the 1-based grid row, not the id: the rows may be sorted. The row at ij is
            ' checked first; otherwise the rows are searched, and ij stays unchanged when none
            ' matches.
            If CurrentRecord = dgvArchiwum.Item(0, (ij - 1)).Value Then
                ij = dgvArchiwum.CurrentRow.Index + 1
            Else
                Dim i As Short
                ' The search bound assumes the grid has LastRecord rows. It holds because each
                ' record adds exactly one row.
                For i = 1 To LastRecord
                    If CurrentRecord = dgvArchiwum.Item(0, (i - 1)).Value Then
                        ij = i
                        Exit For
                    End If
                Next i
            End If
            WyswietlKarty()
        End If
    End Sub

    ''' <summary>
    ''' Only digits (codes 48 to 57), Backspace (8) and Enter (13) pass. Any other key shows a
    ''' message and is cancelled by changing it to Chr(0). Enter moves focus to the list, so the
    ''' LostFocus handler applies the typed number.
    ''' </summary>
    Private Sub BindingNavigatorCurrentIndex_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BindingNavigatorCurrentIndex.KeyPress
        keyascii = Asc(e.KeyChar)
        If (keyascii < 48 Or keyascii > 57) And keyascii <> 8 And keyascii <> 13 Then
            MsgBox("Wprowadzony znak nie jest cyfrą.", MsgBoxStyle.Exclamation, "Wprowadzanie numeru rekordu")
            e.KeyChar = Chr(0)
            keyascii = 0
        Else
            If keyascii = 13 Then
                keyascii = 0
                Me.ToolStripArchiwum.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A number from 1 to LastRecord is looked up in the grid's first column, and the matching row
    ''' becomes ij; with no match, ij stays as it was. Any other value beeps, restores the current
    ''' record number and returns focus, so with 10 records both "0" and "15" are refused.
    ''' </summary>
    Private Sub BindingNavigatorCurrentIndex_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorCurrentIndex.LostFocus
        If (Val(Me.BindingNavigatorCurrentIndex.Text) > 0) And (Val(Me.BindingNavigatorCurrentIndex.Text) <= LastRecord) Then
            CurrentRecord = Me.BindingNavigatorCurrentIndex.Text
            Dim i As Short
            For i = 1 To LastRecord
                If CurrentRecord = dgvArchiwum.Item(0, (i - 1)).Value Then
                    ij = i
                    Exit For
                End If
            Next i
            WyswietlKarty()
        Else
            Beep()
            BindingNavigatorCurrentIndex.Text = CurrentRecord.ToString
            BindingNavigatorCurrentIndex.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The reading removed is the last one read into Tarot, normally the one shown. Its idInfo is
    ''' taken as its position in the archive.
    ''' </summary>
    Private Sub BindingNavigatorDeleteIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteIndex.Click
        Dim xid, i, ii As Short
        Dim fnumber As Byte
        Dim TarotInfo1 As Deklar.TarotInfo
        xid = Tarot.idInfo
        If MsgBox("Czy na pewno chcesz usunąć dywinację" + Str(xid) + Chr(13) + Chr(10) + " z dnia " + Tarot.datanewInfo + " ?", MsgBoxStyle.Question + vbYesNo, "Archiwum dywinacji") = vbYes Then
            fnumber = FreeFile()                                    'otwieranie pliku tymczasowego
            ' Starting from Nothing clears every field of the copy buffer before records are
            ' written to the work file.
            TarotInfo1 = Nothing
            FileOpen(fnumber, Application.StartupPath + "\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Tarot))
            ii = 0
            LastRecord = FileLen(Application.StartupPath + "\Archiwum\Tarot.dat") / 228
            For i = 1 To LastRecord
                ' Example: with 5 records and xid = 3, records 1, 2, 4 and 5 go to positions 1 to
                ' 4 with ids "   1" to "   4", so old record 4 becomes record 3.
                If i <> xid Then
                    ii = ii + 1
                    FileGet(file_num, objT, i)
                    Tarot = objT
                    TarotInfo1.idInfo = Space(4 - Len(Trim(ii.ToString))) + Trim(ii.ToString)         'numeracja rekordów >4
                    TarotInfo1.pytanieInfo = Tarot.pytanieInfo
                    TarotInfo1.datanewInfo = Tarot.datanewInfo
                    TarotInfo1.rozkladInfo = Tarot.rozkladInfo
                    TarotInfo1.ukladInfo = Tarot.ukladInfo
                    TarotInfo1.taliakartInfo = Tarot.taliakartInfo
                    TarotInfo1.losInfo = Tarot.losInfo
                    TarotInfo1.sygnifikInfo = Tarot.sygnifikInfo
                    TarotInfo1.kartkiInfo = Tarot.kartkiInfo
                    TarotInfo1.taliaLPZInfo = Tarot.taliaLPZInfo
                    FilePut(fnumber, TarotInfo1, ii)
                End If
            Next i
            Me.dgvArchiwum.Rows.Clear()
            Me.ToolStripArchiwum.Items.Clear()
            ' Both files are closed, and both numbers reset, before the archive is deleted and the
            ' work file takes its name.
            FileClose(file_num)
            file_num = 0
            FileClose(fnumber)
            fnumber = 0
            Kill(Application.StartupPath + "\Archiwum\Tarot.dat")     'usunięcie oryginału
            ' ii = 0 means the deleted reading was the only one, so no archive file remains and
            ' the form closes.
            If ii = 0 Then
                MsgBox("Archiwum dywinacji jest puste", MsgBoxStyle.Exclamation, "Archiwum dywinacji")
                frmEzo.Show()
                ' The main menu returns in place of the archive's, as after Usuń Dywinację.
                Me.Close() : wczytajMenu()
            Else
                ' The archive is reopened under a new free number with the recomputed LastRecord,
                ' and the grid and list are rebuilt from the renumbered records.
                Rename(Application.StartupPath + "\roboczy.dat", Application.StartupPath + "\Archiwum\Tarot.dat")
                LastRecord = FileLen(Application.StartupPath + "\Archiwum\Tarot.dat") / 228
                file_num = FreeFile()
                FileOpen(file_num, Application.StartupPath + "\Archiwum\Tarot.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Tarot))
                For i = 1 To LastRecord
                    FileGet(file_num, objT, i)
                    Tarot = objT
                    ' The rows and the list are filled as Load fills them: spread and layout by name,
                    ' the choice and the deck.
                    lj = Tarot.rozkladInfo
                    li = Tarot.ukladInfo
                    If lj < 17 Then
                        If Tarot.taliakartInfo = "D" Then WczytajUkłady1() Else If Tarot.taliakartInfo = "M" Then WczytajUkłady1a() Else WczytajUkłady()
                        ' A reading saved without its deck takes the first table that has its layout.
                        If Tarot.taliakartInfo <> "C" And Tarot.taliakartInfo <> "D" And Tarot.taliakartInfo <> "M" And uk(lj, li) = Nothing Then WczytajUkłady1() : If uk(lj, li) = Nothing Then WczytajUkłady1a()
                        układ = uk(lj, li)
                        rozkład = uk(lj, 0)
                    Else
                        ' Unlike WypelnijArchiwum, an out-of-range designed-layout index here
                        ' leaves the layout empty without a message.
                        If Tarot.taliakartInfo = "C" Then układ = If(projektTTmax < li, Nothing, projektTT(li))
                        If Tarot.taliakartInfo = "D" Then układ = If(projektTDmax < li, Nothing, projektTD(li))
                        If Tarot.taliakartInfo = "M" Then układ = If(projektTMmax < li, Nothing, projektTM(li))
                        rozkład = "Rozkłady projektowane"
                    End If
                    losik = If(Tarot.losInfo = "C", "ciągnięte", If(Tarot.losInfo = "L", "losowane", If(Tarot.losInfo = "K", "kolejne", If(Tarot.losInfo = "W", "własne", losik))))
                    taliaLPZ = If(Tarot.taliaLPZInfo = "L" Or Tarot.taliaLPZInfo = "Z", Tarot.taliaLPZInfo, "P")
                    ' idInfo is used without padding here because the copy loop above has just
                    ' stored it right-aligned to four characters.
                    Me.dgvArchiwum.Rows.Add(New Object() {Tarot.idInfo, Trim(Tarot.pytanieInfo), Tarot.datanewInfo, rozkład, układ, losik, taliaLPZ})
                    If Trim(Tarot.pytanieInfo) <> Nothing Then Me.ToolStripArchiwum.Items.Add(Tarot.datanewInfo + "  " + If(Asc(Tarot.pytanieInfo) > 0, Trim(Tarot.pytanieInfo) + "  ", "") + Trim(rozkład) + "  " + Trim(układ) + "  " + losik + "  [" + Trim(i.ToString) + "]")
                Next i
                ' The reading before the deleted one is shown (the first if it was the first).
                If xid > 1 Then ij = xid - 1 Else ij = 1
                WyswietlKarty()
            End If
        End If
    End Sub

    ''' <summary>
    ''' ij counts grid rows, so after sorting the first row need not hold record 1.
    ''' </summary>
    Private Sub BindingNavigatorMoveFirstIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveFirstIndex.Click
        ij = 1
        WyswietlKarty()
    End Sub

    ''' <summary>
    ''' At the last row the position stays unchanged and a beep sounds, but the reading is still
    ''' displayed again.
    ''' </summary>
    Private Sub BindingNavigatorMoveNextIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveNextIndex.Click
        If ij < LastRecord Then
            ij = ij + 1
        Else
            Beep()
        End If
        WyswietlKarty()
    End Sub

    ''' <summary>
    ''' At the first row the position stays unchanged and a beep sounds, but the reading is still
    ''' displayed again.
    ''' </summary>
    Private Sub BindingNavigatorMovePreviousIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMovePreviousIndex.Click
        If ij > 1 Then
            ij = ij - 1
        Else
            Beep()
        End If
        WyswietlKarty()
    End Sub

    ''' <summary>
    ''' The last row is row LastRecord, since the grid holds one row per record.
    ''' </summary>
    Private Sub BindingNavigatorMoveLastIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveLastIndex.Click
        ij = LastRecord
        WyswietlKarty()
    End Sub

    ''' <summary>
    ''' The record number is read from the "[n]" ending of the chosen text. For "...  własne  [12]",
    ''' Right gives "  [12]", Mid drops the "]" to leave "  [12", the loop strips up to "[", and
    ''' "12" remains.
    ''' </summary>
    Private Sub ToolStripArchiwum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripArchiwum.SelectedIndexChanged
        Dim temp As String = Mid(Microsoft.VisualBasic.Right(Me.ToolStripArchiwum.Text, 6), start:=1, length:=5)
        Do Until Microsoft.VisualBasic.Left(temp, 1) = "["
            temp = Microsoft.VisualBasic.Right(temp, Len(temp) - 1)
        Loop
        CurrentRecord = Microsoft.VisualBasic.Right(temp, Len(temp) - 1)
        ' CInt(True) is -1, so a parsed 0 becomes 1 while any other number is unchanged.
        CurrentRecord = (CurrentRecord - CInt(CurrentRecord = 0))
        FileGet(file_num, objT, CurrentRecord)
        Tarot = objT
        Dim i As Short
        For i = 1 To LastRecord
            If CurrentRecord = dgvArchiwum.Item(0, (i - 1)).Value Then
                ij = i
                Exit For
            End If
        Next i
        WyswietlKarty()
    End Sub
    ''' <summary>
    ''' Scaling happens only while forma names this form. With lupka set, the scale is the ratio to
    ''' 990 × 609, so a width of 1485 gives skalaX = 1.5; otherwise the scale is 1 and the stored
    ''' sizes come back. Fonts follow skalaY only. Until wczytajTarotLocal has stored the sizes,
    ''' blokuj stays True and no control is moved.
    ''' </summary>
    Private Sub frmArch_Tarot_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Dim compIndex As Short
        Dim GraphControls As Control() = {dgvArchiwum,
                                          Me.BindingNavigator1,
                                          Me.lblData,
                                          Me.lblDatanew,
                                          Me.lblPytanie,
                                          Me.txtPytanie,
                                          Me.lblRozklad, Me.lblRozkład, Me.lblUklad, Me.lblUkład, Me.lblWybór,
                                          Me.lblWybor,
                                          Me.Panel12,
                                          Me.Panel24,
                                          Me.Panel32
                                          }
        If forma = "Arch_Tarot" Then      'przy LOAD jakiś Resize
            If lupka = True Then
                skalaX = Me.Width / 990
                skalaY = Me.Height / 609
            Else
                skalaX = 1
                skalaY = 1
            End If
            ' A zero scale would collapse every control, so such a resize leaves them as they are.
            If skalaX = 0 Or skalaY = 0 Then Exit Sub
            If blokuj = False Then
                For compIndex = 0 To 14
                    GraphControls(compIndex).Left = kartaL(compIndex) * skalaX
                    GraphControls(compIndex).Top = kartaT(compIndex) * skalaY
                    GraphControls(compIndex).Width = kartaW(compIndex) * skalaX
                    GraphControls(compIndex).Height = kartaH(compIndex) * skalaY
                    GraphControls(compIndex).Font = New Font(GraphControls(compIndex).Font.Name, kartaF(compIndex) * skalaY, GraphControls(compIndex).Font.Style, GraphControls(compIndex).Font.Unit)
                Next compIndex
            End If
            ' The form is then sized to its MDI parent, 20 narrower and 70 lower.
            Me.Width = frmEzo.Width - 20
            Me.Height = frmEzo.Height - 70
        End If
    End Sub
End Class
