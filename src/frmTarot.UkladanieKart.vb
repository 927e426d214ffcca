' Manages the 78 card picture boxes on panKarty for the tarot form: it hides them, lays the
' current deck out in numeric order with a card back, fans it out sideways, and records the order
' in tar. The layout methods take their loop bounds from lt (cards in the current deck) and lz
' (significator cards held apart from it), which SprawdzLz works out. The own and partner
' significator click handlers first clear the earlier significator state through BadajZmianę, then
' check the chosen spread and report the result through Akcept. Each method that touches the cards
' rebuilds a local array in which index n is the control imgTasujn. Significator numbers are
' signed, and a negative one selects the o-suffixed picture, the "(odwr.)" title and the second
' meaning column in the imgUkład preview.
Partial Public Class frmTarot
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the P-deck picture now shown in frmArkan, so it can be disposed when the next one
    ''' replaces it; it is Nothing until pokazArkanP first runs.
    ''' </summary>
    Private bitmapArkanP As Bitmap

    ''' <summary>
    ''' Shows the P deck's picture from the file sciezka in frmArkan, releasing the one shown before.
    ''' </summary>
    Private Sub pokazArkanP(ByVal sciezka As String)
        ' The old bitmap is set aside and disposed only after the control points at the new one,
        ' so the control never holds a disposed image when it repaints.
        Dim poprzedni As Bitmap = bitmapArkanP
        ' If the Bitmap constructor throws, for example on a missing file, nothing below runs:
        ' bitmapArkanP and the shown image stay as they were, and the exception goes to the
        ' caller.
        bitmapArkanP = New Bitmap(sciezka)
        frmArkan.imgArkan.Image = bitmapArkanP
        If poprzedni IsNot Nothing Then poprzedni.Dispose()
    End Sub

    ''' <summary>
    ''' Resets the whole pack whatever lt is: all 78 boxes are hidden, tarocik slots 0 to 77 are set
    ''' to Nothing, cgn becomes "n" and lr is set to 0. UkryjKarty does the same only for the first
    ''' lt boxes and leaves lr as it is.
    ''' </summary>
    Public Sub UkryjKart78()
        Dim r As Byte
        Dim imgTasuj(77) As PictureBox

        imgTasuj(0) = imgTasuj0
        imgTasuj(1) = imgTasuj1
        imgTasuj(2) = imgTasuj2
        imgTasuj(3) = imgTasuj3
        imgTasuj(4) = imgTasuj4
        imgTasuj(5) = imgTasuj5
        imgTasuj(6) = imgTasuj6
        imgTasuj(7) = imgTasuj7
        imgTasuj(8) = imgTasuj8
        imgTasuj(9) = imgTasuj9
        imgTasuj(10) = imgTasuj10
        imgTasuj(11) = imgTasuj11
        imgTasuj(12) = imgTasuj12
        imgTasuj(13) = imgTasuj13
        imgTasuj(14) = imgTasuj14
        imgTasuj(15) = imgTasuj15
        imgTasuj(16) = imgTasuj16
        imgTasuj(17) = imgTasuj17
        imgTasuj(18) = imgTasuj18
        imgTasuj(19) = imgTasuj19
        imgTasuj(20) = imgTasuj20
        imgTasuj(21) = imgTasuj21
        imgTasuj(22) = imgTasuj22
        imgTasuj(23) = imgTasuj23
        imgTasuj(24) = imgTasuj24
        imgTasuj(25) = imgTasuj25
        imgTasuj(26) = imgTasuj26
        imgTasuj(27) = imgTasuj27
        imgTasuj(28) = imgTasuj28
        imgTasuj(29) = imgTasuj29
        imgTasuj(30) = imgTasuj30
        imgTasuj(31) = imgTasuj31
        imgTasuj(32) = imgTasuj32
        imgTasuj(33) = imgTasuj33
        imgTasuj(34) = imgTasuj34
        imgTasuj(35) = imgTasuj35
        imgTasuj(36) = imgTasuj36
        imgTasuj(37) = imgTasuj37
        imgTasuj(38) = imgTasuj38
        imgTasuj(39) = imgTasuj39
        imgTasuj(40) = imgTasuj40
        imgTasuj(41) = imgTasuj41
        imgTasuj(42) = imgTasuj42
        imgTasuj(43) = imgTasuj43
        imgTasuj(44) = imgTasuj44
        imgTasuj(45) = imgTasuj45
        imgTasuj(46) = imgTasuj46
        imgTasuj(47) = imgTasuj47
        imgTasuj(48) = imgTasuj48
        imgTasuj(49) = imgTasuj49
        imgTasuj(50) = imgTasuj50
        imgTasuj(51) = imgTasuj51
        imgTasuj(52) = imgTasuj52
        imgTasuj(53) = imgTasuj53
        imgTasuj(54) = imgTasuj54
        imgTasuj(55) = imgTasuj55
        imgTasuj(56) = imgTasuj56
        imgTasuj(57) = imgTasuj57
        imgTasuj(58) = imgTasuj58
        imgTasuj(59) = imgTasuj59
        imgTasuj(60) = imgtasuj60
        imgTasuj(61) = imgTasuj61
        imgTasuj(62) = imgTasuj62
        imgTasuj(63) = imgTasuj63
        imgTasuj(64) = imgTasuj64
        imgTasuj(65) = imgTasuj65
        imgTasuj(66) = imgTasuj66
        imgTasuj(67) = imgTasuj67
        imgTasuj(68) = imgTasuj68
        imgTasuj(69) = imgTasuj69
        imgTasuj(70) = imgTasuj70
        imgTasuj(71) = imgTasuj71
        imgTasuj(72) = imgTasuj72
        imgTasuj(73) = imgTasuj73
        imgTasuj(74) = imgTasuj74
        imgTasuj(75) = imgTasuj75
        imgTasuj(76) = imgTasuj76
        imgTasuj(77) = imgTasuj77

        cgn = "n"

        ' r is a Byte, which is wide enough for 1 to 78; the index is shifted down by one because
        ' both the boxes and tarocik are zero-based.
        For r = 1 To 78
            imgTasuj(r - 1).Visible = False
            imgTasuj(r - 1).Refresh()
            tarocik(r - 1) = Nothing
        Next r

        lr = 0

    End Sub

    ''' <summary>
    ''' Redraws the current deck as a face-down fan. After hiding the old cards, it shows the first
    ''' lt - lz boxes along the top edge, each 20 pixels to the right of the one before. For
    ''' example, lt = 36 and lz = 1 give 35 cards, and the last one sits at Left 680. l1 is a
    ''' form-level field, so after the loop it holds the x position where a further card would go.
    ''' </summary>
    Private Sub CiągnijKarty()
        Dim h As Int16
        Dim imgTasuj(77) As PictureBox

        imgTasuj(0) = imgTasuj0
        imgTasuj(1) = imgTasuj1
        imgTasuj(2) = imgTasuj2
        imgTasuj(3) = imgTasuj3
        imgTasuj(4) = imgTasuj4
        imgTasuj(5) = imgTasuj5
        imgTasuj(6) = imgTasuj6
        imgTasuj(7) = imgTasuj7
        imgTasuj(8) = imgTasuj8
        imgTasuj(9) = imgTasuj9
        imgTasuj(10) = imgTasuj10
        imgTasuj(11) = imgTasuj11
        imgTasuj(12) = imgTasuj12
        imgTasuj(13) = imgTasuj13
        imgTasuj(14) = imgTasuj14
        imgTasuj(15) = imgTasuj15
        imgTasuj(16) = imgTasuj16
        imgTasuj(17) = imgTasuj17
        imgTasuj(18) = imgTasuj18
        imgTasuj(19) = imgTasuj19
        imgTasuj(20) = imgTasuj20
        imgTasuj(21) = imgTasuj21
        imgTasuj(22) = imgTasuj22
        imgTasuj(23) = imgTasuj23
        imgTasuj(24) = imgTasuj24
        imgTasuj(25) = imgTasuj25
        imgTasuj(26) = imgTasuj26
        imgTasuj(27) = imgTasuj27
        imgTasuj(28) = imgTasuj28
        imgTasuj(29) = imgTasuj29
        imgTasuj(30) = imgTasuj30
        imgTasuj(31) = imgTasuj31
        imgTasuj(32) = imgTasuj32
        imgTasuj(33) = imgTasuj33
        imgTasuj(34) = imgTasuj34
        imgTasuj(35) = imgTasuj35
        imgTasuj(36) = imgTasuj36
        imgTasuj(37) = imgTasuj37
        imgTasuj(38) = imgTasuj38
        imgTasuj(39) = imgTasuj39
        imgTasuj(40) = imgTasuj40
        imgTasuj(41) = imgTasuj41
        imgTasuj(42) = imgTasuj42
        imgTasuj(43) = imgTasuj43
        imgTasuj(44) = imgTasuj44
        imgTasuj(45) = imgTasuj45
        imgTasuj(46) = imgTasuj46
        imgTasuj(47) = imgTasuj47
        imgTasuj(48) = imgTasuj48
        imgTasuj(49) = imgTasuj49
        imgTasuj(50) = imgTasuj50
        imgTasuj(51) = imgTasuj51
        imgTasuj(52) = imgTasuj52
        imgTasuj(53) = imgTasuj53
        imgTasuj(54) = imgTasuj54
        imgTasuj(55) = imgTasuj55
        imgTasuj(56) = imgTasuj56
        imgTasuj(57) = imgTasuj57
        imgTasuj(58) = imgTasuj58
        imgTasuj(59) = imgTasuj59
        imgTasuj(60) = imgtasuj60
        imgTasuj(61) = imgTasuj61
        imgTasuj(62) = imgTasuj62
        imgTasuj(63) = imgTasuj63
        imgTasuj(64) = imgTasuj64
        imgTasuj(65) = imgTasuj65
        imgTasuj(66) = imgTasuj66
        imgTasuj(67) = imgTasuj67
        imgTasuj(68) = imgTasuj68
        imgTasuj(69) = imgTasuj69
        imgTasuj(70) = imgTasuj70
        imgTasuj(71) = imgTasuj71
        imgTasuj(72) = imgTasuj72
        imgTasuj(73) = imgTasuj73
        imgTasuj(74) = imgTasuj74
        imgTasuj(75) = imgTasuj75
        imgTasuj(76) = imgTasuj76
        imgTasuj(77) = imgTasuj77

        ' Hides the first lt boxes and clears their tarocik slots before the fan is rebuilt, so
        ' cards from the previous layout do not stay on screen.
        UkryjKarty()

        'Przesuwanie karty

        l1 = 0

        For h = 1 To lt - lz
            imgTasuj(h - 1).Left = l1
            imgTasuj(h - 1).Top = 0
            ' For the P deck the back is read from Rewers.jpg in the startup folder, as a new
            ' Bitmap for every card. The other decks share bitmapT, which UłóżKolejno sets from
            ' the resources.
            If taliaTarota = "P" Then
                imgTasuj(h - 1).Image = CType(New Bitmap(Application.StartupPath & "/Tarot/Rewers.jpg"), Image)
            Else
                imgTasuj(h - 1).Image = bitmapT
            End If
            imgTasuj(h - 1).Visible = True
            ' Boxes are brought forward in increasing h, so each later card lies over the earlier
            ' ones and the rightmost card ends up on top.
            imgTasuj(h - 1).BringToFront()
            imgTasuj(h - 1).Refresh()
            l1 += 20
        Next

    End Sub

    ''' <summary>
    ''' Prepares the choice of the partner's significator. The layout significator and the partner's
    ''' picture are cleared first, then the chosen spread is checked. Akcept ends True only when
    ''' cboRozkład and cboUkład are filled and the layout's code letter allows a partner; each
    ''' failed check shows a message, moves focus and leaves. Because the clearing comes before the
    ''' checks, a rejected click still removes the earlier layout significator and partner picture.
    ''' </summary>
    Private Sub PartnerClick()
        'Wybór karty dla partnera
        Dim h As Integer
        Dim imgTasuj(77) As PictureBox

        imgTasuj(0) = imgTasuj0
        imgTasuj(1) = imgTasuj1
        imgTasuj(2) = imgTasuj2
        imgTasuj(3) = imgTasuj3
        imgTasuj(4) = imgTasuj4
        imgTasuj(5) = imgTasuj5
        imgTasuj(6) = imgTasuj6
        imgTasuj(7) = imgTasuj7
        imgTasuj(8) = imgTasuj8
        imgTasuj(9) = imgTasuj9
        imgTasuj(10) = imgTasuj10
        imgTasuj(11) = imgTasuj11
        imgTasuj(12) = imgTasuj12
        imgTasuj(13) = imgTasuj13
        imgTasuj(14) = imgTasuj14
        imgTasuj(15) = imgTasuj15
        imgTasuj(16) = imgTasuj16
        imgTasuj(17) = imgTasuj17
        imgTasuj(18) = imgTasuj18
        imgTasuj(19) = imgTasuj19
        imgTasuj(20) = imgTasuj20
        imgTasuj(21) = imgTasuj21
        imgTasuj(22) = imgTasuj22
        imgTasuj(23) = imgTasuj23
        imgTasuj(24) = imgTasuj24
        imgTasuj(25) = imgTasuj25
        imgTasuj(26) = imgTasuj26
        imgTasuj(27) = imgTasuj27
        imgTasuj(28) = imgTasuj28
        imgTasuj(29) = imgTasuj29
        imgTasuj(30) = imgTasuj30
        imgTasuj(31) = imgTasuj31
        imgTasuj(32) = imgTasuj32
        imgTasuj(33) = imgTasuj33
        imgTasuj(34) = imgTasuj34
        imgTasuj(35) = imgTasuj35
        imgTasuj(36) = imgTasuj36
        imgTasuj(37) = imgTasuj37
        imgTasuj(38) = imgTasuj38
        imgTasuj(39) = imgTasuj39
        imgTasuj(40) = imgTasuj40
        imgTasuj(41) = imgTasuj41
        imgTasuj(42) = imgTasuj42
        imgTasuj(43) = imgTasuj43
        imgTasuj(44) = imgTasuj44
        imgTasuj(45) = imgTasuj45
        imgTasuj(46) = imgTasuj46
        imgTasuj(47) = imgTasuj47
        imgTasuj(48) = imgTasuj48
        imgTasuj(49) = imgTasuj49
        imgTasuj(50) = imgTasuj50
        imgTasuj(51) = imgTasuj51
        imgTasuj(52) = imgTasuj52
        imgTasuj(53) = imgTasuj53
        imgTasuj(54) = imgTasuj54
        imgTasuj(55) = imgTasuj55
        imgTasuj(56) = imgTasuj56
        imgTasuj(57) = imgTasuj57
        imgTasuj(58) = imgTasuj58
        imgTasuj(59) = imgTasuj59
        imgTasuj(60) = imgtasuj60
        imgTasuj(61) = imgTasuj61
        imgTasuj(62) = imgTasuj62
        imgTasuj(63) = imgTasuj63
        imgTasuj(64) = imgTasuj64
        imgTasuj(65) = imgTasuj65
        imgTasuj(66) = imgTasuj66
        imgTasuj(67) = imgTasuj67
        imgTasuj(68) = imgTasuj68
        imgTasuj(69) = imgTasuj69
        imgTasuj(70) = imgTasuj70
        imgTasuj(71) = imgTasuj71
        imgTasuj(72) = imgTasuj72
        imgTasuj(73) = imgTasuj73
        imgTasuj(74) = imgTasuj74
        imgTasuj(75) = imgTasuj75
        imgTasuj(76) = imgTasuj76
        imgTasuj(77) = imgTasuj77

        'Usuwamy sygnifikatora poprzedniego
        If sygk <> 0 Then
            lblUkład.Visible = False
            imgUkład.Visible = False
            imgUkład.Image = Nothing
            sygold = sygk
            sygk = 0
            zmsyg = "układ"
            BadajZmianę(sygk, sygold)
        End If

        ' Only the partner's picture and check box are reset here; sygp itself keeps its value.
        If sygp <> 0 Then
            imgPartner.Image = Nothing
            chkPartner.Checked = False
            chkPartner.Enabled = False
            sygni = "p"
        End If

        ' The code letter is the second-to-last character of ku(lj, li), in upper case; for a
        ' value ending in "Kx" it is "K". For lj of 17 or more, sygnifik supplies the letter
        ' instead.
        If lj < 17 Then
            litera = UCase(Mid(Strings.Right(ku(lj, li), 2), 1, 1))
        Else
            litera = sygnifik
        End If

        Akcept = True

        ' Comparing a string with Nothing in VB treats Nothing as an empty string, so blank or
        ' all-space text makes this check true.
        If Trim(cboRozkład.Text) = Nothing Then
            MsgBox("Najpierw wybierz tematyczny rozkład kart", MsgBoxStyle.Exclamation,
                   "Wybór Sygnifikatora")
            cboRozkład.Focus()
            Akcept = False
            Exit Sub
        End If

        If Trim(cboUkład.Text) = Nothing Then
            MsgBox("Najpierw wybierz układ kart", MsgBoxStyle.Exclamation, "Wybór Sygnifikatora")
            cboUkład.Focus()
            Akcept = False
            Exit Sub
        End If

        ' Letters below lj 17 and at lj 17 come from different sets, so each rule tests a pair: K
        ' or U means only the layout card may be the significator.
        If (lj < 17 And litera = "K") Or (lj = 17 And litera = "U") Then
            MsgBox("Sygnifikatorem układu jest wyłącznie karta układu", MsgBoxStyle.Exclamation,
                   "Wybór Sygnifikatora")
            cboUkład.Focus()
            Akcept = False
            Exit Sub
        End If

        ' B or R: the layout takes no significator at all.
        If (lj < 17 And litera = "B") Or (lj = 17 And litera = "R") Then
            MsgBox("Układ nie wymaga wyboru Sygnifikatora", MsgBoxStyle.Exclamation,
                   "Wybór Sygnifikatora")
            cboUkład.Focus()
            Akcept = False
            Exit Sub
        End If

        ' S or Y: only the own significator is allowed, so focus goes to optSygnifikator rather
        ' than cboUkład. For lj above 17 none of the letter checks apply, and any letter that
        ' matches none of them leaves Akcept True.
        If (lj < 17 And litera = "S") Or (lj = 17 And litera = "Y") Then
            MsgBox("Sygnifikatorem układu jest wyłącznie sygnifikator własny", MsgBoxStyle.Exclamation,
                   "Wybór Sygnifikatora")
            optSygnifikator.Focus()
            Akcept = False
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Works out lt, the number of cards in the deck being laid out, and lz, how many significators
    ''' are held apart from it, from talia, the significator numbers and the Major/Minor option.
    ''' CShort(True) is -1 in VB, so -CShort(x &lt;&gt; 0) counts 1 for each significator that is
    ''' set. The suits puchary, monety and miecze fix lt at 36 and leave before the partner check;
    ''' dwór uses 38 and still goes through that check.
    ''' </summary>
    Public Sub SprawdzLz()

        If talia = "puchary" Then
            ' Only puchary counts the partner in this step: with sygn and sygp both set, lz = 2.
            ' monety and miecze count sygn alone.
            lz = -CShort(sygn <> 0) - CShort(sygp <> 0)
            lt = 36
            Exit Sub
        End If

        If talia = "monety" Then
            lz = -CShort(sygn <> 0)
            lt = 36
            Exit Sub
        End If

        If talia = "miecze" Then
            lz = -CShort(sygn <> 0)
            lt = 36
            Exit Sub
        End If

        If talia = "dwór" Then
            lz = -CShort(sygn <> 0)
            lt = 38
        ElseIf (sygn <> 0 Or sygk <> 0) Then
            If sygn <> 0 Then
                syg = sygn
            Else
                syg = sygk
            End If

            lz = 1

            ' And binds tighter than Or. With optDuże, lk = 22 and syg = -30, the card lies
            ' outside 1 to 22 and lt becomes 23. With syg = 5 the card is already among the 22, so
            ' lt stays 22.
            If optDuże.Checked And Math.Abs(syg) > 22 Or optMałe.Checked And Math.Abs(syg) < 23 Then
                lt = lk + 1
            Else
                lt = lk
            End If
        Else
            ' With no significator, syg is set back to 0 so an earlier value does not carry over.
            syg = 0
            lt = lk
            lz = 0
        End If

        If sygp <> 0 Then

            ' A partner with the same card number as the own or layout significator, whatever the
            ' sign, is rejected. sygp is cleared and reported through BadajZmianę, and the sub
            ' leaves without adding the partner to lz or lt and without the hint below.
            If Math.Abs(sygp) = Math.Abs(sygn) Or Math.Abs(sygp) = Math.Abs(sygk) Then
                Beep()
                sygold = sygp
                sygp = 0
                zmsyg = "partner"
                BadajZmianę(sygp, sygold)
                txtUwagi.Text = " Błąd w wyborze sygnifikatora partnera - sygnifikator podwójny"
                imgPartner.Image = Nothing
                chkPartner.Checked = False
                chkPartner.Enabled = False
                Exit Sub
            End If

            lz = lz + 1
            If (optDuże.Checked And Math.Abs(sygp) > 22) Or (optMałe.Checked And Math.Abs(sygp) < 23) Then lt = lt + 1
        End If

        ' The hint appears only for lj = 1 and li = 17 with an empty cmdRozkład caption; it asks
        ' for 21 follow-on cards when |sygn| is under 23, and 20 otherwise.
        If lj = 1 And li = 17 And cmdRozkład.Text = Nothing Then
            If Math.Abs(sygn) < 23 Then
                txtUwagi.Text = "Tasuj i wybierz Duże Arkana i 21 kolejnych w talii kart Arkanów Małych"
            Else
                txtUwagi.Text = "Tasuj i wybierz Duże Arkana i 20 kolejnych w talii kart Arkanów Małych"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each Enabled value is the result of comparing talia with a name. cmdWybór0 is always
    ''' enabled. For any other talia, such as a suit name, every other control here is disabled.
    ''' </summary>
    Private Sub SprawdźWybory()

        cmdWybór0.Enabled = True
        fraLosowo.Enabled = talia = "duże"
        cmdWybór1.Enabled = talia = "duże"
        cmdWybór1a.Enabled = talia = "duże"
        cmdWybór2.Enabled = talia = "cała" Or talia = "małe"
        cmdWybór3.Enabled = talia = "cała" Or talia = "małe"

    End Sub

    ''' <summary>
    ''' Counterpart of PartnerClick for the own significator. It clears the layout significator and
    ''' the own significator's picture, then checks only the code letter. Unlike PartnerClick, it
    ''' does not require cboRozkład or cboUkład to be filled and has no S/Y check.
    ''' </summary>
    Private Sub SygnifikatorClick()
        Dim h As Integer

        Dim imgTasuj(77) As PictureBox

        imgTasuj(0) = imgTasuj0
        imgTasuj(1) = imgTasuj1
        imgTasuj(2) = imgTasuj2
        imgTasuj(3) = imgTasuj3
        imgTasuj(4) = imgTasuj4
        imgTasuj(5) = imgTasuj5
        imgTasuj(6) = imgTasuj6
        imgTasuj(7) = imgTasuj7
        imgTasuj(8) = imgTasuj8
        imgTasuj(9) = imgTasuj9
        imgTasuj(10) = imgTasuj10
        imgTasuj(11) = imgTasuj11
        imgTasuj(12) = imgTasuj12
        imgTasuj(13) = imgTasuj13
        imgTasuj(14) = imgTasuj14
        imgTasuj(15) = imgTasuj15
        imgTasuj(16) = imgTasuj16
        imgTasuj(17) = imgTasuj17
        imgTasuj(18) = imgTasuj18
        imgTasuj(19) = imgTasuj19
        imgTasuj(20) = imgTasuj20
        imgTasuj(21) = imgTasuj21
        imgTasuj(22) = imgTasuj22
        imgTasuj(23) = imgTasuj23
        imgTasuj(24) = imgTasuj24
        imgTasuj(25) = imgTasuj25
        imgTasuj(26) = imgTasuj26
        imgTasuj(27) = imgTasuj27
        imgTasuj(28) = imgTasuj28
        imgTasuj(29) = imgTasuj29
        imgTasuj(30) = imgTasuj30
        imgTasuj(31) = imgTasuj31
        imgTasuj(32) = imgTasuj32
        imgTasuj(33) = imgTasuj33
        imgTasuj(34) = imgTasuj34
        imgTasuj(35) = imgTasuj35
        imgTasuj(36) = imgTasuj36
        imgTasuj(37) = imgTasuj37
        imgTasuj(38) = imgTasuj38
        imgTasuj(39) = imgTasuj39
        imgTasuj(40) = imgTasuj40
        imgTasuj(41) = imgTasuj41
        imgTasuj(42) = imgTasuj42
        imgTasuj(43) = imgTasuj43
        imgTasuj(44) = imgTasuj44
        imgTasuj(45) = imgTasuj45
        imgTasuj(46) = imgTasuj46
        imgTasuj(47) = imgTasuj47
        imgTasuj(48) = imgTasuj48
        imgTasuj(49) = imgTasuj49
        imgTasuj(50) = imgTasuj50
        imgTasuj(51) = imgTasuj51
        imgTasuj(52) = imgTasuj52
        imgTasuj(53) = imgTasuj53
        imgTasuj(54) = imgTasuj54
        imgTasuj(55) = imgTasuj55
        imgTasuj(56) = imgTasuj56
        imgTasuj(57) = imgTasuj57
        imgTasuj(58) = imgTasuj58
        imgTasuj(59) = imgTasuj59
        imgTasuj(60) = imgtasuj60
        imgTasuj(61) = imgTasuj61
        imgTasuj(62) = imgTasuj62
        imgTasuj(63) = imgTasuj63
        imgTasuj(64) = imgTasuj64
        imgTasuj(65) = imgTasuj65
        imgTasuj(66) = imgTasuj66
        imgTasuj(67) = imgTasuj67
        imgTasuj(68) = imgTasuj68
        imgTasuj(69) = imgTasuj69
        imgTasuj(70) = imgTasuj70
        imgTasuj(71) = imgTasuj71
        imgTasuj(72) = imgTasuj72
        imgTasuj(73) = imgTasuj73
        imgTasuj(74) = imgTasuj74
        imgTasuj(75) = imgTasuj75
        imgTasuj(76) = imgTasuj76
        imgTasuj(77) = imgTasuj77

        'Wybór karty dla sygnifikatora

        'Usuwamy sygnifikatora poprzedniego
        If sygk <> 0 Then
            imgUkład.Image = Nothing
            lblUkład.Visible = False
            imgUkład.Visible = False
            sygold = sygk
            sygk = 0
            zmsyg = "układ"
            BadajZmianę(sygk, sygold)
        End If

        ' As with sygp in PartnerClick, sygn itself is not zeroed; only its picture and check box
        ' are reset.
        If sygn <> 0 Then
            imgSygnifikator.Image = Nothing
            chkSygnifikator.Checked = False
            chkSygnifikator.Enabled = False
            sygni = "n"
        End If

        Akcept = True

        If lj < 17 Then
            litera = UCase(Mid(Strings.Right(ku(lj, li), 2), 1, 1))
        Else
            litera = sygnifik
        End If

        If (lj < 17 And litera = "K") Or (lj = 17 And litera = "U") Then
            MsgBox("Sygnifikatorem układu jest wyłącznie karta układu", MsgBoxStyle.Exclamation,
                   "Wybór Sygnifikatora")
            cboUkład.Focus()
            Akcept = False
            Exit Sub
        End If

        ' This is the last check, so it needs no Exit Sub, and any other letter leaves Akcept
        ' True.
        If (lj < 17 And litera = "B") Or (lj = 17 And litera = "R") Then
            MsgBox("Układ nie wymaga wyboru Sygnifikatora", MsgBoxStyle.Exclamation,
                   "Wybór Sygnifikatora")
            cboUkład.Focus()
            Akcept = False
        End If
    End Sub

    ''' <summary>
    ''' Hides only boxes 0 to lt - 1, clears the matching tarocik slots, sets cgn to "n" and
    ''' repaints panKarty. It relies on lt still describing the deck on screen; boxes from index lt
    ''' up are left as they are.
    ''' </summary>
    Private Sub UkryjKarty()
        Dim h As Int16

        Dim imgTasuj(77) As PictureBox

        imgTasuj(0) = imgTasuj0
        imgTasuj(1) = imgTasuj1
        imgTasuj(2) = imgTasuj2
        imgTasuj(3) = imgTasuj3
        imgTasuj(4) = imgTasuj4
        imgTasuj(5) = imgTasuj5
        imgTasuj(6) = imgTasuj6
        imgTasuj(7) = imgTasuj7
        imgTasuj(8) = imgTasuj8
        imgTasuj(9) = imgTasuj9
        imgTasuj(10) = imgTasuj10
        imgTasuj(11) = imgTasuj11
        imgTasuj(12) = imgTasuj12
        imgTasuj(13) = imgTasuj13
        imgTasuj(14) = imgTasuj14
        imgTasuj(15) = imgTasuj15
        imgTasuj(16) = imgTasuj16
        imgTasuj(17) = imgTasuj17
        imgTasuj(18) = imgTasuj18
        imgTasuj(19) = imgTasuj19
        imgTasuj(20) = imgTasuj20
        imgTasuj(21) = imgTasuj21
        imgTasuj(22) = imgTasuj22
        imgTasuj(23) = imgTasuj23
        imgTasuj(24) = imgTasuj24
        imgTasuj(25) = imgTasuj25
        imgTasuj(26) = imgTasuj26
        imgTasuj(27) = imgTasuj27
        imgTasuj(28) = imgTasuj28
        imgTasuj(29) = imgTasuj29
        imgTasuj(30) = imgTasuj30
        imgTasuj(31) = imgTasuj31
        imgTasuj(32) = imgTasuj32
        imgTasuj(33) = imgTasuj33
        imgTasuj(34) = imgTasuj34
        imgTasuj(35) = imgTasuj35
        imgTasuj(36) = imgTasuj36
        imgTasuj(37) = imgTasuj37
        imgTasuj(38) = imgTasuj38
        imgTasuj(39) = imgTasuj39
        imgTasuj(40) = imgTasuj40
        imgTasuj(41) = imgTasuj41
        imgTasuj(42) = imgTasuj42
        imgTasuj(43) = imgTasuj43
        imgTasuj(44) = imgTasuj44
        imgTasuj(45) = imgTasuj45
        imgTasuj(46) = imgTasuj46
        imgTasuj(47) = imgTasuj47
        imgTasuj(48) = imgTasuj48
        imgTasuj(49) = imgTasuj49
        imgTasuj(50) = imgTasuj50
        imgTasuj(51) = imgTasuj51
        imgTasuj(52) = imgTasuj52
        imgTasuj(53) = imgTasuj53
        imgTasuj(54) = imgTasuj54
        imgTasuj(55) = imgTasuj55
        imgTasuj(56) = imgTasuj56
        imgTasuj(57) = imgTasuj57
        imgTasuj(58) = imgTasuj58
        imgTasuj(59) = imgTasuj59
        imgTasuj(60) = imgtasuj60
        imgTasuj(61) = imgTasuj61
        imgTasuj(62) = imgTasuj62
        imgTasuj(63) = imgTasuj63
        imgTasuj(64) = imgTasuj64
        imgTasuj(65) = imgTasuj65
        imgTasuj(66) = imgTasuj66
        imgTasuj(67) = imgTasuj67
        imgTasuj(68) = imgTasuj68
        imgTasuj(69) = imgTasuj69
        imgTasuj(70) = imgTasuj70
        imgTasuj(71) = imgTasuj71
        imgTasuj(72) = imgTasuj72
        imgTasuj(73) = imgTasuj73
        imgTasuj(74) = imgTasuj74
        imgTasuj(75) = imgTasuj75
        imgTasuj(76) = imgTasuj76
        imgTasuj(77) = imgTasuj77

        cgn = "n"

        For h = 1 To lt
            imgTasuj(h - 1).Visible = False
            imgTasuj(h - 1).Refresh()
            tarocik(h - 1) = Nothing
        Next h

        panKarty.Refresh()

    End Sub

    ''' <summary>
    ''' Lists tar(1) to tar(lt) in txtTalia. Str puts a leading space before a non-negative number
    ''' and a minus sign before a negative one, so tar values 3 and -5 give "  3 -5 ".
    ''' </summary>
    Private Sub UkładKart()
        Dim h As Int16
        wyraz = " "
        For h = 1 To lt
            wyraz = wyraz & Str(tar(h)) & " "
        Next
        txtTalia.Text = " Układ kart od góry: " & wyraz
    End Sub

    ''' <summary>
    ''' Builds a fresh ordered deck. It picks the card back for taliaTarota and sizes all 78 boxes,
    ''' fills tar with card numbers in ascending order without the significators, and puts the
    ''' significators in the last slots. It then stacks lt - lz face-down boxes in the panel corner,
    ''' writes a status line and clears lo and olo. lt and lz from SprawdzLz must match the same
    ''' significators, or the number of ordered cards and the significator slots will not line up.
    ''' </summary>
    Public Sub UłóżKolejno()
        Dim d, g, h, l, o, r As Int16

        Dim imgTasuj(77) As PictureBox

        imgTasuj(0) = imgTasuj0
        imgTasuj(1) = imgTasuj1
        imgTasuj(2) = imgTasuj2
        imgTasuj(3) = imgTasuj3
        imgTasuj(4) = imgTasuj4
        imgTasuj(5) = imgTasuj5
        imgTasuj(6) = imgTasuj6
        imgTasuj(7) = imgTasuj7
        imgTasuj(8) = imgTasuj8
        imgTasuj(9) = imgTasuj9
        imgTasuj(10) = imgTasuj10
        imgTasuj(11) = imgTasuj11
        imgTasuj(12) = imgTasuj12
        imgTasuj(13) = imgTasuj13
        imgTasuj(14) = imgTasuj14
        imgTasuj(15) = imgTasuj15
        imgTasuj(16) = imgTasuj16
        imgTasuj(17) = imgTasuj17
        imgTasuj(18) = imgTasuj18
        imgTasuj(19) = imgTasuj19
        imgTasuj(20) = imgTasuj20
        imgTasuj(21) = imgTasuj21
        imgTasuj(22) = imgTasuj22
        imgTasuj(23) = imgTasuj23
        imgTasuj(24) = imgTasuj24
        imgTasuj(25) = imgTasuj25
        imgTasuj(26) = imgTasuj26
        imgTasuj(27) = imgTasuj27
        imgTasuj(28) = imgTasuj28
        imgTasuj(29) = imgTasuj29
        imgTasuj(30) = imgTasuj30
        imgTasuj(31) = imgTasuj31
        imgTasuj(32) = imgTasuj32
        imgTasuj(33) = imgTasuj33
        imgTasuj(34) = imgTasuj34
        imgTasuj(35) = imgTasuj35
        imgTasuj(36) = imgTasuj36
        imgTasuj(37) = imgTasuj37
        imgTasuj(38) = imgTasuj38
        imgTasuj(39) = imgTasuj39
        imgTasuj(40) = imgTasuj40
        imgTasuj(41) = imgTasuj41
        imgTasuj(42) = imgTasuj42
        imgTasuj(43) = imgTasuj43
        imgTasuj(44) = imgTasuj44
        imgTasuj(45) = imgTasuj45
        imgTasuj(46) = imgTasuj46
        imgTasuj(47) = imgTasuj47
        imgTasuj(48) = imgTasuj48
        imgTasuj(49) = imgTasuj49
        imgTasuj(50) = imgTasuj50
        imgTasuj(51) = imgTasuj51
        imgTasuj(52) = imgTasuj52
        imgTasuj(53) = imgTasuj53
        imgTasuj(54) = imgTasuj54
        imgTasuj(55) = imgTasuj55
        imgTasuj(56) = imgTasuj56
        imgTasuj(57) = imgTasuj57
        imgTasuj(58) = imgTasuj58
        imgTasuj(59) = imgTasuj59
        imgTasuj(60) = imgtasuj60
        imgTasuj(61) = imgTasuj61
        imgTasuj(62) = imgTasuj62
        imgTasuj(63) = imgTasuj63
        imgTasuj(64) = imgTasuj64
        imgTasuj(65) = imgTasuj65
        imgTasuj(66) = imgTasuj66
        imgTasuj(67) = imgTasuj67
        imgTasuj(68) = imgTasuj68
        imgTasuj(69) = imgTasuj69
        imgTasuj(70) = imgTasuj70
        imgTasuj(71) = imgTasuj71
        imgTasuj(72) = imgTasuj72
        imgTasuj(73) = imgTasuj73
        imgTasuj(74) = imgTasuj74
        imgTasuj(75) = imgTasuj75
        imgTasuj(76) = imgTasuj76
        imgTasuj(77) = imgTasuj77

        Dim d77 As Graphics
        d77 = panKarty.CreateGraphics()

        ' For any other taliaTarota value, bitmapT keeps whatever it held before.
        If taliaTarota = "L" Then
            bitmapT = My.Resources.RewersL
        ElseIf taliaTarota = "Z" Then
            bitmapT = My.Resources.RewersZo
        ElseIf taliaTarota = "P" Then
            bitmapT = My.Resources.REWERS
        End If

        ' Only the width is scaled by skalaY, to 103, 122 or 100 for L, Z and P; the height is
        ' left alone. This loop covers all 78 boxes, not just lt.
        For r = 0 To 77
            imgTasuj(r).BackgroundImage = bitmapT
            If taliaTarota = "L" Then
                imgTasuj(r).Width = 103 * skalaY
            ElseIf taliaTarota = "Z" Then
                imgTasuj(r).Width = 122 * skalaY
            ElseIf taliaTarota = "P" Then
                imgTasuj(r).Width = 100 * skalaY
            End If
        Next

        ' CShort(True) is -1, so pom is 23 when optMałe is checked and 1 otherwise. The upper
        ' bound shifts the same way, so the range is 23 to lk + 22, or 1 to lk.
        Dim pom As Int16 = 1 - 22 * CShort(optMałe.Checked)

        j = 0
        For h = pom To lk - 22 * CShort(optMałe.Checked)
            ' Significators are compared by absolute value, so a negative number still removes its
            ' card. Unset significators are 0 and match no h, because the range starts at 1 or 23.
            If h <> Math.Abs(sygn) And h <> Math.Abs(sygk) And h <> Math.Abs(sygp) Then
                j += 1
                tar(j) = h
            End If
        Next

        ' The significator goes last and keeps its sign. With optDuże, lk = 22 and sygn = 5,
        ' tar(1) to tar(21) hold 1 to 4 and 6 to 22, and tar(22) = 5, which agrees with lt = 22
        ' from SprawdzLz.
        If sygn <> 0 Then
            tar(lt) = sygn
        ElseIf sygk <> 0 Then
            tar(lt) = sygk
        End If

        If sygp <> 0 Then
            ' When the own or layout significator is set, the partner goes one slot before it. For
            ' example, with sygn set, tar(lt) = sygn and tar(lt - 1) = sygp. Otherwise the partner
            ' takes tar(lt).
            tar(lt - (-CShort(sygn <> 0 Or sygk <> 0))) = sygp
        End If

        'Przesuwanie kart

        For l = 1 To lt - lz

            ' Every box sits at 0,0, so the cards form one pile rather than the 20-pixel fan of
            ' CiągnijKarty. Boxes from lt - lz + 1 on, which stand for the significators, are not
            ' shown.
            imgTasuj(l - 1).Left = 0
            imgTasuj(l - 1).Top = 0
            imgTasuj(l - 1).Image = bitmapT

            imgTasuj(l - 1).Visible = True

            ' The back is also painted straight onto panKarty through d77, at the scaled width and
            ' a height of 175; d77 is disposed after the loop.
            If taliaTarota = "P" Then
                d77.DrawImage(bitmapT, 0, 0, CInt(100 * skalaY), 175)
            ElseIf taliaTarota = "L" Then
                d77.DrawImage(bitmapT, 0, 0, CInt(103 * skalaY), 175)
            ElseIf taliaTarota = "Z" Then
                d77.DrawImage(bitmapT, 0, 0, CInt(122 * skalaY), 175)
            End If
            imgTasuj(l - 1).Refresh()
        Next

        d77.Dispose()

        panKarty.Refresh()

        ' When both lists are empty, the text asks the user to choose a deck. Otherwise it names
        ' the talia; for a suit name no branch matches and txtUwagi keeps its earlier text.
        If Trim(cboRozkład.Text) = Nothing And Trim(cboUkład.Text) = Nothing Then
            txtUwagi.Text = " Karty zostały ułożone kolejno, wybierz talie Tarota"
        ElseIf talia = "cała" Then
            txtUwagi.Text = " Karty Tarota zostały ułożone kolejno"
        ElseIf talia = "duże" Then
            txtUwagi.Text = " Duże Arkane zostały ułożone kolejno"
        ElseIf talia = "małe" Then
            txtUwagi.Text = " Małe Arkana zostały ułożone kolejno"
        End If

        ' The question prompt is added when lj is positive or cboRozkład is blank, whichever
        ' message came before.
        If lj > 0 Or Trim(cboRozkład.Text) = Nothing Then
            txtUwagi.Text = txtUwagi.Text & " - zadaj pytanie, na które oczekujesz odpowiedzi"
        End If

        lo = False
        olo = False

        ' In test mode, txtKupki and txtPrzełożenia are cleared and the new order is listed
        ' through UkładKart.
        If chkTest.Checked Then
            txtKupki.Text = Nothing
            txtPrzełożenia.Text = Nothing
            UkładKart()
        End If

    End Sub

    ''' <summary>
    ''' Previews the layout significator in frmArkan while the pointer moves over imgUkład; with no
    ''' layout significator it does nothing. A positive sygk shows the plain picture and title. A
    ''' negative sygk shows the o-suffixed file or the bitmapRo entry and adds "(odwr.)" to the
    ''' title. Card |sygk| is found at index |sygk| - 1 in ark, bitmapR, bitmapRo and arkan.
    ''' </summary>
    Private Sub picUkład_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles imgUkład.MouseMove
        If sygk = 0 Then Exit Sub
        frmArkan.imgArkan.Image = imgUkład.Image
        If sygk > 0 Then
            If taliaTarota = "P" Then
                ' Right(Str(n), 2) keeps two characters. For sygk = 13, Str(12) is " 12" and gives
                ' "12". For sygk = 6, Str(5) is " 5", so the name keeps the leading space.
                Dim d As String =
                        (Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(sygk) - 1), 2) & ".jpg")
                ' pokazArkanP loads the file into frmArkan and disposes the P picture it showed
                ' before.
                pokazArkanP(d)
            Else
                frmArkan.imgArkan.Image = bitmapR(sygk - 1)
            End If
            frmArkan.Text = " " & Str(sygk - 1) & "  " & ark(Math.Abs(sygk) - 1)
        Else
            If taliaTarota = "P" Then
                Dim dr As String =
                        (Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(sygk) - 1), 2) & "o.jpg")
                pokazArkanP(dr)
            Else
                frmArkan.imgArkan.Image = bitmapRo(Math.Abs(sygk) - 1)
            End If
            frmArkan.Text = " " & Str(Math.Abs(sygk) - 1) & "  " & ark(Math.Abs(sygk) - 1) & "  (odwr.)"
        End If

        ' The arkan column is 0 for a positive sygk, since 1 + CShort(True) is 0, and 1 for a
        ' negative sygk. So sygk = -4 reads arkan(3, 1).
        frmArkan.lblZnaczenie.Text = arkan(Math.Abs(sygk) - 1, 1 + CShort(sygk > 0))
        frmArkan.Show()
    End Sub
End Class
