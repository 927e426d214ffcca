' Fills the tarot form's layout combo boxes from a built-in table of layout names and from
' random-access files of user-designed layouts. It also loads one deck subset plus significator
' cards into the working card array, stacks the cards face down, and resets form state when the
' form is activated or closed. WczytajRozkłady chooses between the built-in table (lj below 17)
' and the file that matches the current talia value. It sizes the projektTD, projektTM or
' projektTT array and leaves that file open on kartynum. WczytajSzukaj then reuses the układ count
' string and those arrays as WczytajRozkłady last left them, so it depends on that call having
' run. WybierzKolor and złóżKarty both work on the tar array and the imgTasuj picture boxes,
' taking the number of cards in play as lt - lz.
Imports System.IO

Partial Public Class frmTarot

    Inherits System.Windows.Forms.Form

    Sub WczytajRozkłady()

        Dim imgTasuj() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7,
            imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17,
            imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27,
            imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgTasuj34, imgTasuj35, imgTasuj36, imgTasuj37,
            imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47,
            imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51, imgTasuj52, imgTasuj53, imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57,
            imgTasuj58, imgTasuj59, imgtasuj60, imgTasuj61, imgTasuj62, imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67,
            imgTasuj68, imgTasuj69, imgTasuj70, imgTasuj71, imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, imgTasuj77}

        ' Both the list and its text are cleared, and li is reset to 0, because li > 0 is later
        ' read as "at least one layout was listed".
        cboUkład.Items.Clear()
        cboUkład.Text = Nothing
        li = 0

        ' Indexes 0 to 16 are built-in layout groups read from the uk table; any higher index
        ' loads user-designed layouts from the archive file for the current deck.
        If lj < 17 Then
            układ = "0348453520202010202070101027232003"
            ' układ holds one two-digit count per group, so group lj reads the characters at
            ' positions 2*lj+1 and 2*lj+2; lj = 3, for example, reads the seventh and eighth
            ' characters.
            Dim lm As Short = Mid(układ, 2 * lj + 1, 2)
            For ll As Short = 1 To lm
                ' Empty slots in uk are skipped, so listed items can be fewer than the count. li
                ' keeps the first non-empty slot number only as a found flag.
                If uk(lj, ll) <> Nothing Then
                    ' Str pads a positive number with a leading space, so Right(…, 2) gives " 5"
                    ' for 5 and "12" for 12, and every tag is two characters inside the brackets.
                    cboUkład.Items.Add(uk(lj, ll) + " [" + Strings.Right(Str(ll), 2) + "]")
                    If li = 0 Then
                        li = ll
                    End If
                End If
            Next
            ' The group combo is synced to the same index lj, so cboRozkład must hold at least lj
            ' + 1 items.
            cboRozkład.Text = cboRozkład.Items(lj).ToString()
            If li > 0 Then
                cboUkład.Text = cboUkład.Items(0).ToString()
            Else
                cboUkład.Text = Nothing
            End If
        Else

            If talia = "duże" Then
                If IO.File.Exists(Application.StartupPath & "\Archiwum\ProjektTarotD.dat") Then
                    ' The record count is the file size divided by the fixed record length of the
                    ' structure used for random access.
                    LastRecord = FileLen(Application.StartupPath & "\Archiwum\ProjektTarotD.dat") / Len(ProjektTarotD)
                Else
                    LastRecord = 0
                End If
                ' The array is sized so that indices 1 to LastRecord can hold names by record id;
                ' index 0 is not filled by this loop.
                ReDim Deklar.projektTD(LastRecord)
                projektTDmax = LastRecord
                If LastRecord > 0 Then
                    ' Any file left open on kartynum by an earlier load is closed before the
                    ' handle is reused, and the new file stays open after this method returns.
                    If kartynum > 0 Then FileClose(kartynum)
                    kartynum = FreeFile()
                    FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektTarotD.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotD))
                    Dim lm As Short = LastRecord
                    For ll As Short = 1 To lm
                        FileGet(kartynum, objPTD, ll)
                        ProjektTarotD = objPTD
                        ' The record's own idInfo, converted to Byte, picks the array slot, so ids
                        ' must lie between 0 and LastRecord or the assignment fails.
                        li = CByte(ProjektTarotD.idInfo)
                        projektTD(li) = Trim(ProjektTarotD.ukladkartInfo)
                        cboUkład.Items.Add(projektTD(li) + " [" + Strings.Right(Str(li), 2) + "]")
                    Next
                    cboUkład.Text = cboUkład.Items(0).ToString()
                    ' The two-digit tag is read back from the first item. For "Name [ 7]",
                    ' Right(…, 3) gives " 7]" and Mid(…, 1, 2) gives " 7", so li becomes 7.
                    li = Strings.Mid(Strings.Right(cboUkład.Text, 3), 1, 2)
                    ' That id is then used as a record number to fetch the record again for its
                    ' significator, which assumes ids match record positions.
                    FileGet(kartynum, objPTD, li)
                    ProjektTarotD = objPTD
                    sygnifik = ProjektTarotD.sygnifikInfo

                End If

            ElseIf talia = "małe" Then
                If IO.File.Exists(Application.StartupPath & "\Archiwum\ProjektTarotM.dat") Then
                    LastRecord = FileLen(Application.StartupPath & "\Archiwum\ProjektTarotM.dat") / Len(ProjektTarotM)
                Else
                    LastRecord = 0
                End If
                ReDim projektTM(LastRecord)
                projektTMmax = LastRecord
                If LastRecord > 0 Then
                    If kartynum > 0 Then FileClose(kartynum)
                    kartynum = FreeFile()
                    FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektTarotM.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotM))
                    Dim lm As Short = LastRecord
                    For ll As Short = 1 To lm
                        FileGet(kartynum, objPTM, ll)
                        ProjektTarotM = objPTM
                        li = CByte(ProjektTarotM.idInfo)
                        projektTM(li) = Trim(ProjektTarotM.ukladkartInfo)
                        cboUkład.Items.Add(projektTM(li) + " [" + Strings.Right(Str(li), 2) + "]")
                    Next
                    cboUkład.Text = cboUkład.Items(0).ToString()
                    li = Strings.Mid(Strings.Right(cboUkład.Text, 3), 1, 2)
                    FileGet(kartynum, objPTM, li)
                    ProjektTarotM = objPTM
                    sygnifik = ProjektTarotM.sygnifikInfo
                End If
            ElseIf talia = "cała" Then
                If IO.File.Exists(Application.StartupPath & "\Archiwum\ProjektTarotT.dat") Then
                    LastRecord = FileLen(Application.StartupPath & "\Archiwum\ProjektTarotT.dat") / Len(ProjektTarotT)
                Else
                    LastRecord = 0
                End If
                ReDim projektTT(LastRecord)
                projektTTmax = LastRecord
                If LastRecord > 0 Then
                    If kartynum > 0 Then FileClose(kartynum)
                    kartynum = FreeFile()
                    FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektTarotT.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotT))
                    Dim lm As Short = LastRecord
                    For ll As Short = 1 To lm
                        FileGet(kartynum, objPTT, ll)
                        ProjektTarotT = objPTT
                        li = CByte(ProjektTarotT.idInfo)
                        projektTT(li) = Trim(ProjektTarotT.ukladkartInfo)
                        cboUkład.Items.Add(projektTT(li) + " [" + Strings.Right(Str(li), 2) + "]")
                    Next
                    cboUkład.Text = cboUkład.Items(0).ToString()
                    li = Strings.Mid(Strings.Right(cboUkład.Text, 3), 1, 2)
                    FileGet(kartynum, objPTT, li)
                    ProjektTarotT = objPTT
                    sygnifik = ProjektTarotT.sygnifikInfo
                End If

            End If

            ' Reached only for file-based layouts; an empty combo after loading means the file was
            ' missing or had no records.
            If cboUkład.Text = Nothing Then
                MsgBox("Baza rozkładów projektowanych jest pusta !", MsgBoxStyle.Exclamation, " Baza rozkładów projektowanych")
            End If

        End If

        ' li > 0 means something was listed. For groups 2 and 3 a fixed item index replaces the
        ' first item as the default, which needs that many items in the list.
        If li > 0 Then
            If lj < 2 Then
                cboUkład.Text = cboUkład.Items(0).ToString()
            ElseIf lj = 2 Then
                cboUkład.Text = cboUkład.Items(27).ToString()

            ElseIf lj = 3 Then
                cboUkład.Text = cboUkład.Items(7).ToString()

            End If
        Else
            cboUkład.Text = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Builds the search list from every built-in group and then from the designed layouts of the
    ''' current deck. Only the built-in entries get a numeric tag.
    ''' </summary>
    Public Sub WczytajSzukaj()

        cboSzukaj.Items.Clear()
        cboSzukaj.Text = Nothing
        ' k counts only the built-in entries added, which limits the tagging loop below.
        k = 0
        Dim l As Short = 0
        Do
            Dim m As Short = Mid(układ, 2 * l + 1, 2)
            For n As Short = 1 To m
                If uk(l, n) <> Nothing Then
                    ' uk(l, 0) holds the group label shown after each layout name.
                    cboSzukaj.Items.Add(uk(l, n) & " - " + uk(l, 0))
                    k += 1
                End If
            Next
            l += 1
        Loop While l < 17

        If talia = "duże" Then
            For l = 1 To projektTDmax
                cboSzukaj.Items.Add(projektTD(l) + " - Rozkłady projektowane")
            Next
        ElseIf talia = "małe" Then
            For l = 1 To projektTMmax
                cboSzukaj.Items.Add(projektTM(l) + " - Rozkłady projektowane")
            Next
        ElseIf talia = "cała" Then
            For l = 1 To projektTTmax
                cboSzukaj.Items.Add(projektTT(l) + " - Rozkłady projektowane")
            Next
        End If

        For l = 0 To k - 1
            ' In VB True converts to -1, so -CShort(l + 1 < 10) adds one space for numbers below
            ' 10. Item 4 gets "[ 5]" and item 11 gets "[12]".
            cboSzukaj.Items(l) = CStr(cboSzukaj.Items(l)) & "  [" & Strings.Space(-CShort(l + 1 < 10)) & (l + 1).ToString() & "]"
        Next
        ' Item 0 is always read here, so at least one entry must exist or this line throws.
        cboSzukaj.Text = CStr(cboSzukaj.Items(0))

    End Sub

    ''' <summary>
    ''' Writes the card numbers of the chosen suit or court set into tar after the first lt - lz
    ''' slots, appends the significator cards, and shows the picture boxes stacked at the origin.
    ''' </summary>
    Sub WybierzKolor()
        Dim imgTasuj() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7,
            imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17,
            imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27,
            imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgTasuj34, imgTasuj35, imgTasuj36, imgTasuj37,
            imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47,
            imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51, imgTasuj52, imgTasuj53, imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57,
            imgTasuj58, imgTasuj59, imgtasuj60, imgTasuj61, imgTasuj62, imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67,
            imgTasuj68, imgTasuj69, imgTasuj70, imgTasuj71, imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, imgTasuj77}

        Dim dw As String = Nothing
        h = 0
        ' j is the offset in tar after which the new card numbers are written.
        j = lt - lz
        If talia = "puchary" Then
            ' Each dw string is a run of two-digit card numbers read pairwise below.
            dw = "3637383940414243444546474849"
        ElseIf talia = "monety" Then
            dw = "6465666768697071727374757677"
        ElseIf talia = "miecze" Then
            dw = "5051525354555657585960616263"
        ElseIf talia = "dwór" Then
            dw = "33343536474849506162636475767778"
        End If
        Dim l As Short = 1
        ' CShort(True) is -1, so the limit is 14 + 2 = 16 pairs for "dwór", matching its
        ' 32-character string, and 14 pairs for the other sets.
        Do While l <= 14 - 2 * CShort(talia = "dwór")
            tar(CShort(j + l)) = CShort(Mid(dw, l * 2 - 1, 2))
            l += 1
        Loop
        ' After the loop l is one past the last card written. A non-zero sygp puts sygp and then
        ' sygn into two consecutive slots; otherwise only sygn or sygk is added.
        If sygp <> 0 Then
            tar(CShort(j + l)) = sygp
            tar(CShort(j + l) + 1) = sygn
        ElseIf sygn <> 0 Then
            tar(CShort(j + l)) = sygn
        ElseIf sygk <> 0 Then
            tar(CShort(j + l)) = sygk
        End If
        SprawdzLz()
        UkryjKart78()
        l = 1
        ' SprawdzLz runs first, so this loop uses lt - lz as it stands after that call.
        Do While l <= lt - lz
            imgTasuj(l - 1).Left = 0
            imgTasuj(l - 1).Top = 0
            imgTasuj(l - 1).Visible = True
            l += 1
        Loop

        ' The deck-choice message appears only while ciagnij is False, and the flag is then set.
        ' Later calls show the "not reshuffled" note only while olo is False.
        If ciagnij = False Then
            If talia = "dwór" Then
                Beep()
                txtUwagi.Text = " Z talii wybrano Duże Arkana i karty dworskie, przetasuj i rozłóż karty"
                ciagnij = True
                olo = False
            ElseIf talia = "puchary" Then
                Beep()
                txtUwagi.Text = " Z talii wybrano Duże Arkana i kolor pucharów, przetasuj i rozłóż karty"
                ciagnij = True
                olo = False
            ElseIf talia = "monety" Then
                Beep()
                txtUwagi.Text = " Z talii wybrano Duże Arkana i kolor monet, przetasuj i rozłóż karty"
                ciagnij = True
                olo = False
            ElseIf talia = "miecze" Then
                Beep()
                txtUwagi.Text = " Z talii wybrano Duże Arkana i kolor mieczy, przetasuj i rozłóż karty"
                ciagnij = True
                olo = False
            End If
        ElseIf olo = False Then
            Beep()
            txtUwagi.Text = " Karty nie zostały powtórnie przetasowane, przetasuj i rozłóż karty"
        End If
        If chkTest.Checked = True Then
            UkładKart()
        End If
        ' The custom-layout button is disabled once a suit subset has been loaded.
        cmdWłasny.Enabled = False
    End Sub

    ''' <summary>
    ''' Stacks every card in play face down: each picture box moves to the origin at full card size,
    ''' and a card back is painted on the panel at x = l1.
    ''' </summary>
    Private Sub złóżKarty()
        Dim imgTasuj() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7,
        imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17,
        imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27,
        imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgTasuj34, imgTasuj35, imgTasuj36, imgTasuj37,
        imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47,
        imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51, imgTasuj52, imgTasuj53, imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57,
        imgTasuj58, imgTasuj59, imgtasuj60, imgTasuj61, imgTasuj62, imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67,
        imgTasuj68, imgTasuj69, imgTasuj70, imgTasuj71, imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, imgTasuj77}

        Dim grafika1 As Graphics
        ' The Graphics comes from panKarty.CreateGraphics, so the backs are painted directly onto
        ' the panel rather than stored.
        grafika1 = panKarty.CreateGraphics()

        Me.Cursor = Cursors.WaitCursor
        zloz = True
        UkryjKarty()
        ' l1 is set to 0 and is not changed in this loop, so every back is painted at the same
        ' panel position.
        l1 = 0
        For l As Short = 1 To lt - lz
            imgTasuj(l - 1).Left = 0
            imgTasuj(l - 1).Top = 0
            ' Deck "P" uses a fixed width of 100 and loads Rewerso.jpg from the Tarot folder for
            ' every card. Other decks use szerokosckart and the bitmapT image. Height is always
            ' 175, and every size is scaled by skalaY.
            If taliaTarota = "P" Then
                imgTasuj(l - 1).Width = 100 * skalaY
            Else
                imgTasuj(l - 1).Width = szerokosckart * skalaY
            End If
            imgTasuj(l - 1).Height = 175 * skalaY
            imgTasuj(l - 1).Visible = True

            ' Both branches paint the same back image, so every card looks the same whatever its
            ' value in tar.
            If tar(l) > 0 Then
                If taliaTarota = "P" Then
                    grafika1.DrawImage(New Bitmap(Application.StartupPath & "/Tarot/" & "Rewerso.jpg"), l1, 0, 100 * skalaY, 175 * skalaY)
                Else
                    grafika1.DrawImage(bitmapT, l1, 0, szerokosckart * skalaY, 175 * skalaY)
                End If
            Else
                If taliaTarota = "P" Then
                    grafika1.DrawImage(New Bitmap(Application.StartupPath & "/Tarot/" & "Rewerso.jpg"), l1, 0, 100 * skalaY, 175 * skalaY)
                Else
                    grafika1.DrawImage(bitmapT, l1, 0, szerokosckart * skalaY, 175 * skalaY)
                End If
            End If
            imgTasuj(l - 1).BringToFront()
            imgTasuj(l - 1).Refresh()
        Next

        ' With chkTest checked, the pile and cut text boxes are cleared before UkładKart runs.
        If chkTest.Checked Then
            txtKupki.Text = Nothing
            txtPrzełożenia.Text = Nothing
            UkładKart()
        End If
        txtUwagi.Text = " Karty zostały złożone"
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Tarot_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

        odkryj = Nothing
        Me.Left = 0
        Me.Top = 0
        ' The form is sized to the main form minus fixed margins each time it gains focus.
        Me.Width = frmEzo.Width - 20
        Me.Height = frmEzo.Height - 43
        If Me.Width < 1000 And centruj = True Then
            frmEzo.Top = MeY
            frmEzo.Left = MeX
        End If

        frmEzo.MenuForm.BackColor = Color.White
        horoskop = "tarot"
        forma = "Tarot"
        archiwum = False
        zapis = False
        wlasny = False
        lo = False
        olo = False
        txtUwagi.Text = Nothing
        ' These widths use szerokosckart as it stands before the line below recomputes it from the
        ' current deck.
        imgSygnifikator.Width = szerokosckart * skalaY
        imgPartner.Width = szerokosckart * skalaY
        imgUkład.Width = szerokosckart * skalaY
        taliaTarota = iDruk(21)
        ' Each comparison gives -1 when true, so deck "L" gives 100 + 3 = 103, deck "Z" gives 100
        ' + 22 = 122, and any other deck gives 100.
        szerokosckart = 100 - (taliaTarota = "L") * 3 - (taliaTarota = "Z") * 22

    End Sub

    Private Sub frmTarot_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' All significator values are cleared on close, so WybierzKolor adds no significators the
        ' next time unless they are chosen again.
        syg = 0
        sygp = 0
        sygk = 0
        sygn = 0
    End Sub

End Class
