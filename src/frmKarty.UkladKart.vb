' Builds, lays out and resets the card deck on the card-reading form, using the shared position
' array tar, the counters lt, lk and lz, and the chosen card syg. UłóżKolejno fills tar in
' ascending order with syg moved to the bottom and draws the face-down stack. DajNaKoniec moves
' syg to the bottom of the current order instead, and złóżKarty redraws the pile by the sign of
' each entry. On load the form sets the deck size, then calls ukryjKarty, UłóżKolejno, złóżKarty
' and UłóżKolejno again, so tar and the picture boxes start consistent. cmdWybór either fixes syg
' or hands off to a separate selection form.
Partial Public Class frmKarty
    Inherits System.Windows.Forms.Form

    Public Sub UłóżKolejno()

        ' The 52 boxes (indices 0 to 51) are indexed by card position minus one, so lt - lz must
        ' not exceed 52.
        Dim StrimgTasuj() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5,
        imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14,
        imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23,
        imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32,
        imgTasuj33, imgtasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41,
        imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51}

        Dim grafika As Graphics = panKarty.CreateGraphics

        ' j is a shared field, not a local, so this loop overwrites whatever value other code left
        ' in it.
        j = 0
        ' Writes 1..lt in order, skipping |syg|; with syg = 0 no value is skipped and tar(i) = i
        ' throughout.
        For i As Short = 1 To lt
            If i <> Math.Abs(syg) Then
                j += 1
                tar(j) = i
            End If
        Next

        ' Example: lt = 24, syg = 6 gives tar(1..5) = 1..5, tar(6..23) = 7..24 and tar(24) = 6.
        If syg <> 0 Then
            tar(lt) = syg
        End If

        ' Only lt - lz cards are shown; all are stacked at the panel origin and painted directly
        ' on the panel surface as well.
        For i As Short = 1 To (lt - lz)

            StrimgTasuj(i - 1).Left = 0
            StrimgTasuj(i - 1).Top = 0

            StrimgTasuj(i - 1).Image = New Bitmap(Application.StartupPath & "/Karty/Rewers.jpg")
            StrimgTasuj(i - 1).Visible = True

            grafika.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewers.jpg"), 0, 0, 113, 175)
            StrimgTasuj(i - 1).Refresh()
        Next

        panKarty.Refresh()

        ' In Visual Basic a string compared with Nothing is compared with "", so both messages
        ' appear only when the layout box is blank or all spaces.
        If Trim(cboUkład.Text) = Nothing Then txtUwagi.Text = " Karty zostały ułożone kolejno"

        If Trim(cboUkład.Text) = Nothing Then
            txtUwagi.Text &= " - zadaj pytanie, na które oczekujesz odpowiedzi"
        End If

        lo = False
        olo = False

        If chkTest.Checked Then
            txtKupki.Text = Nothing
            txtPrzełożenia.Text = Nothing
            UkładKart()
        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' Unlike UłóżKolejno, keeps the current order and only pulls syg to the bottom, leaving it out
    ''' of the lk working count.
    ''' </summary>
    Private Sub DajNaKoniec()
        lk = talia
        lt = lk

        ' Finds the first entry whose absolute value matches, so a negative entry is found too,
        ' then closes the gap by shifting later entries up.
        For i As Short = 1 To lt

            If Math.Abs(tar(i)) = syg Then

                ' Example: tar = 1..24, syg = 10 moves 11..24 into slots 10..23, then tar(24) =
                ' 10; if nothing matches, nothing shifts and slot lt is simply overwritten.
                For j As Short = i To lt - 1
                    tar(j) = tar(j + 1)
                Next

                Exit For

            End If
        Next

        tar(lt) = syg
        lk = lt - 1

        If chkTest.Checked Then UkładKart()

        Exit Sub

    End Sub

    Private Sub UkładKart()
        wyraz = " "
        For i As Short = 1 To lt
            ' Str adds a leading space for non-negative values and a minus sign for negative ones,
            ' so the sign of each entry stays visible in the listing.
            wyraz &= Str(tar(i)) & " "
        Next
        txtTalia.Text = " Układ kart od góry: " & wyraz
        Exit Sub
    End Sub

    Private Sub ukryjKarty()

        Dim StrimgTasuj() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5,
imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14,
imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23,
imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32,
imgTasuj33, imgtasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41,
imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51}

        ' Together with lr = 0 below, returns the shared display state to empty before any new
        ' layout.
        cgn = "n"

        ' Runs over all 52 boxes regardless of deck size, so cards left from a larger deck are
        ' hidden as well.
        For i As Short = 1 To 52
            StrimgTasuj(i - 1).Visible = False
            StrimgTasuj(i - 1).Refresh()
            tarocik(i - 1) = Nothing
        Next

        lr = 0
        panKarty.Refresh()

        Exit Sub
    End Sub

    Private Sub złóżKarty()

        Dim StrimgTasuj() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5,
imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14,
imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23,
imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32,
imgTasuj33, imgtasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41,
imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51}

        Dim grafika As Graphics = panKarty.CreateGraphics

        ' Redrawing every box can be slow, so the wait cursor covers the whole loop.
        Me.Cursor = Cursors.WaitCursor

        zloz = True

        ' Clears every box first, so only the lt - lz cards redrawn below remain visible.
        ukryjKarty()

        ' l1 is not changed in the loop, so every back is drawn at the same left offset.
        l1 = 0
        For i As Short = 1 To lt - lz

            StrimgTasuj(i - 1).Left = 0
            StrimgTasuj(i - 1).Top = 0
            StrimgTasuj(i - 1).Visible = True

            ' The sign of tar(i) chooses which back image is drawn; size is the base 113 by 175
            ' scaled by skalaY.
            If tar(i) > 0 Then
                grafika.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewers.bmp"), l1, 0, CInt(113 * skalaY), CInt(175 * skalaY))
            Else
                grafika.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewerso.bmp"), l1, 0, CInt(113 * skalaY), CInt(175 * skalaY))
            End If

            tasup(i) = 0

            ' Bringing each box forward in turn leaves the highest position on top of the pile.
            StrimgTasuj(i - 1).BringToFront()
            StrimgTasuj(i - 1).Refresh()

        Next

        If chkTest.Checked Then
            txtKupki.Text = Nothing
            txtPrzełożenia.Text = Nothing
            UkładKart()
        End If

        txtUwagi.Text = " Karty zostały złożone"

        Me.Cursor = Cursors.Default

        Exit Sub

    End Sub

    Private Sub frmKarty_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        odkryj = Nothing

        Me.Left = 0
        Me.Top = 0
        ' Sizes the child form to the parent with fixed margins, recentring the parent only when
        ' this form is narrower than 1000 and centring is on.
        Me.Width = frmEzo.Width - 20
        Me.Height = frmEzo.Height - 43

        If Me.Width < 1000 And centruj = True Then
            frmEzo.Top = MeY
            frmEzo.Left = MeX
        End If

        frmEzo.MenuForm.BackColor = Color.White

        horoskop = "karty"
        forma = "Karty"
        archiwum = False
        zapis = False
        wlasny = False

        lo = False
        olo = False

        panKarty.Refresh()

        Exit Sub

    End Sub

    Private Sub frmKarty_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing syg makes the next opening start with no chosen card.
        syg = 0
        Exit Sub
    End Sub

    Private Sub frmKarty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MdiParent = frmEzo
        zet = 1
        li = 0
        lj = 0

        opt52.Checked = (talkar = "5")
        opt32.Checked = (talkar = "3")
        opt24.Checked = (talkar = "2")

        ' VB True is -1, so talkar "2" gives 2 - 2 * (-1) = 4 and talia "24"; otherwise the suffix
        ' is 2, giving "32" or "52".
        talia = talkar & (2 - 2 * (talkar = "2")).ToString

        lk = talia
        lt = lk

        lo = False
        olo = False

        lz = 0
        syg = 0

        chkWspak.Checked = True

        ukryjKarty()
        ' The second UłóżKolejno restores the ascending order and top-of-panel stack after
        ' złóżKarty has painted it.
        UłóżKolejno()
        złóżKarty()
        UłóżKolejno()

        horoskop = "karty"
        wybierz = False

        wyraz = "start"

        ' Keeps the parent invisible until its timer runs.
        frmEzo.Opacity = 0
        frmEzo.Timer1.Start()


        Exit Sub
    End Sub

    Private Sub fraSygnifikator_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fraSygnifikator.MouseMove
        frmArkan.Hide()
    End Sub

    Private Sub cmdWybór_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWybór.Click

        ' The choice is locked when li is 1 and sygnifik is "K".
        If li = 1 And sygnifik = "K" Then
            MsgBox("Sygnifikatorem jest Sygnifikator Układu i nie można go zmieniać", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Wybór Sygnifikatora")
            Exit Sub
        End If

        ' Both options set a fixed syg and picture, then DajNaKoniec moves it to the bottom of the
        ' current deck.
        If optM.Checked Then

            imgSygnifikator.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_ 5.bmp")
            syg = 6
            chkSygnifikator.Checked = True

            DajNaKoniec()

            Exit Sub

        ElseIf optK.Checked Then

            imgSygnifikator.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_ 9.bmp")
            syg = 10
            chkSygnifikator.Checked = True

            DajNaKoniec()
            Exit Sub
        End If

        ' With neither option selected, the choice is cleared, counters reset to the full deck,
        ' and a separate selection form opens for 24 or 32 cards; a 52-card deck opens neither.
        imgSygnifikator.Image = New Bitmap(Application.StartupPath & "/Karty/Rewers.bmp")
        syg = 0
        lz = 0
        lk = talia
        lt = lk

        chkSygnifikator.Checked = False

        frmEzo.Hide()

        menuHide()
        Me.Hide()
        wybierz = True

        If talia = "24" Then frmKarty2.Show() Else If talia = "32" Then frmKarty0.Show()
        frmEzo.Text = "EZOTERYK 2.0 DEMO      K A R T Y   T R A D Y C Y J N E      W Y B Ó R   S Y G N I F I K A T O R A"
        frmEzo.Show()

        Exit Sub
    End Sub

End Class
