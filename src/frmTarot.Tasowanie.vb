' Shuffles the on-screen tarot deck and lets the user pick a significator card, either by hand
' from a separate picker form or by a random draw from the deck. The shuffle cuts the deck array
' tar into packets at random positions. It draws the packets as a fanned row on panKarty, then
' stacks them in reverse packet order and sets olo, which the random draw requires before it runs.
' Both selection handlers first read the layout letter from ku or sygnifik to decide whether a
' significator applies, then call SygnifikatorClick or PartnerClick and continue only when Akcept
' is set. Card values in tar are signed: the magnitude is the card number counting from 1, and a
' negative sign marks a reversed card, which selects the "o" image variant.
Imports System.Math

Partial Public Class frmTarot
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole shuffle: picks a time-based number of cuts, sorts the cut points, lays the
    ''' packets out on screen, regroups tar, then suggests the next step in txtUwagi. While frmEzo
    ''' is not fully opaque it only resets the picture boxes.
    ''' </summary>
    Private Sub cmdTasuj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTasuj.Click
        ' Disposed at the end of the handler, whether or not the shuffle runs.
        Dim graphics As Graphics = panKarty.CreateGraphics()
        ' Zero-based position j in this array shows card tar(j + 1).
        Dim imgTasuj() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgTasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51, imgTasuj52, imgTasuj53, imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57, imgTasuj58, imgTasuj59, imgtasuj60, imgTasuj61, imgTasuj62, imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67, imgTasuj68, imgTasuj69, imgTasuj70, imgTasuj71, imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, imgTasuj77}
        Dim j, m, nr, pozycja As Short
        ' Every box starts with the back image and the current card width before any positions
        ' change.
        For nr = 0 To 77
            imgTasuj(nr).BackgroundImage = bitmapT
            imgTasuj(nr).Width = szerokosckart
        Next
        Dim generator As New Random()
        Dim sygnif As String = Nothing
        ' The shuffle proceeds only while frmEzo has full opacity.
        If Not frmEzo.Opacity < 1 Then
            Me.Cursor = Cursors.WaitCursor
            zloz = False
            UkryjKarty()
            ' Takes the last two characters of the millisecond count as text. Str pads positive
            ' numbers with a leading space, so 7 gives " 7" and 345 gives "45", and CShort reads
            ' both.
            wyraz = Microsoft.VisualBasic.Right(Str(DateTime.Now.Millisecond), 2)
            If Microsoft.VisualBasic.Left(wyraz, 1) = "." Then
                wyraz = Microsoft.VisualBasic.Right(wyraz, 1) & "0"
            End If
            ' For layouts numbered below 17, the second-to-last character of the ku entry,
            ' uppercased, is the layout letter; for the others sygnifik holds it. The letter later
            ' chooses which significator hint is shown.
            If lj < 17 Then
                sygnif = UCase(Mid(Microsoft.VisualBasic.Right(ku(lj, li), 2), 1, 1))
            Else
                sygnif = sygnifik
            End If
            ' The cut count grows with wyraz: 1 to 12 for the full deck or small arcana, 1 to 7
            ' otherwise. For example, wyraz 45 gives Int(5.4)+1 = 6 or Int(3.15)+1 = 4.
            If (optTalia.Checked = True Or optMałe.Checked = True) Then
                i = Int((12 / 100) * CShort(wyraz)) + 1
            Else
                i = Int((7 / 100) * CShort(wyraz)) + 1
            End If
            ' Seeding Rnd with the millisecond ties the cut positions to the clock as well.
            Randomize(DateTime.Now.Millisecond)
            '   Laczenie dwu kupek 
            For j = 1 To i
                ' Each cut point falls from 1 to lt - lz, the deck size. A repeated point turns
                ' the earlier copy into the deck size, which later marks it as no cut.
                k = CShort(Int((lt - lz) * Rnd()) + 1)
                tas(j) = k
                For m = 1 To j - 1
                    If tas(m) = k Then tas(m) = lt - lz
                Next
            Next
            wyraz2 = " "
            ' Przekazywanie kayd do odwrotnej kolejki
            For j = 1 To m
                tasup(j) = lt - lz
            Next
            '  Zmiana kolejności kart w Talii (bez układania)
            For j = 1 To i
                For m = 1 To i
                    If tas(m) < tasup(j) Then
                        tasup(j) = tas(m)
                        k = m
                    End If
                Next
                tas(k) = lt - lz
            Next
            '  Odcięcie wierzchu Talii (jesli w nim stoi wiecej kart niz Talia)
            For j = 1 To i
                If tasup(j) = lt - lz Then
                    i = j - 1
                    Exit For
                End If
            Next
            If chkTest.Checked = True Then
                txtKupki.Text = " Przełożeń:" & Str(i)
                txtPrzełożenia.Text = " Miejsca przełożeń: "
            End If
            ' ij is the one-based first card of the current packet, and l1 is the x offset on the
            ' panel.
            ij = 1
            l1 = 0
            ' Pozycjonowanie kart w Talii
            For m = 1 To i
                If chkTest.Checked = True Then txtPrzełożenia.Text = txtPrzełożenia.Text & tasup(m).ToString & " "
                For j = ij - 1 To tasup(m) - 1
                    imgTasuj(j).Left = l1
                    ' A tar value that is not positive uses the Rewerso image at width 100 when
                    ' the deck is "P"; otherwise every card shows bitmapT.
                    If tar(j + 1) > 0 Then
                        imgTasuj(j).Image = bitmapT
                        graphics.DrawImage(bitmapT, l1, 0, CInt(szerokosckart * skalaY), CInt(175 * skalaY))
                    ElseIf taliaTarota = "P" Then
                        imgTasuj(j).Image = New Drawing.Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/Rewerso.jpg")
                        graphics.DrawImage(New Drawing.Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/Rewerso.jpg"), l1, 0, CInt(100 * skalaY), CInt(175 * skalaY))
                    Else
                        imgTasuj(j).Image = bitmapT
                        graphics.DrawImage(bitmapT, l1, 0, CInt(szerokosckart * skalaY), CInt(175 * skalaY))
                    End If
                    l1 = l1 + 4 * skalaX
                Next
                ij = tasup(m) + 1
                l1 = l1 + 12 * skalaX
            Next
            ' Cards after the last cut form the final packet, which is drawn the same way without
            ' a trailing gap.
            If tasup(i) < lt - lz Then
                For j = ij - 1 To lt - lz - 1
                    imgTasuj(j).Left = l1
                    If tar(j + 1) > 0 Then
                        imgTasuj(j).Image = bitmapT
                        graphics.DrawImage(bitmapT, l1, 0, CInt(szerokosckart * skalaY), CInt(175 * skalaY))
                    ElseIf taliaTarota = "P" Then
                        imgTasuj(j).Image = New Drawing.Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/Rewerso.jpg")
                        graphics.DrawImage(New Drawing.Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/Rewerso.jpg"), l1, 0, CInt(100 * skalaY), CInt(175 * skalaY))
                    Else
                        imgTasuj(j).Image = bitmapT
                        graphics.DrawImage(bitmapT, l1, 0, CInt(szerokosckart * skalaY), CInt(175 * skalaY))
                    End If
                    l1 = l1 + 4 * skalaX
                Next
            End If
            k = 1
            ' pozycja keeps the x of the last card drawn, so the new end card can be redrawn there
            ' after regrouping.
            pozycja = l1 - 4 * skalaX
            l1 = 1
            ' Closing the list with the deck size makes the last packet end at the final card.
            tasup(i + 1) = lt - lz
            ' Przegrupowanie kart w Talii
            For j = 1 To i + 1
                For m = k To tasup(j)
                    tarup(lt - lz - tasup(j) + l1) = tar(m)
                    l1 = l1 + 1
                Next
                k = tasup(j) + 1
                l1 = 1
            Next
            ' tarup is scratch space; the shuffled order is copied back into tar.
            For j = 1 To lt - lz
                tar(j) = tarup(j)
            Next
            ' Redraws the last position with the card now at the end of tar, using the same
            ' back-or-Rewerso rule as above.
            If tar(lt - lz) > 0 Then
                graphics.DrawImage(bitmapT, pozycja, 0, CInt(szerokosckart * skalaY), CInt(175 * skalaY))
            Else
                If taliaTarota = "P" Then
                    graphics.DrawImage(New Drawing.Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/Rewerso.jpg"), pozycja, 0, CInt(100 * skalaY), CInt(175 * skalaY))
                Else
                    graphics.DrawImage(bitmapT, pozycja, 0, CInt(szerokosckart * skalaY), CInt(175 * skalaY))
                End If
            End If
            If chkTest.Checked = True Then UkładKart()
            ' olo marks the deck as shuffled; cmdWybór1 will not draw until olo or lo is set.
            olo = True
            txtUwagi.Text = " Karty zostały przetasowane"
            ' Only the first unmet condition in this chain is suggested, in the order: reversal,
            ' spread, layout, own significator, partner, question.
            If chkWspak.Checked And Not lo Then
                txtUwagi.Text = txtUwagi.Text & " - przemieszaj lub odwróć karty"
            ElseIf Microsoft.VisualBasic.Trim(cboRozkład.Text) = vbNullString Then
                txtUwagi.Text = txtUwagi.Text & " - wybierz jeden z tematycznych rozkładów kart Tarota"
            ElseIf Microsoft.VisualBasic.Trim(cboUkład.Text) = vbNullString Then
                txtUwagi.Text = txtUwagi.Text & " - wybierz jeden z układów kart Tarota"
            ElseIf (sygnif = "S" Or sygnif = "Y") And sygn = 0 Then
                txtUwagi.Text = txtUwagi.Text & " - wybierz kartę Sygnifikatora"
            ElseIf (sygnif = "P" Or sygnif = "A") And sygp = 0 Then
                txtUwagi.Text = txtUwagi.Text & " - wybierz Sygnifikator Partnera"
            ElseIf lj > 0 And txtPytanie.Text = vbNullString Then
                txtUwagi.Text = txtUwagi.Text & " - zadaj pytanie, na które oczekujesz odpowiedzi"
            End If
            Me.Cursor = Cursors.Default
        End If
        graphics.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the major-arcana picker for the own or partner significator. It shows each card not
    ''' already taken as sygn, sygp or sygk, upright or reversed as the card lies in tar.
    ''' </summary>
    Private Sub cmdWybór0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWybór0.Click
        Dim ImgWyb0() As PictureBox = {frmSygni0a.ImgTarot0, frmSygni0a.ImgTarot1, frmSygni0a.ImgTarot2, frmSygni0a.ImgTarot3, frmSygni0a.ImgTarot4, frmSygni0a.ImgTarot5, frmSygni0a.ImgTarot6, frmSygni0a.ImgTarot7, frmSygni0a.ImgTarot8, frmSygni0a.ImgTarot9, frmSygni0a.ImgTarot10, frmSygni0a.ImgTarot11, frmSygni0a.ImgTarot12, frmSygni0a.ImgTarot13, frmSygni0a.ImgTarot14, frmSygni0a.ImgTarot15, frmSygni0a.ImgTarot16, frmSygni0a.ImgTarot17, frmSygni0a.ImgTarot18, frmSygni0a.ImgTarot19, frmSygni0a.ImgTarot20, frmSygni0a.ImgTarot21}
        Dim litera As String = Nothing
        If lj < 17 Then
            litera = UCase(Mid(Microsoft.VisualBasic.Right(ku(lj, li), 2), 1, 1))
        Else
            litera = sygnifik
        End If
        If Not frmEzo.Opacity < 1 Then
            ' Letters K and U use the layout's own significator, and B and R need none, so both
            ' cases stop with a message.
            If litera = "K" Or litera = "U" Then
                MsgBox("Sygnifikatorem jest Sygnifikator Układu", MsgBoxStyle.Exclamation, "Wybór Sygnifikatora")
                Exit Sub
            End If
            If litera = "B" Or litera = "R" Then
                MsgBox("Układ nie wymaga Sygnifikatora", MsgBoxStyle.Exclamation, "Wybór Sygnifikatora")
                Exit Sub
            End If
            ' S and Y layouts accept only the own significator, while P and A also accept the
            ' partner; any other pairing beeps and stops.
            If optSygnifikator.Checked And (litera = "S" Or litera = "Y" Or litera = "P" Or litera = "A") Then
                SygnifikatorClick()
            ElseIf optPartner.Checked And (litera = "P" Or litera = "A") Then
                PartnerClick()
            Else
                Beep()
                Exit Sub
            End If
            If Akcept Then
                txtUwagi.Text = vbNullString
                ' CShort(True) is -1, so the range starts at 22 when small arcana are chosen and
                ' at 0 otherwise, and covers lk cards.
                For i As Short = -22 * CShort(optMałe.Checked) To lk - 22 * CShort(optMałe.Checked) - 1
                    ' With reversals on, k takes the sign of card i + 1 in tar; if no card
                    ' matches, k keeps its previous value.
                    If chkWspak.Checked Then
                        For j As Short = 1 To lk
                            If Abs(tar(j)) = i + 1 Then
                                k = Sign(tar(j))
                                Exit For
                            End If
                        Next
                    Else
                        k = 1
                    End If
                    If optDuże.Checked Then
                        ImgWyb0(i).Visible = True
                        ' Cards already chosen as own, partner or layout significator are hidden.
                        If Abs(sygn) = i + 1 Or Abs(sygp) = i + 1 Or Abs(sygk) = i + 1 Then
                            ImgWyb0(i).Visible = False
                        Else
                            If k > 0 Then
                                If taliaTarota = "P" Then
                                    ' Str pads one-digit numbers with a space, so card 5 loads
                                    ' "Arkan 5.jpg" and card 12 loads "Arkan12.jpg"; the "o"
                                    ' suffix selects the reversed file.
                                    ImgWyb0(i).Image = New Drawing.Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(i), 2) & ".jpg")
                                Else
                                    ImgWyb0(i).Image = bitmapR(i)
                                End If
                            Else
                                If taliaTarota = "P" Then
                                    ImgWyb0(i).Image = New Drawing.Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(i), 2) & "o.jpg")
                                Else
                                    ImgWyb0(i).Image = bitmapRo(i)
                                End If
                            End If
                            frmSygni0a.ToolTip1.SetToolTip(ImgWyb0(i), Str(i) + "  " + ark(i))
                        End If
                    End If
                Next i
                Me.Cursor = Cursors.Default
                ' Both forms are hidden while frmSygni0a is shown, and frmEzo is shown again with
                ' the picker's title; the second title assignment is the one that stays.
                Me.Hide()
                frmEzo.Hide()
                If optDuże.Checked Then
                    frmSygni0a.Show()
                    frmEzo.Text = "EZOTERYK 2.0 DEMO       T A R O T      W Y B Ó R   S Y G N I F I K A T O R A   -   O K R E Ś L O N Y   D U Ż Y   A R K A N   T A R O T A"
                    frmEzo.Text = "EZOTERYK 2.0 DEMO       T A R O T      W Y B Ó R   S Y G N I F I K A T O R A   -   O K R E Ś L O N Y   A R K A N   T A R O T A"
                End If
                frmEzo.Show()
            End If
        End If
    End Sub

    Private Sub cmdWybór0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWybór0.GotFocus
        ' The hint appears only when the own significator checkbox is both disabled and unchecked.
        If Not chkSygnifikator.Enabled And Not chkSygnifikator.Checked Then
            txtUwagi.Text = " Wybierz kartę Sygnifikatora"
        End If
    End Sub

    ''' <summary>
    ''' Chooses the significator either by letting the user click a dealt card or, with optLosowanie
    ''' on, by taking a random card from tar. sygni decides whether the own or the partner
    ''' significator is replaced.
    ''' </summary>
    Private Sub cmdWybór1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWybór1.Click
        Dim generator As New Random()
        If lj < 17 Then
            litera = UCase(Mid(Microsoft.VisualBasic.Right(ku(lj, li), 2), 1, 1))
        Else
            litera = sygnifik
        End If
        If Not frmEzo.Opacity < 1 Then
            If litera = "K" Or litera = "U" Then
                MsgBox("Sygnifikatorem jest Sygnifikator Układu", MsgBoxStyle.Exclamation, "Wybór Sygnifikatora")
                Exit Sub
            End If
            If litera = "B" Or litera = "R" Then
                MsgBox("Układ nie wymaga Sygnifikatora", MsgBoxStyle.Exclamation, "Wybór Sygnifikatora")
                Exit Sub
            End If
            If optSygnifikator.Checked And (litera = "S" Or litera = "Y" Or litera = "P" Or litera = "A") Then
                SygnifikatorClick()
            ElseIf optPartner.Checked And (litera = "P" Or litera = "A") Then
                PartnerClick()
            Else
                Beep()
                Exit Sub
            End If
            If Akcept Then
                ' A draw needs olo or lo set; otherwise focus moves to the shuffle button.
                If Not olo And Not lo Then
                    MsgBox("Najpierw potasuj karty", MsgBoxStyle.Exclamation, "Wybór Sygnifikatora")
                    cmdTasuj.Focus()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                txtUwagi.Text = vbNullString
                If optLosowanie.Checked = False Then
                    ' In manual mode, j is reset before CiągnijKarty runs, and cgn is set to "1"
                    ' after the prompt.
                    j = 0
                    CiągnijKarty()
                    txtUwagi.Text = " Wybierz myszką kartę Sygnifikatora"
                    cgn = "1"
                Else
                    ' The CShort of the condition is -1 when an existing own or partner
                    ' significator lies within the first lk cards, so the range shrinks by one.
                    ' For example, lk 22 with sygn 5 clears and draws from 1 to 21.
                    For i As Short = 1 To lk + CShort((sygn <> 0 And Abs(sygn) <= lk) Or (sygp <> 0 And Abs(sygp) <= lk))
                        tarup(i) = 0
                    Next i
                    Randomize(DateTime.Now.Millisecond)
                    ' l is a one-based position in tar, from 1 to that same count.
                    l = CShort(Int((lk + CShort((sygn <> 0 And Abs(sygn) <= lk) Or (sygp <> 0 And Abs(sygp) <= lk))) * Rnd()) + 1)
                    If sygni = "n" Then                     ' Wyświetlenie Sygnifikatora Własnego
                        sygold = sygn
                        ' sygn takes the signed card value, so a negative draw is a reversed card;
                        ' the old value goes to BadajZmianę along with the new one.
                        sygn = tar(l)
                        zmsyg = "własny"
                        BadajZmianę(sygn, sygold)
                        ' The reversed image is used only when the card is negative and reversals
                        ' are enabled. The file and bitmap index is the card number minus one.
                        If sygn > 0 Or Not chkWspak.Checked Then
                            If taliaTarota = "P" Then
                                imgSygnifikator.Image = New Drawing.Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Abs(sygn) - 1), 2) & ".jpg")
                            Else
                                imgSygnifikator.Image = bitmapR(Abs(sygn) - 1)
                            End If
                        Else
                            If taliaTarota = "P" Then
                                imgSygnifikator.Image = New Drawing.Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Abs(sygn) - 1), 2) & "o.jpg")
                            Else
                                imgSygnifikator.Image = bitmapRo(Abs(sygn) - 1)
                            End If
                        End If
                        ' Enabling and checking the box shows that an own significator is now set.
                        chkSygnifikator.Enabled = True
                        chkSygnifikator.Checked = True
                        ToolTip1.SetToolTip(imgSygnifikator, Str(Abs(sygn) - 1) + "  " + ark(Abs(sygn) - 1))
                    ElseIf sygni = "p" Then                 ' Wyświetlenie Sygnifikatora Partnera
                        sygold = sygp
                        ' Same steps as for the own significator, applied to sygp, imgPartner and
                        ' chkPartner.
                        sygp = tar(l)
                        zmsyg = "partner"
                        BadajZmianę(sygp, sygold)
                        If sygp > 0 Or Not chkWspak.Checked Then
                            If taliaTarota = "P" Then
                                imgPartner.Image = New Drawing.Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Abs(sygp) - 1), 2) & ".jpg")
                            Else
                                imgPartner.Image = bitmapR(Abs(sygp) - 1)
                            End If
                        Else
                            If taliaTarota = "P" Then
                                imgPartner.Image = New Drawing.Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Abs(sygp) - 1), 2) & "o.jpg")
                            Else
                                imgPartner.Image = bitmapRo(Abs(sygp) - 1)
                            End If
                        End If
                        chkPartner.Enabled = True
                        chkPartner.Checked = True
                        ToolTip1.SetToolTip(imgPartner, Str(Abs(sygp) - 1) + "  " + ark(Abs(sygp) - 1))
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub CmdWybór1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWybór1.GotFocus
        ' Focusing the button only changes the hint text.
        txtUwagi.Text = " Wybierz jeden z tematycznych rozkładów kart"
    End Sub

End Class
