''' <summary>
''' Shows the 22 cards of the chosen tarot deck in four rows as a child window of frmEzo, shows a
''' preview of a card under the pointer and lets the user click one to pick it as a significator.
''' Each card's click and mouse-move handler writes the card's position into the shared index and
''' then calls one of three routines. Hovering fills and places frmArkan. A click while wybierz is
''' set takes the layout significator for frmProjekt or frmTarot, and any other click sets the own
''' or partner significator in frmTarot according to sygni. Load fills the shared kartaW, kartaH,
''' kartaL and kartaT arrays with design-size geometry for the deck in taliaTarota, and Resize
''' scales that geometry to the form's size.
''' </summary>
Public Class frmSygni0a
    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    ''' <summary>
    ''' x holds the horizontal centre of the hovered card, and k holds the card number for the
    ''' current index, 1 to 22, made negative when the card lies reversed in tar.
    ''' </summary>
    Dim x As Short, k As Short, i As Short

    Private Sub KliknijKarte()
        ' Same order as the designer's controls, so a position in this array matches the index
        ' written by each card's handlers.
        Dim ImgTarot() As PictureBox = {ImgTarot0, ImgTarot1, ImgTarot2, ImgTarot3, ImgTarot4, ImgTarot5, ImgTarot6, ImgTarot7,
                              ImgTarot8, ImgTarot9, ImgTarot10, ImgTarot11, ImgTarot12, ImgTarot13, ImgTarot14, ImgTarot15, ImgTarot16, ImgTarot17,
                              ImgTarot18, ImgTarot19, ImgTarot20, ImgTarot21}

        ' index runs 0 to 21, so k is 1-based. With reversed cards allowed, the loop swaps k for
        ' its signed entry in tar(1..lk): index 4 with tar holding -5 gives k = -5, and a card not
        ' found in tar stays positive.
        k = index + 1

        If frmTarot.chkWspak.Checked Then
            For i As Short = 1 To lk
                If Math.Abs(tar(i)) = k Then
                    k = tar(i) : Exit For
                End If
            Next i
        End If

        ' sygni picks which significator changes, n for one's own and p for the partner's. The old
        ' value goes to sygold so BadajZmianę gets both the new and the old card. Any other value
        ' changes nothing here, yet the form still closes below.
        If sygni = "n" Then
            sygold = sygn
            sygn = k
            zmsyg = "własny"
            frmTarot.BadajZmianę(sygn, sygold)
        ElseIf sygni = "p" Then
            sygold = sygp
            sygp = k
            zmsyg = "partner"
            frmTarot.BadajZmianę(sygp, sygold)
        End If

        ' The preview belongs to frmArkan, not to this form, so it does not go away when this form
        ' closes.
        frmArkan.Hide()

        If sygni = "n" Then
            ' Copies the clicked card's picture and tooltip into frmTarot's matching slot, then
            ' enables and ticks its checkbox.
            frmTarot.imgSygnifikator.Image = ImgTarot(index).Image
            frmTarot.ToolTip1.SetToolTip(frmTarot.imgSygnifikator, Me.ToolTip1.GetToolTip(ImgTarot(index)))
            frmTarot.chkSygnifikator.Enabled = True
            frmTarot.chkSygnifikator.Checked = True
            frmTarot.txtUwagi.Text = " Został wybrany sygnifikator"
        ElseIf sygni = "p" Then
            frmTarot.imgPartner.Image = ImgTarot(index).Image
            frmTarot.ToolTip1.SetToolTip(frmTarot.imgPartner, Me.ToolTip1.GetToolTip(ImgTarot(index)))
            frmTarot.chkPartner.Enabled = True
            frmTarot.chkPartner.Checked = True
            frmTarot.txtUwagi.Text = " Został wybrany sygnifikator partnera"
        End If

        Me.Close()

        frmEzo.Hide()

        ' frmTarot, a child of frmEzo, is shown after frmEzo: shown while frmEzo is hidden it
        ' stays hidden under Mono.
        frmEzo.Show()

        frmTarot.Show()

    End Sub
    ''' <summary>
    ''' Fills frmArkan with the hovered card's picture, title and meaning, and places it beside this
    ''' form on the side away from the card. Runs on every mouse move over a card, so for the
    ''' file-based deck the picture is loaded from disk again each time.
    ''' </summary>
    Private Sub NajedźKarte()
        Dim ImgTarot() As PictureBox = {ImgTarot0, ImgTarot1, ImgTarot2, ImgTarot3, ImgTarot4, ImgTarot5, ImgTarot6, ImgTarot7,
                              ImgTarot8, ImgTarot9, ImgTarot10, ImgTarot11, ImgTarot12, ImgTarot13, ImgTarot14, ImgTarot15, ImgTarot16, ImgTarot17,
                              ImgTarot18, ImgTarot19, ImgTarot20, ImgTarot21}

        k = index + 1

        If frmTarot.chkWspak.Checked Then
            For i As Short = 1 To lk
                If Math.Abs(tar(i)) = k Then
                    k = tar(i) : Exit For
                End If
            Next i
        End If

        ' k is never 0, so the else branch handles only reversed cards, where k is negative.
        If k > 0 Then
            If taliaTarota = "P" Then
                ' Str puts a leading space before a non-negative number and Right keeps two
                ' characters, so the name always holds two characters of number: k = 1 makes
                ' "Arkan 0.jpg" and k = 13 makes "Arkan12.jpg".
                frmArkan.imgArkan.Image = New Bitmap(Application.StartupPath + "/Tarot/Arkan" + Microsoft.VisualBasic.Right(Str(k - 1), 2) + ".jpg")
            Else
                ' Decks other than P come from bitmapR, indexed from 0.
                frmArkan.imgArkan.Image = bitmapR(k - 1)
            End If
            frmArkan.Text = " " + Str(k - 1) + "  " + ark(Math.Abs(k) - 1)
        Else
            If taliaTarota = "P" Then
                ' Reversed cards of the file-based deck use the same name with an o before the
                ' extension, so k = -3 loads "Arkan 2o.jpg". Other decks take bitmapRo.
                frmArkan.imgArkan.Image = New Bitmap(Application.StartupPath + "/Tarot/Arkan" + Microsoft.VisualBasic.Right(Str(Math.Abs(k) - 1), 2) + "o.jpg")
            Else
                frmArkan.imgArkan.Image = bitmapRo(Math.Abs(k) - 1)
            End If
            frmArkan.Text = " " + Str(Math.Abs(k) - 1) + "  " + ark(Math.Abs(k) - 1) + "  (odwr.)"
        End If
        ' CShort(True) is -1 in VB, so the column is 0 for an upright card and 1 for a reversed
        ' one: k = 5 reads arkan(4, 0) and k = -5 reads arkan(4, 1).
        frmArkan.lblZnaczenie.Text = arkan(Math.Abs(k) - 1, 1 + CShort(k > 0))

        ' A card centred at 700 in a 990-wide form lies right of the middle, so frmArkan goes to
        ' frmEzo's left edge plus a 20-pixel scaled margin. Otherwise frmArkan's right edge lands
        ' 20 scaled pixels inside this form's width, keeping the preview off the card.
        x = ImgTarot(index).Left + ImgTarot(index).Width / 2
        If x > Me.Width / 2 Then
            frmArkan.Left = frmEzo.Left + CInt(20 * skalaX)
        Else
            frmArkan.Left = frmEzo.Left - frmArkan.Width + Me.Width - CInt(20 * skalaX)
        End If
        ' Centred on this form's height, measured from frmEzo's top.
        frmArkan.Top = frmEzo.Top + CInt(Me.Height / 2) - CInt(frmArkan.Height / 2)

        frmArkan.Show()
    End Sub

    ''' <summary>
    ''' Runs on a click while wybierz is set, making the picked card the layout significator, either
    ''' for a project layout in frmProjekt or for frmTarot. Both paths clear wybierz, so later
    ''' clicks go to KliknijKarte.
    ''' </summary>
    Private Sub wybierzSygnifikator()

        'wybór Sygnifikatora astr. do listy
        If horoskop = "projekttarot" Then
            frmProjekt.imgKarta0.Visible = True
            ' File names hold the number in two characters, with a space before a single digit:
            ' index 3 loads "Arkan 3.jpg" and index 15 loads "Arkan15.jpg". Other decks take
            ' bitmapR in both branches.
            If index < 10 Then
                If taliaTarota = "P" Then
                    frmProjekt.imgKarta0.Image = New Bitmap(Application.StartupPath + "/Tarot/Arkan " + index.ToString + ".jpg")
                Else
                    frmProjekt.imgKarta0.Image = bitmapR(index)
                End If
            Else
                If taliaTarota = "P" Then
                    frmProjekt.imgKarta0.Image = New Bitmap(Application.StartupPath + "/Tarot/Arkan" + index.ToString + ".jpg")
                Else
                    frmProjekt.imgKarta0.Image = bitmapR(index)
                End If
            End If
            frmProjekt.lblSygnifikator.Text = "Posługując się suwakami lub także myszą zmień rozmiar wybranej karty Sygnifikatora i umieść ją we właściwym miejscu układu, poczym wprowadź kartę 2."

            ' Moves frmProjekt on to card 2 and gives card 1 a starting place of 18,18 and a size
            ' of 36 by 56, which the user then adjusts as the label asks.
            frmProjekt.numKarta.Value = 2 : frmProjekt.numZnaczenie.Value = 1
            frmProjekt.txtIndex.Text = "1" : frmProjekt.txtX.Text = "18" : frmProjekt.txtY.Text = "18"
            frmProjekt.txtWidth.Text = "36" : frmProjekt.txtHeight.Text = "56"

            ' sygk keeps the 1-based card number before index is reset to 0, so tas(1) holds the
            ' significator and tarwla marks that card by its number.
            sygk = index + 1 : wybierz = False
            index = 0
            tas(index + 1) = sygk
            tarwla(tas(index + 1)) = True
            toolcik(1) = "Sygnifikator Układu"
            frmProjekt.txtZnaczenie.Text = toolcik(1)
            frmProjekt.Enabled = True
            frmArkan.Hide()
            ' Return keeps this path from running the frmTarot steps below.
            Me.Close() : Return
        End If

        'wybór Sygnifikatora tarota do listy
        If index < 10 Then
            If taliaTarota = "P" Then
                frmTarot.imgUkład.Image = New Bitmap(Application.StartupPath + "/Tarot/Arkan " + index.ToString + ".jpg")
            Else
                frmTarot.imgUkład.Image = bitmapR(index)
            End If
        Else
            If taliaTarota = "P" Then
                frmTarot.imgUkład.Image = New Bitmap(Application.StartupPath + "/Tarot/Arkan" + index.ToString + ".jpg")
            Else
                frmTarot.imgUkład.Image = bitmapR(index)
            End If
        End If
        sygk = index + 1 : wybierz = False
        frmEzo.Hide() : Me.Close()

        frmEzo.Text = "EZOTERYK 2.0 DEMO"
        frmTarot.chkSygnifikator.Checked = True
        frmTarot.Show()
        frmEzo.Show() : lz = 1

        'przesunąć wszystkie asterki po kliknięciu sygni.
        For i As Short = 1 To lt
            ' The first entry in tar(1..lt) that matches the significator in either orientation is
            ' removed by shifting the rest of tar(1..lk) left. Then tar(lk) gets sygk, so the
            ' significator ends up upright and last. For example, tar = {3, -7, 1, 5} with lk = 4
            ' and sygk = 7 becomes {3, 1, 5, 7}.
            If Math.Abs(tar(i)) = sygk Then
                For j As Short = i To lk - 1
                    tar(j) = tar(j + 1)
                Next
                Exit For
            End If
        Next
        ' When no entry matches, nothing shifts and this line overwrites the last entry.
        tar(lk) = sygk
        sygnifik = "U"

    End Sub
    Private Sub frmSygni0a_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Pins the form to the top-left of frmEzo's client area on each activation and records in
        ' the shared forma which form is active.
        Me.Left = 0 : Me.Top = 0
        forma = "Sygni0a"
    End Sub
    Private Sub frmSygni0a_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim ImgTarot() As PictureBox = {ImgTarot0, ImgTarot1, ImgTarot2, ImgTarot3, ImgTarot4, ImgTarot5, ImgTarot6, ImgTarot7,
                              ImgTarot8, ImgTarot9, ImgTarot10, ImgTarot11, ImgTarot12, ImgTarot13, ImgTarot14, ImgTarot15, ImgTarot16, ImgTarot17,
                              ImgTarot18, ImgTarot19, ImgTarot20, ImgTarot21}

        If skalaX > 1 And skalaY > 1 Then
            Me.BackgroundImage = Nothing
        End If

        ' Geometry is in design pixels for a 990 by 636 form, in rows of 5, 6, 5 and 6 cards with
        ' tops 152 apart. With CShort(True) = -1, the width is 80 for deck P, 82 for L and 98 for
        ' Z, and the pitch is 132, 134 or 150, leaving a gap of 52 in each case. Any other deck
        ' value gets P's sizes.
        For i As Short = 0 To 21
            kartaW(i) = 80 - 2 * CShort(taliaTarota = "L") - 18 * CShort(taliaTarota = "Z")

            kartaH(i) = 140
            If i < 5 Then
                ' For deck P the rows centre on x = 495. Five cards starting at 191 end at 191 +
                ' 4*132 + 80 = 799, and six starting at 125 end at 865. Card i = 7 gets left 125 +
                ' 2*132 = 389 and top 170.
                kartaL(i) = 191 + 4 * CShort(taliaTarota = "L") + 36 * CShort(taliaTarota = "Z") + (132 - 2 * CShort(taliaTarota = "L") - 18 * CShort(taliaTarota = "Z")) * i
                kartaT(i) = 18
            ElseIf i < 11 Then
                kartaL(i) = 125 + 5 * CShort(taliaTarota = "L") + 45 * CShort(taliaTarota = "Z") + (132 - 2 * CShort(taliaTarota = "L") - 18 * CShort(taliaTarota = "Z")) * (i - 5)
                kartaT(i) = 170
            ElseIf i < 16 Then
                kartaL(i) = 191 + 4 * CShort(taliaTarota = "L") + 36 * CShort(taliaTarota = "Z") + (132 - 2 * CShort(taliaTarota = "L") - 18 * CShort(taliaTarota = "Z")) * (i - 11)
                kartaT(i) = 322
            Else
                kartaL(i) = 125 + 5 * CShort(taliaTarota = "L") + 45 * CShort(taliaTarota = "Z") + (132 - 2 * CShort(taliaTarota = "L") - 18 * CShort(taliaTarota = "Z")) * (i - 16)
                kartaT(i) = 474
            End If

        Next
        ' The small logo shows only for decks other than P, and Resize supplies its image.
        picAstro.Visible = taliaTarota <> "P"

        ' Sets the credits text for decks P, L and Z. Any other value leaves the label as it was.
        If taliaTarota = "P" Then
            lblCartamundi.Text = "Użyty wzór kart ""Tarot Polski"" autorstwa Ewy Nowickiej, Copyright PWH Siedmioróg Sp.z o.o. ul.Krakowska 90, 50-427 Wrocław, www.siedmiorog.pl"
        ElseIf taliaTarota = "L" Then
            lblCartamundi.Text = "Talia ""Tarot"" autorstwa Jana Przykładowego, Copyright Studio Astropsychologii, Białystok 2015, www.studioastro.pl"
        ElseIf taliaTarota = "Z" Then
            lblCartamundi.Text = "Talia ""Złoty Tarot"" autorstwa tarocistki Oli i wróżbity Lumen, Copyright Studio Astropsychologii, Białystok 2015, www.studioastro.pl"
        End If
        ' The cards are laid out here with the sizes just set: Resize came before Load (from the
        ' designer's size and frmEzo's), with the shared karta arrays as another form or none left
        ' them, and under Mono none comes after it (the first choice showed no cards at all).
        frmSygni0a_Resize(Me, EventArgs.Empty)

    End Sub
    ''' <summary>
    ''' This fires only over the background, off every card, and hides the preview that a card's
    ''' hover opened.
    ''' </summary>
    Private Sub frmSygni0a_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        frmArkan.Hide()
    End Sub
    ''' <summary>
    ''' Every card has this pair of handlers, which differ only in the index written before the
    ''' call. wybierz decides whether a click picks the layout significator or the own or partner
    ''' one.
    ''' </summary>
    Private Sub ImgTarot0_Click(sender As Object, e As EventArgs) Handles ImgTarot0.Click
        index = 0
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    ''' <summary>
    ''' Runs on every mouse move over the card, not only on entry, so the preview is rebuilt and
    ''' placed again each time.
    ''' </summary>
    Private Sub ImgTarot0_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot0.MouseMove
        index = 0 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot1_Click(sender As Object, e As EventArgs) Handles ImgTarot1.Click
        index = 1
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot1_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot1.MouseMove
        index = 1 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot2_Click(sender As Object, e As EventArgs) Handles ImgTarot2.Click
        index = 2
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot2_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot2.MouseMove
        index = 2 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot3_Click(sender As Object, e As EventArgs) Handles ImgTarot3.Click
        index = 3
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot3_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot3.MouseMove
        index = 3 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot4_Click(sender As Object, e As EventArgs) Handles ImgTarot4.Click
        index = 4
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot4_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot4.MouseMove
        index = 4 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot5_Click(sender As Object, e As EventArgs) Handles ImgTarot5.Click
        index = 5
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot5_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot5.MouseMove
        index = 5 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot6_Click(sender As Object, e As EventArgs) Handles ImgTarot6.Click
        index = 6
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot6_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot6.MouseMove
        index = 6 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot7_Click(sender As Object, e As EventArgs) Handles ImgTarot7.Click
        index = 7
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot7_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot7.MouseMove
        index = 7 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot8_Click(sender As Object, e As EventArgs) Handles ImgTarot8.Click
        index = 8
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot8_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot8.MouseMove
        index = 8 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot9_Click(sender As Object, e As EventArgs) Handles ImgTarot9.Click
        index = 9
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot9_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot9.MouseMove
        index = 9 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot10_Click(sender As Object, e As EventArgs) Handles ImgTarot10.Click
        index = 10
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot10_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot10.MouseMove
        index = 10 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot11_Click(sender As Object, e As EventArgs) Handles ImgTarot11.Click
        index = 11
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot11_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot11.MouseMove
        index = 11 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot12_Click(sender As Object, e As EventArgs) Handles ImgTarot12.Click
        index = 12
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot12_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot12.MouseMove
        index = 12 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot13_Click(sender As Object, e As EventArgs) Handles ImgTarot13.Click
        index = 13
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot13_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot13.MouseMove
        index = 13 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot14_Click(sender As Object, e As EventArgs) Handles ImgTarot14.Click
        index = 14
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot14_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot14.MouseMove
        index = 14 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot15_Click(sender As Object, e As EventArgs) Handles ImgTarot15.Click
        index = 15
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot15_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot15.MouseMove
        index = 15 : Call NajedźKarte()
    End Sub

    Private Sub ImgTarot16_Click(sender As Object, e As EventArgs) Handles ImgTarot16.Click
        index = 16
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot16_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot16.MouseMove
        index = 16 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot17_Click(sender As Object, e As EventArgs) Handles ImgTarot17.Click
        index = 17
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot17_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot17.MouseMove
        index = 17 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot18_Click(sender As Object, e As EventArgs) Handles ImgTarot18.Click
        index = 18
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot18_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot18.MouseMove
        index = 18 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot19_Click(sender As Object, e As EventArgs) Handles ImgTarot19.Click
        index = 19
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot19_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot19.MouseMove
        index = 19 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot20_Click(sender As Object, e As EventArgs) Handles ImgTarot20.Click
        index = 20
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot20_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot20.MouseMove
        index = 20 : Call NajedźKarte()
    End Sub
    Private Sub ImgTarot21_Click(sender As Object, e As EventArgs) Handles ImgTarot21.Click
        index = 21
        If wybierz Then
            Call wybierzSygnifikator()
        Else
            Call KliknijKarte()
        End If
    End Sub
    Private Sub ImgTarot21_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot21.MouseMove
        index = 21 : Call NajedźKarte()
    End Sub
    ''' <summary>
    ''' Scales Load's design geometry to the form's current size. Load also calls it directly.
    ''' </summary>
    Private Sub frmSygni0a_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim ImgTarot() As PictureBox = {ImgTarot0, ImgTarot1, ImgTarot2, ImgTarot3, ImgTarot4, ImgTarot5, ImgTarot6, ImgTarot7,
                              ImgTarot8, ImgTarot9, ImgTarot10, ImgTarot11, ImgTarot12, ImgTarot13, ImgTarot14, ImgTarot15, ImgTarot16, ImgTarot17,
                              ImgTarot18, ImgTarot19, ImgTarot20, ImgTarot21}
        ' When horoskop starts with projekt, nothing here is applied, including the size taken
        ' from frmEzo, so the cards keep their current bounds.
        If Microsoft.VisualBasic.Left(horoskop, 7) = "projekt" Then
            Return
        Else
            ' When lupka is set, the scale compares the form's size with the 990 by 636 design.
            ' Otherwise the design sizes are used unchanged.
            If lupka Then 'EXE
                skalaX = Me.Width / 990
                skalaY = Me.Height / 636
            Else 'VS NET
                skalaX = 1 : skalaY = 1
            End If
            ' A zero scale comes from a zero width or height and leaves every control as it was.
            If skalaX = 0 Or skalaY = 0 Then Return
            For i As Short = 0 To 21
                ' Width and height both use skalaY, so cards keep their shape when the form is
                ' stretched unevenly. With skalaX = 1.2 and skalaY = 1.1, deck P's card 7 is 88 by
                ' 154, at left 467 (389 * 1.2 = 466.8, rounded when stored) and top 187.
                ImgTarot(i).Width = kartaW(i) * skalaY
                ImgTarot(i).Height = kartaH(i) * skalaY
                ImgTarot(i).Left = kartaL(i) * skalaX
                ImgTarot(i).Top = kartaT(i) * skalaY
            Next
            picAstro.Left = 6 * skalaX
            picAstro.Top = 619 * skalaY
            picAstro.Width = 12 * skalaY
            picAstro.Height = 15 * skalaY
            If taliaTarota = "P" Then
                picAstro.Image = Nothing
            Else
                ' The logo chosen by iDruk(7) is set again on every resize for decks other than P.
                picAstro.Image = bitmapLogo(CInt(iDruk(7)))
            End If
            ' For deck P the label starts at 6 design pixels instead of 24, taking the place of
            ' the hidden logo, which sits at 6.
            lblCartamundi.Left = (24 + 18 * CShort(taliaTarota = "P")) * skalaX
            lblCartamundi.Top = 621 * skalaY
            lblCartamundi.Width = 532 * skalaX
            lblCartamundi.Height = 12 * skalaY
            ' Builds a new Font on each pass, keeping name, style and unit but scaling the size
            ' 6.75 by skalaY.
            lblCartamundi.Font = New Font(lblCartamundi.Font.Name, CSng(6.75 * skalaY), lblCartamundi.Font.Style, lblCartamundi.Font.Unit)

            ' Setting the size inside this handler enters it again whenever the size really
            ' changes, so the last pass lays the cards out for the final size. An unchanged size
            ' raises no further Resize.
            Me.Width = frmEzo.Width - 20 : Me.Height = frmEzo.Height - 43
        End If
    End Sub
End Class
