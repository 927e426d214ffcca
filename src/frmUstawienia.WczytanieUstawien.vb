' Fills the settings form from one of two sources, chosen by the shared string wyraz. When wyraz
' equals "nasze", Load applies a fixed set of defaults; otherwise it decodes the one-character
' codes in iDruk(1) to iDruk(23) into check boxes, option buttons, combo texts and two colour
' buttons. Load runs before the first activation, and each activation then docks the form at the
' top-left, sets the main window's title for the mode and, in user mode, re-reads only the two
' colour codes. Activation ends by recording the geometry and font size of sixteen controls,
' guarded by the shared flag blokuj.
Option Explicit On

Partial Public Class frmUstawienia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Snapshots left, top, width, height and font size of the sixteen controls into kartaL,
    ''' kartaT, kartaW, kartaH and kartaF, with index k in every array matching position k in kt. It
    ''' records only while blokuj is True and then clears it, so later activations leave the first
    ''' snapshot untouched unless blokuj is set True again.
    ''' </summary>
    Private Sub wczytajUstawlLocal()
        ' The order of this list fixes the array index: lblNumer is 0 and cmdAkceptuj is 15, so
        ' inserting a control shifts every later index.
        Dim kt() As Control = {lblNumer, panNumer, panAlfabet, panDefin, lblYiJing, panYiJing,
        lblRuny, panRuny, lblTarot, panTarot, lblKarty, panKarty, lblForma, panForma, cmdAnuluj, cmdAkceptuj}
        If blokuj = True Then
            ' The bound 15 is the last index of kt; a new control added to kt is skipped until
            ' this bound is raised to match.
            For ctl As Short = 0 To 15
                kartaL(ctl) = kt(ctl).Left
                kartaT(ctl) = kt(ctl).Top
                kartaW(ctl) = kt(ctl).Width
                kartaH(ctl) = kt(ctl).Height
                kartaF(ctl) = kt(ctl).Font.Size
            Next ctl
            blokuj = False
        End If
    End Sub
    Private Sub frmUstawienia_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Every activation moves the child back to the origin of the MDI client area and marks
        ' forma as "Ustaw", the same value Load sets.
        Left = 0 : Top = 0
        forma = "Ustaw"
        ' The title of frmEzo tells the two modes apart, using the same "nasze" test that makes
        ' Load apply fixed defaults.
        If wyraz = "nasze" Then
            frmEzo.Text = "EZOTERYK 2.0 DEMO      U S T A W I E N I A   S T A N D A R D O W E"
        Else
            frmEzo.Text = "EZOTERYK 2.0 DEMO      U S T A W I E N I A   U Ż Y T K O W N I K A"
            ' In user mode every activation re-applies the saved colours from iDruk, which frmBarwy
            ' and frmBarwyKlas have just saved. Codes "1" to "6" must stay in step with the same
            ' mapping in Load.
            If iDruk(7) = "1" Then
                cmdTarotKolor.BackColor = Color.DarkGreen
                cmdTarotKolor.Text = "Wybór koloru tła rozkładów Tarota: 1"
            ElseIf iDruk(7) = "2" Then
                cmdTarotKolor.BackColor = Color.FromArgb(0, 64, 0)
                cmdTarotKolor.Text = "Wybór koloru tła rozkładów Tarota: 2"
            ElseIf iDruk(7) = "3" Then
                cmdTarotKolor.BackColor = Color.MidnightBlue
                cmdTarotKolor.Text = "Wybór koloru tła rozkładów Tarota: 3"
            ElseIf iDruk(7) = "4" Then
                cmdTarotKolor.BackColor = Color.FromArgb(0, 0, 64)
                cmdTarotKolor.Text = "Wybór koloru tła rozkładów Tarota: 4"
            ElseIf iDruk(7) = "5" Then
                cmdTarotKolor.BackColor = Color.FromArgb(64, 64, 64)
                cmdTarotKolor.Text = "Wybór koloru tła rozkładów Tarota: 5"
            ElseIf iDruk(7) = "6" Then
                cmdTarotKolor.BackColor = Color.Black
                cmdTarotKolor.Text = "Wybór koloru tła rozkładów Tarota: 6"
            End If
            If iDruk(10) = "1" Then
                cmdKartyKolor.BackColor = Color.DarkGreen
                cmdKartyKolor.Text = "Wybór koloru tła rozkładów Kart: 1"
            ElseIf iDruk(10) = "2" Then
                cmdKartyKolor.BackColor = Color.FromArgb(0, 64, 0)
                cmdKartyKolor.Text = "Wybór koloru tła rozkładów Kart: 2"
            ElseIf iDruk(10) = "3" Then
                cmdKartyKolor.BackColor = Color.MidnightBlue
                cmdKartyKolor.Text = "Wybór koloru tła rozkładów Kart: 3"
            ElseIf iDruk(10) = "4" Then
                cmdKartyKolor.BackColor = Color.FromArgb(0, 0, 64)
                cmdKartyKolor.Text = "Wybór koloru tła rozkładów Kart: 4"
            ElseIf iDruk(10) = "5" Then
                cmdKartyKolor.BackColor = Color.FromArgb(64, 64, 64)
                cmdKartyKolor.Text = "Wybór koloru tła rozkładów Kart: 5"
            ElseIf iDruk(10) = "6" Then
                cmdKartyKolor.BackColor = Color.Black
                cmdKartyKolor.Text = "Wybór koloru tła rozkładów Kart: 6"
            End If
            ' The office format is not read again here: Load sets it from iDruk(23), and read at
            ' each activation it undid the user's choice, not yet accepted, on the way back from
            ' the colour windows.
        End If
        ' Runs after the colour buttons are set, in both modes; only a call made while blokuj is
        ' True records anything.
        wczytajUstawlLocal()
    End Sub
    Private Sub frmUstawienia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Making frmEzo the MDI parent keeps the form inside the main window; the chkRuny caption
        ' puts each rune name on its own line through vbCrLf.
        MdiParent = frmEzo : forma = "Ustaw"
        chkRuny.Text = "Uwzględnij odwracanie 9 run nieodwracalnych :" + vbCrLf + "GEBO" + vbCrLf + "HAGALAZ" + vbCrLf + "NAUTHIZ" + vbCrLf + "ISA" + vbCrLf + "JERA" + vbCrLf + "EIHWAZ" + vbCrLf + "SOWILO" + vbCrLf + "INGWAZ" + vbCrLf + "DAGAZ"
        ' Only panNumer starts in front: panAlfabet and panDefin are hidden and pushed back, and
        ' cmdAlfabet later raises panAlfabet.
        panAlfabet.Visible = False : panAlfabet.SendToBack()
        panDefin.Visible = False : panDefin.SendToBack()
        panNumer.BringToFront()
        ' Standard mode sets fixed values, then leaves through Exit Sub so no part of iDruk is
        ' read. The two colours match user codes 3 (MidnightBlue) for Tarot and 1 (DarkGreen) for
        ' Kart.
        If wyraz = "nasze" Then
            chkY.Checked = False
            cboDŻ.Text = "Metoda sumaryczna"
            cboDiament.Text = "Diament Kabalistyczny z podliczbami"
            optNY.Checked = True : optChiny.Checked = True
            optNT.Checked = True
            cmdTarotKolor.BackColor = Color.MidnightBlue
            cmdTarotKolor.Text = "Wybór koloru tła rozkładów Tarota: 3"
            optAD.Checked = True : optNK.Checked = True
            cmdKartyKolor.BackColor = Color.DarkGreen
            cmdKartyKolor.Text = "Wybór koloru tła rozkładów Kart: 1"
            opt32.Checked = True : chkOdwrót.Checked = False : chkRuny.Checked = False
            optPion.Checked = True : chkCentruj.Checked = True
            optKolor.Checked = True : chkLiczby.Checked = True
            optDiagram.Checked = True : chkStylXP.Checked = True : chkPDF.Checked = True
            optLich.Checked = True : chkPodliczby.Checked = True
            optWord.Checked = True
            Exit Sub
        End If
        ' Two decoding styles follow. Pairs with Else turn any code other than the tested letter
        ' into the opposite state, so an empty or unexpected iDruk(1) leaves chkY unchecked. Lines
        ' without Else, such as those for iDruk(2) to iDruk(4), change nothing on an unknown code,
        ' and the control keeps its designer value.
        If iDruk(1) = "T" Then chkY.Checked = True Else chkY.Checked = False
        If iDruk(2) = "S" Then cboDŻ.Text = "Metoda sumaryczna"
        If iDruk(2) = "W" Then cboDŻ.Text = "Metoda wertykalna"
        If iDruk(2) = "H" Then cboDŻ.Text = "Metoda horyzontalna"
        If iDruk(2) = "R" Then cboDŻ.Text = "Metoda redukcyjna"
        If iDruk(3) = "N" Then cboDiament.Text = "Diament Życia Kabalistyczny"
        If iDruk(3) = "T" Then cboDiament.Text = "Diament Kabalistyczny i Rozszerzony"
        If iDruk(3) = "P" Then cboDiament.Text = "Diament Kabalistyczny z podliczbami"
        If iDruk(3) = "R" Then cboDiament.Text = "Diament Rozszerzony z podliczbami"
        If iDruk(4) = "N" Then optNY.Checked = True
        If iDruk(4) = "S" Then optSY.Checked = True
        If iDruk(4) = "W" Then optWY.Checked = True
        If iDruk(5) = "C" Then optChiny.Checked = True Else optPolska.Checked = True
        If iDruk(6) = "N" Then optNT.Checked = True
        If iDruk(6) = "S" Then optST.Checked = True
        If iDruk(6) = "W" Then optWT.Checked = True
        ' This uses the same six-code table as Activated. For example, iDruk(7) = "4" gives
        ' BackColor FromArgb(0, 0, 64) and a caption ending in ": 4", while any code outside "1"
        ' to "6" leaves the button as designed.
        If iDruk(7) = "1" Then
            cmdTarotKolor.BackColor = Color.DarkGreen
            cmdTarotKolor.Text = "Wybór koloru tła rozkładów Tarota: 1"
        ElseIf iDruk(7) = "2" Then
            cmdTarotKolor.BackColor = Color.FromArgb(0, 64, 0)
            cmdTarotKolor.Text = "Wybór koloru tła rozkładów Tarota: 2"
        ElseIf iDruk(7) = "3" Then
            cmdTarotKolor.BackColor = Color.MidnightBlue
            cmdTarotKolor.Text = "Wybór koloru tła rozkładów Tarota: 3"
        ElseIf iDruk(7) = "4" Then
            cmdTarotKolor.BackColor = Color.FromArgb(0, 0, 64)
            cmdTarotKolor.Text = "Wybór koloru tła rozkładów Tarota: 4"
        ElseIf iDruk(7) = "5" Then
            cmdTarotKolor.BackColor = Color.FromArgb(64, 64, 64)
            cmdTarotKolor.Text = "Wybór koloru tła rozkładów Tarota: 5"
        ElseIf iDruk(7) = "6" Then
            cmdTarotKolor.BackColor = Color.Black
            cmdTarotKolor.Text = "Wybór koloru tła rozkładów Tarota: 6"
        End If
        ' iDruk(8) uses the letters D, M and C for optAD, optAM and optTT respectively.
        If iDruk(8) = "D" Then optAD.Checked = True
        If iDruk(8) = "M" Then optAM.Checked = True
        If iDruk(8) = "C" Then optTT.Checked = True
        If iDruk(9) = "N" Then optNK.Checked = True
        If iDruk(9) = "S" Then optSK.Checked = True
        If iDruk(9) = "W" Then optWK.Checked = True
        If iDruk(10) = "1" Then
            cmdKartyKolor.BackColor = Color.DarkGreen
            cmdKartyKolor.Text = "Wybór koloru tła rozkładów Kart: 1"
        ElseIf iDruk(10) = "2" Then
            cmdKartyKolor.BackColor = Color.FromArgb(0, 64, 0)
            cmdKartyKolor.Text = "Wybór koloru tła rozkładów Kart: 2"
        ElseIf iDruk(10) = "3" Then
            cmdKartyKolor.BackColor = Color.MidnightBlue
            cmdKartyKolor.Text = "Wybór koloru tła rozkładów Kart: 3"
        ElseIf iDruk(10) = "4" Then
            cmdKartyKolor.BackColor = Color.FromArgb(0, 0, 64)
            cmdKartyKolor.Text = "Wybór koloru tła rozkładów Kart: 4"
        ElseIf iDruk(10) = "5" Then
            cmdKartyKolor.BackColor = Color.FromArgb(64, 64, 64)
            cmdKartyKolor.Text = "Wybór koloru tła rozkładów Kart: 5"
        ElseIf iDruk(10) = "6" Then
            cmdKartyKolor.BackColor = Color.Black
            cmdKartyKolor.Text = "Wybór koloru tła rozkładów Kart: 6"
        End If
        ' The digits "2", "3" and "5" select opt24, opt32 and opt52; any other code selects none
        ' of them here.
        If iDruk(11) = "2" Then opt24.Checked = True
        If iDruk(11) = "3" Then opt32.Checked = True
        If iDruk(11) = "5" Then opt52.Checked = True
        If iDruk(12) = "T" Then chkOdwrót.Checked = True Else chkOdwrót.Checked = False
        If iDruk(13) = "T" Then chkRuny.Checked = True Else chkRuny.Checked = False
        If iDruk(14) = "V" Then optPion.Checked = True Else optPoziom.Checked = True
        If iDruk(15) = "T" Then chkCentruj.Checked = True Else chkCentruj.Checked = False
        If iDruk(16) = "K" Then optKolor.Checked = True Else optMono.Checked = True
        If iDruk(17) = "T" Then chkLiczby.Checked = True Else chkLiczby.Checked = False
        If iDruk(18) = "K" Then optKwadrat.Checked = True Else optDiagram.Checked = True

        If iDruk(19) = "T" Then chkStylXP.Checked = True Else chkStylXP.Checked = False
        If iDruk(20) = "T" Then chkPDF.Checked = True Else chkPDF.Checked = False
        ' This is a three-way choice: Z and L pick their own options, and every other value,
        ' including an empty one, falls to optPolski.
        If iDruk(21) = "Z" Then
            optZłoty.Checked = True
        ElseIf iDruk(21) = "L" Then
            optLich.Checked = True
        Else
            optPolski.Checked = True
        End If
        If iDruk(22) = "T" Then chkPodliczby.Checked = True Else chkPodliczby.Checked = False
        ' Only "T" selects optWord; any other value selects optOpen.
        If iDruk(23) = "T" Then optWord.Checked = True Else optOpen.Checked = True
    End Sub
    ''' <summary>
    ''' Shows panAlfabet over the other panels; cmdExit_Click reverses both steps, so the two
    ''' handlers stay paired.
    ''' </summary>
    Private Sub cmdAlfabet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlfabet.Click
        panAlfabet.Visible = True
        panAlfabet.BringToFront()
    End Sub
    ''' <summary>
    ''' Sends the panel back before hiding it, the reverse of cmdAlfabet_Click, so whichever panel
    ''' lies beneath is left on top.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        panAlfabet.SendToBack()
        panAlfabet.Visible = False
    End Sub

End Class
