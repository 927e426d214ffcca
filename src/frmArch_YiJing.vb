''' <summary>
''' Shows an archive of stored Yi Jing readings, kept as fixed-length random-access records in
''' Archiwum\Iching.dat under the startup folder, as an MDI child of frmEzo. Load opens the file,
''' fills the grid and the drop-down list with one entry per record, and shows the reading at grid
''' row ij. Navigation buttons, grid clicks, a typed record number and list picks only set ij, and
''' sometimes CurrentRecord, before calling WyswietlKarty, which reads the record and draws both
''' hexagrams from trigram images. Deleting copies every other record into a working file with new
''' ids, then swaps that file in and rebuilds the lists. Layout is captured once into the shared
''' karta arrays, and the resize handlers then scale positions and fonts by skalaX and skalaY.
''' </summary>
Public Class frmArch_YiJing
    Private hexprzed, hexpo As String
    ''' <summary>
    ''' Code of the last key typed into the record-number box; it is set to 0 after a rejected key
    ''' or Enter.
    ''' </summary>
    Private keyascii As Integer
    ''' <summary>
    ''' Stays True until wczytajYiJingLocal has stored the layout, and every resize handler does
    ''' nothing while it is True, so scaling never reads unfilled karta values.
    ''' </summary>
    Private blokuj As Boolean = True

    ''' <summary>
    ''' Turns the two-letter code in the shared aw into the text in dewinacja; any other code leaves
    ''' dewinacja as the previous call set it. Callers must set aw first and read dewinacja
    ''' afterwards.
    ''' </summary>
    Sub dewinacje() 'kodowanie typu dywinacji
        If aw = "zg" Then
            dewinacja = "zegar - czas komputerowy"
        ElseIf aw = "kl" Then
            dewinacja = "krwawnik - liczenie komputerowe"
        ElseIf aw = "tl" Then
            dewinacja = "krwawnik - liczenie własne"
        ElseIf aw = "km" Then
            dewinacja = "monety - rzuty komputerowe"
        ElseIf aw = "im" Then
            dewinacja = "monety - rzuty komputerowe inicjowane"
        ElseIf aw = "tm" Then
            dewinacja = "monety - rzuty własne"
        End If
    End Sub

    ''' <summary>
    ''' Stores each control's position, size and font size into kartaL, kartaT, kartaW, kartaH and
    ''' kartaF by index. The array order must match the one in frmArch_YiJIng_Resize, because index
    ''' nr pairs each stored value with its control.
    ''' </summary>
    Private Sub wczytajYiJingLocal()
        'zapamietaj polozenia kontrolek i ich rozmiary
        'wpisz wartosci do tablicy kontrolek

        Dim ctrlArch() As Control = {dgvArchiwum, BindingNavigator1, lblData, lblDataNew, lblPytanie,
            txtPytanie, lblUklad, lblDewinacja, panYiJing}

        If blokuj Then
            ' The bound 8 covers the nine entries of ctrlArch. Adding a control means changing
            ' both arrays and both bounds.
            For nr As Short = 0 To 8
                With ctrlArch(nr)
                    kartaL(nr) = .Left
                    kartaT(nr) = .Top
                    kartaW(nr) = .Width
                    kartaH(nr) = .Height
                    kartaF(nr) = .Font.Size

                End With
            Next
            ' Clearing the flag switches on scaling in all resize handlers and stops any later
            ' capture, so the layout from the first call is the base for every later scaling.
            blokuj = False

        End If

    End Sub

    ''' <summary>
    ''' Shows the reading at 1-based grid row ij. It needs the archive open on file_num, the grid
    ''' filled, and ij between 1 and the row count.
    ''' </summary>
    Public Sub WyswietlKarty()

        ' The record count is the file length divided by 91. For example, a 910-byte file gives 10
        ' records.
        LastRecord = (FileLen(Application.StartupPath & "\Archiwum\Iching.dat") / 91)

        If LastRecord = 0 Then
            Exit Sub
        End If

        frmEzo.Text = "EZOTERYK 2.0 DEMO      A R C H I W U M   D Y W I N A C J I   Y I   J I N G"

        BindingNavigatorLastIndex.Text = "z {" & LastRecord.ToString & "}"
        BindingNavigatorCurrentIndex.Text = ij.ToString

        ' Grid rows are 0-based, so ij = 3 selects row index 2 and makes its first cell current,
        ' keeping the grid in step with navigation.
        dgvArchiwum.Rows(ij - 1).Selected = True
        dgvArchiwum.CurrentCell = dgvArchiwum.Item(0, ij - 1)

        ' The record number comes from the row's first column rather than from ij, so a sorted
        ' grid still reads the record shown in that row.
        CurrentRecord = dgvArchiwum.Item(0, ij - 1).Value
        BindingNavigatorCurrentIndex.Text = CurrentRecord.ToString

        ' Reads record CurrentRecord, counted from 1, into objY, and the form then works on the
        ' shared YiJing copy.
        FileGet(file_num, objY, CurrentRecord)
        YiJing = objY

        lblDataNew.Text = YiJing.datanewInfo
        txtPytanie.Text = Trim(YiJing.pytanieInfo)

        aw = YiJing.typdewInfo
        dewinacje()

        lblDewinacja.Text = dewinacja

        hex = YiJing.hex_przedInfo

        ' Searches heks for the first hexagram to get its row index tg and column index td. If hex
        ' is not found, both stay 0 and TRIG0.jpg is loaded.
        tg = 0
        td = 0

        For i As Byte = 0 To 7
            For j As Byte = 0 To 7
                If heks(i, j) = hex Then
                    tg = i
                    td = j
                    Exit For
                End If
            Next j
            ' Exit For above leaves only the inner loop, and the outer loop ends here once both
            ' indices are non-zero.
            If td > 0 And tg > 0 Then Exit For
        Next i
        ' The image file name is TRIG plus the index. For example, tg = 3 loads Icing/TRIG3.jpg
        ' from the startup folder.
        imgHexG.Image = New Bitmap(Application.StartupPath & "/Icing/TRIG" & Trim(tg.ToString) & ".jpg")
        imgHexD.Image = New Bitmap(Application.StartupPath & "/Icing/TRIG" & Trim(td.ToString) & ".jpg")
        lblHexPrzed.Text = ("Hex." & Trim(hex.ToString) & " " & hexa(hex))

        hexp = YiJing.hex_poInfo

        ' Same search for the second hexagram, giving tgz and tdz, which the MouseEnter handlers
        ' on the right-hand pictures reuse.
        tgz = 0
        tdz = 0

        For i As Byte = 0 To 7
            For j As Byte = 0 To 7
                If heks(i, j) = hexp Then
                    tgz = i
                    tdz = j
                    Exit For
                End If
            Next j
            If tdz > 0 And tgz > 0 Then Exit For
        Next i

        Icing1.obliczLinieZmienne()
        ' ih is True here and in the handlers that show heks(tg, td), and False in those that show
        ' heks(tgz, tdz); it is set before each heksagramy call.
        ih = True
        Icing1.heksagramy()
        ' This text is built only after obliczLinieZmienne and Icing1.heksagramy() have run for
        ' this reading, so its changing lines are its own. Every MouseEnter handler keeps the same
        ' order.
        txtHeksagram.Text = "Hex. " & Trim(hex.ToString) & " " & hexa(hex) & Chr(13) & Chr(10) & hexapl(hex) & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Obraz:" & Chr(13) & Chr(10) & hex_tekst

        imgHexpG.Image = New Bitmap(Application.StartupPath & "/Icing/TRIG" & Trim(tgz.ToString) & ".jpg")
        imgHexpD.Image = New Bitmap(Application.StartupPath & "/Icing/TRIG" & Trim(tdz.ToString) & ".jpg")
        lblHexPo.Text = ("Hex." & Trim(hexp.ToString) & " " & hexa(hexp))

        ' Uses the same layout as the entries from DodajDoListy, ending with the record number in
        ' brackets, which ToolStripArchiwum_SelectedIndexChanged reads back.
        ToolStripArchiwum.Text = YiJing.datanewInfo & "  " & Trim(YiJing.pytanieInfo) & "  " & Trim(dewinacja) & "  " & YiJing.hex_przedInfo &
            "  " & hexa(CByte(YiJing.hex_przedInfo)) & "  " & YiJing.hex_poInfo & "  " & hexa(CByte(YiJing.hex_poInfo)) & "  [" & Trim(CurrentRecord.ToString) & "]"

    End Sub

    ''' <summary>
    ''' Pins the form to the top-left corner and records its name in forma. frmArch_YiJIng_Resize
    ''' checks forma before it scales anything.
    ''' </summary>
    Private Sub frmArchiwum_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Me.Top = 0
        Me.Left = 0

        'zapisanie nazwy formy archiwum
        forma = "Arch_YiJing"
    End Sub


    ''' <summary>
    ''' Nothing is set up when the archive file does not exist. Otherwise the form joins frmEzo,
    ''' which shows the menu items that apply to the archive and hides Interpretuj and Arch.
    ''' </summary>
    Private Sub frmArchiwum_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If (System.IO.File.Exists(Application.StartupPath & "\Archiwum\Iching.dat")) Then
            Me.MdiParent = frmEzo
            forma = "Arch_YiJing"
            frmEzo.mnuOdtwórz.Visible = True
            frmEzo.mnuExcel.Visible = True
            frmEzo.mnuInterpretuj.Visible = False
            frmEzo.imgDruk.Visible = True
            frmEzo.imgDruk.Enabled = True
            frmEzo.imgPDF.Visible = True
            frmEzo.imgPDF.Enabled = True
            frmEzo.mnuDruk.Visible = True
            frmEzo.mnuObraz.Visible = True
            frmEzo.mnuObraz.Enabled = True
            frmEzo.mnuArch.Visible = False


            BindingNavigatorMovePreviousIndex.Enabled = True
            BindingNavigatorMoveFirstIndex.Enabled = True
            BindingNavigatorMoveNextIndex.Enabled = True
            BindingNavigatorMoveLastIndex.Enabled = True
            BindingNavigatorCurrentIndex.Enabled = True
            ' This item only shows the "z {n}" total, so it stays disabled.
            BindingNavigatorLastIndex.Enabled = False
            BindingNavigatorDeleteIndex.Enabled = True

            ' An empty file is told of by mnuArch_Icing_Click, which then does not show the form.
            LastRecord = (FileLen(Application.StartupPath & "\Archiwum\Iching.dat") / 91)

            frmEzo.mnuUsunDew.Visible = True
            frmEzo.mnuUsunDew.Text = "Usuń dywinację"

            ' A file_num of 0 means no channel has been taken yet. Otherwise the argument-less
            ' FileClose closes every file opened with FileOpen, and the old channel number is
            ' reused.
            If file_num = 0 Then
                file_num = FreeFile()
            Else
                FileClose()
            End If

            BindingNavigatorLastIndex.Text = "z {" & LastRecord.ToString & "}"
            ' Random mode with record length Len(YiJing) lets FileGet and FilePut address records
            ' by number.
            FileOpen(file_num, Application.StartupPath & "\Archiwum\Iching.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared,
                Len(YiJing))

            ' Records are read in file order, so grid row i - 1 holds record i until the user
            ' sorts the grid.
            For i As Short = 1 To LastRecord Step 1
                FileGet(file_num, objY, i)
                YiJing = objY

                aw = YiJing.typdewInfo
                dewinacje()

                ' The stored hexagram text is converted with CByte to index hexa, so it must hold
                ' a number in Byte range.
                dgvArchiwum.Rows.Add(YiJing.idInfo, YiJing.pytanieInfo, YiJing.datanewInfo, dewinacja,
                                         YiJing.hex_przedInfo & "  " & hexa(CByte(YiJing.hex_przedInfo)), YiJing.hex_poInfo & "  " & hexa(CByte(YiJing.hex_poInfo)))
                DodajDoListy(i)
            Next i
            ' The first row is shown, and the layout is captured only after that.
            ij = 1
            WyswietlKarty()
            'zapamiętaj parametry kontrolek i przypisz wartości
            wczytajYiJingLocal()
        End If
    End Sub

    ''' <summary>Adds reading i (YiJing, with its dewinacja) to the archive's list.</summary>
    Friend Sub DodajDoListy(i As Short)
        ' A blank question adds no entry. A question whose first character has code 0 gives an
        ' entry without the question text.
        If Trim(YiJing.pytanieInfo) <> vbNullString Then
            If Asc(YiJing.pytanieInfo) > 0 Then

                ' The trailing "[i]" is the record number that the list's selection handler reads
                ' back.
                ToolStripArchiwum.Items.Add(YiJing.datanewInfo & "  " & Trim(YiJing.pytanieInfo) & "  " & Trim(dewinacja) & "  " & YiJing.hex_przedInfo &
            "  " & hexa(CByte(YiJing.hex_przedInfo)) & "  " & YiJing.hex_poInfo & "  " & hexa(CByte(YiJing.hex_poInfo)) & "  [" & Trim(i.ToString) & "]")

            Else
                ToolStripArchiwum.Items.Add(YiJing.datanewInfo & "  " & Trim(dewinacja) & "  " & YiJing.hex_przedInfo &
            "  " & hexa(CByte(YiJing.hex_przedInfo)) & "  " & YiJing.hex_poInfo & "  " & hexa(CByte(YiJing.hex_poInfo)) & "  [" & Trim(i.ToString) & "]")

            End If
        End If
    End Sub

    ''' <summary>
    ''' The clicked row's first-column value becomes CurrentRecord, and ij is set to the row that
    ''' holds it.
    ''' </summary>
    Private Sub dgvArchiwum_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvArchiwum.CellContentClick

        If LastRecord > 0 Then
            CurrentRecord = dgvArchiwum.CurrentRow.Cells("lp").Value

            ' ij is the 1-based grid row, not the id: the rows may be sorted. The row at ij is
            ' checked first, and otherwise the grid is searched for the matching lp.
            If CurrentRecord = dgvArchiwum.Item(0, ij - 1).Value Then
                ij = dgvArchiwum.CurrentRow.Index + 1
            Else

                ' If no row holds that number, ij keeps its old value and the old reading is shown
                ' again.
                For i As Short = 1 To LastRecord Step 1

                    If CurrentRecord = dgvArchiwum.Item(0, i - 1).Value Then
                        ij = i
                        Exit For
                    End If

                Next
            End If
            WyswietlKarty()
        End If

    End Sub

    ''' <summary>
    ''' Accepts digits (codes 48 to 57), backspace (8) and Enter (13). Any other key raises a
    ''' warning and its KeyChar is replaced by Chr(0).
    ''' </summary>
    Private Sub BindingNavigatorCurrentIndex_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BindingNavigatorCurrentIndex.KeyPress
        keyascii = Asc(e.KeyChar)
        If ((keyascii < 48) Or (keyascii > 57)) And (keyascii <> 8) And (keyascii <> 13) Then
            MsgBox("Wprowadzony znak nie jest cyfrą.", MsgBoxStyle.Exclamation, "Wprowadzanie numeru rekordu")
            e.KeyChar = Chr(0)
            keyascii = 0
        End If
        If keyascii = 13 Then
            keyascii = 0
            ' Enter moves focus to ToolStripArchiwum, so the LostFocus handler takes up the typed
            ' number.
            ToolStripArchiwum.Focus()
        End If

    End Sub

    ''' <summary>
    ''' A number from 1 to LastRecord is taken as a first-column value and looked up in the grid.
    ''' For example, typing 5 shows the row whose first column holds 5, wherever sorting put it. Any
    ''' other input beeps, restores the last CurrentRecord and returns focus to the box.
    ''' </summary>
    Private Sub BindingNavigatorCurrentIndex_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorCurrentIndex.LostFocus

        If Val(BindingNavigatorCurrentIndex.Text) > 0 And Val(BindingNavigatorCurrentIndex.Text) <= LastRecord Then

            CurrentRecord = BindingNavigatorCurrentIndex.Text

            For i As Short = 1 To LastRecord Step 1

                If CurrentRecord = dgvArchiwum.Item(0, i - 1).Value Then

                    ij = i
                    Exit For
                End If
            Next

            WyswietlKarty()
        Else
            Beep()
            BindingNavigatorCurrentIndex.Text = CurrentRecord.ToString
            BindingNavigatorCurrentIndex.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the archive without the displayed record, then reloads the grid and list from the
    ''' rebuilt file.
    ''' </summary>
    Private Sub BindingNavigatorDeleteIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteIndex.Click
        Dim numID As Int16
        Dim id As Int16
        Dim lis As String
        Dim ili As Byte
        Dim yiJingNew As YiJingInfo
        Dim msg As MsgBoxResult



        ' The loop below skips the record whose position equals this id, so the id of each record
        ' must match its position, which the renumbering keeps true.
        numID = YiJing.idInfo


        lis = " usunąć dywinację" & Str(numID) & vbCrLf & " z dnia " & YiJing.datanewInfo & " ?"

        msg = MsgBox("Czy na pewno chcesz" & lis, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Archiwum dywinacji")

        If msg = MsgBoxResult.Yes Then
            ' A second channel is opened for roboczy.dat in the startup folder, with the same
            ' record length as the archive.
            ili = FreeFile()
            yiJingNew = New YiJingInfo

            FileOpen(ili, Application.StartupPath & "\roboczy.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(YiJing))

            'kasujemy wybrany rekord z bazy danuch, i wszystkie nastepne, 
            'uzupełniając plik o rekordy z pominięciem rekordu usuwanego 
            'rekordy znajdują się w pliku roboczym, potem ten plik zmieniamy na plik bazowy
            id = 0

            LastRecord = (FileLen(Application.StartupPath & "\Archiwum\Iching.dat") / 91)

            ' The copy renumbers as it goes. With 5 records and record 3 deleted, records 1, 2, 4
            ' and 5 are written as 1, 2, 3 and 4.
            For i As Short = 1 To LastRecord Step 1
                If i <> numID Then
                    id = id + 1

                    FileGet(file_num, objY, i)
                    YiJing = objY

                    ' The id is right-aligned in four characters, so id 7 becomes three spaces
                    ' then "7".
                    yiJingNew.idInfo = Space(4 - Len(Trim(id.ToString))) & Trim(id.ToString)
                    yiJingNew.pytanieInfo = YiJing.pytanieInfo
                    yiJingNew.datanewInfo = YiJing.datanewInfo
                    yiJingNew.typdewInfo = YiJing.typdewInfo
                    yiJingNew.hex_przedInfo = YiJing.hex_przedInfo
                    yiJingNew.hex_poInfo = YiJing.hex_poInfo
                    FilePut(ili, yiJingNew, id)
                End If
            Next

            ' Both files are closed before the archive is deleted and the working file takes its
            ' name.
            dgvArchiwum.Rows.Clear()
            ToolStripArchiwum.Items.Clear()
            FileClose(file_num)
            file_num = 0
            FileClose(ili)
            ili = 0

            Kill(Application.StartupPath & "\Archiwum\Iching.dat")

            ' When no record is left, the archive file has already been removed and the form
            ' closes without reopening it; the main menu comes back in place of the archive's menu
            ' (its Odtwórz and Usuń would still reach the deleted reading).
            If id = 0 Then 'pusty zbiór
                MsgBox("Archiwum dywinacji jest puste", MsgBoxStyle.Exclamation, "Archiwum dywinacji")
                frmEzo.Show()
                Me.Close() : wczytajMenu()
            Else

                ' The working file becomes the archive, and it is reopened on a fresh channel and
                ' read back the same way as in Load.
                Rename(Application.StartupPath & "\roboczy.dat", Application.StartupPath & "\Archiwum\Iching.dat")

                LastRecord = (FileLen(Application.StartupPath & "\Archiwum\Iching.dat") / 91)

                file_num = FreeFile()
                FileOpen(file_num, Application.StartupPath & "\Archiwum\Iching.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared,
                    Len(YiJing))

                For i As Short = 1 To LastRecord Step 1
                    FileGet(file_num, objY, i)
                    YiJing = objY

                    aw = YiJing.typdewInfo
                    dewinacje()

                    dgvArchiwum.Rows.Add(YiJing.idInfo, YiJing.pytanieInfo, YiJing.datanewInfo, dewinacja, YiJing.hex_przedInfo & "   " &
                        hexa(YiJing.hex_przedInfo), YiJing.hex_poInfo & "   " & hexa(YiJing.hex_poInfo))
                    ' The list is refilled as Load fills it.
                    DodajDoListy(i)

                Next i

                ' Keeps ij in range after the deletion. Deleting the last of 5 records while row 5
                ' is shown leaves 4 records, so ij becomes 4.
                If ij > LastRecord Then ij = LastRecord

                WyswietlKarty()

            End If
        End If

    End Sub

    Private Sub BindingNavigatorMoveFirstIndex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveFirstIndex.Click
        ij = 1
        WyswietlKarty()
    End Sub

    ''' <summary>
    ''' At the last row it beeps, and the call below redraws the same reading.
    ''' </summary>
    Private Sub BindingNavigatorMoveNextIndex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveNextIndex.Click
        If ij < LastRecord Then
            ij = (ij + 1)
        Else
            Beep()
        End If
        WyswietlKarty()
    End Sub

    ''' <summary>
    ''' At the first row it beeps, and the call below redraws the same reading.
    ''' </summary>
    Private Sub BindingNavigatorMovePreviousIndex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMovePreviousIndex.Click
        If ij > 1 Then
            ij = (ij - 1)
        Else
            Beep()
        End If
        WyswietlKarty()
    End Sub

    Private Sub BindingNavigatorMoveLastIndex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveLastIndex.Click
        ij = LastRecord
        WyswietlKarty()
    End Sub

    Private Sub ToolStripArchiwum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripArchiwum.SelectedIndexChanged
        Dim wiersz As String

        ' Reads the bracketed number at the end of the entry. For "...  [12]", the last six
        ' characters are "  [12]", and the first five of those are "  [12".
        wiersz = Mid(Strings.Right(ToolStripArchiwum.Text, 6), 1, 5)

        ' Leading characters are dropped until the bracket, so "  [12" becomes "[12", and the next
        ' line drops the bracket to leave 12. Numbers of up to four digits fit in the five
        ' characters.
        Do Until Strings.Left(wiersz, 1) = "["
            wiersz = Strings.Right(wiersz, Len(wiersz) - 1)
        Loop
        CurrentRecord = Strings.Right(wiersz, Len(wiersz) - 1)
        ' In Visual Basic True is -1, so subtracting the comparison adds 1 only when the number is
        ' 0. A 0 becomes 1, and any other number is unchanged.
        CurrentRecord = CurrentRecord - (CurrentRecord = 0)

        FileGet(file_num, objY, CurrentRecord)
        YiJing = objY

        ' The grid row holding that number becomes ij, and WyswietlKarty then rereads the record
        ' from that row.
        For i As Short = 1 To LastRecord Step 1

            If CurrentRecord = dgvArchiwum.Item(0, i - 1).Value Then
                ij = i
                Exit For
            End If
        Next
        WyswietlKarty()

    End Sub

    ''' <summary>
    ''' Scales the nine stored controls from their captured layout, but only while forma names this
    ''' form.
    ''' </summary>
    Private Sub frmArch_YiJIng_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        Dim ctrlArch() As Control = {dgvArchiwum, BindingNavigator1, lblData, lblDataNew, lblPytanie,
             txtPytanie, lblUklad, lblDewinacja, panYiJing}

        If forma = "Arch_YiJing" Then
            ' With lupka set, the scales are the form size over 990 by 609, so a width of 1485
            ' gives skalaX = 1.5. Otherwise controls go back to their captured layout.
            If lupka Then
                skalaX = Me.Width / 990
                skalaY = Me.Height / 609
            Else
                skalaX = 1
                skalaY = 1
            End If

            ' A zero scale would shrink every control to nothing and give zero font sizes, so
            ' scaling is skipped.
            If skalaX = 0 Or skalaY = 0 Then Exit Sub

            If Not blokuj Then

                For nr As Short = 0 To 8
                    With ctrlArch(nr)
                        .Left = kartaL(nr) * skalaX
                        .Top = kartaT(nr) * skalaY
                        .Width = kartaW(nr) * skalaX
                        .Height = kartaH(nr) * skalaY
                        ' Fonts scale only vertically. A captured size of 8.25 at skalaY = 1.5
                        ' becomes 12.375.
                        .Font = New Font(.Font.Name, kartaF(nr) * skalaY, .Font.Style, .Font.Unit)
                    End With
                Next
            End If

            ' The form is sized to frmEzo less 20 and 70. Setting these inside Resize can raise
            ' Resize again, and that pass repeats the same work.
            Me.Width = frmEzo.Width - 20
            Me.Height = frmEzo.Height - 70
        End If
    End Sub


    ''' <summary>
    ''' Navigator fonts are rebuilt from a fixed 9-point base rather than from captured values, so
    ''' repeated resizes do not compound.
    ''' </summary>
    Private Sub BindingNavigator1_Resize(sender As Object, e As EventArgs) Handles BindingNavigator1.Resize
        If Not blokuj Then
            BindingNavigator1.Font = New Font(BindingNavigator1.Font.Name, 9 * skalaY, BindingNavigator1.Font.Style, BindingNavigator1.Font.Unit)
            BindingNavigatorMoveFirstIndex.Font = New Font(BindingNavigatorMoveFirstIndex.Font.Name, 9 * skalaY, BindingNavigatorMoveFirstIndex.Font.Style, BindingNavigatorMoveFirstIndex.Font.Unit)
            BindingNavigatorMovePreviousIndex.Font = New Font(BindingNavigatorMovePreviousIndex.Font.Name, 9 * skalaY, BindingNavigatorMovePreviousIndex.Font.Style, BindingNavigatorMovePreviousIndex.Font.Unit)
            BindingNavigatorCurrentIndex.Font = New Font(BindingNavigatorCurrentIndex.Font.Name, 9 * skalaY, BindingNavigatorCurrentIndex.Font.Style, BindingNavigatorCurrentIndex.Font.Unit)
            BindingNavigatorLastIndex.Font = New Font(BindingNavigatorLastIndex.Font.Name, 9 * skalaY, BindingNavigatorLastIndex.Font.Style, BindingNavigatorLastIndex.Font.Unit)
            BindingNavigatorMoveNextIndex.Font = New Font(BindingNavigatorMoveNextIndex.Font.Name, 9 * skalaY, BindingNavigatorMoveNextIndex.Font.Style, BindingNavigatorMoveNextIndex.Font.Unit)
            BindingNavigatorMoveLastIndex.Font = New Font(BindingNavigatorMoveLastIndex.Font.Name, 9 * skalaY, BindingNavigatorMoveLastIndex.Font.Style, BindingNavigatorMoveLastIndex.Font.Unit)
            BindingNavigatorDeleteIndex.Font = New Font(BindingNavigatorDeleteIndex.Font.Name, 9 * skalaY, BindingNavigatorDeleteIndex.Font.Style, BindingNavigatorDeleteIndex.Font.Unit)
            ToolStripArchiwum.Font = New Font(ToolStripArchiwum.Font.Name, 9 * skalaY, ToolStripArchiwum.Font.Style, ToolStripArchiwum.Font.Unit)
            ToolStripArchiwum.Width = 730 * skalaX

        End If
    End Sub


    ''' <summary>
    ''' The panel's contents use fixed base coordinates scaled directly, not the karta arrays.
    ''' lblHexPo copies its font name and style from lblHexPrzed.
    ''' </summary>
    Private Sub panYiJing_Resize(sender As Object, e As EventArgs) Handles panYiJing.Resize
        If Not blokuj Then
            lblHexPrzed.Left = 38 * skalaX
            lblHexPrzed.Top = 24 * skalaY
            lblHexPrzed.Width = 39 * skalaX
            lblHexPrzed.Height = 18 * skalaY
            lblHexPrzed.Font = New Font(lblHexPrzed.Font.Name, 12 * skalaY, lblHexPrzed.Font.Style, lblHexPrzed.Font.Unit)

            lblHexPo.Left = 295 * skalaX
            lblHexPo.Top = 24 * skalaY
            lblHexPo.Width = 39 * skalaX
            lblHexPo.Height = 18 * skalaY
            lblHexPo.Font = New Font(lblHexPrzed.Font.Name, 12 * skalaY, lblHexPrzed.Font.Style, lblHexPrzed.Font.Unit)

            imgHexG.Left = 31 * skalaX
            imgHexG.Top = 55 * skalaY
            imgHexG.Width = 176 * skalaX
            imgHexG.Height = 55 * skalaY

            imgHexD.Left = 31 * skalaX
            imgHexD.Top = 118 * skalaY
            imgHexD.Width = 176 * skalaX
            imgHexD.Height = 55 * skalaY

            imgHexpG.Left = 285 * skalaX
            imgHexpG.Top = 55 * skalaY
            imgHexpG.Width = 176 * skalaX
            imgHexpG.Height = 55 * skalaY

            imgHexpD.Left = 285 * skalaX
            imgHexpD.Top = 118 * skalaY
            imgHexpD.Width = 176 * skalaX
            imgHexpD.Height = 55 * skalaY

            lin1.Left = 226 * skalaX
            lin1.Top = 102 * skalaY
            lin1.Width = 35 * skalaX
            lin1.Height = 25 * skalaY

            txtHeksagram.Left = 487 * skalaX
            txtHeksagram.Top = 18 * skalaY
            txtHeksagram.Width = 477 * skalaX
            txtHeksagram.Height = 175 * skalaY
            txtHeksagram.Font = New Font(txtHeksagram.Font.Name, 9.75 * skalaY, txtHeksagram.Font.Style, txtHeksagram.Font.Unit)

        End If
    End Sub


    ''' <summary>
    ''' Grid fonts start from 8.25 points and column widths from fixed bases, both scaled by the
    ''' current factors.
    ''' </summary>
    Private Sub dgvArchiwum_Resize(sender As Object, e As EventArgs) Handles dgvArchiwum.Resize
        If Not blokuj Then
            dgvArchiwum.DefaultCellStyle.Font = New Font(dgvArchiwum.DefaultCellStyle.Font.Name, 8.25 * skalaY, dgvArchiwum.DefaultCellStyle.Font.Style, dgvArchiwum.DefaultCellStyle.Font.Unit)
            dgvArchiwum.AlternatingRowsDefaultCellStyle.Font = New Font(dgvArchiwum.AlternatingRowsDefaultCellStyle.Font.Name, 8.25 * skalaY, dgvArchiwum.AlternatingRowsDefaultCellStyle.Font.Style, dgvArchiwum.AlternatingRowsDefaultCellStyle.Font.Unit)

            lp.Width = 45 * skalaX
            pytanie.Width = 300 * skalaX
            data.Width = 110 * skalaX
            typ_dew.Width = 300 * skalaX
            hex_przed.Width = 100 * skalaX
            hex_po.Width = 100 * skalaX
        End If


    End Sub

    ''' <summary>
    ''' Hides the Excel menu item that Load made visible.
    ''' </summary>
    Private Sub frmArch_YiJing_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        frmEzo.mnuExcel.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the second hexagram from the indices found in WyswietlKarty. Unlike the first-hexagram
    ''' handlers, it does not call obliczLinieZmienne first.
    ''' </summary>
    Private Sub lblHexPo_MouseEnter(sender As Object, e As EventArgs) Handles lblHexPo.MouseEnter
        ih = False
        ' This overwrites the shared hex, so afterwards it holds whichever hexagram was last
        ' hovered, not the first hexagram of the record.
        hex = heks(tgz, tdz)
        Icing1.heksagramy()
        txtHeksagram.Text = "Hex. " & Trim(hex.ToString) & " " & hexa(hex) & Chr(13) & Chr(10) & hexapl(hex) & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Obraz:" & Chr(13) & Chr(10) & hex_tekst
    End Sub

    ''' <summary>
    ''' Rebuilds the first hexagram from tg and td instead of rereading the record, so it shows what
    ''' the last WyswietlKarty call found.
    ''' </summary>
    Private Sub lblHexPrzed_MouseEnter(sender As Object, e As EventArgs) Handles lblHexPrzed.MouseEnter
        Icing1.obliczLinieZmienne()
        ih = True
        hex = heks(tg, td)
        Icing1.heksagramy()
        txtHeksagram.Text = "Hex. " & Trim(hex.ToString) & " " & hexa(hex) & Chr(13) & Chr(10) & hexapl(hex) & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Obraz:" & Chr(13) & Chr(10) & hex_tekst
    End Sub

    ''' <summary>
    ''' Same steps as lblHexPrzed_MouseEnter, for the lower left picture.
    ''' </summary>
    Private Sub imgHexD_MouseEnter(sender As Object, e As EventArgs) Handles imgHexD.MouseEnter
        Icing1.obliczLinieZmienne()
        ih = True
        hex = heks(tg, td)
        Icing1.heksagramy()
        txtHeksagram.Text = "Hex. " & Trim(hex.ToString) & " " & hexa(hex) & Chr(13) & Chr(10) & hexapl(hex) & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Obraz:" & Chr(13) & Chr(10) & hex_tekst
    End Sub

    ''' <summary>
    ''' Same steps as lblHexPrzed_MouseEnter, for the upper left picture.
    ''' </summary>
    Private Sub imgHexG_MouseEnter(sender As Object, e As EventArgs) Handles imgHexG.MouseEnter
        Icing1.obliczLinieZmienne()
        ih = True
        hex = heks(tg, td)
        Icing1.heksagramy()
        txtHeksagram.Text = "Hex. " & Trim(hex.ToString) & " " & hexa(hex) & Chr(13) & Chr(10) & hexapl(hex) & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Obraz:" & Chr(13) & Chr(10) & hex_tekst
    End Sub

    ''' <summary>
    ''' Same steps as lblHexPo_MouseEnter, for the lower right picture.
    ''' </summary>
    Private Sub imgHexpD_MouseEnter(sender As Object, e As EventArgs) Handles imgHexpD.MouseEnter
        ih = False
        hex = heks(tgz, tdz)
        Icing1.heksagramy()
        txtHeksagram.Text = "Hex. " & Trim(hex.ToString) & " " & hexa(hex) & Chr(13) & Chr(10) & hexapl(hex) & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Obraz:" & Chr(13) & Chr(10) & hex_tekst
    End Sub

    ''' <summary>
    ''' Same steps as lblHexPo_MouseEnter, for the upper right picture.
    ''' </summary>
    Private Sub imgHexpG_MouseEnter(sender As Object, e As EventArgs) Handles imgHexpG.MouseEnter
        ih = False
        hex = heks(tgz, tdz)
        Icing1.heksagramy()
        txtHeksagram.Text = "Hex. " & Trim(hex.ToString) & " " & hexa(hex) & Chr(13) & Chr(10) & hexapl(hex) & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Obraz:" & Chr(13) & Chr(10) & hex_tekst
    End Sub
End Class
