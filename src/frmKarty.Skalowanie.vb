' Scales the card-reading form to its host window and handles the deck, layout-list and
' new-session controls. The form's Resize handler works out skalaX and skalaY from the current
' size against a 990×636 design and places the frames and card panel. Resizing those frames raises
' the Resize handlers of fraRozkład, fraTalia and panKarty, which read the same two shared scales
' to place their own children. The deck and session handlers reset shared state such as lk, lt,
' lz, syg and talia, then call ukryjKarty, UłóżKolejno and złóżKarty to redraw the cards.
' cboRozkład decides whether cboUkład lists the built-in layouts held in uka or user layouts read
' from fixed-length record files under Archiwum.
Partial Public Class frmKarty
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches to the 52-card deck. The chosen button gets the default colours and the other two
    ''' get a fresh ezo.jpg background. Each old image is disposed before it is replaced, so
    ''' repeated switching does not leave bitmaps behind. The relative path is resolved against the
    ''' process's current directory.
    ''' </summary>
    Private Sub opt52_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opt52.CheckedChanged
        If opt52.Checked Then
            opt52.BackColor = System.Windows.Forms.Control.DefaultBackColor
            opt52.ForeColor = System.Windows.Forms.Control.DefaultForeColor
            opt52.BackgroundImage = Nothing
            If opt32.BackgroundImage IsNot Nothing Then opt32.BackgroundImage.Dispose()
            opt32.BackgroundImage = New Bitmap("ezo.jpg")
            opt32.ForeColor = Color.White
            If opt24.BackgroundImage IsNot Nothing Then opt24.BackgroundImage.Dispose()
            opt24.BackgroundImage = New Bitmap("ezo.jpg")
            opt24.ForeColor = Color.White
            ' lt starts equal to the deck size, and lz, syg and the significator picture and
            ' checkbox are cleared, so a deck change always begins with no significator chosen.
            lk = 52
            lt = lk
            lz = 0
            syg = 0
            imgSygnifikator.Image = Nothing
            chkSygnifikator.Checked = False
            lo = False
            olo = False
            talia = "52"
            ' li = 0 marks the list as the built-in uka set; the user-file branches of cboRozkład
            ' set it to 1. Entry 0 is cleared and entries 4 and 10 are set before the list is
            ' rebuilt.
            li = 0
            uka(0) = Nothing
            uka(4) = "Gwiazda"
            uka(10) = "Palisada"
            cboRozkład.Items.Clear()
            cboRozkład.Items.Add("Rozkłady Ezoteryka z 52 kart")
            cboRozkład.Items.Add("Rozkłady Użytkownika z 52 kart")
            cboRozkład.Text = "Rozkłady Ezoteryka z 52 kart"
            cboUkład.Items.Clear()
            ' Only set uka entries 0 to 19 are listed, each as "name [index]", so the index can be
            ' read back from the text. Because uka(4) and uka(10) were just set, the list is never
            ' empty and Items(0) below exists.
            For nr As Byte = 0 To 19
                If uka(nr) <> Nothing Then cboUkład.Items.Add(uka(nr) & " [" & nr.ToString & "]")
            Next
            cboUkład.Text = cboUkład.Items.Item(0).ToString
            ' Cards are hidden, laid out in order and then gathered; cmdNowaSesja calls the last
            ' two in the opposite order.
            ukryjKarty()
            UłóżKolejno()
            złóżKarty()
        End If
    End Sub

    Private Sub chkTest_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTest.CheckedChanged
        ' CShort(True) is -1 and CShort(False) is 0, so each comparison adds or removes a fixed
        ' offset. Checking chkTest adds 110, a WinVers below 6 adds 3, exactly 6 subtracts 3 and
        ' exactly 6.1 subtracts 1. For example, checked with WinVers "6.1" gives 642 + 110 - 1 =
        ' 751, and unchecked with "5.1" gives 645. Val reads the leading number of the version
        ' string.
        Me.Height = 642 - (110 * CShort(chkTest.Checked)) - (3 * CShort(Val(WinVers) < 6)) + (3 * CShort(Val(WinVers) = 6)) + CShort(Val(WinVers) = 6.1)
        ' The host frmEzo gets the same offsets from a base 34 pixels taller: 676 instead of 642.
        frmEzo.Height = 676 - (110 * CShort(chkTest.Checked)) - (3 * CShort(Val(WinVers) < 6)) + (3 * CShort(Val(WinVers) = 6)) + CShort(Val(WinVers) = 6.1)
    End Sub

    Private Sub cmdNowaSesja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNowaSesja.Click
        Dim Kar() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgtasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51}
        ' A new session starts only while frmEzo is fully opaque; at lower opacity the click does
        ' nothing.
        If frmEzo.Opacity >= 1 Then 'lupka 
            lj = 0
            cboUkład.Text = "Cztery rzędy [ 0]"
            ' Deck size follows the checked radio button and falls back to 52 when neither 24 nor
            ' 32 is checked.
            If opt24.Checked Then
                lk = 24
                talia = "24"
            ElseIf opt32.Checked Then
                lk = 32
                talia = "32"
            Else
                lk = 52
                talia = "52"
            End If
            ' The remaining card state is reset to an untouched deck of lk cards with no
            ' significator, and only then are the cards hidden, gathered and laid out again.
            lt = lk
            lz = 0
            lr = 0
            syg = 0
            imgSygnifikator.Image = Nothing
            chkSygnifikator.Checked = False
            ukryjKarty()
            złóżKarty()
            UłóżKolejno()
            ' The question box is emptied, enabled and focused so the session starts with the user
            ' typing a new question.
            txtPytanie.Text = Nothing
            txtPytanie.Enabled = True
            txtPytanie.Focus()
        End If
    End Sub

    Private Sub cboRozkład_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRozkład.SelectedIndexChanged
        ' cboUkład is rebuilt from scratch on every choice, and WczytajUkładyKart runs before the
        ' built-in branches below read uka.
        WczytajUkładyKart()
        cboUkład.Items.Clear()
        If cboRozkład.Text = "Rozkłady Użytkownika z 24 kart" Then
            ' The record count is the file length divided by the fixed record length of
            ' ProjektKarty24, and a missing file counts as zero records. For example, a file
            ' holding three records gives LastRecord = 3.
            If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Archiwum\ProjektKarty24.dat") Then
                LastRecord = FileLen(System.Windows.Forms.Application.StartupPath & "\Archiwum\ProjektKarty24.dat") / Len(ProjektKarty24)
            Else
                LastRecord = 0
            End If
            ' ReDim gives indices 0..LastRecord, and each record's idInfo is used directly as an
            ' index, so stored ids must fall within that range. li = 1 marks the list as user
            ' layouts.
            ReDim projektK24(LastRecord)
            projektK24max = LastRecord
            li = 1
            If LastRecord > 0 Then
                ' Any file left open in kartynum by an earlier load is closed before a new number
                ' is taken; the newly opened file stays open in kartynum after the loop.
                If kartynum > 0 Then FileClose(kartynum)
                kartynum = FreeFile()
                FileOpen(kartynum, System.Windows.Forms.Application.StartupPath & "\Archiwum\ProjektKarty24.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty24))
                ' Random-access record numbers start at 1. Each record's name goes into projektK24
                ' at its id and into the list as "name [id]". syg is overwritten on each pass, so
                ' it ends with the significator of the last record read.
                For l As Short = 1 To LastRecord
                    FileGet(kartynum, objPK24, l)
                    ProjektKarty24 = objPK24
                    lj = ProjektKarty24.idInfo
                    projektK24(lj) = Trim(ProjektKarty24.ukladkartInfo)
                    cboUkład.Items.Add(projektK24(lj) & " [" & lj.ToString & "]")
                    syg = ProjektKarty24.sygnifiInfo
                Next
                cboUkład.Text = cboUkład.Items(0).ToString
            Else
                ' With no records the list stays empty, so the text is cleared and a notice is
                ' shown instead of selecting Items(0).
                cboUkład.Text = Nothing
                MsgBox("Baza rozkładów projektowanych jest pusta !", MsgBoxStyle.Exclamation, " Baza rozkładów 24 kart klasycznych")
            End If
        ElseIf cboRozkład.Text = "Rozkłady Użytkownika z 32 kart" Then
            ' User 32-card layouts are not offered. The previous layout text is saved, a notice is
            ' shown, the selector is set back to the built-in 32-card entry, and then the saved
            ' text is restored.
            Dim _układ As String = cboUkład.Text
            cboUkład.Text = Nothing
            MsgBox("W wersji Demo nie można tworzyć własnych rozkładów kart", MsgBoxStyle.Information, "Rozkłady kart klasycznych Użytkownika")
            cboRozkład.Text = "Rozkłady Ezoteryka z 32 kart"
            cboUkład.Text = _układ
        ElseIf cboRozkład.Text = "Rozkłady Użytkownika z 52 kart" Then
            ' Follows the same steps as the 24-card branch, using ProjektKarty52's record length
            ' and the projektK52 array.
            If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Archiwum\ProjektKarty52.dat") Then
                LastRecord = FileLen(System.Windows.Forms.Application.StartupPath & "\Archiwum\ProjektKarty52.dat") / Len(ProjektKarty52)
            Else
                LastRecord = 0
            End If
            ReDim projektK52(LastRecord)
            projektK52max = LastRecord
            li = 1
            If LastRecord > 0 Then
                If kartynum > 0 Then FileClose(kartynum)
                kartynum = FreeFile()
                FileOpen(kartynum, System.Windows.Forms.Application.StartupPath & "\Archiwum\ProjektKarty52.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty52))
                For l As Short = 1 To LastRecord
                    FileGet(kartynum, objPK52, l)
                    ProjektKarty52 = objPK52
                    lj = ProjektKarty52.idInfo
                    projektK52(lj) = Trim(ProjektKarty52.ukladkartInfo)
                    cboUkład.Items.Add(projektK52(lj) & " [" & lj.ToString & "]")
                    syg = ProjektKarty52.sygnifiInfo
                Next
                cboUkład.Text = cboUkład.Items(0).ToString
            Else
                cboUkład.Text = Nothing
                MsgBox("Baza rozkładów projektowanych jest pusta !", MsgBoxStyle.Exclamation, " Baza rozkładów 52 kart klasycznych")
            End If
        ElseIf cboRozkład.Text = "Rozkłady Ezoteryka z 24 kart" Then
            ' All three built-in branches list the same uka entries 0..19 whatever the deck size;
            ' Items(0) needs at least one of them to be set.
            li = 0
            For nr As Byte = 0 To 19
                If uka(nr) <> Nothing Then cboUkład.Items.Add(uka(nr) & " [" & nr.ToString & "]")
            Next
            cboUkład.Text = cboUkład.Items(0).ToString
        ElseIf cboRozkład.Text = "Rozkłady Ezoteryka z 32 kart" Then
            li = 0
            For nr As Byte = 0 To 19
                If uka(nr) <> Nothing Then cboUkład.Items.Add(uka(nr) & " [" & nr.ToString & "]")
            Next
            cboUkład.Text = cboUkład.Items(0).ToString
        ElseIf cboRozkład.Text = "Rozkłady Ezoteryka z 52 kart" Then
            li = 0
            For nr As Byte = 0 To 19
                If uka(nr) <> Nothing Then cboUkład.Items.Add(uka(nr) & " [" & nr.ToString & "]")
            Next
            cboUkład.Text = cboUkład.Items(0).ToString
        End If
    End Sub

    Private Sub chkSort_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSort.CheckedChanged
        ' Turning Sorted on reorders the existing items, so the first item is selected again to
        ' keep the shown text in line with the new order. The count check avoids indexing an empty
        ' list.
        cboUkład.Sorted = chkSort.Checked
        If cboUkład.Items.Count > 0 Then cboUkład.Text = cboUkład.Items(0).ToString
    End Sub

    Private Sub frmKarty_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Layout is applied only while forma is "Karty". With lupka on, each scale is the current
        ' size over the 990×636 design size; for example, 1485×954 gives 1.5 on both axes. With
        ' lupka off, the design layout is used unchanged.
        If forma = "Karty" Then
            If lupka Then
                skalaX = Width / 990
                skalaY = Height / 636
            Else
                skalaX = 1
                skalaY = 1
            End If
            ' A zero scale would collapse every control, and a vertical scale so small that the
            ' smallest font here and in the frames' Resize handlers (11) rounds to 0 would give a
            ' font size of 0, which the Font constructor rejects.
            If skalaX = 0 Or CInt(11 * skalaY) = 0 Then Exit Sub
            złóżKarty()
            ' Each position and size is its design value times the scale, rounded when assigned to
            ' the integer property. Fonts use CInt of the design size, so 16 at skalaY 1.5 becomes
            ' 24. Resizing the frames and the panel raises their own Resize handlers, which read
            ' skalaX and skalaY, so both scales must already be set by this point.
            fraRozkład.Left = 27 * skalaX
            fraRozkład.Width = 826 * skalaX
            fraRozkład.Top = 12 * skalaY
            fraRozkład.Height = 128 * skalaY
            fraRozkład.Font = New System.Drawing.Font(fraRozkład.Font.Name, CInt(16 * skalaY), fraRozkład.Font.Style, fraRozkład.Font.Unit)
            cmdNowaSesja.Left = 870 * skalaX
            cmdNowaSesja.Top = 27 * skalaY
            cmdNowaSesja.Width = 98 * skalaX
            cmdNowaSesja.Height = 46 * skalaY
            cmdNowaSesja.Font = New System.Drawing.Font(cmdNowaSesja.Font.Name, CInt(12 * skalaY), cmdNowaSesja.Font.Style, cmdNowaSesja.Font.Unit)
            cmdRozkład.Left = 870 * skalaX
            cmdRozkład.Top = 86 * skalaY
            cmdRozkład.Width = 98 * skalaX
            cmdRozkład.Height = 46 * skalaY
            cmdRozkład.Font = New System.Drawing.Font(cmdRozkład.Font.Name, CInt(12 * skalaY), cmdRozkład.Font.Style, cmdRozkład.Font.Unit)
            fraSygnifikator.Left = 23 * skalaX
            fraSygnifikator.Width = 456 * skalaX
            fraSygnifikator.Top = 146 * skalaY
            fraSygnifikator.Height = 220 * skalaY
            fraSygnifikator.Font = New System.Drawing.Font(fraSygnifikator.Font.Name, CInt(16 * skalaY), fraSygnifikator.Font.Style, fraSygnifikator.Font.Unit)
            fraTasowanie.Left = 496 * skalaX
            fraTasowanie.Width = 305 * skalaX
            fraTasowanie.Top = 146 * skalaY
            fraTasowanie.Height = 220 * skalaY
            fraTasowanie.Font = New System.Drawing.Font(fraTasowanie.Font.Name, CInt(16 * skalaY), fraTasowanie.Font.Style, fraTasowanie.Font.Unit)
            fraTalia.Left = 819 * skalaX
            fraTalia.Width = 149 * skalaX
            fraTalia.Top = 146 * skalaY
            fraTalia.Height = 220 * skalaY
            fraTalia.Font = New System.Drawing.Font(fraTalia.Font.Name, CInt(16 * skalaY), fraTalia.Font.Style, fraTalia.Font.Unit)
            panKarty.Left = 23 * skalaX
            panKarty.Width = 945 * skalaX
            panKarty.Top = 387 * skalaY
            panKarty.Height = 175 * skalaY
            lblInfo.Left = 37 * skalaX
            lblInfo.Top = 590 * skalaY
            lblInfo.Font = New System.Drawing.Font(lblInfo.Font.Name, CInt(12 * skalaY), lblInfo.Font.Style, lblInfo.Font.Unit)
            txtUwagi.Left = 152 * skalaX
            txtUwagi.Top = 590 * skalaY
            txtUwagi.Width = 697 * skalaX
            txtUwagi.Height = 23 * skalaY
            txtUwagi.Font = New System.Drawing.Font(txtUwagi.Font.Name, CInt(12 * skalaY), txtUwagi.Font.Style, txtUwagi.Font.Unit)
            cmdExit.Left = 870 * skalaX
            cmdExit.Top = 578 * skalaY
            cmdExit.Width = 98 * skalaX
            cmdExit.Height = 46 * skalaY
            cmdExit.Font = New System.Drawing.Font(cmdExit.Font.Name, CInt(12 * skalaY), cmdExit.Font.Style, cmdExit.Font.Unit)
            ' The form is then sized to frmEzo's size less 20 and 43 pixels. When that changes the
            ' size, Resize fires again and the layout is recomputed from the new dimensions.
            Width = frmEzo.Width - 20
            Height = frmEzo.Height - 43
        End If 'If forma = "Karty" 
    End Sub

    Private Sub fraRozkład_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraRozkład.Resize
        ' Children of the question and layout frame are placed only when both scales are positive;
        ' otherwise they would collapse to zero size.
        If skalaX > 0 And skalaY > 0 Then
            lblPytanie.Left = 15 * skalaX
            lblUklad.Left = 15 * skalaX
            cboRozkład.Left = 97 * skalaX
            lblRozklad.Left = 408 * skalaX
            cboUkład.Left = 481 * skalaX
            optRozkład.Left = 638 * skalaX
            optZapis.Left = 638 * skalaX
            chkSort.Left = 756 * skalaX
            txtPytanie.Left = 97 * skalaX
            lblPytanie.Width = 60 * skalaX
            txtPytanie.Width = 517 * skalaX
            lblUklad.Width = 94 * skalaX
            cboRozkład.Width = 296 * skalaX
            lblRozklad.Width = 76 * skalaX
            cboUkład.Width = 269 * skalaX
            optRozkład.Width = 182 * skalaX
            optZapis.Width = 136 * skalaX
            chkSort.Width = 70 * skalaX
            lblPytanie.Top = 32 * skalaY
            lblUklad.Top = 74 * skalaY
            lblRozklad.Top = 74 * skalaY
            optRozkład.Top = 23 * skalaY
            optZapis.Top = 48 * skalaY
            chkSort.Top = 75 * skalaY
            txtPytanie.Top = 32 * skalaY
            cboRozkład.Top = 82 * skalaY
            cboUkład.Top = 82 * skalaY
            lblPytanie.Height = 18 * skalaY
            lblUklad.Height = 42 * skalaY
            lblRozklad.Height = 42 * skalaY
            optRozkład.Height = 23 * skalaY
            optZapis.Height = 23 * skalaY
            chkSort.Height = 41 * skalaY
            txtPytanie.Height = 26 * skalaY
            cboRozkład.Height = 26 * skalaY
            cboUkład.Height = 26 * skalaY
            ' Font sizes follow skalaY alone, so text height tracks the vertical stretch; the sort
            ' checkbox uses a smaller base size of 11.
            lblPytanie.Font = New System.Drawing.Font(lblPytanie.Font.Name, CInt(12 * skalaY), lblPytanie.Font.Style, lblPytanie.Font.Unit)
            txtPytanie.Font = New System.Drawing.Font(txtPytanie.Font.Name, CInt(12 * skalaY), txtPytanie.Font.Style, txtPytanie.Font.Unit)
            lblRozklad.Font = New System.Drawing.Font(lblRozklad.Font.Name, CInt(12 * skalaY), lblRozklad.Font.Style, lblRozklad.Font.Unit)
            cboRozkład.Font = New System.Drawing.Font(cboRozkład.Font.Name, CInt(12 * skalaY), cboRozkład.Font.Style, cboRozkład.Font.Unit)
            lblUklad.Font = New System.Drawing.Font(lblUklad.Font.Name, CInt(12 * skalaY), lblUklad.Font.Style, lblUklad.Font.Unit)
            cboUkład.Font = New System.Drawing.Font(cboUkład.Font.Name, CInt(12 * skalaY), cboUkład.Font.Style, cboUkład.Font.Unit)
            optRozkład.Font = New System.Drawing.Font(optRozkład.Font.Name, CInt(12 * skalaY), optRozkład.Font.Style, optRozkład.Font.Unit)
            optZapis.Font = New System.Drawing.Font(optZapis.Font.Name, CInt(12 * skalaY), optZapis.Font.Style, optZapis.Font.Unit)
            chkSort.Font = New System.Drawing.Font(chkSort.Font.Name, CInt(11 * skalaY), chkSort.Font.Style, chkSort.Font.Unit)
        End If
    End Sub

    Private Sub panKarty_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles panKarty.Resize
        Dim Kar() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgtasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51}
        ' All 52 card boxes use skalaY for both width and height, so cards keep the 113:175 design
        ' proportions whatever the horizontal scale. 175 matches panKarty's design height, so a
        ' card fills the panel's height. For example, skalaY 0.8 gives 90 by 140.
        For nr As Short = 0 To 51
            Kar(nr).Width = 113 * skalaY
            Kar(nr).Height = 175 * skalaY
        Next
    End Sub

    Private Sub fraTalia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraTalia.Resize
        If skalaX > 0 And skalaY > 0 Then
            ' The three deck buttons share one column and one size and are stacked 52 design units
            ' apart (43, 95, 147). Each is 46 tall, leaving a 6-unit gap between them before
            ' rounding.
            opt24.Left = 22 * skalaX
            opt32.Left = 22 * skalaX
            opt52.Left = 22 * skalaX
            opt24.Width = 111 * skalaX
            opt32.Width = 111 * skalaX
            opt52.Width = 111 * skalaX
            opt24.Top = 43 * skalaY
            opt32.Top = 95 * skalaY
            opt52.Top = 147 * skalaY
            opt24.Height = 46 * skalaY
            opt32.Height = 46 * skalaY
            opt52.Height = 46 * skalaY
            opt24.Font = New System.Drawing.Font(opt24.Font.Name, CInt(12 * skalaY), opt24.Font.Style, opt24.Font.Unit)
            opt32.Font = New System.Drawing.Font(opt32.Font.Name, CInt(12 * skalaY), opt32.Font.Style, opt32.Font.Unit)
            opt52.Font = New System.Drawing.Font(opt52.Font.Name, CInt(12 * skalaY), opt52.Font.Style, opt52.Font.Unit)
        End If
    End Sub

End Class
