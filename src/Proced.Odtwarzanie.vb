' Restores and redraws saved readings: playing cards, Tarot and rune layouts are rebuilt from
' module-level state (horoskop, lj, li, j, k, układ, los, pytanko), which picks the form to show,
' the main window title and the rune label text and positions. ObliczPermutacje and odkodujKolor
' leave their results in the module fields zet and barwa. okrag draws one circle on a given
' Graphics and, while a record file is open, appends a text line describing that circle.
Partial Module Proced
    ''' <summary>
    ''' Leaves in zet the binomial coefficient n!/(ik1!·(n−ik1)!), where n is the length of wyraz3:
    ''' the first loop multiplies ik1+1..n and the second builds (n−ik1)!. Example: length 5, ik1 =
    ''' 2 gives zet = 3·4·5 = 60, zet0 = 1·2·3 = 6, zet = 10.
    ''' </summary>
    Sub ObliczPermutacje(ByVal ik1 As Short)
        zet = 1
        For m As Short = ik1 + 1 To Len(wyraz3)
            zet = zet * m
        Next m
        zet0 = 1
        For m As Short = 1 To Len(wyraz3) - ik1
            zet0 = zet0 * m
        Next m
        zet = zet / zet0
    End Sub
    Sub odkodujKolor(ByVal tlo As Byte)
        Dim m As Long
        ' Each comparison yields a Boolean, True being −1, so −15 times their And is 15 (QBColor
        ' white) when tlo is none of 7, 9 or 15, and 0 (black) otherwise.
        m = QBColor(-15 * ((tlo <> 7) And (tlo <> 9) And (tlo <> 15)))
        ' QBColor packs red + green·256 + blue·65536, so czr here holds the high byte (blue) and
        ' czb the low byte (red); FromArgb below gets them in that crossed order, which keeps the
        ' true colour in barwa.
        Dim czr As Integer = Int(m / 65536)
        Dim czg As Integer = Int((m - czr * 65536) / 256)
        Dim czb As Integer = Int(m - czr * 65536 - czg * 256)
        barwa = Color.FromArgb(255, czb, czg, czr)
    End Sub
    Sub OdtworzKarty()
        If horoskop = "karty" Then
            ' The archived code must end in a digit, which becomes the layout number lp; ls is 1
            ' when the character before it is a lowercase letter (code above 96) and 0 otherwise.
            lp = CShort(Right(kau(lj), 1))
            ls = -(Asc(Mid(Right(kau(lj), 2), 1, 1)) > 96)
            układTarota = uka(lj)
        ElseIf horoskop = "projektkarty" Then
            lp = k
            ' String comparison with Nothing is also true for an empty string, so a blank layout
            ' name stops here and reopens the card archive before the main window is touched.
            If układ = Nothing Then
                MsgBox("Niezidentyfikowany rozkład kart projektowanych", MsgBoxStyle.Exclamation, "Talia " & talia & " kart klasycznych")
                frmArch_Karty.Show()
                Exit Sub
            End If
            układTarota = układ
        End If

        If pytanko = "" Then pytanko = "nie zadano"
        frmEzo.Text = "EZOTERYK 2.0 DEMO   " & talia & "  K A R T Y   K L A S Y C Z N E   " & UCase(układTarota) & "   Pytanie: " & pytanko & "   Data: " & datadew
        If los = "W" Then
            frmEzo.Text = frmEzo.Text & "  - KARTY WŁASNE"
        End If

        ' frmEzo is shown before the layout: Mono leaves hidden a child shown again while its
        ' parent is hidden (Powrót after Wykreśl).
        frmEzo.Show()

        ' Only lp values 0 to 4 have a layout form; any other value shows none, though the title
        ' and menus are still set.
        If horoskop = "projektkarty" Then
            trybOdczyt = True
            frmProjekt.Show()
        ElseIf lp = 0 Then
            frmKarty0.Show()
        ElseIf lp = 1 Then
            frmKarty1.Show()
        ElseIf lp = 2 Then
            frmKarty2.Show()
        ElseIf lp = 3 Then
            frmKarty3.Show()
        ElseIf lp = 4 Then
            frmKarty4.Show()
        End If
        ' Hiding these three menu items leaves the restored reading view-only.
        frmEzo.mnuKolejne.Visible = False
        frmEzo.mnuLosuj.Visible = False
        frmEzo.mnuCiagnij.Visible = False
    End Sub
    Sub OdtwórzRuny()
        ' The first touch of frmRuny below (j 3, 7, 8) loads it, and its Load sets j and układ to
        ' its list's first layout: the restored ones are kept and put back after it.
        Dim jOdt As Short = j, układOdt As String = układ
        frmEzo.mnuArch.Visible = archiwum
        wpiszTytuł()
        If los = "W" Then frmEzo.Text = frmEzo.Text & "   -   ROZKŁAD WŁASNY"
        wlasny = False
        ' Picks the form by range: 0 → frmRuny0, 1–4 → frmRuny1, 5 → frmRuny2, 6–9 → frmRuny3;
        ' other values show no form.
        If j = 0 Then
            frmRuny0.Show()
        ElseIf j < 5 Then
            frmRuny1.Show()
        ElseIf j = 5 Then
            frmRuny2.Show()
        ElseIf j < 10 Then
            frmRuny3.Show()
        End If
        ' Each branch sets k to the number of runes in the layout and numbers the labels from
        ' runukł(j, n).
        If j = 0 Then
            k = 24
        ElseIf j = 1 Then
            frmRuny1.Show()
            ' The single-rune layout clears all three labels and centres only the first image.
            k = 1
            frmRuny1.lblRuna0.Text = Nothing
            frmRuny1.imgRuna0.Left = 393
            frmRuny1.lblRuna1.Text = Nothing
            frmRuny1.lblRuna2.Text = Nothing
        ElseIf j = 2 Then
            frmRuny1.lblRuna0.Text = "1 - " & runukł(2, 1)
            frmRuny1.lblRuna1.Text = "2 - " & runukł(2, 2)
            frmRuny1.lblRuna2.Text = "3 - " & runukł(2, 3)
            frmRuny1.imgRuna0.Left = 736
            frmRuny1.imgRuna1.Left = 393
            frmRuny1.imgRuna2.Left = 50
            k = 3
        ElseIf j = 3 Then
            frmRuny.txtUwagi.Text = "Wybierz trzy runy z 24 wyłożonych, klikając w nie myszą"
            ' Here label 1 goes on the second image and label 3 on the first, so numbering follows
            ' the placement rather than the control order.
            frmRuny1.lblRuna2.Text = "2 - " & runukł(3, 2)
            frmRuny1.lblRuna1.Text = "1 - " & runukł(3, 1)
            frmRuny1.lblRuna0.Text = "3 - " & runukł(3, 3)
            frmRuny1.imgRuna0.Left = 393
            frmRuny1.imgRuna1.Left = 50
            frmRuny1.imgRuna2.Left = 736
            k = 3
        ElseIf j = 4 Then
            frmRuny1.lblRuna2.Text = "1 - " & runukł(4, 1)
            frmRuny1.lblRuna1.Text = "2 - " & runukł(4, 2)
            frmRuny1.lblRuna0.Text = "3 - " & runukł(4, 3)
            frmRuny1.imgRuna0.Left = 50
            frmRuny1.imgRuna1.Left = 393
            frmRuny1.imgRuna2.Left = 736
            k = 3
        ElseIf j = 5 Then
            frmRuny2.lblRuna0.Text = "1 - " & runukł(5, 1)
            frmRuny2.lblRuna1.Text = "2 - " & runukł(5, 2)
            frmRuny2.lblRuna2.Text = "3 - " & runukł(5, 3)
            frmRuny2.lblRuna3.Text = "4 - " & runukł(5, 4)
            frmRuny2.imgRuna0.Left = 136
            frmRuny2.imgRuna1.Left = 628
            frmRuny2.imgRuna2.Left = 136
            frmRuny2.imgRuna3.Left = 628
            frmRuny2.imgRuna0.Top = 71
            frmRuny2.imgRuna1.Top = 71
            frmRuny2.imgRuna2.Top = 314
            frmRuny2.imgRuna3.Top = 314
            k = 4
        ElseIf j = 6 Then
            frmRuny3.lblRuna0.Text = "1 - " & runukł(6, 1)
            frmRuny3.lblRuna1.Text = "2 - " & runukł(6, 2)
            frmRuny3.lblRuna2.Text = "3 - " & runukł(6, 3)
            frmRuny3.lblRuna3.Text = "4 - " & runukł(6, 4)
            frmRuny3.lblRuna0.Left = 370
            frmRuny3.lblRuna1.Left = 127
            frmRuny3.lblRuna2.Left = 370
            frmRuny3.lblRuna3.Left = 613
            frmRuny3.lblRuna0.Top = 208
            frmRuny3.lblRuna1.Top = 369
            frmRuny3.lblRuna2.Top = 530
            frmRuny3.lblRuna3.Top = 369
            frmRuny3.imgRuna0.Left = 443
            frmRuny3.imgRuna1.Left = 200
            frmRuny3.imgRuna2.Left = 443
            frmRuny3.imgRuna3.Left = 686
            frmRuny3.imgRuna0.Top = 80
            frmRuny3.imgRuna1.Top = 241
            frmRuny3.imgRuna2.Top = 402
            frmRuny3.imgRuna3.Top = 241
            k = 4
        ElseIf j = 7 Then
            frmRuny.txtUwagi.Text = "Wybierz pięć run z 24 wyłożonych, klikając w nie myszą"
            frmRuny3.lblRuna0.Text = "1 - " & runukł(7, 1)
            frmRuny3.lblRuna1.Text = "2 - " & runukł(7, 2)
            frmRuny3.lblRuna2.Text = "3 - " & runukł(7, 3)
            frmRuny3.lblRuna3.Text = "4 - " & runukł(7, 4)
            frmRuny3.lblRuna4.Text = "5 - " & runukł(7, 5)
            frmRuny3.lblRuna0.Left = 127
            frmRuny3.lblRuna1.Left = 248
            frmRuny3.lblRuna2.Left = 370
            frmRuny3.lblRuna3.Left = 491
            frmRuny3.lblRuna4.Left = 613
            frmRuny3.lblRuna0.Top = 243
            frmRuny3.lblRuna1.Top = 485
            frmRuny3.lblRuna2.Top = 243
            frmRuny3.lblRuna3.Top = 485
            frmRuny3.lblRuna4.Top = 243
            frmRuny3.imgRuna0.Left = 200
            frmRuny3.imgRuna1.Left = 321
            frmRuny3.imgRuna2.Left = 443
            frmRuny3.imgRuna3.Left = 564
            frmRuny3.imgRuna4.Left = 686
            frmRuny3.imgRuna0.Top = 120
            frmRuny3.imgRuna1.Top = 362
            frmRuny3.imgRuna2.Top = 120
            frmRuny3.imgRuna3.Top = 362
            frmRuny3.imgRuna4.Top = 120
            k = 5
        ElseIf j = 8 Then
            frmRuny.txtUwagi.Text = "Wybierz pięć run z 24 wyłożonych, klikając w nie myszą"
            frmRuny3.lblRuna0.Text = "1 - " & runukł(8, 1)
            frmRuny3.lblRuna1.Text = "2 - " & runukł(8, 2)
            frmRuny3.lblRuna2.Text = "3 - " & runukł(8, 3)
            frmRuny3.lblRuna3.Text = "4 - " & runukł(8, 4)
            frmRuny3.lblRuna4.Text = "5 - " & runukł(8, 5)
            ' Only the label tops are set for this layout; label lefts and all image positions are
            ' left as frmRuny3 already has them.
            frmRuny3.lblRuna0.Top = 364
            frmRuny3.lblRuna1.Top = 364
            frmRuny3.lblRuna2.Top = 364
            frmRuny3.lblRuna3.Top = 525
            frmRuny3.lblRuna4.Top = 203
            k = 5
        ElseIf j = 9 Then
            frmRuny3.lblRuna0.Text = "1 - " & runukł(9, 1)
            frmRuny3.lblRuna1.Text = "2 - " & runukł(9, 2)
            frmRuny3.lblRuna2.Text = "3 - " & runukł(9, 3)
            frmRuny3.lblRuna3.Text = "4 - " & runukł(9, 4)
            frmRuny3.lblRuna4.Text = "5 - " & runukł(9, 5)
            frmRuny3.lblRuna5.Text = "6 - " & runukł(9, 6)
            frmRuny3.lblRuna0.Left = 491
            frmRuny3.lblRuna1.Left = 248
            frmRuny3.lblRuna2.Left = 491
            frmRuny3.lblRuna3.Left = 248
            frmRuny3.lblRuna4.Left = 491
            frmRuny3.lblRuna5.Left = 248
            frmRuny3.lblRuna0.Top = 525
            frmRuny3.lblRuna1.Top = 525
            frmRuny3.lblRuna2.Top = 364
            frmRuny3.lblRuna3.Top = 364
            frmRuny3.lblRuna4.Top = 203
            frmRuny3.lblRuna5.Top = 203
            frmRuny3.imgRuna0.Left = 564
            frmRuny3.imgRuna1.Left = 321
            frmRuny3.imgRuna2.Left = 564
            frmRuny3.imgRuna3.Left = 321
            frmRuny3.imgRuna4.Left = 564
            frmRuny3.imgRuna5.Left = 321
            frmRuny3.imgRuna0.Top = 402
            frmRuny3.imgRuna1.Top = 402
            frmRuny3.imgRuna2.Top = 241
            frmRuny3.imgRuna3.Top = 241
            frmRuny3.imgRuna4.Top = 80
            frmRuny3.imgRuna5.Top = 80
            k = 6
        ElseIf j > 20 Then
            MsgBox("Niezidentyfikowany rozkład run", MsgBoxStyle.Exclamation, "Wybór rozkładu run")
        End If
        ' j and układ are put back after frmRuny's Load has overwritten them, and i is reset to 0.
        j = jOdt : układ = układOdt
        i = 0
    End Sub
    Sub OdtworzTarot()
        If horoskop = "tarot" Then
            ' ku and uk are indexed by both lj and li; lp and ls are read from the last two
            ' characters as in OdtworzKarty.
            lp = CShort(Right(ku(lj, li), 1))
            ls = -(Asc(Mid(Right(ku(lj, li), 2), 1, 1)) > 96)
            układTarota = uk(lj, li)
        ElseIf horoskop = "projekttarot" Then
            lp = k
            ' The message title depends on talia ("duże", "małe" or any other deck), and the Tarot
            ' archive is reopened before leaving.
            If układ = Nothing Then
                If talia = "duże" Then
                    MsgBox("Niezidentyfikowany rozkład kart Tarota", MsgBoxStyle.Exclamation, "Arkana Duże")
                ElseIf talia = "małe" Then
                    MsgBox("Niezidentyfikowany rozkład kart Tarotah", MsgBoxStyle.Exclamation, "Arkana Małe")
                Else
                    MsgBox("Niezidentyfikowany rozkład kart Tarotah", MsgBoxStyle.Exclamation, "Talia Tarota")
                End If
                frmArch_Tarot.Show()
                Exit Sub
            End If
            układTarota = układ
        End If

        If pytanko = "" Then pytanko = "nie zadano"
        frmEzo.Text = "EZOTERYK 2.0 DEMO      T A R O T      " & UCase(układTarota) & "   Pytanie: " & pytanko & "   Data: " & datadew
        If los = "W" Then
            frmEzo.Text = frmEzo.Text & "  - KARTY WŁASNE"
        End If

        ' frmEzo is shown before the layout, as in OdtworzKarty.
        frmEzo.Show()

        If horoskop = "projekttarot" Then
            trybOdczyt = True
            frmProjekt.Show()
        ElseIf lp = 1 Then
            FrmUklad1.Show()
        ElseIf lp = 2 Then
            FrmUklad2.Show()
        ElseIf lp = 3 Then
            FrmUklad3.Show()
        ElseIf lp = 4 Then
            FrmUklad4.Show()
        End If
        frmEzo.mnuKolejne.Visible = False
        frmEzo.mnuLosuj.Visible = False
        frmEzo.mnuCiagnij.Visible = False
    End Sub
    Sub okrag(ByVal m As Single, ByVal n As Single, ByVal o As Single, ByVal barwa As Color, ByVal graph As Graphics)
        ' A radius of 1 calls hgruba(2) first; the thickness written to the record below is 2 in
        ' that case too.
        If o = 1 Then hgruba(2)
        ' Subtracting the radius turns the centre into the top-left corner of the bounding box; a
        ' True comparison is −1, so 600 is added when AktForm > 2 and 462.5 when AktForm = 2.
        m = m + 7 - o - 600 * (AktForm > 2)
        n = n + 11 - o - 462.5 * (AktForm = 2)
        If lupka Then
            ' This equals (m+o)·skalaX − o·skalaY: the centre is scaled on each axis while the
            ' radius is scaled by skalaY alone, so the circle stays round under magnification.
            m = m * skalaX + o * skalaX - o * skalaY : n = n * skalaY
        End If
        ' The pen uses the barwa parameter, which hides the module-level barwa set by
        ' odkodujKolor.
        Using pioro As New Pen(barwa)
            graph.DrawEllipse(pioro, m, n, 2 * o * skalaY, 2 * o * skalaY) ' rysuj okrąg
        End Using
        ' Writes a comma-separated "okrag" record only when file druknum1 is open, frm1 is visible
        ' and nothing is printing, magnified or in help mode. Thickness is grubosc, or 2 when o =
        ' 1 (grubosc − (2 − grubosc)·(−1) = 2). Str adds a leading space to non-negative numbers,
        ' so that space alone separates thickness from AktForm.
        If druknum1 > 0 And frm1.Visible And Not drukuj And Not (horoskop = "pomoc" Or lupka) Then Print(druknum1, "okrag," & Str(m - bmtx * (orient And Not drukuj)) & "," & Str(n - bmty * (orient And Not drukuj)) & "," & Str(o) & "," & Str(barwa.R) & "," & Str(barwa.G) & "," & Str(barwa.B) & "," & Str(grubosc - (2 - grubosc) * (o = 1)) & Str(AktForm) & vbCrLf)
    End Sub

End Module
