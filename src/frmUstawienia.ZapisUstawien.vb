' Reads the choices on the settings form and stores each one as a one-letter or one-digit code in
' a fixed slot of the shared iDruk array, from slot 1 to slot 23. It also sets the shared
' variables that the readings use, saves the settings and returns to the menu. Cancel closes the
' form without changing anything. The two colour buttons hide this form and open a colour form
' inside frmEzo. While wyraz equals "nasze", the change handlers force certain controls back to
' fixed values. The Resize handlers scale each control from its base size by skalaX and skalaY:
' the form's own Resize computes these factors, and the panel Resize handlers then read them.
Partial Public Class frmUstawienia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works through the iDruk slots in order. Where a block tests several options with ElseIf and
    ''' none of them matches, that slot and its variable keep their earlier values.
    ''' </summary>
    Private Sub cmdAkceptuj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAkceptuj.Click

        '*** Podstawowe Ustawienia
        '*** Numerologia/Cyfrologia
        If chkY.Checked = True Then
            ' Slot 1 only records the checkbox; no other variable is set here.
            iDruk(1) = "T"
        Else
            iDruk(1) = "N"
        End If

        ' The combo's text is compared word for word. Any text other than these four leaves
        ' iDruk(2) unchanged.
        If cboDŻ.Text = "Metoda wertykalna" Then
            iDruk(2) = "W"
        ElseIf cboDŻ.Text = "Metoda horyzontalna" Then
            iDruk(2) = "H"
        ElseIf cboDŻ.Text = "Metoda redukcyjna" Then
            iDruk(2) = "R"
        ElseIf cboDŻ.Text = "Metoda sumaryczna" Then
            iDruk(2) = "S"
        End If

        ' As with slot 2, the text must match one of the four item captions exactly, or iDruk(3)
        ' stays as it was.
        If cboDiament.Text = "Diament Kabalistyczny i Rozszerzony" Then
            iDruk(3) = "T"
        ElseIf cboDiament.Text = "Diament Życia Kabalistyczny" Then
            iDruk(3) = "N"
        ElseIf cboDiament.Text = "Diament Kabalistyczny z podliczbami" Then
            iDruk(3) = "P"
        ElseIf cboDiament.Text = "Diament Rozszerzony z podliczbami" Then
            iDruk(3) = "R"
        End If

        '*** YiJing
        If optSY.Checked = True Then
            ' Each tempo letter comes paired with a factor: S gives 0.25, N gives 1 and W gives 4.
            ' The same pattern repeats below for tczas and tkczas.
            iDruk(4) = "S"
            lczas = 0.25
        ElseIf optNY.Checked = True Then
            iDruk(4) = "N"
            lczas = 1
        ElseIf optWY.Checked = True Then
            iDruk(4) = "W"
            lczas = 4
        End If

        ' Any state other than optChiny checked counts as "P".
        If optChiny.Checked = True Then
            iDruk(5) = "C"
            moneta_polska = False
        Else
            iDruk(5) = "P"
            moneta_polska = True
        End If

        '*** Tarot
        If optST.Checked = True Then
            iDruk(6) = "S"
            tczas = 0.25
        ElseIf optNT.Checked = True Then
            iDruk(6) = "N"
            tczas = 1
        ElseIf optWT.Checked = True Then
            iDruk(6) = "W"
            tczas = 4
        End If

        ' The slot holds the last character of the button's caption. CByte turns that character
        ' into tlo, so the caption must end in a digit.
        iDruk(7) = Microsoft.VisualBasic.Right(cmdTarotKolor.Text, 1)
        ' The readings take the accepted background at once, as after frmBarwy's Akceptuj: the
        ' standard settings' colour was saved, but the user's stayed on till the next start.
        tlo = CByte(iDruk(7)) : WczytajTlo()

        If optAD.Checked = True Then
            taltar = "D"
            talia = "duże"
        ElseIf optAM.Checked = True Then
            taltar = "M"
            talia = "małe"
        ElseIf optTT.Checked = True Then
            taltar = "C"
            talia = "cała"
        End If

        ' taltar keeps its old value when none of the three deck options is checked, so slot 8
        ' repeats the value last stored.
        iDruk(8) = taltar

        '** Karty
        If optSK.Checked = True Then
            iDruk(9) = "S"
            tkczas = 0.25
        ElseIf optNK.Checked = True Then
            iDruk(9) = "N"
            tkczas = 1
        ElseIf optWK.Checked = True Then
            iDruk(9) = "W"
            tkczas = 4
        End If

        ' This follows the tarot colour above: the last digit of the caption becomes tloK, and the
        ' card background is applied at once.
        iDruk(10) = Microsoft.VisualBasic.Right(cmdKartyKolor.Text, 1)
        tloK = CByte(iDruk(10)) : WczytajTloK()

        ' talkar is the first digit of the deck size. talia is also set in the tarot block, so
        ' after accept it holds the card deck value ("24", "32" or "52") whenever one of these
        ' options is checked.
        If opt24.Checked = True Then
            talkar = "2"
            talia = "24"
            iDruk(11) = talkar
        ElseIf opt32.Checked = True Then
            talkar = "3"
            talia = "32"
            iDruk(11) = talkar
        ElseIf opt52.Checked = True Then
            talkar = "5"
            iDruk(11) = talkar
            talia = "52"
        End If

        ' The same checkbox drives slot 12 and rozrozniaj together.
        If chkOdwrót.Checked = True Then
            iDruk(12) = "T"
            rozrozniaj = True
        Else
            iDruk(12) = "N"
            rozrozniaj = False
        End If

        '*** Runy
        If chkRuny.Checked = True Then
            iDruk(13) = "T"
        Else
            iDruk(13) = "N"
        End If

        ' This block writes slot 13 again with the same letter and also sets nieodwracalne from
        ' chkRuny.
        If chkRuny.Checked = True Then
            iDruk(13) = "T"
            nieodwracalne = True
        Else
            iDruk(13) = "N"
            nieodwracalne = False
        End If

        '*** Definicje
        If optPion.Checked = True Then
            ' Vertical layout gives "V" with orient and lupOrient False. Anything else gives "H"
            ' with both True.
            orient = False
            lupOrient = False
            orientacja = "V"
            iDruk(14) = "V"
        Else
            orient = True
            lupOrient = True
            orientacja = "H"
            iDruk(14) = "H"
        End If

        ' Slot 15 and centruj follow chkCentruj together.
        If chkCentruj.Checked = True Then
            iDruk(15) = "T"
            centruj = True
        Else
            iDruk(15) = "N"
            centruj = False
        End If

        ' "K" stands for optKolor checked and clears wydruk_mono. Otherwise the slot gets "M" and
        ' wydruk_mono is True.
        If optKolor.Checked = True Then
            iDruk(16) = "K"
            wydruk_mono = False
        Else
            iDruk(16) = "M"
            wydruk_mono = True
        End If

        ' Slot 17 only records the checkbox; nothing else is set here.
        If chkLiczby.Checked = True Then
            iDruk(17) = "T"
        Else
            iDruk(17) = "N"
        End If

        ' "K" when optKolor's neighbour optKwadrat is checked, otherwise "D".
        If optKwadrat.Checked = True Then
            iDruk(18) = "K"
        Else
            iDruk(18) = "D"
        End If

        '*** Ogólne
        If (iDruk(19) = "T" And chkStylXP.Checked = False) Or (iDruk(19) = "N" And chkStylXP.Checked = True) Then
            ' This runs only when the stored slot 19 differs from the checkbox, for example "T"
            ' stored with the box now cleared. If slot 19 holds anything other than "T" or "N",
            ' the block is skipped. Slots 1 to 18 and the new slot 19 are saved before koniec is
            ' called with wyraz set to "stylXP".
            MsgBox("Aby zmienić styl XP formularzy konieczne jest" & vbCrLf & "ponowne uruchomienie Ezoteryka.", MsgBoxStyle.Information, "Zmiana stylu XP formularzy")
            stylXP = chkStylXP.Checked
            If stylXP = True Then
                iDruk(19) = "T"
            Else
                iDruk(19) = "N"
            End If
            ZapiszUstawienia()
            wyraz = "stylXP"
            koniec()
        End If

        ' Slot 20 and zapisPDF both follow chkPDF.
        zapisPDF = chkPDF.Checked
        If chkPDF.Checked = True Then
            iDruk(20) = "T"
            zapisPDF = True
        Else
            iDruk(20) = "N"
            zapisPDF = False
        End If

        ' Each deck letter sets a card width: L gives 103, Z gives 122, and the default P, used
        ' when neither option is checked, gives 100.
        If optLich.Checked = True Then
            taliaTarota = "L"
            szerokosckart = 103
        ElseIf optZłoty.Checked = True Then
            taliaTarota = "Z"
            szerokosckart = 122
        Else
            taliaTarota = "P"
            szerokosckart = 100
        End If
        iDruk(21) = taliaTarota
        ' Runs on every accept, even when the deck did not change: names and pictures of the deck.
        WczytajArkana1()
        ' Extra bitmaps are loaded only for the L and Z decks.
        If taliaTarota <> "P" Then wczytajBitmapyR()
        ' Slot 22 records chkPodliczby as "T" or "N".
        If chkPodliczby.Checked = True Then
            iDruk(22) = "T"
        Else
            iDruk(22) = "N"
        End If

        ' Slot 23 is "T" only when optWord is checked.
        If optWord.Checked Then
            iDruk(23) = "T"
        Else
            iDruk(23) = "N"
        End If

        '** Zapis ustawień do txt
        ZapiszUstawienia()

        ' The main window and its menu are shown again after this form closes, by wczytajMenu:
        ' shown alone, the menu kept the settings' title and forma "Ustaw".
        Me.Close()
        Call wczytajMenu()
    End Sub

    ''' <summary>
    ''' Changes no slot or variable. The menu is reloaded the same way as after accept.
    ''' </summary>
    Private Sub cmdAnuluj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAnuluj.Click
        Me.Close()
        Call wczytajMenu()
    End Sub

    ''' <summary>
    ''' Acts only while wyraz is empty. It hides this form and the menu and sets tloTar False; the
    ''' tarot button sets it True. frmEzo is shown after its child so the parent window is visible.
    ''' </summary>
    Private Sub cmdKartyKolor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdKartyKolor.Click

        If wyraz = vbNullString Then
            Me.Hide()
            frmEzo.MenuEzo1.Hide()
            tloTar = False
            ' Made an MDI child before it is shown: under Mono a form that becomes one in its Load
            ' leaves a stray window behind, whose messages reach it after it is closed.
            frmBarwyKlas.MdiParent = frmEzo
            frmBarwyKlas.Show()
            frmEzo.Show()
        End If

    End Sub

    ''' <summary>
    ''' This mirrors cmdKartyKolor_Click, with frmBarwy and tloTar True. The MdiParent is again set
    ''' before Show.
    ''' </summary>
    Private Sub cmdTarotKolor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTarotKolor.Click

        If wyraz = vbNullString Then
            Me.Hide()
            frmEzo.MenuEzo1.Hide()
            tloTar = True
            frmBarwy.MdiParent = frmEzo
            frmBarwy.Show()
            frmEzo.Show()
        End If

    End Sub

    ''' <summary>
    ''' While wyraz is "nasze", checking the box sets it back to False. That change raises this
    ''' event once more, but the second assignment changes nothing, so it stops there.
    ''' </summary>
    Private Sub chkY_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkY.CheckedChanged
        If wyraz = "nasze" Then chkY.Checked = False
    End Sub

    Private Sub chkLiczby_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkLiczby.CheckedChanged
        If wyraz = "nasze" Then chkLiczby.Checked = True
    End Sub

    ''' <summary>
    ''' optSY and optWY both snap back to optNY. Checking optNY unchecks them and raises their
    ''' handler again; setting optNY.Checked to True a second time is then a no-op.
    ''' </summary>
    Private Sub optSY_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optSY.CheckedChanged
        If wyraz = "nasze" Then optNY.Checked = True
    End Sub

    Private Sub optWY_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optWY.CheckedChanged
        If wyraz = "nasze" Then optNY.Checked = True
    End Sub

    ''' <summary>
    ''' In "nasze" mode the coin choice is pinned to optChiny, which cmdAkceptuj stores as "C".
    ''' </summary>
    Private Sub optPolska_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optPolska.CheckedChanged
        If wyraz = "nasze" Then optChiny.Checked = True
    End Sub

    ''' <summary>
    ''' In "nasze" mode the rune box is kept unchecked, so slot 13 gets "N".
    ''' </summary>
    Private Sub chkRuny_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkRuny.CheckedChanged
        If wyraz = "nasze" Then chkRuny.Checked = False
    End Sub

    ''' <summary>
    ''' optST and optWT snap back to optNT, so tczas ends up as 1 on accept.
    ''' </summary>
    Private Sub optST_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optST.CheckedChanged
        If wyraz = "nasze" Then optNT.Checked = True
    End Sub

    Private Sub optWT_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optWT.CheckedChanged
        If wyraz = "nasze" Then optNT.Checked = True
    End Sub

    ''' <summary>
    ''' The tarot deck is pinned to optAD, which gives taltar "D".
    ''' </summary>
    Private Sub optAM_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optAM.CheckedChanged
        If wyraz = "nasze" Then optAD.Checked = True
    End Sub

    Private Sub optTT_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optTT.CheckedChanged
        If wyraz = "nasze" Then optAD.Checked = True
    End Sub

    ''' <summary>
    ''' The card tempo is pinned to optNK, which gives tkczas 1.
    ''' </summary>
    Private Sub optSK_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optSK.CheckedChanged
        If wyraz = "nasze" Then optNK.Checked = True
    End Sub

    Private Sub optWK_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optWK.CheckedChanged
        If wyraz = "nasze" Then optNK.Checked = True
    End Sub

    ''' <summary>
    ''' Both 24 and 52 snap back to 32, which gives talkar "3".
    ''' </summary>
    Private Sub opt24_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opt24.CheckedChanged
        If wyraz = "nasze" Then opt32.Checked = True
    End Sub

    Private Sub opt52_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opt52.CheckedChanged
        If wyraz = "nasze" Then opt32.Checked = True
    End Sub

    ''' <summary>
    ''' Reversed cards stay off in "nasze" mode, so rozrozniaj is False on accept.
    ''' </summary>
    Private Sub chkOdwrót_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkOdwrót.CheckedChanged
        If wyraz = "nasze" Then chkOdwrót.Checked = False
    End Sub

    Private Sub cboDŻ_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboDŻ.SelectedIndexChanged
        ' This text is what cmdAkceptuj maps to "S".
        If wyraz = "nasze" Then cboDŻ.Text = "Metoda sumaryczna"
    End Sub

    Private Sub cboDiament_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As EventArgs) Handles cboDiament.SelectedIndexChanged
        ' Forces the first item in the list, so the list must contain at least one item.
        If wyraz = "nasze" Then cboDiament.Text = cboDiament.Items(0).ToString
    End Sub

    ''' <summary>
    ''' The 16 controls in pion are listed in the same order as the kartaL, kartaT, kartaW, kartaH
    ''' and kartaF indices 0 to 15. Reordering the list would swap their base sizes.
    ''' </summary>
    Private Sub frmUstawienia_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize

        Dim pion() As Control = {lblNumer, panNumer, panAlfabet, panDefin, lblYiJing, panYiJing, lblRuny, panRuny, _
                                 lblTarot, panTarot, lblKarty, panKarty, lblForma, panForma, cmdAnuluj, cmdAkceptuj}

        Dim p As Short

        ' Skipped unless forma is "Ustaw".
        If forma <> "Ustaw" Then Exit Sub

        '*** powiększanie lub pomniejszanie obiektów, narzędzie: Lupa
        If lupka = True Then
            ' The base design size is 990 by 636. For example, a form 1485 wide and 954 high gives
            ' skalaX 1.5 and skalaY 1.5. Fonts follow skalaY only.
            skalaX = Me.Width / 990
            skalaY = Me.Height / 636
        Else
            skalaX = 1
            skalaY = 1
        End If

        ' A zero factor would shrink every control and font to nothing, so nothing is moved.
        If skalaX = 0 Or skalaY = 0 Then Exit Sub

        ' When blokuj is True, the controls keep their current size, but the form is still fitted
        ' to frmEzo below.
        If blokuj = False Then
            For p = 0 To 15
                pion(p).Left = kartaL(p) * skalaX
                pion(p).Top = kartaT(p) * skalaY
                pion(p).Width = kartaW(p) * skalaX
                pion(p).Height = kartaH(p) * skalaY
                pion(p).Font = New Font(pion(p).Font.Name, CSng(kartaF(p) * skalaY), pion(p).Font.Style, pion(p).Font.Unit)
            Next p
            ' panDefin is pion(3). These fixed base widths override the width the loop gave it
            ' from kartaW(3).
            panDefin.Width = 968 * skalaX
            dgvDefin.Width = 952 * skalaX
        End If

        ' Setting the size here raises Resize again. The second pass computes the same factors and
        ' assigns the same size, so no further event follows.
        Me.Width = frmEzo.Width - 20
        Me.Height = frmEzo.Height - 43

    End Sub

#Region "Skalowanie Font'ów i kontrolek"

    ''' <summary>
    ''' The form's Resize loop changes the panel's size, which raises this handler after skalaX and
    ''' skalaY have already been updated. The base font is 11.25 at scale 1.
    ''' </summary>
    Private Sub panRuny_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles panRuny.Resize
        chkRuny.Left = 17 * skalaX
        chkRuny.Top = 18 * skalaY
        chkRuny.Width = 220 * skalaX
        chkRuny.Height = 203 * skalaY
        chkRuny.Font = New Font(chkRuny.Font.Name, CSng(11.25 * skalaY), chkRuny.Font.Style, chkRuny.Font.Unit)
    End Sub

    ''' <summary>
    ''' The option buttons are placed inside their frames, so their Left and Top are measured from
    ''' the frame, not from the panel.
    ''' </summary>
    Private Sub panYiJing_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles panYiJing.Resize

        fraTempoYiJing.Left = 19 * skalaX
        fraTempoYiJing.Top = 18 * skalaY
        fraTempoYiJing.Width = 140 * skalaX
        fraTempoYiJing.Height = 100 * skalaY
        fraTempoYiJing.Font = New Font(fraTempoYiJing.Font.Name, CSng(11.25 * skalaY), fraTempoYiJing.Font.Style, fraTempoYiJing.Font.Unit)

        optSY.Width = 69 * skalaX
        optSY.Height = 21 * skalaY
        optSY.Left = 24 * skalaX
        optSY.Top = 19 * skalaY
        optSY.Font = New Font(optSY.Font.Name, CSng(11.25 * skalaY), optSY.Font.Style, optSY.Font.Unit)

        optNY.Width = 88 * skalaX
        optNY.Height = 21 * skalaY
        optNY.Left = 24 * skalaX
        optNY.Top = 42 * skalaY
        optNY.Font = New Font(optNY.Font.Name, CSng(11.25 * skalaY), optNY.Font.Style, optNY.Font.Unit)

        optWY.Width = 67 * skalaX
        optWY.Height = 21 * skalaY
        optWY.Left = 24 * skalaX
        optWY.Top = 65 * skalaY
        optWY.Font = New Font(optWY.Font.Name, CSng(11.25 * skalaY), optWY.Font.Style, optWY.Font.Unit)

        fraMonety.Left = 19 * skalaX
        fraMonety.Top = 134 * skalaY
        fraMonety.Width = 140 * skalaX
        fraMonety.Height = 100 * skalaY
        fraMonety.Font = New Font(fraMonety.Font.Name, CSng(11.25 * skalaY), fraMonety.Font.Style, fraMonety.Font.Unit)

        optChiny.Width = 82 * skalaX
        optChiny.Height = 21 * skalaY
        optChiny.Left = 24 * skalaX
        optChiny.Top = 30 * skalaY
        optChiny.Font = New Font(optChiny.Font.Name, CSng(11.25 * skalaY), optChiny.Font.Style, optChiny.Font.Unit)

        optPolska.Width = 73 * skalaX
        optPolska.Height = 21 * skalaY
        optPolska.Left = 24 * skalaX
        optPolska.Top = 57 * skalaY
        optPolska.Font = New Font(optPolska.Font.Name, CSng(11.25 * skalaY), optPolska.Font.Style, optPolska.Font.Unit)

    End Sub

    ''' <summary>
    ''' This scales the card panel's controls the same way, from fixed base positions and the 11.25
    ''' base font.
    ''' </summary>
    Private Sub panKarty_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles panKarty.Resize

        fraTempoKarty.Left = 14 * skalaX
        fraTempoKarty.Top = 12 * skalaY
        fraTempoKarty.Width = 282 * skalaX
        fraTempoKarty.Height = 86 * skalaY
        fraTempoKarty.Font = New Font(fraTempoKarty.Font.Name, CSng(11.25 * skalaY), fraTempoKarty.Font.Style, fraTempoKarty.Font.Unit)

        optSK.Left = 24 * skalaX
        optSK.Top = 19 * skalaY
        optSK.Width = 77 * skalaX
        optSK.Height = 21 * skalaY
        optSK.Font = New Font(optSK.Font.Name, CSng(11.25 * skalaY), optSK.Font.Style, optSK.Font.Unit)

        optNK.Left = 24 * skalaX
        optNK.Top = 39 * skalaY
        optNK.Width = 89 * skalaX
        optNK.Height = 21 * skalaY
        optNK.Font = New Font(optNK.Font.Name, CSng(11.25 * skalaY), optNK.Font.Style, optNK.Font.Unit)

        optWK.Left = 24 * skalaX
        optWK.Top = 59 * skalaY
        optWK.Width = 68 * skalaX
        optWK.Height = 21 * skalaY
        optWK.Font = New Font(optWK.Font.Name, CSng(11.25 * skalaY), optWK.Font.Style, optWK.Font.Unit)

        cmdKartyKolor.Left = 14 * skalaX
        cmdKartyKolor.Top = 105 * skalaY
        cmdKartyKolor.Width = 282 * skalaX
        cmdKartyKolor.Height = 27 * skalaY
        cmdKartyKolor.Font = New Font(cmdKartyKolor.Font.Name, CSng(11.25 * skalaY), cmdKartyKolor.Font.Style, cmdKartyKolor.Font.Unit)

        fraTaliaKarty.Left = 14 * skalaX
        fraTaliaKarty.Top = 138 * skalaY
        fraTaliaKarty.Width = 282 * skalaX
        fraTaliaKarty.Height = 86 * skalaY
        fraTaliaKarty.Font = New Font(fraTaliaKarty.Font.Name, CSng(11.25 * skalaY), fraTaliaKarty.Font.Style, fraTaliaKarty.Font.Unit)

        opt24.Left = 24 * skalaX
        opt24.Top = 19 * skalaY
        opt24.Width = 77 * skalaX
        opt24.Height = 21 * skalaY
        opt24.Font = New Font(opt24.Font.Name, CSng(11.25 * skalaY), opt24.Font.Style, opt24.Font.Unit)

        opt32.Left = 24 * skalaX
        opt32.Top = 39 * skalaY
        opt32.Width = 77 * skalaX
        opt32.Height = 21 * skalaY
        opt32.Font = New Font(opt32.Font.Name, CSng(11.25 * skalaY), opt32.Font.Style, opt32.Font.Unit)

        opt52.Left = 24 * skalaX
        opt52.Top = 59 * skalaY
        opt52.Width = 77 * skalaX
        opt52.Height = 21 * skalaY
        opt52.Font = New Font(opt52.Font.Name, CSng(11.25 * skalaY), opt52.Font.Style, opt52.Font.Unit)

        chkOdwrót.Left = 14 * skalaX
        chkOdwrót.Top = 230 * skalaY
        chkOdwrót.Width = 305 * skalaX
        chkOdwrót.Height = 21 * skalaY
        chkOdwrót.Font = New Font(chkOdwrót.Font.Name, CSng(11.25 * skalaY), chkOdwrót.Font.Style, chkOdwrót.Font.Unit)

    End Sub

#End Region

End Class
