''' <summary>
''' Shows a ten-card Tarot spread as two rows of five picture boxes and lets the user build their
''' own spread by clicking slots. Hovering a slot stores its number in the shared index, and
''' wyswietlKarte then opens frmArkan with that card's picture, name and meaning. A click calls
''' wstawKarte, which reads the same index, so each click relies on the MouseEnter that came before
''' it. wstawKarte either places the card chosen in frmWłasny or takes a placed card back, keeping
''' tarup, tas, tarwla, the tooltips and the ile counter in step; once every position is filled it
''' appends the cards to kartki and switches frmEzo's menus. Load computes base card geometry for
''' the chosen deck, and Resize scales it, but only while forma is "Uklad2", which Activated sets.
''' </summary>
Public Class FrmUklad2
    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    Dim x As Short
    Dim k As Short
    ''' <summary>
    ''' Number of cards the user has placed in their own spread. It goes up on each insert and down
    ''' on each removal, and it is compared with the position count held at the start of ku(lj, li).
    ''' </summary>
    Dim ile As Short = 0
    Dim ok As Boolean
    ''' <summary>
    ''' tarup(k) holds the card number plus one: positive means upright, negative means reversed,
    ''' and zero means the slot has no dealt card yet. For example, tarup = -6 shows card 5
    ''' reversed: the "P" deck loads the file with the "o" suffix, other decks use bitmapRo(5), and
    ''' the title ends with " (odwr.)".
    ''' </summary>
    Private Sub wyswietlKarte()
        Dim ImgTarot(9) As PictureBox
        ImgTarot(0) = ImgTarot0
        ImgTarot(1) = ImgTarot1
        ImgTarot(2) = ImgTarot2
        ImgTarot(3) = ImgTarot3
        ImgTarot(4) = ImgTarot4
        ImgTarot(5) = ImgTarot5
        ImgTarot(6) = ImgTarot6
        ImgTarot(7) = ImgTarot7
        ImgTarot(8) = ImgTarot8
        ImgTarot(9) = ImgTarot9
        k = index
        If ImgTarot(k).Image IsNot Nothing Then
            ToolTip1.SetToolTip(ImgTarot(k), wyrObr(k))
            If tarup(k) > 0 Then
                If taliaTarota = "P" Then
                    ' Str puts a leading space before a non-negative number, so Right(..., 2)
                    ' gives " 5" for card 5 and "12" for card 12. The file name for card 5 is
                    ' therefore "Arkan 5.jpg".
                    frmArkan.imgArkan.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tarup(k)) - 1), 2) & ".jpg")
                Else
                    frmArkan.imgArkan.Image = bitmapR(tarup(k) - 1)
                End If
                frmArkan.Text = " " & Str(tarup(k) - 1) & "  " & ark(tarup(k) - 1)
            ElseIf tarup(k) < 0 Then
                If taliaTarota = "P" Then
                    frmArkan.imgArkan.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tarup(k)) - 1), 2) & "o.jpg")
                Else
                    frmArkan.imgArkan.Image = bitmapRo(Math.Abs(tarup(k)) - 1)
                End If
                frmArkan.Text = " " & Str(Math.Abs(tarup(k)) - 1) & "  " & ark(Math.Abs(tarup(k)) - 1) & "  (odwr.)"
            Else
                ' A picture with a zero value means the slot was filled before the spread finished
                ' showing. The method exits here, so frmArkan is neither moved nor shown.
                MsgBox("Karta została wstawiona za szybko, przed wyświetleniem całego układu", MsgBoxStyle.Exclamation, układTarota)
                Exit Sub
            End If

            ' In VB, CShort(True) is -1. So column 0 is read when tarup(k) > 0 (upright, card 0
            ' included), and column 1 otherwise.
            frmArkan.lblZnaczenie.Text = arkan(Math.Abs(tarup(k)) - 1, 1 + CShort(tarup(k) > 0))
            ' frmArkan opens on the opposite side from the hovered card so it does not cover it. A
            ' card in the right half puts the window 20 pixels from frmEzo's left edge; otherwise
            ' it sits 20 pixels from the right edge. Vertically it is centred on this form's
            ' height, 18 pixels lower.
            If ImgTarot(k).Left > Me.Width / 2 Then
                frmArkan.Left = frmEzo.Left + 20
            Else
                frmArkan.Left = frmEzo.Left + Me.Width - frmArkan.Width - 20
            End If
            frmArkan.Top = frmEzo.Top + (Me.Height - frmArkan.Height) / 2 + 18
            frmArkan.Show()
        Else
            If wlasny And ImgTarot(k).Image Is Nothing Then
                ToolTip1.SetToolTip(ImgTarot(k), "Wstaw wybraną w prawym panelu kartę Tarota klikając" & vbCrLf & "pustą kartę Układu, powtórne kliknięcie usunie kartę")
            End If
        End If

    End Sub
    ''' <summary>
    ''' Places the card shown in frmWłasny into the slot at index, or removes the card already
    ''' there. It matches the slot to a spread position through the position list in ku(lj, li).
    ''' </summary>
    Private Sub wstawKarte()
        Dim ImgTarot(9) As PictureBox
        Dim nrkolurozkl As Short
        Dim czKrupa As Short
        ImgTarot(0) = ImgTarot0
        ImgTarot(1) = ImgTarot1
        ImgTarot(2) = ImgTarot2
        ImgTarot(3) = ImgTarot3
        ImgTarot(4) = ImgTarot4
        ImgTarot(5) = ImgTarot5
        ImgTarot(6) = ImgTarot6
        ImgTarot(7) = ImgTarot7
        ImgTarot(8) = ImgTarot8
        ImgTarot(9) = ImgTarot9
        czKrupa = 0
        ' Acts only in own-spread mode and only while mnuWykresl is visible; otherwise a click
        ' does nothing.
        If wlasny And frmEzo.mnuWykresl.Visible Then
            If ImgTarot(index).Image Is Nothing Then
                ImgTarot(index).Image = New Bitmap(frmWłasny.imgKarta.Image)
                ToolTip1.SetToolTip(ImgTarot(czKrupa), ark(Math.Abs(frmWłasny.vscTalia.Value) - 1))
                tarup(index) = Math.Abs(frmWłasny.vscTalia.Value)
                ' The loop bound is the count field minus CShort(sygk <> 0). Because CShort(True)
                ' is -1, a nonzero sygk adds one extra pass. On that pass, when l is 2, the entry
                ' is skipped and czKrupa shifts every later position down by one.
                For l As Short = 1 To CShort(Strings.Left(ku(lj, li), 2 + ls)) - CShort(sygk <> 0)
                    If sygk <> 0 And l = 2 Then
                        czKrupa = 1
                    Else
                        ' Field l has width 2 + ls and field 0 holds the count; the last two
                        ' characters of ku are dropped first. For example, with ls = 0, lz = 0,
                        ' sygk = 0 and ku = "03050607xx", slot 6 matches field "06" at l = 2, so
                        ' nrkolurozkl becomes 2.
                        If CShort(Mid(Strings.Left(ku(lj, li), Len(ku(lj, li)) - 2), (2 + ls) * l + 1, 2 + ls)) = index Then
                            tas(l - czKrupa) = Math.Abs(frmWłasny.vscTalia.Value)
                            tarwla(tas(l - czKrupa)) = True
                            If frmWłasny.chkOdwrót.Checked Then
                                tas(l - czKrupa) = -tas(l - czKrupa)
                            End If
                            ' nrkolurozkl is the 1-based position within the spread, with lz and
                            ' the skipped entry both subtracted. alch, sciezkaTarot and toolcik
                            ' are all indexed from it.
                            nrkolurozkl = l - lz - czKrupa
                            Exit For
                        End If
                    End If
                Next l
                ' The reversed text, path and sign are chosen by odwrócenie. For decks other than
                ' "P", sciezkaTarot holds just the card number, followed by "o" when reversed,
                ' instead of a file path.
                If odwrócenie Then
                    wyrObr(index) = ark(Math.Abs(tarup(index)) - 1) & " (odwr.) [" & Str(nrkolurozkl) & " ] - " & alch(lj, li, nrkolurozkl)
                    If taliaTarota = "P" Then
                        sciezkaTarot(nrkolurozkl + lz) = Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tarup(index)) - 1), 2) & "o.jpg"
                    Else
                        sciezkaTarot(nrkolurozkl + lz) = (Math.Abs(tarup(index)) - 1).ToString & "o"
                    End If
                    tarup(index) = -tarup(index)
                Else
                    wyrObr(index) = ark(Math.Abs(tarup(index)) - 1) & " [" & Str(nrkolurozkl) & " ] - " & alch(lj, li, nrkolurozkl)
                    If taliaTarota = "P" Then
                        sciezkaTarot(nrkolurozkl + lz) = Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tarup(index)) - 1), 2) & ".jpg"
                    Else
                        sciezkaTarot(nrkolurozkl + lz) = (Math.Abs(tarup(index)) - 1).ToString
                    End If

                End If
                ToolTip1.SetToolTip(ImgTarot(index), wyrObr(index))
                ' When this position has no meaning text, the tooltip points to the first later
                ' position in the spread that does have one.
                If Trim(alch(lj, li, nrkolurozkl)) = vbNullString Then

                    For psk As Short = nrkolurozkl To Strings.Left(ku(lj, li), 2 + ls)
                        If Trim(alch(lj, li, psk)) <> vbNullString Then
                            wyrObr(index) = wyrObr(index) + "znaczenie w rozkładzie jak [" & psk.ToString & "]"
                            ToolTip1.SetToolTip(ImgTarot(index), wyrObr(index))
                            Exit For
                        End If
                    Next psk
                End If
                toolcik(nrkolurozkl + lz) = wyrObr(index)
                ile += 1
                ' Moves frmWłasny's scroll bar to the lowest card number from 1 to lt that is not
                ' yet used, so the next click offers a fresh card.
                For pk As Short = 1 To lt
                    If Not tarwla(pk) Then
                        frmWłasny.vscTalia.Value = pk
                        Exit For
                    End If
                Next pk
            Else
                ' If the spread was full, kartki ends with the 3-character entries appended when
                ' it was completed, one per position and so ile of them. Those entries are cut off
                ' before a card is removed.
                If CShort(ile) + lz = CShort(Strings.Left(ku(lj, li), ls + 2)) And Len(kartki) >= 3 * ile Then kartki = Strings.Left(kartki, Len(kartki) - 3 * ile)
                For pk As Short = 1 + lz To Strings.Left(ku(lj, li), 2 + ls)
                    ' Finds the position holding the clicked slot's value. The nonzero test keeps
                    ' empty positions from matching a cleared slot whose value is 0.
                    If tas(pk) = tarup(index) And tas(pk) <> 0 Then
                        ImgTarot(index).Image = Nothing
                        ToolTip1.SetToolTip(ImgTarot(index), "Wstaw wybraną w prawym panelu kartę Tarota klikając" & vbCrLf & "pustą kartę Układu, powtórne kliknięcie usunie kartę")
                        ' The removed card goes back into the picker only when the picker is
                        ' empty. Its orientation is restored through chkOdwrót, and the scroll bar
                        ' is set to its number.
                        If frmWłasny.imgKarta.Image Is Nothing Then
                            If tas(pk) > 0 Then
                                If taliaTarota = "P" Then
                                    frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tas(pk)) - 1), 2) & ".jpg")
                                Else
                                    frmWłasny.imgKarta.Image = bitmapR(tas(pk) - 1)
                                End If
                                frmWłasny.chkOdwrót.Checked = False
                            Else
                                If taliaTarota = "P" Then
                                    frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tas(pk)) - 1), 2) & "o.jpg")
                                Else
                                    frmWłasny.imgKarta.Image = bitmapRo(Math.Abs(tas(pk)) - 1)
                                End If
                                frmWłasny.chkOdwrót.Checked = True
                            End If
                            frmWłasny.lblKarta.Text = Str(Math.Abs(tas(pk))) & "  " & ark(Math.Abs(tas(pk)) - 1)

                            liczbaPaska = Math.Abs(tas(pk))
                            frmWłasny.vscTalia.Value = liczbaPaska
                        End If
                        tarup(index) = 0
                        tarwla(Math.Abs(tas(pk))) = False
                        tas(pk) = 0
                        wyrObr(index) = Nothing
                        ile -= 1
                    End If
                Next pk
            End If
            ' The spread is complete when the placed cards plus lz equal the count field. Only
            ' then can the spread be cleared, advanced, saved, imaged or printed.
            If CShort(ile) + lz = CShort(Strings.Left(ku(lj, li), ls + 2)) Then
                For k As Short = 1 + lz To Strings.Left(ku(lj, li), ls + 2)
                    ' Each card is right-aligned in 3 characters, so 5 becomes "  5" and -12
                    ' becomes "-12". This fixed width is what lets the removal branch trim 3 * ile
                    ' characters.
                    kartki = kartki + Space(3 - Len(tas(k).ToString)) + tas(k).ToString
                Next k
                frmEzo.mnuKolejne.Visible = False
                frmEzo.mnuLosuj.Visible = False
                frmEzo.mnuCiagnij.Visible = False
                frmEzo.mnuWykresl.Visible = True
                frmEzo.mnuNastepny.Visible = True
                frmEzo.mnuZapisz.Visible = True

                frmEzo.mnuWykresl.Enabled = True
                frmEzo.mnuNastepny.Enabled = True
                frmEzo.mnuZapisz.Enabled = True
                frmEzo.mnuObraz.Enabled = True
                frmEzo.imgDruk.Enabled = True

            Else
                frmEzo.mnuWykresl.Enabled = False
                frmEzo.mnuNastepny.Enabled = False
                frmEzo.mnuZapisz.Enabled = False
                frmEzo.mnuObraz.Enabled = False
                frmEzo.imgDruk.Enabled = False

            End If
        End If
    End Sub
    ''' <summary>
    ''' Pins the window to the top-left corner and sets forma, the flag Resize checks before it lays
    ''' anything out.
    ''' </summary>
    Private Sub FrmUklad2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.Left = 0
        Me.Top = 0
        forma = "Uklad2"
    End Sub

    Private Sub FrmUklad2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = wybraneTlo
        menuTarot()
        For j As Short = 0 To 9
            ' CShort(True) is -1, so each deck test adds instead of subtracts. Card width is 100
            ' for "P", 103 for "L" and 122 for "Z". The column step is 140, 143 or 162, starting
            ' from left 165, 155 or 110 respectively.
            kartaW(j) = 100 - 3 * CShort(taliaTarota = "L") - 22 * CShort(taliaTarota = "Z")
            kartaH(j) = 175
            kartaL(j) = 165 + (10 * CShort(taliaTarota = "L")) + (55 * CShort(taliaTarota = "Z")) + (140 - (3 * CShort(taliaTarota = "L")) - (22 * CShort(taliaTarota = "Z"))) * (j Mod 5)
            ' Int(j / 5) selects the row: slots 0 to 4 get top 96 and slots 5 to 9 get top 335.
            kartaT(j) = 96 + 239 * Int(j / 5)
        Next j
        rozkład()
        ' The logo box and its reserved label space are used only for decks other than "P". The
        ' credits label text is chosen per deck.
        picAstro.Visible = taliaTarota <> "P"
        If taliaTarota = "P" Then
            lblCartamundi.Text = "Użyty wzór kart ""Tarot Polski"" autorstwa Ewy Przykładowej, Copyright PWH Siedmioróg Sp.z o.o. ul.Krakowska 90, 50-427 Wrocław, www.siedmiorog.pl"
        ElseIf taliaTarota = "L" Then
            lblCartamundi.Text = "Talia ""Tarot"" autorstwa Jana Testowego, Copyright Studio Astropsychologii, Białystok 2006, www.studioastro.pl"
        ElseIf taliaTarota = "Z" Then
            lblCartamundi.Text = "Talia ""Złoty Tarot"" autorstwa tarocistki Zofii i wróżbity Oriona, Copyright Studio Astropsychologii, Białystok 2015, www.studioastro.pl"
        End If


    End Sub

    ''' <summary>
    ''' Moving the pointer off the cards onto the form background hides the enlarged card window
    ''' when ArkanBig is set.
    ''' </summary>
    Private Sub FrmUklad2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        If ArkanBig Then
            frmArkan.Hide()
        End If
    End Sub
    Private Sub ImgTarot0_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot0.MouseEnter
        ' index is shared with wyswietlKarte and wstawKarte. Setting it here is what tells a later
        ' click which slot was hit.
        index = 0
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot1.MouseEnter
        index = 1
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot2.MouseEnter
        index = 2
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot3.MouseEnter
        index = 3
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot4.MouseEnter
        index = 4
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot5.MouseEnter
        index = 5
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot6.MouseEnter
        index = 6
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot7.MouseEnter
        index = 7
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot8_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot8.MouseEnter
        index = 8
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot9_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot9.MouseEnter
        index = 9
        wyswietlKarte()
    End Sub

    Private Sub ImgTarot0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot0.Click
        ' Only slot 0 wraps the call in Try, and any exception is discarded there. The other nine
        ' slots let exceptions propagate.
        Try
            wstawKarte()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub ImgTarot1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot1.Click
        wstawKarte()
    End Sub
    Private Sub ImgTarot2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot2.Click
        wstawKarte()
    End Sub
    Private Sub ImgTarot3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot3.Click
        wstawKarte()
    End Sub
    Private Sub ImgTarot4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot4.Click
        wstawKarte()
    End Sub
    Private Sub ImgTarot5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot5.Click
        wstawKarte()
    End Sub
    Private Sub ImgTarot6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot6.Click
        wstawKarte()
    End Sub
    Private Sub ImgTarot7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot7.Click
        wstawKarte()
    End Sub
    Private Sub ImgTarot8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot8.Click
        wstawKarte()
    End Sub
    Private Sub ImgTarot9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot9.Click
        wstawKarte()
    End Sub

    Private Sub FrmUklad2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim ImgTarot(9) As PictureBox
        ImgTarot(0) = ImgTarot0
        ImgTarot(1) = ImgTarot1
        ImgTarot(2) = ImgTarot2
        ImgTarot(3) = ImgTarot3
        ImgTarot(4) = ImgTarot4
        ImgTarot(5) = ImgTarot5
        ImgTarot(6) = ImgTarot6
        ImgTarot(7) = ImgTarot7
        ImgTarot(8) = ImgTarot8
        ImgTarot(9) = ImgTarot9
        ' Layout runs only while forma is "Uklad2", so Resize events raised while another layout
        ' form is active leave the boxes untouched.
        If forma = "Uklad2" Then
            If lupka Then
                If wlasny Then
                    ' With lupka on, the scale factors are taken against 990 and 609. In
                    ' own-spread mode the width comes from wMax minus room for two side cards, not
                    ' from the form's own width.
                    skalaX = CDbl(wMax - 80 - 2 * szerokosckart) / 990
                Else
                    skalaX = CDbl(Me.Width) / 990
                End If
                skalaY = CDbl(Me.Height) / 609
            Else
                skalaX = 1
                skalaY = 1
            End If
            ' Skips layout when either factor is zero, such as when the form has zero height.
            If skalaX <> 0 And skalaY <> 0 Then
                For j As Short = 0 To 9
                    ' Width and height both use skalaY to keep the card proportions. For example,
                    ' a height of 1218 gives skalaY = 2, so a "P" card becomes 200 by 350.
                    ImgTarot(j).Width = kartaW(j) * skalaY
                    ImgTarot(j).Height = kartaH(j) * skalaY
                    ImgTarot(j).Left = kartaL(j) * skalaX
                    ImgTarot(j).Top = kartaT(j) * skalaY
                Next j
                picAstro.Left = 6 * skalaX
                picAstro.Top = 592 * skalaY
                picAstro.Width = 12 * skalaY
                picAstro.Height = 15 * skalaY
                If taliaTarota = "P" Then
                    picAstro.Image = Nothing
                Else
                    picAstro.Image = bitmapLogo(CInt(iDruk(7)))
                End If
                ' Gives 6 for deck "P" and 24 for the other decks, leaving room to the left for
                ' the logo box that only those other decks show.
                lblCartamundi.Left = (24 + 18 * CShort(taliaTarota = "P")) * skalaX
                lblCartamundi.Top = 594 * skalaY
                lblCartamundi.Width = 532 * skalaX
                lblCartamundi.Height = 12 * skalaY
                lblCartamundi.Font = New Font(lblCartamundi.Font.Name, 6.75 * skalaY, _
                                        lblCartamundi.Font.Style, lblCartamundi.Font.Unit)
                ' Changing the form's size from inside Resize raises Resize again. The nested pass
                ' lays out with the new size and sets the same values, so nothing changes on the
                ' second pass.
                Me.Width = frmEzo.Width - 20
                Me.Height = frmEzo.Height - 70

            End If
        End If
    End Sub
End Class
