' Builds and drives the screen where a card, tarot or rune layout is designed or read back. The
' mode comes from the shared value horoskop ("projektkarty", "projekttarot" or "projektruny") and
' the shared flag trybOdczyt. The Load handler sets captions, colours, the deck size lt and
' whether the scroll bars are visible. In design mode it then resets the first lt picture boxes
' and their entries in tas, tarwla and toolcik; in read mode it calls the menu setup routines and
' then rozkładProjektowany. wyswietlKarte reads the signed value tas(k) for the picture box at the
' shared index and shows the matching image and description in frmKarta, frmArkan or frmKamien,
' placed beside frmEzo, and the horizontal scroll handler moves the box at that same index. Load,
' wyswietlKarte and the scroll handler each rebuild the same 78-slot lookup of imgKarta controls,
' and the last two rely on index having been set elsewhere.
Partial Public Class frmProjekt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens a detail window for the picture box at index. The sign of tas(k) picks upright
    ''' (positive) or reversed (negative) artwork and text, and horoskop picks which of the three
    ''' detail forms is filled. When no branch matches, the window's content is left as it was, but
    ''' the positioning block below still moves and shows it.
    ''' </summary>
    Private Sub wyswietlKarte()

        ' Slot i of kartki holds the designer control imgKarta{i}, and the array is rebuilt on
        ' every call. index must stay within 0..77.
        Dim kartki(77) As PictureBox

        kartki(0) = imgKarta0
        kartki(1) = imgKarta1
        kartki(2) = imgKarta2
        kartki(3) = imgKarta3
        kartki(4) = imgKarta4
        kartki(5) = imgKarta5
        kartki(6) = imgKarta6
        kartki(7) = imgKarta7
        kartki(8) = imgKarta8
        kartki(9) = imgKarta9
        kartki(10) = imgKarta10
        kartki(11) = imgKarta11
        kartki(12) = imgKarta12
        kartki(13) = imgKarta13
        kartki(14) = imgKarta14
        kartki(15) = imgKarta15
        kartki(16) = imgKarta16
        kartki(17) = imgKarta17
        kartki(18) = imgKarta18
        kartki(19) = imgKarta19
        kartki(20) = imgKarta20
        kartki(21) = imgKarta21
        kartki(22) = imgKarta22
        kartki(23) = imgKarta23
        kartki(24) = imgKarta24
        kartki(25) = imgKarta25
        kartki(26) = imgKarta26
        kartki(27) = imgKarta27
        kartki(28) = imgKarta28
        kartki(29) = imgKarta29
        kartki(30) = imgKarta30
        kartki(31) = imgKarta31
        kartki(32) = imgKarta32
        kartki(33) = imgKarta33
        kartki(34) = imgKarta34
        kartki(35) = imgKarta35
        kartki(36) = imgKarta36
        kartki(37) = imgKarta37
        kartki(38) = imgKarta38
        kartki(39) = imgKarta39
        kartki(40) = imgKarta40
        kartki(41) = imgKarta41
        kartki(42) = imgKarta42
        kartki(43) = imgKarta43
        kartki(44) = imgKarta44
        kartki(45) = imgKarta45
        kartki(46) = imgKarta46
        kartki(47) = imgKarta47
        kartki(48) = imgKarta48
        kartki(49) = imgKarta49
        kartki(50) = imgKarta50
        kartki(51) = imgKarta51
        kartki(52) = imgKarta52
        kartki(53) = imgKarta53
        kartki(54) = imgKarta54
        kartki(55) = imgKarta55
        kartki(56) = imgKarta56
        kartki(57) = imgKarta57
        kartki(58) = imgKarta58
        kartki(59) = imgKarta59
        kartki(60) = imgKarta60
        kartki(61) = imgKarta61
        kartki(62) = imgKarta62
        kartki(63) = imgKarta63
        kartki(64) = imgKarta64
        kartki(65) = imgKarta65
        kartki(66) = imgKarta66
        kartki(67) = imgKarta67
        kartki(68) = imgKarta68
        kartki(69) = imgKarta69
        kartki(70) = imgKarta70
        kartki(71) = imgKarta71
        kartki(72) = imgKarta72
        kartki(73) = imgKarta73
        kartki(74) = imgKarta74
        kartki(75) = imgKarta75
        kartki(76) = imgKarta76
        kartki(77) = imgKarta77

        ' k is recomputed only in read mode; in design mode this routine uses whatever k already
        ' holds. VB's And binds tighter than Or, so the first test reads syg <> 0 Or (tarot And
        ' (sygn <> 0 Or sygk <> 0)).
        If trybOdczyt = True Then
            ' Box 0 maps to the last slot, lt, when syg, sygn or sygk is non-zero outside
            ' archiwum; e.g. a 22-card tarot deck with sygn set gives k = 22.
            If (syg <> 0 Or horoskop = "projekttarot" And (sygn <> 0 Or sygk <> 0)) And index = 0 And archiwum = False Then
                k = lt
            ElseIf horoskop = "projekttarot" And sygp <> 0 And index = 1 And archiwum = False Then
                k = lt - 1
            ElseIf horoskop = "projekttarot" And sygp <> 0 And index > 1 And archiwum = False And wlasny = False And powKar = False Then
                k = index - 1
            ElseIf (syg <> 0 Or horoskop = "projekttarot" And (sygn <> 0 Or sygk <> 0)) And index > 0 And archiwum = False And wlasny = False And powKar = False Then
                k = index
            Else
                ' The default mapping is one-based: box 0 reads tas(1), matching the Load loop
                ' that clears tas(i + 1) for box i.
                k = index + 1
            End If
        End If

        ' An empty picture box is ignored entirely, including the positioning block below.
        If kartki(index).Image IsNot Nothing Then

            ' In wlasny mode the tooltip starts with the slot number from Str, which adds a
            ' leading space for positive values, followed by the text stored in toolcik(k).
            If wlasny = True Then
                ToolTip1.SetToolTip(kartki(index), Str(k) + " - " + toolcik(k))
            End If

            ' For classic cards, the file name takes the last two characters of Str(n - 1), where
            ' n = Abs(tas(k)). E.g. n = 12 gives Str(11) = " 11", so the file is Cassino_11.bmp; a
            ' one-digit value keeps Str's leading space in those two characters. The title and
            ' description use the same zero-based n - 1 into kar and opiskar, with column 0 for
            ' upright.
            If horoskop = "projektkarty" And tas(k) > 0 Then

                frmKarta.imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(k)) - 1), 2) & ".bmp")
                frmKarta.Text = " " & Str(Math.Abs(tas(k))) + "  " & kar(Math.Abs(tas(k)) - 1)
                frmKarta.Show()
                frmKarta.lblZnaczenie.Text = opiskar(Math.Abs(tas(k)) - 1, 0)

            ElseIf horoskop = "projekttarot" And tas(k) > 0 Then

                ' Deck "P" is read from jpg files on disk. Any other deck uses the bitmaps held in
                ' bitmapR, which Load asks wczytajBitmapyR to fill whenever bitmapR(0) is Nothing.
                If taliaTarota = "P" Then
                    frmArkan.imgArkan.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(k)) - 1), 2) & ".jpg")
                Else
                    frmArkan.imgArkan.Image = bitmapR(tas(k) - 1)
                End If

                frmArkan.Text = " " & Str(Math.Abs(tas(k))) + "  " & ark(Math.Abs(tas(k)) - 1)
                frmArkan.Show()
                frmArkan.lblZnaczenie.Text = arkan(Math.Abs(tas(k)) - 1, 0)

            ElseIf horoskop = "projektruny" And tas(index + 1) > 0 Then

                frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(k))), 2) & ".jpg")

                frmKamien.lblNazwa.Text = Str(Math.Abs(tas(k))) + "  " & runa0(Math.Abs(tas(k)))
                frmKamien.lblKamien.Text = runa0a(Math.Abs(tas(k)))
                frmKamien.Show()

                ' Rune tooltips are refreshed on every display from toolcik(k), without the slot
                ' number that the wlasny branch adds.
                ToolTip1.SetToolTip(kartki(index), toolcik(k))

            ElseIf horoskop = "projektkarty" And tas(k) < 0 Then

                frmKarta.imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(k)) - 1), 2) & "o.bmp")
                frmKarta.Text = " " & Str(Math.Abs(tas(k))) + "  " & kar(Math.Abs(tas(k)) - 1) + "  (odwr.)"
                frmKarta.Show()
                frmKarta.lblZnaczenie.Text = opiskar(Math.Abs(tas(k)) - 1, 1)

            ElseIf horoskop = "projekttarot" And tas(k) < 0 Then

                If taliaTarota = "P" Then
                    frmArkan.imgArkan.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(k)) - 1), 2) & "o.jpg")
                Else
                    ' Reversed tarot artwork for the non-"P" decks comes from the separate array
                    ' bitmapRo, indexed zero-based like bitmapR.
                    frmArkan.imgArkan.Image = bitmapRo(Math.Abs(tas(k)) - 1)
                End If

                frmArkan.Text = " " & Str(Math.Abs(tas(k))) + "  " & ark(Math.Abs(tas(k)) - 1) + "  (odwr.)"
                frmArkan.Show()
                frmArkan.lblZnaczenie.Text = arkan(Math.Abs(tas(k)) - 1, 1)

            ElseIf horoskop = "projektruny" And tas(k) < 0 Then

                frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(Math.Abs(tas(k))), 2) & "o.jpg")

                frmKamien.lblNazwa.Text = Str(Math.Abs(tas(k))) + "  " & runa0(Math.Abs(tas(k))) + "  (odwr.)"
                frmKamien.lblKamien.Text = runa0b(Math.Abs(tas(k)))
                frmKamien.Show()

                ToolTip1.SetToolTip(kartki(index), toolcik(k))

            End If

            ' x is the horizontal centre of the box. A centre right of 495 puts the detail window
            ' near frmEzo's left edge, otherwise near its right side. E.g. with frmEzo.Left = 100
            ' and a 300-pixel window, a centre of 600 gives Left = 120, and a centre of 300 gives
            ' Left = 100 - 300 + 970 = 770.
            x = kartki(index).Left + kartki(index).Width / 2
            If horoskop = "projektkarty" Then
                If x > 495 Then
                    frmKarta.Left = frmEzo.Left + 20
                Else
                    frmKarta.Left = frmEzo.Left - frmKarta.Width + 970
                End If
                ' Top places the window's vertical middle 350 pixels below frmEzo's top; e.g. a
                ' 400-pixel-high window gets Top = frmEzo.Top + 150. The same two rules repeat for
                ' the tarot and rune windows.
                frmKarta.Top = frmEzo.Top + 350 - CInt(frmKarta.Height / 2)
                frmKarta.Show()
            ElseIf horoskop = "projekttarot" Then
                If x > 495 Then
                    frmArkan.Left = frmEzo.Left + 20
                Else
                    frmArkan.Left = frmEzo.Left - frmArkan.Width + 970
                End If
                frmArkan.Top = frmEzo.Top + 350 - CInt(frmArkan.Height / 2)
                frmArkan.Show()
            ElseIf horoskop = "projektruny" Then

                If x > 495 Then
                    frmKamien.Left = frmEzo.Left + 20
                Else
                    frmKamien.Left = frmEzo.Left - frmKamien.Width + 970
                End If
                frmKamien.Top = frmEzo.Top + 350 - CInt(frmKamien.Height / 2)
                frmKamien.Show()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Closing clears powWyk and sets forma to "Projekt", the same value Load assigns.
    ''' </summary>
    Private Sub frmProjekt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        powWyk = False
        forma = "Projekt"

    End Sub

    ''' <summary>
    ''' Order matters here: the mode branches set lt before the design-mode loop uses it, and for
    ''' tarot bitmapR is requested before any card can be shown through wyswietlKarte.
    ''' </summary>
    Private Sub frmProjekt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim kartki(77) As PictureBox
        kartki(0) = imgKarta0
        kartki(1) = imgKarta1
        kartki(2) = imgKarta2
        kartki(3) = imgKarta3
        kartki(4) = imgKarta4
        kartki(5) = imgKarta5
        kartki(6) = imgKarta6
        kartki(7) = imgKarta7
        kartki(8) = imgKarta8
        kartki(9) = imgKarta9
        kartki(10) = imgKarta10
        kartki(11) = imgKarta11
        kartki(12) = imgKarta12
        kartki(13) = imgKarta13
        kartki(14) = imgKarta14
        kartki(15) = imgKarta15
        kartki(16) = imgKarta16
        kartki(17) = imgKarta17
        kartki(18) = imgKarta18
        kartki(19) = imgKarta19
        kartki(20) = imgKarta20
        kartki(21) = imgKarta21
        kartki(22) = imgKarta22
        kartki(23) = imgKarta23
        kartki(24) = imgKarta24
        kartki(25) = imgKarta25
        kartki(26) = imgKarta26
        kartki(27) = imgKarta27
        kartki(28) = imgKarta28
        kartki(29) = imgKarta29
        kartki(30) = imgKarta30
        kartki(31) = imgKarta31
        kartki(32) = imgKarta32
        kartki(33) = imgKarta33
        kartki(34) = imgKarta34
        kartki(35) = imgKarta35
        kartki(36) = imgKarta36
        kartki(37) = imgKarta37
        kartki(38) = imgKarta38
        kartki(39) = imgKarta39
        kartki(40) = imgKarta40
        kartki(41) = imgKarta41
        kartki(42) = imgKarta42
        kartki(43) = imgKarta43
        kartki(44) = imgKarta44
        kartki(45) = imgKarta45
        kartki(46) = imgKarta46
        kartki(47) = imgKarta47
        kartki(48) = imgKarta48
        kartki(49) = imgKarta49
        kartki(50) = imgKarta50
        kartki(51) = imgKarta51
        kartki(52) = imgKarta52
        kartki(53) = imgKarta53
        kartki(54) = imgKarta54
        kartki(55) = imgKarta55
        kartki(56) = imgKarta56
        kartki(57) = imgKarta57
        kartki(58) = imgKarta58
        kartki(59) = imgKarta59
        kartki(60) = imgKarta60
        kartki(61) = imgKarta61
        kartki(62) = imgKarta62
        kartki(63) = imgKarta63
        kartki(64) = imgKarta64
        kartki(65) = imgKarta65
        kartki(66) = imgKarta66
        kartki(67) = imgKarta67
        kartki(68) = imgKarta68
        kartki(69) = imgKarta69
        kartki(70) = imgKarta70
        kartki(71) = imgKarta71
        kartki(72) = imgKarta72
        kartki(73) = imgKarta73
        kartki(74) = imgKarta74
        kartki(75) = imgKarta75
        kartki(76) = imgKarta76
        kartki(77) = imgKarta77

        ' The form opens as an MDI child of frmEzo, whose title and menus the code below changes.
        Me.MdiParent = frmEzo

        forma = "Projekt"
        powKar = False

        ' The three position and size scroll bars are hidden in read mode and shown in design
        ' mode.
        hscPoziom.Visible = If(trybOdczyt = True, False, True)
        vscPion.Visible = If(trybOdczyt = True, False, True)
        vscRozmiar.Visible = If(trybOdczyt = True, False, True)

        ' The yes/no buttons are hidden only for runes, which also clear the question text in
        ' lblSygnifikator below.
        cmdTak.Visible = If(horoskop = "projektruny", False, True)
        cmdNie.Visible = If(horoskop = "projektruny", False, True)

        ' Runes get a fixed light background, black text and a FixedSingle panel border. Cards and
        ' tarot get white text with a Fixed3D border, and their background comes from wybraneTlo
        ' or wybraneTloK.
        If horoskop = "projektruny" Then

            Me.BackColor = Color.FromArgb(255, 255, 239)
            lblCartamundi.Text = Nothing

            cmdKarta.Text = "Wprowadź runę"

            lblPołożenie.Text = "Położenie runy:"
            lblRozmiar.Text = "Rozmiar runy:"
            lblZnaczenie.Text = "Znaczenie runy"

            lblPołożenie.ForeColor = Color.Black
            lblRozmiar.ForeColor = Color.Black
            lblNazwa.ForeColor = Color.Black
            lblSygnifikator.Text = Nothing
            lblSygnifikator.ForeColor = Color.Black
            lblX.ForeColor = Color.Black
            lblY.ForeColor = Color.Black
            lblNa.ForeColor = Color.Black
            lblZnaczenie.ForeColor = Color.Black
            lblUkład.ForeColor = Color.Black
            lblPytanie.ForeColor = Color.Black
            lblData.ForeColor = Color.Black
            lblUklad.ForeColor = Color.Black

            fraKarta.ForeColor = Color.Black
            panKarty.BorderStyle = BorderStyle.FixedSingle

            lblSygnifikator.Text = "Wpisz nazwę układu i wprowadź pierwszą runę, posługując się suwakami lub także myszą zmień jej rozmiar i umieść we właściwym miejscu układu."

            cmdAkceptuj.Text = "Zaakceptuj wpisane powyżej znaczenie runy w układzie"

            cmdKarta.Enabled = True

            If trybOdczyt = False Then

                frmEzo.Text = "EZOTERYK 2.0 DEMO.      P R O J E K T O W A N I E   R O Z K Ł A D U   R U N"
                ' In rune design mode lt is fixed at 24 and numKarta is capped at 12.
                lt = 24
                numKarta.Maximum = 12

            End If

        Else

            ' bitmapR(0) being Nothing is the only test here, so once slot 0 holds a bitmap, later
            ' loads skip wczytajBitmapyR.
            If horoskop = "projekttarot" And bitmapR(0) Is Nothing Then
                wczytajBitmapyR()
            End If

            cmdKarta.Text = "Wprowadź kartę"

            lblPołożenie.Text = "Położenie karty:"
            lblRozmiar.Text = "Rozmiar karty:"
            lblZnaczenie.Text = "Znaczenie karty"

            lblPołożenie.ForeColor = Color.White
            lblRozmiar.ForeColor = Color.White
            lblNazwa.ForeColor = Color.White
            lblSygnifikator.Text = "Czy w ukladzie jest Sygnifikator?"
            lblSygnifikator.ForeColor = Color.White
            lblX.ForeColor = Color.White
            lblY.ForeColor = Color.White
            lblNa.ForeColor = Color.White
            lblZnaczenie.ForeColor = Color.White
            lblUkład.ForeColor = Color.White

            fraKarta.ForeColor = Color.White
            panKarty.BorderStyle = BorderStyle.Fixed3D

            cmdAkceptuj.Text = "Zaakceptuj wpisane powyżej znaczenie karty w układzie"

            If trybOdczyt = False Then

                If horoskop = "projekttarot" Then

                    Me.BackColor = wybraneTlo

                    lblCartamundi.Text = "Użyty wzór kart Tarot Polski jest własnością PWH Siedmioróg Sp. z o.o. ul. Krakowska 90, 50-427 Wrocław, www.siedmiorog.pl"

                    ' lt follows the deck choice in talia: 78, 56 or 22 for tarot, and 24, 32 or
                    ' 52 for classic cards. If talia holds another value, lt keeps what it held
                    ' before, and the loop below uses that.
                    If talia = "cała" Then
                        frmEzo.Text = "EZOTERYK 2.0 DEMO.      P R O J E K T O W A N I E   R O Z K Ł A D U   T A R O T A   -   T A L I A   T A R O T A"
                        lt = 78
                    ElseIf talia = "małe" Then
                        frmEzo.Text = "EZOTERYK 2.0 DEMO.      P R O J E K T O W A N I E   R O Z K Ł A D U   T A R O T A   -   M A Ł E   A R K A N A"
                        lt = 56
                    ElseIf talia = "duże" Then
                        frmEzo.Text = "EZOTERYK 2.0 DEMO.      P R O J E K T O W A N I E   R O Z K Ł A D U   T A R O T A   -   D U Ż E   A R K A N A"
                        lt = 22
                    End If
                    ' numKarta is capped at 45 for tarot and 32 for classic cards, independent of
                    ' lt.
                    numKarta.Maximum = 45

                ElseIf horoskop = "projektkarty" Then

                    Me.BackColor = wybraneTloK
                    lblCartamundi.Text = "Użyty wzór kart jest własnością Cartamundi Polska sp. z o.o. , ul. Półłanki 18 , 30-740 Kraków, www.cartamundi.com/pl"

                    If talia = "24" Then
                        frmEzo.Text = "EZOTERYK 2.0 DEMO.      P R O J E K T O W A N I E   R O Z K Ł A D U   K A R T   K L A S Y C Z N Y C H   -   2 4   K A R T Y"
                        lt = 24
                    ElseIf talia = "32" Then
                        frmEzo.Text = "EZOTERYK 2.0 DEMO.      P R O J E K T O W A N I E   R O Z K Ł A D U   K A R T   K L A S Y C Z N Y C H   -   3 2   K A R T Y"
                        lt = 32
                    ElseIf talia = "52" Then
                        frmEzo.Text = "EZOTERYK 2.0 DEMO.      P R O J E K T O W A N I E   R O Z K Ł A D U   K A R T   K L A S Y C Z N Y C H   -   5 2   K A R T Y"
                        lt = 52
                    End If
                    numKarta.Maximum = 32

                End If

            Else

                ' In read mode only the background colour is set here; the credit line is set by
                ' the block at the end of Load.
                If horoskop = "projekttarot" Then
                    Me.BackColor = wybraneTlo
                ElseIf horoskop = "projektkarty" Then
                    Me.BackColor = wybraneTloK
                End If

            End If

        End If

        ' wybierz is cleared on every load, in both modes.
        wybierz = False

        If trybOdczyt = False Then

            Me.Width = 1270

            cmdKarta.Enabled = If(horoskop = "projektruny", True, False)

            ' Each of the first lt boxes is parked at (18, 18), resized and hidden, and its data
            ' is cleared. tas and tarwla use slot i + 1 for box i, while toolcik uses slot i.
            ' Boxes at lt and above keep their earlier state.
            For i As Byte = 0 To lt - 1

                kartki(i).Left = 18
                kartki(i).Top = 18
                ' True converts to -1 in arithmetic, so each matching test adds the negated
                ' coefficient. Runes get 36 + 9 = 45 by 56 + 12 = 68, deck "P" gets 36 - 4 = 32,
                ' deck "L" 36 - 3 = 33 and deck "Z" 36 + 3 = 39, and classic cards stay 36 by 56.
                kartki(i).Width = 36 - 9 * (horoskop = "projektruny") + 4 * (horoskop = "projekttarot" And taliaTarota = "P") + 3 * (horoskop = "projekttarot" And taliaTarota = "L") - 3 * (horoskop = "projekttarot" And taliaTarota = "Z")
                kartki(i).Height = 56 - 12 * (horoskop = "projektruny")
                kartki(i).Visible = False
                tas(i + 1) = 0
                tarwla(i + 1) = False
                toolcik(i) = Nothing

            Next
            ' The date label keeps the first 16 characters of the current date and time, formatted
            ' for the current culture.
            lblData.Text = "Data: " & Microsoft.VisualBasic.Left(Date.Now.ToString(), 16)

            txtNazwa.Focus()

        ElseIf trybOdczyt = True Then

            ' Runes call menuShow then menuRuny, and every other mode calls menuTarot. With wlasny
            ' set, four frmEzo menu commands are then disabled.
            If horoskop = "projektruny" Then
                menuShow() : menuRuny()
            Else
                menuTarot()
            End If

            If wlasny = True Then

                frmEzo.mnuKolejne.Enabled = False
                frmEzo.mnuLosuj.Enabled = False
                frmEzo.mnuCiagnij.Enabled = False
                frmEzo.mnuZapisz.Enabled = False

            End If

            ' Read mode uses a narrower form, 990 pixels instead of the 1270 set in design mode.
            Me.Width = 990

            ' i and ikk are reset just before rozkładProjektowany runs, so that call starts from
            ' these values.
            i = 1
            ikk = 0

            rozkładProjektowany()

        End If


        ' picAstro is hidden only for deck "P", and it receives the logo bitmap selected by
        ' iDruk(7) in every case.
        picAstro.Visible = If(taliaTarota = "P", False, True)
        picAstro.Image = bitmapLogo(iDruk(7))

        ' The credit line is set again here in both modes, so for tarot and classic cards it
        ' replaces any text set above. Runes keep the empty text set earlier.
        If horoskop = "projekttarot" Then
            If taliaTarota = "P" Then
                lblCartamundi.Text = "Użyty wzór kart ""Tarot Polski"" autorstwa Ewy Przykładowej, Copyright PWH Siedmioróg Sp.z o.o. ul.Krakowska 90, 50-427 Wrocław, www.siedmiorog.pl"
            ElseIf taliaTarota = "L" Then
                lblCartamundi.Text = "Talia ""Tarot"" autorstwa Adama Przykładowego, Copyright Studio Astropsychologii, Białystok 2006, www.studioastro.pl"
            ElseIf taliaTarota = "Z" Then
                lblCartamundi.Text = "Talia ""Złoty Tarot"" autorstwa tarocistki Idy i wróżbity Nox, Copyright Studio Astropsychologii, Białystok 2015, www.studioastro.pl"
            End If
        ElseIf horoskop = "projektkarty" Then
            lblCartamundi.Text = "Użyty wzór kart jest własnością Cartamundi Polska sp. z o.o. , ul. Półłanki 18 , 30-740 Kraków, www.cartamundi.com/pl"
        End If

    End Sub

    ''' <summary>
    ''' Moves the box at the shared index horizontally and echoes its position into txtX and txtY.
    ''' </summary>
    Private Sub hscPoziom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hscPoziom.ValueChanged

        Dim kartki(77) As PictureBox
        kartki(0) = imgKarta0
        kartki(1) = imgKarta1
        kartki(2) = imgKarta2
        kartki(3) = imgKarta3
        kartki(4) = imgKarta4
        kartki(5) = imgKarta5
        kartki(6) = imgKarta6
        kartki(7) = imgKarta7
        kartki(8) = imgKarta8
        kartki(9) = imgKarta9
        kartki(10) = imgKarta10
        kartki(11) = imgKarta11
        kartki(12) = imgKarta12
        kartki(13) = imgKarta13
        kartki(14) = imgKarta14
        kartki(15) = imgKarta15
        kartki(16) = imgKarta16
        kartki(17) = imgKarta17
        kartki(18) = imgKarta18
        kartki(19) = imgKarta19
        kartki(20) = imgKarta20
        kartki(21) = imgKarta21
        kartki(22) = imgKarta22
        kartki(23) = imgKarta23
        kartki(24) = imgKarta24
        kartki(25) = imgKarta25
        kartki(26) = imgKarta26
        kartki(27) = imgKarta27
        kartki(28) = imgKarta28
        kartki(29) = imgKarta29
        kartki(30) = imgKarta30
        kartki(31) = imgKarta31
        kartki(32) = imgKarta32
        kartki(33) = imgKarta33
        kartki(34) = imgKarta34
        kartki(35) = imgKarta35
        kartki(36) = imgKarta36
        kartki(37) = imgKarta37
        kartki(38) = imgKarta38
        kartki(39) = imgKarta39
        kartki(40) = imgKarta40
        kartki(41) = imgKarta41
        kartki(42) = imgKarta42
        kartki(43) = imgKarta43
        kartki(44) = imgKarta44
        kartki(45) = imgKarta45
        kartki(46) = imgKarta46
        kartki(47) = imgKarta47
        kartki(48) = imgKarta48
        kartki(49) = imgKarta49
        kartki(50) = imgKarta50
        kartki(51) = imgKarta51
        kartki(52) = imgKarta52
        kartki(53) = imgKarta53
        kartki(54) = imgKarta54
        kartki(55) = imgKarta55
        kartki(56) = imgKarta56
        kartki(57) = imgKarta57
        kartki(58) = imgKarta58
        kartki(59) = imgKarta59
        kartki(60) = imgKarta60
        kartki(61) = imgKarta61
        kartki(62) = imgKarta62
        kartki(63) = imgKarta63
        kartki(64) = imgKarta64
        kartki(65) = imgKarta65
        kartki(66) = imgKarta66
        kartki(67) = imgKarta67
        kartki(68) = imgKarta68
        kartki(69) = imgKarta69
        kartki(70) = imgKarta70
        kartki(71) = imgKarta71
        kartki(72) = imgKarta72
        kartki(73) = imgKarta73
        kartki(74) = imgKarta74
        kartki(75) = imgKarta75
        kartki(76) = imgKarta76
        kartki(77) = imgKarta77

        ' Maximum is recomputed from the box's current width on each change, so wider boxes get a
        ' shorter range; e.g. a 45-pixel rune box gives 916. Left = 18 + Value puts Value 0 at the
        ' same left edge of 18 that Load uses.
        hscPoziom.Maximum = 961 - kartki(index).Width
        kartki(index).Left = 18 + hscPoziom.Value
        txtX.Text = kartki(index).Left.ToString
        txtY.Text = kartki(index).Top.ToString

    End Sub

End Class
