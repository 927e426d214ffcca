' Partial form code for choosing the significator or partner card, switching the deck between 22,
' 56 and 78 cards, starting a new session, previewing chosen cards and reducing the question text
' to a number. The handlers share form-level state: lk (deck size), lo and olo (checked before
' drawing and cleared on every deck change), the card arrays tar, tarup and tas, and sygn, sygp
' and sygk, whose sign gives a card's orientation and whose absolute value minus one indexes
' images and names. A deck option sets lk and the sygwła and sygpar labels before reloading
' layouts. cmdWybór1a then needs Akcept true and lo or olo set before it draws three cards into
' frmSygni1.
Partial Public Class frmTarot
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Guards run in a fixed order: spread symbol, frmEzo opacity, symbol-specific messages, the
    ''' option and symbol match, Akcept, then the shuffle flags. After that, either the manual path
    ''' (CiągnijKarty and mouse picks) or the random path draws three cards.
    ''' </summary>
    Private Sub cmdWybór1a_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWybór1a.Click
        ' The three picture boxes on frmSygni1, indexed by draw number minus one.
        Dim imgSygnifik(2) As PictureBox

        imgSygnifik(0) = frmSygni1.imgSyg0
        imgSygnifik(1) = frmSygni1.imgSyg1
        imgSygnifik(2) = frmSygni1.imgSyg2

        Dim symbol As String = Nothing

        If lj < 17 Then
            ' Takes the last two characters of ku(lj, li), keeps the first of them and upper-cases
            ' it; an entry ending in "p2" gives "P". From lj 17 on, sygnifik is used instead.
            symbol = UCase(Mid(Strings.Right(ku(lj, li), 2), 1, 1))
        Else
            symbol = sygnifik
        End If

        Dim i As Short
        Dim k As Short
        Dim Numer As Short

        ' Does nothing while frmEzo is faded (Opacity below 1).
        If frmEzo.Opacity < 1 Then Exit Sub

        If symbol = "K" Or symbol = "U" Then
            MsgBox("Sygnifikatorem jest Sygnifikator Układu", MsgBoxStyle.Exclamation, "Wybór Sygnifikatora")
            Exit Sub
        ElseIf symbol = "B" Or symbol = "R" Then
            MsgBox("Układ nie wymaga Sygnifikatora", MsgBoxStyle.Exclamation, "Wybór Sygnifikatora")
            Exit Sub
        End If

        ' With optSygnifikator, S, Y, P and A are accepted; with optPartner, only P and A. Any
        ' other pairing beeps and leaves before Akcept is read.
        If optSygnifikator.Checked = True And (symbol = "S" Or symbol = "Y" Or symbol = "P" Or symbol = "A") Then
            SygnifikatorClick()
        ElseIf optPartner.Checked = True And (symbol = "P" Or symbol = "A") Then
            PartnerClick()
        Else
            Beep()
            Exit Sub
        End If

        ' Akcept is read as it stands after SygnifikatorClick or PartnerClick returns.
        If Akcept = False Then Exit Sub
        ' With both lo and olo false the deck has not been shuffled since the last deck change, so
        ' focus moves to cmdTasuj.
        If olo = False And lo = False Then
            MsgBox("Najpierw potasuj karty", MsgBoxStyle.Exclamation, "Wybór Sygnifikatora")
            cmdTasuj.Focus()
            Exit Sub
        End If

        txtUwagi.Text = ""

        If optLosowanie.Checked = False Then
            ' Manual path: tarup gets a copy of tar(1..lk), j restarts at 0, and cgn "3" marks the
            ' next pick step after CiągnijKarty lays the cards out.
            For Numer = 1 To lk
                tarup(Numer) = tar(Numer)
            Next
            j = 0
            CiągnijKarty()
            txtUwagi.Text = "Wybierz myszką pierwszą kartę"
            cgn = "3" ' Następny wybór = 3

        Else
            ' n counts the open positions. It is one less than lk when sygn or sygp is a nonzero
            ' card within this deck's range; lk 22 with sygn -5 gives n 21.
            Dim n As Short = lk
            If (sygn <> 0 And Math.Abs(sygn) <= lk) Or (sygp <> 0 And Math.Abs(sygp) <= lk) Then n = n - 1

            For i = 1 To n
                tarup(i) = 0
            Next i

            ' Marking position lk as taken keeps the draw loop from ever returning it while a card
            ' is reserved.
            If (sygn <> 0 And Math.Abs(sygn) <= lk) Or (sygp <> 0 And Math.Abs(sygp) <= lk) Then tarup(lk) = 1

            For i = 1 To 3
                Randomize(Date.Now.Millisecond)
                Do
                    ' CInt(True) is -1, so the range shrinks by one when a card is reserved. Int(m
                    ' * Rnd()) + 1 yields 1..m with m = lk + 1 - i. For lk 22 with no reservation
                    ' this is 1..22, 1..21 and 1..20 for the three draws, and 1..21 for the first
                    ' draw with one. The loop redraws while tarup marks the position.
                    l = Math.Round(Int((lk + 1 - i + CInt((sygn <> 0 And Math.Abs(sygn) <= lk) Or (sygp <> 0 And Math.Abs(sygp) <= lk))) * Rnd()) + 1)
                Loop While tarup(l) = 1

                ' tas(i) first keeps the drawn card value, so it survives the shift below.
                tarup(l) = 1
                tas(i) = tar(l)

                ' Cards after position l slide down by one, closing the gap left by the drawn
                ' card.
                For k = l To lk - i + CInt((sygn <> 0 And Math.Abs(sygn) <= lk) Or (sygp <> 0 And Math.Abs(sygp) <= lk))
                    tar(k) = tar(k + 1)
                Next k
                ' The drawn card goes to the last open slot. With lk 22 and no reservation the
                ' three draws land at 22, 21 and 20. With a reservation they land at 21, 20 and
                ' 19, and tar(22) is left alone.
                l = lk - i + CInt((sygn <> 0 And Math.Abs(sygn) <= lk) Or (sygp <> 0 And Math.Abs(sygp) <= lk)) + 1
                tar(l) = tas(i)

                ' A negative card value means reversed. The reversed image ("o" file suffix or
                ' bitmapRo) is shown only when chkWspak is checked; otherwise the upright image is
                ' used.
                If tar(l) > 0 Or Not chkWspak.Checked Then
                    If taliaTarota = "P" Then
                        ' Deck "P" loads from the Tarot folder. Str puts a leading space before
                        ' non-negative numbers and Right keeps two characters, so card 6 gives
                        ' "Arkan 5.jpg" and card 13 gives "Arkan12.jpg". Other decks use the
                        ' preloaded bitmapR array.
                        imgSygnifik(i - 1).Image = New Bitmap(Application.StartupPath + "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(l)) - 1), 2) & ".jpg")
                    Else
                        imgSygnifik(i - 1).Image = bitmapR(Math.Abs(tar(l)) - 1)
                    End If
                Else
                    If taliaTarota = "P" Then
                        imgSygnifik(i - 1).Image = New Bitmap(Application.StartupPath + "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tar(l)) - 1), 2) & "o.jpg")
                    Else
                        imgSygnifik(i - 1).Image = bitmapRo(Math.Abs(tar(l)) - 1)
                    End If
                End If

                ' wyrObr and the tooltip get the same label: the zero-based number, two spaces,
                ' then the name from ark.
                wyrObr(i - 1) = Str(Math.Abs(tar(l)) - 1) & "  " & ark(Math.Abs(tar(l)) - 1)
                frmSygni1.ToolTip1.SetToolTip(imgSygnifik(i - 1), Str(Math.Abs(tar(l)) - 1) & "  " & ark(Math.Abs(tar(l)) - 1))
                ' From here tas(i) holds the card's final position in tar rather than its value.
                tas(i) = l
            Next i

            Me.Hide()
            frmEzo.Hide()
            frmSygni1.Show()
            frmEzo.Show()
        End If


    End Sub

    Private Sub cmdWybór2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWybór2.Click
    End Sub

    Private Sub cmdWybór3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWybór3.Click
    End Sub

    Private Sub cmdZłóż_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdZłóż.Click
        Dim imgSel(77) As PictureBox

        imgSel(0) = imgTasuj0
        imgSel(1) = imgTasuj1
        imgSel(2) = imgTasuj2
        imgSel(3) = imgTasuj3
        imgSel(4) = imgTasuj4
        imgSel(5) = imgTasuj5
        imgSel(6) = imgTasuj6
        imgSel(7) = imgTasuj7
        imgSel(8) = imgTasuj8
        imgSel(9) = imgTasuj9
        imgSel(10) = imgTasuj10
        imgSel(11) = imgTasuj11
        imgSel(12) = imgTasuj12
        imgSel(13) = imgTasuj13
        imgSel(14) = imgTasuj14
        imgSel(15) = imgTasuj15
        imgSel(16) = imgTasuj16
        imgSel(17) = imgTasuj17
        imgSel(18) = imgTasuj18
        imgSel(19) = imgTasuj19
        imgSel(20) = imgTasuj20
        imgSel(21) = imgTasuj21
        imgSel(22) = imgTasuj22
        imgSel(23) = imgTasuj23
        imgSel(24) = imgTasuj24
        imgSel(25) = imgTasuj25
        imgSel(26) = imgTasuj26
        imgSel(27) = imgTasuj27
        imgSel(28) = imgTasuj28
        imgSel(29) = imgTasuj29
        imgSel(30) = imgTasuj30
        imgSel(31) = imgTasuj31
        imgSel(32) = imgTasuj32
        imgSel(33) = imgTasuj33
        imgSel(34) = imgTasuj34
        imgSel(35) = imgTasuj35
        imgSel(36) = imgTasuj36
        imgSel(37) = imgTasuj37
        imgSel(38) = imgTasuj38
        imgSel(39) = imgTasuj39
        imgSel(40) = imgTasuj40
        imgSel(41) = imgTasuj41
        imgSel(42) = imgTasuj42
        imgSel(43) = imgTasuj43
        imgSel(44) = imgTasuj44
        imgSel(45) = imgTasuj45
        imgSel(46) = imgTasuj46
        imgSel(47) = imgTasuj47
        imgSel(48) = imgTasuj48
        imgSel(49) = imgTasuj49
        imgSel(50) = imgTasuj50
        imgSel(51) = imgTasuj51
        imgSel(52) = imgTasuj52
        imgSel(53) = imgTasuj53
        imgSel(54) = imgTasuj54
        imgSel(55) = imgTasuj55
        imgSel(56) = imgTasuj56
        imgSel(57) = imgTasuj57
        imgSel(58) = imgTasuj58
        imgSel(59) = imgTasuj59
        imgSel(60) = imgtasuj60
        imgSel(61) = imgTasuj61
        imgSel(62) = imgTasuj62
        imgSel(63) = imgTasuj63
        imgSel(64) = imgTasuj64
        imgSel(65) = imgTasuj65
        imgSel(66) = imgTasuj66
        imgSel(67) = imgTasuj67
        imgSel(68) = imgTasuj68
        imgSel(69) = imgTasuj69
        imgSel(70) = imgTasuj70
        imgSel(71) = imgTasuj71
        imgSel(72) = imgTasuj72
        imgSel(73) = imgTasuj73
        imgSel(74) = imgTasuj74
        imgSel(75) = imgTasuj75
        imgSel(76) = imgTasuj76
        imgSel(77) = imgTasuj77

        panKarty.CreateGraphics().Dispose()
        ' Panel cards are gathered by złóżKarty only when frmEzo is fully opaque.
        If frmEzo.Opacity < 1 Then Exit Sub

        złóżKarty()

    End Sub

    Private Sub cmdZłóż_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdZłóż.GotFocus
        ' Hint shown in txtUwagi while the button has focus.
        txtUwagi.Text = " Złóż karty"
    End Sub

    ''' <summary>
    ''' Previews the partner card in frmArkan on hover; sygp 0 means no partner card and nothing is
    ''' shown. The sign of sygp picks the upright or reversed image and title, and frmArkan is
    ''' placed at a fixed spot.
    ''' </summary>
    Private Sub picPartner_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgPartner.MouseMove
        If sygp = 0 Then Exit Sub

        frmArkan.imgArkan.Image = imgPartner.Image
        If sygp > 0 Then
            If taliaTarota = "P" Then
                frmArkan.imgArkan.Image = New Bitmap(Application.StartupPath + "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(sygp) - 1), 2) & ".jpg")
            Else
                frmArkan.imgArkan.Image = bitmapR(sygp - 1)
            End If
            ' Inside this branch sygp is positive, so sygp - 1 equals the Abs form used elsewhere.
            frmArkan.Text = " " & Str(sygp - 1) & "  " & ark(Math.Abs(sygp) - 1)
        Else
            If taliaTarota = "P" Then
                frmArkan.imgArkan.Image = New Bitmap(Application.StartupPath + "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(sygp) - 1), 2) & "o.jpg")
            Else
                frmArkan.imgArkan.Image = bitmapRo(Math.Abs(sygp) - 1)
            End If
            frmArkan.Text = " " & Str(Math.Abs(sygp) - 1) & "  " & ark(Math.Abs(sygp) - 1) & "  " & "(odwr.)"
        End If
        ' CInt(sygp > 0) is -1 for an upright card, so the meaning column is 0 when upright and 1
        ' when reversed: sygp 7 reads arkan(6, 0) and sygp -7 reads arkan(6, 1).
        frmArkan.lblZnaczenie.Text = arkan(Math.Abs(sygp) - 1, 1 + CInt(sygp > 0))
        frmArkan.Left = 4420
        frmArkan.Top = 700
        frmArkan.Show()
    End Sub

    ''' <summary>
    ''' Same preview as the partner handler, driven by sygn.
    ''' </summary>
    Private Sub picSygnifikator_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgSygnifikator.MouseMove
        If sygn = 0 Then Exit Sub

        frmArkan.imgArkan.Image = imgSygnifikator.Image
        If sygn > 0 Then
            If taliaTarota = "P" Then
                frmArkan.imgArkan.Image = New Bitmap(Application.StartupPath + "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(sygn) - 1), 2) & ".jpg")
            Else
                frmArkan.imgArkan.Image = bitmapR(sygn - 1)
            End If
            frmArkan.Text = " " & Str(sygn - 1) & "  " & ark(Math.Abs(sygn) - 1)
        Else
            If taliaTarota = "P" Then
                frmArkan.imgArkan.Image = New Bitmap(Application.StartupPath + "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(sygn) - 1), 2) & "o.jpg")
            Else
                frmArkan.imgArkan.Image = bitmapRo(Math.Abs(sygn) - 1)
            End If
            frmArkan.Text = " " & Str(Math.Abs(sygn) - 1) & "  " & ark(Math.Abs(sygn) - 1) & "  " & "(odwr.)"
        End If
        ' Column 0 of arkan for upright, 1 for reversed, as in the partner handler.
        frmArkan.lblZnaczenie.Text = arkan(Math.Abs(sygn) - 1, 1 + CInt(sygn > 0))
        frmArkan.Left = 4420
        frmArkan.Top = 700
        frmArkan.Show()
    End Sub

    ''' <summary>
    ''' Runs on both check and uncheck, since Checked is not tested; it only relabels buttons and
    ''' sets the hint.
    ''' </summary>
    Private Sub optCiągnięcie_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCiągnięcie.CheckedChanged
        cmdWybór1.Text = "Ciągnięta jedna karta"
        cmdWybór1a.Text = "Wybór jednej z trzech wyciągniętych kart"
        txtUwagi.Text = " Określono wybór karty Sygnifikatora poprzez ciągnięcie kart Dużych Arkanów"
    End Sub

    Private Sub optDuże_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDuże.CheckedChanged
        ' Acts only when the option becomes checked, not when it is cleared.
        If optDuże.Checked = False Then Exit Sub

        optDuże.BackColor = System.Windows.Forms.Control.DefaultBackColor
        optDuże.ForeColor = System.Windows.Forms.Control.DefaultForeColor
        If optDuże.BackgroundImage IsNot Nothing Then optDuże.BackgroundImage.Dispose()
        optDuże.BackgroundImage = Nothing
        ' A 22-card deck. Clearing lo and olo makes cmdWybór1a ask for a new shuffle.
        lk = 22
        lo = False
        olo = False
        talia = "duże"

        ' lj 16 is kept only for the one-card spread named in cboRozkład; any other spread resets
        ' lj to 0.
        If cboRozkład.Text = "Wróżba z jednej karty [16]" Then
            lj = 16
        Else
            lj = 0

        End If

        ' sygk, when set, takes precedence over sygn.
        If sygk <> 0 Then
            syg = sygk
        Else
            syg = sygn
        End If

        ' In this deck absolute values up to 22 count as "swój" and larger ones as "obcy"; optMałe
        ' inverts this, so sygn -30 is "obcy" here and "swój" there.
        If syg = 0 Then
            sygwła = "brak"
        ElseIf Math.Abs(syg) <= 22 Then
            sygwła = "swój"
        ElseIf Math.Abs(syg) > 22 Then
            sygwła = "obcy"
        End If

        If sygp = 0 Then
            sygpar = "brak"
        ElseIf Math.Abs(sygp) <= 22 Then
            sygpar = "swój"
        ElseIf Math.Abs(sygp) > 22 Then
            sygpar = "obcy"
        End If
        ' sygwła and sygpar are already set when this chain of reload and layout calls runs.
        SprawdźWybory()
        Dewinacje.WczytajUkłady1()
        WczytajRozkłady()
        cboSzukaj.Items.Clear()
        cboSzukaj.Text = " Alfabetyczny spis układów kart Tarota programu Ezoteryk"
        UkryjKart78()
        SprawdzLz()
        UłóżKolejno()

        ' For the whole-deck or one-card spread, the layout box and li switch to the Duże Arkana
        ' entry, li 2.
        If cboRozkład.Text = "Talia Tarota [ 0]" Or cboRozkład.Text = "Wróżba z jednej karty [16]" Then
            Me.cboUkład.Text = "Duże Arkana [ 2]"
            li = 2
        End If
    End Sub

    ''' <summary>
    ''' Same as optCiągnięcie but with the drawing wording; it also runs on uncheck.
    ''' </summary>
    Private Sub optLosowanie_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLosowanie.CheckedChanged
        cmdWybór1.Text = "Losowana jedna karta"
        cmdWybór1a.Text = "Wybór jednej z trzech wylosowanych kart"
        txtUwagi.Text = " Określono wybór karty Sygnifikatora poprzez losowanie kart Dużych Arkanów"
    End Sub

    Private Sub optMałe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMałe.CheckedChanged
        If optMałe.Checked = False Then Exit Sub

        optMałe.BackColor = System.Windows.Forms.Control.DefaultBackColor
        optMałe.ForeColor = System.Windows.Forms.Control.DefaultForeColor
        If optMałe.BackgroundImage IsNot Nothing Then optMałe.BackgroundImage.Dispose()
        optMałe.BackgroundImage = Nothing
        ' The two other deck options get the ezo.jpg background and white text; the image is
        ' loaded from a path relative to the working directory. Each old background is disposed
        ' before it is replaced.
        If optDuże.BackgroundImage IsNot Nothing Then optDuże.BackgroundImage.Dispose()
        optDuże.BackgroundImage = New System.Drawing.Bitmap("ezo.jpg")
        optDuże.ForeColor = System.Drawing.Color.White
        If optTalia.BackgroundImage IsNot Nothing Then optTalia.BackgroundImage.Dispose()
        optTalia.BackgroundImage = New System.Drawing.Bitmap("ezo.jpg")
        optTalia.ForeColor = System.Drawing.Color.White

        ' A 56-card deck; lo and olo are cleared as in the other deck handlers.
        lk = 56
        lo = False
        olo = False
        talia = "małe"

        If cboRozkład.Text = "Wróżba z jednej karty [16]" Then
            lj = 16
        Else
            lj = 0
        End If

        If sygk <> 0 Then
            syg = sygk
        Else
            syg = sygn
        End If

        ' Inverse of the Duże rule: values up to 22 are "obcy" here and larger ones "swój".
        If syg = 0 Then
            sygwła = "brak"
        ElseIf Math.Abs(syg) <= 22 Then
            sygwła = "obcy"
        ElseIf Math.Abs(syg) > 22 Then
            sygwła = "swój"
        End If

        If sygp = 0 Then
            sygpar = "brak"
        ElseIf Math.Abs(sygp) <= 22 Then
            sygpar = "obcy"
        ElseIf Math.Abs(sygp) > 22 Then
            sygpar = "swój"
        End If

        SprawdźWybory()
        ' This deck reloads with WczytajUkłady1a; the other decks use WczytajUkłady1 and
        ' WczytajUkłady.
        Dewinacje.WczytajUkłady1a()
        WczytajRozkłady()
        cboSzukaj.Items.Clear()
        cboSzukaj.Text = " Alfabetyczny spis układów kart Tarota"
        UkryjKart78()
        SprawdzLz()
        UłóżKolejno()

        If cboRozkład.Text = "Talia Tarota [ 0]" Or cboRozkład.Text = "Wróżba z jednej karty [16]" Then
            Me.cboUkład.Text = "Małe Arkana [ 3]"
            li = 3
        End If

    End Sub

    Private Sub optPartner_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPartner.CheckedChanged
        If optPartner.Checked = False Then Exit Sub
        ' sygni is "p" for partner and "n" for significator; it is set only when the option
        ' becomes checked.
        sygni = "p"
    End Sub

    Private Sub optSygnifikator_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSygnifikator.CheckedChanged
        If optSygnifikator.Checked = False Then Exit Sub
        sygni = "n"
    End Sub

    Private Sub optTalia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optTalia.CheckedChanged
        If optTalia.Checked = False Then Exit Sub

        optTalia.BackColor = System.Windows.Forms.Control.DefaultBackColor
        optTalia.ForeColor = System.Windows.Forms.Control.DefaultForeColor
        If optTalia.BackgroundImage IsNot Nothing Then optTalia.BackgroundImage.Dispose()
        optTalia.BackgroundImage = Nothing
        If optDuże.BackgroundImage IsNot Nothing Then optDuże.BackgroundImage.Dispose()
        optDuże.BackgroundImage = New System.Drawing.Bitmap("ezo.jpg")
        optDuże.ForeColor = System.Drawing.Color.White
        If optMałe.BackgroundImage IsNot Nothing Then optMałe.BackgroundImage.Dispose()
        optMałe.BackgroundImage = New System.Drawing.Bitmap("ezo.jpg")
        optMałe.ForeColor = System.Drawing.Color.White

        ' A 78-card deck; every nonzero significator or partner card counts as "swój".
        lk = 78
        lo = False
        olo = False
        talia = "cała"

        If cboRozkład.Text = "Wróżba z jednej karty [16]" Then
            lj = 16
        Else
            lj = 0
        End If

        If sygk <> 0 Then
            syg = sygk
        Else
            syg = sygn
        End If

        If syg = 0 Then
            sygwła = "brak"
        Else
            sygwła = "swój"
        End If

        If sygp = 0 Then
            sygpar = "brak"
        Else
            sygpar = "swój"
        End If

        SprawdźWybory()
        Dewinacje.WczytajUkłady()
        WczytajRozkłady()
        cboSzukaj.Items.Clear()
        cboSzukaj.Text = " Alfabetyczny spis układów kart Tarota"
        ' The full deck hides cards with UkryjKarty, where the other two use UkryjKart78.
        UkryjKarty()
        SprawdzLz()
        UłóżKolejno()

        If cboRozkład.Text = "Talia Tarota [ 0]" Or cboRozkład.Text = "Wróżba z jednej karty [16]" Then
            Me.cboUkład.Text = "Talia Tarota [ 1]"
            li = 1
        End If
    End Sub

    Private Sub txtPytanie_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPytanie.GotFocus
        ' Before any shuffle the hint names the deck. If talia matches none of the three, the
        ' earlier txtUwagi text stays and only the suffix is added.
        If Not lo And Not olo Then
            If talia = "cała" Then
                txtUwagi.Text = " Karty Tarota zostały ułożone kolejno"
            ElseIf talia = "duże" Then
                txtUwagi.Text = " Duże Arkana zostały ułożone kolejno"
            ElseIf talia = "małe" Then
                txtUwagi.Text = " Małe Arkana zostały ułożone kolejno"
            End If
            txtUwagi.Text = txtUwagi.Text + " - zadaj pytanie, na które oczekujesz odpowiedzi"
        Else
            txtUwagi.Text = "Zadaj pytanie, na które oczekujesz odpowiedzi"
        End If
    End Sub

    Private Sub txtPytanie_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPytanie.KeyPress
        ' Enter (code 13) sends focus to the first missing input: spread, then layout, then any of
        ' sygn, sygp or sygk, and otherwise cmdRozkład.
        If Asc(e.KeyChar) = 13 Then
            If Trim(cboRozkład.Text) = "" Then
                cboRozkład.Focus()
            ElseIf Trim(cboUkład.Text) = "" Then
                cboUkład.Focus()
            ElseIf sygn = 0 And sygp = 0 And sygk = 0 Then
                cmdWybór0.Focus()
            Else
                cmdRozkład.Focus()
            End If
        End If
    End Sub

    Private Sub txtPytanie_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPytanie.LostFocus
        Dim i As Short

        ' zet becomes the average character code of the question. Asc counts by the system code
        ' page, so "AB" gives (65 + 66) / 2 = 65.5 before it is stored in zet. An empty question
        ' leaves zet 1 and zet0 0.
        zet0 = 0
        zet = Len(txtPytanie.Text)
        If zet = 0 Then
            zet = 1
            Exit Sub
        End If

        For i = 1 To zet
            zet0 = zet0 + Asc(Mid(Me.txtPytanie.Text, i, 1))
        Next i
        zet = zet0 / zet
    End Sub

    Private Sub cmdNowaSesja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNowaSesja.Click
        Dim imgSel(77) As PictureBox

        imgSel(0) = imgTasuj0
        imgSel(1) = imgTasuj1
        imgSel(2) = imgTasuj2
        imgSel(3) = imgTasuj3
        imgSel(4) = imgTasuj4
        imgSel(5) = imgTasuj5
        imgSel(6) = imgTasuj6
        imgSel(7) = imgTasuj7
        imgSel(8) = imgTasuj8
        imgSel(9) = imgTasuj9
        imgSel(10) = imgTasuj10
        imgSel(11) = imgTasuj11
        imgSel(12) = imgTasuj12
        imgSel(13) = imgTasuj13
        imgSel(14) = imgTasuj14
        imgSel(15) = imgTasuj15
        imgSel(16) = imgTasuj16
        imgSel(17) = imgTasuj17
        imgSel(18) = imgTasuj18
        imgSel(19) = imgTasuj19
        imgSel(20) = imgTasuj20
        imgSel(21) = imgTasuj21
        imgSel(22) = imgTasuj22
        imgSel(23) = imgTasuj23
        imgSel(24) = imgTasuj24
        imgSel(25) = imgTasuj25
        imgSel(26) = imgTasuj26
        imgSel(27) = imgTasuj27
        imgSel(28) = imgTasuj28
        imgSel(29) = imgTasuj29
        imgSel(30) = imgTasuj30
        imgSel(31) = imgTasuj31
        imgSel(32) = imgTasuj32
        imgSel(33) = imgTasuj33
        imgSel(34) = imgTasuj34
        imgSel(35) = imgTasuj35
        imgSel(36) = imgTasuj36
        imgSel(37) = imgTasuj37
        imgSel(38) = imgTasuj38
        imgSel(39) = imgTasuj39
        imgSel(40) = imgTasuj40
        imgSel(41) = imgTasuj41
        imgSel(42) = imgTasuj42
        imgSel(43) = imgTasuj43
        imgSel(44) = imgTasuj44
        imgSel(45) = imgTasuj45
        imgSel(46) = imgTasuj46
        imgSel(47) = imgTasuj47
        imgSel(48) = imgTasuj48
        imgSel(49) = imgTasuj49
        imgSel(50) = imgTasuj50
        imgSel(51) = imgTasuj51
        imgSel(52) = imgTasuj52
        imgSel(53) = imgTasuj53
        imgSel(54) = imgTasuj54
        imgSel(55) = imgTasuj55
        imgSel(56) = imgTasuj56
        imgSel(57) = imgTasuj57
        imgSel(58) = imgTasuj58
        imgSel(59) = imgTasuj59
        imgSel(60) = imgtasuj60
        imgSel(61) = imgTasuj61
        imgSel(62) = imgTasuj62
        imgSel(63) = imgTasuj63
        imgSel(64) = imgTasuj64
        imgSel(65) = imgTasuj65
        imgSel(66) = imgTasuj66
        imgSel(67) = imgTasuj67
        imgSel(68) = imgTasuj68
        imgSel(69) = imgTasuj69
        imgSel(70) = imgTasuj70
        imgSel(71) = imgTasuj71
        imgSel(72) = imgTasuj72
        imgSel(73) = imgTasuj73
        imgSel(74) = imgTasuj74
        imgSel(75) = imgTasuj75
        imgSel(76) = imgTasuj76
        imgSel(77) = imgTasuj77
        ' Nothing is reset while frmEzo is faded.
        If frmEzo.Opacity < 1 Then Exit Sub
        lj = 0


        cboRozkład.Text = "Talia Tarota [ 0]"

        ' With neither optDuże nor optMałe checked, the else branch applies the 78-card settings.
        If optDuże.Checked = True Then
            lk = 22
            talia = "duże"
            li = 2
            cboUkład.Text = "Duże Arkana [ 2]"
        ElseIf optMałe.Checked = True Then
            lk = 56
            talia = "małe"
            li = 3
            cboUkład.Text = "Małe Arkana [ 3]"
        Else
            lk = 78
            talia = "cała"
            li = 1
            cboUkład.Text = "Talia Tarota [ 1]"
        End If

        ' lt starts equal to the deck size; all card choices and their "brak" labels are cleared,
        ' and sygni returns to "n".
        lr = 0
        lt = lk
        lz = 0
        sygn = 0
        sygp = 0
        sygk = 0
        sygni = "n"
        sygwła = "brak"
        sygpar = "brak"
        zmsyg = ""
        zmjak = ""
        WczytajRozkłady()

        ' Both preview images are cleared, and their check boxes are unticked and disabled until
        ' cards are chosen again.
        Me.imgSygnifikator.Image = Nothing
        Me.chkSygnifikator.Checked = False
        Me.chkSygnifikator.Enabled = False
        Me.imgPartner.Image = Nothing
        Me.chkPartner.Checked = False
        Me.chkPartner.Enabled = False
        imgUkład.Image = Nothing
        lblUkład.Visible = False
        imgUkład.Visible = False

        ' The cards are hidden, gathered and laid out in order before the question box is cleared
        ' and focused, so its GotFocus handler rewrites the hint.
        UkryjKart78() ' Ukryj karty
        złóżKarty()
        UłóżKolejno()
        Me.txtPytanie.Text = Nothing
        Me.txtPytanie.Enabled = True
        Me.txtPytanie.Focus()

    End Sub

    Private Sub chkTest_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTest.CheckedChanged
        ' CInt(True) is -1, so a checked chkTest adds 110 and the WinVers terms tweak the height
        ' by a few pixels. Checked with "6.1" gives 642 + 110 - 1 = 751, and frmEzo 785. Unchecked
        ' with "5.1" gives 642 + 3 = 645.
        Me.Height = 642 - 110 * CInt(chkTest.Checked) - 3 * CInt(Val(WinVers) < 6) + 3 * CInt(Val(WinVers) = 6) + CInt(Val(WinVers) = 6.1)
        frmEzo.Height = 676 - 110 * CInt(chkTest.Checked) - 3 * CInt(Val(WinVers) < 6) + 3 * CInt(Val(WinVers) = 6) + CInt(Val(WinVers) = 6.1)
    End Sub


    ''' <summary>
    ''' Each card picture stores its own number in index and then calls KliknijKarte, so index holds
    ''' the clicked position while that call runs.
    ''' </summary>
    Private Sub imgTasuj0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgTasuj0.Click
        index = 0
        KliknijKarte()
    End Sub

    ''' <summary>
    ''' Same pattern for the second card picture, index 1.
    ''' </summary>
    Private Sub imgTasuj1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgTasuj1.Click
        index = 1
        KliknijKarte()
    End Sub

End Class
