''' <summary>
''' Shows an I Ching reading as two hexagrams, one before and one after the change, each with its
''' trigrams, line images, names and image texts, on an MDI child of frmEzo. Each activation
''' rebuilds everything. wczytajHeksagramyLocal fills a layout table in design pixels,
''' frmIcing_Resize scales that table onto the controls, and the rest of the Activated handler
''' derives the line values and fills captions, pictures, lookup keys and menus. Data moves through
''' shared variables such as aw, archiwum, tg, td, tgz, tdz, hprzed, hpo and opisic, so the order of
''' the steps matters. A line value is 7 or 8 for a solid or broken line and 9 or 6 for a changing
''' one. A trigram code from 0 to 7 gives its bottom, middle and top line by the bits 4, 2 and 1,
''' where a set bit means a broken line.
''' </summary>
Public Class frmIcing

    ''' <summary>
    ''' Fills the design-time layout table in pixels of the 990 x 609 design: karta entries for
    ''' boxes, frames and pictures, label entries for labels. frmIcing_Resize multiplies them by the
    ''' scale, so each index here must match the control it is assigned to there. karta runs 0 to 42
    ''' and label 0 to 15.
    ''' </summary>
    Private Sub wczytajHeksagramyLocal()
        ' pytanko is copied in each time this method runs from Activated, so the box always shows
        ' the current question rather than what it held before.
        txtPytanie.Text = pytanko
        ' An empty question hides both the box and its caption.
        txtPytanie.Visible = txtPytanie.Text <> ""
        lblPytanie.Visible = txtPytanie.Text <> ""
        ' The box only displays the question. Any edit would be overwritten on the next activation
        ' anyway.
        txtPytanie.ReadOnly = True

        ' karta index 0 is txtPytanie, the question box, placed just under its caption at label
        ' index 0.
        kartaL(0) = 28
        kartaT(0) = 48
        kartaW(0) = 398
        kartaH(0) = 26

        ' Label index 0 is lblPytanie and index 1 is lblPodtytuł, the title set in Activated.
        labelL(0) = 27
        labelT(0) = 17
        labelW(0) = 124
        labelH(0) = 19

        labelL(1) = 321
        labelT(1) = 10
        labelW(1) = 337
        labelH(1) = 29

        ' Label indices 2 and 3 are lblPrzed and lblPo, the captions above the before and after
        ' hexagram frames.
        labelL(2) = 39
        labelT(2) = 83
        labelW(2) = 159
        labelH(2) = 23

        labelL(3) = 267
        labelT(3) = 83
        labelW(3) = 137
        labelH(3) = 23

        ' Indices 1 and 2 are fraHexPrzed and fraHexPo, two 188 x 155 frames side by side. The
        ' left one ends at 210 and the right one starts at 244, and the imgLin column set just
        ' below fills that gap.
        kartaL(1) = 22
        kartaT(1) = 110
        kartaW(1) = 188
        kartaH(1) = 155

        kartaL(2) = 244
        kartaT(2) = 110
        kartaW(2) = 188
        kartaH(2) = 155

        ' Indices 3 to 8 are imgLin6 down to imgLin1, with tops 140, 160, ..., 240, 20 px apart.
        For i As Short = 3 To 8
            kartaL(i) = 210
            kartaT(i) = 140 + 20 * (i - 3)
            kartaW(i) = 35
            kartaH(i) = 20
        Next i

        ' Indices 9 to 16 are the eight trigram frames in the order fraTrigG, fraTripG, fraTrigD,
        ' fraTripD, fraTrigGR, fraTripGR, fraTrigDR, fraTripDR. The before frames fill the left
        ' column and the after frames fill the right.
        For i As Short = 9 To 16
            ' Two columns of frames: odd i at left 100 and even i at 246. Rows of two start at top
            ' 300 in 70 px steps, so i = 9, 10 sit at 300, 11, 12 at 370, 13, 14 at 440 and 15, 16
            ' at 510.
            kartaL(i) = 100 + 146 * ((i - 1) Mod 2)
            ' Int takes the floor of the half step, so i = 12 gives Int(1.5) = 1 and a top of 370,
            ' the same row as i = 11.
            kartaT(i) = CInt(300 + 70 * Int((i - 9) / 2))
            kartaW(i) = 122
            kartaH(i) = 70
        Next i

        ' Label index 4 is lblSkład, the heading that sits just above the first frame row at 300.
        labelL(4) = 91
        labelT(4) = 277
        labelW(4) = 237
        labelH(4) = 23

        ' Markers 17 to 28 share left 212, where the left frame column ends at 222 and the right
        ' one starts at 246, so they sit between the before and after trigram pictures.
        For i As Short = 17 To 28
            kartaL(i) = 212
            kartaW(i) = 35
            kartaH(i) = 12
        Next i
        ' Three 12 px markers per trigram row. The four groups start 70 px apart (325, 395, 465,
        ' 535) to line up with the frame rows, and the first index of each group is the top
        ' marker.
        For i As Short = 17 To 19
            ' Index 17 at 325 is imgTG3 and index 19 at 349 is imgTG1. The frame at 300 starts its
            ' picture at inner top 22, that is at 322, so the three markers span the picture's
            ' height.
            kartaT(i) = 325 + 12 * (i - 17)
        Next i
        For i As Short = 20 To 22
            kartaT(i) = 395 + 12 * (i - 20)
        Next i
        For i As Short = 23 To 25
            kartaT(i) = 465 + 12 * (i - 23)
        Next i
        For i As Short = 26 To 28
            kartaT(i) = 535 + 12 * (i - 26)
        Next i

        ' Label indices 5 to 9 form the text column at left 459. lblHex, lblHexpl and lblZm sit
        ' above the first image text box, and lblHexP and lblHexPpl sit above the second.
        labelL(5) = 459
        labelT(5) = 103
        labelW(5) = 54
        labelH(5) = 24

        labelL(6) = 459
        labelT(6) = 127
        labelW(6) = 77
        labelH(6) = 24

        labelL(7) = 459
        labelT(7) = 151
        labelW(7) = 42
        labelH(7) = 19

        labelL(8) = 459
        labelT(8) = 340
        labelW(8) = 119
        labelH(8) = 24

        labelL(9) = 459
        labelT(9) = 364
        labelW(9) = 77
        labelH(9) = 24

        ' Label indices 10 to 13 are lblGórne, lblDolne, lblGórneRdz and lblDolneRdz. They are the
        ' row captions left of the four frame rows at 300, 370, 440 and 510.
        labelL(10) = 34
        labelT(10) = 331
        labelW(10) = 60
        labelH(10) = 23

        labelL(11) = 34
        labelT(11) = 401
        labelW(11) = 59
        labelH(11) = 23

        labelL(12) = 16
        labelT(12) = 458
        labelW(12) = 85
        labelH(12) = 46

        labelL(13) = 16
        labelT(13) = 528
        labelW(13) = 85
        labelH(13) = 46

        For i As Short = 29 To 34
            kartaL(i) = 743
            kartaT(i) = 24 + 12 * (i - 29)
            kartaW(i) = 98
            kartaH(i) = 12
        Next i

        ' Indices 35 to 40 are the same column for imgLinia6Po to imgLinia1Po, placed 122 px to
        ' the right.
        For i As Short = 35 To 40
            kartaL(i) = 865
            kartaT(i) = 24 + 12 * (i - 35)
            kartaW(i) = 98
            kartaH(i) = 12
        Next i

        ' Index 14 sits at left 759 and index 15 at 881, 122 px apart like the small line columns.
        For i As Short = 14 To 15
            labelL(i) = 759 + 122 * (i - 14)
            labelT(i) = 99
            labelW(i) = 34
            labelH(i) = 23
        Next i

        ' Image text boxes: index 41 at top 173 and index 42 at 390.
        For i As Short = 41 To 42
            ' Both boxes are 500 wide from left 463, so their right edge at 963 matches the right
            ' edge of the Po strip column, 865 + 98.
            kartaL(i) = 463
            kartaT(i) = 173 + 217 * (i - 41)
            kartaW(i) = 500
            kartaH(i) = 146
        Next i
    End Sub

    ''' <summary>
    ''' Runs on every activation, so the layout table, both hexagrams, all images and the menu
    ''' states are rebuilt each time the form gets focus.
    ''' </summary>
    Friend Sub frmIcing_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' The array lists the same controls that the layout places at indices 8 down to 3, with
        ' the bottom line first, so that index il - 1 means line il.
        Dim obr As PictureBox() = {imgLin1, imgLin2, imgLin3, imgLin4, imgLin5, imgLin6}
        ' Pinned to the top-left corner on every activation.
        Me.Top = 0 : Me.Left = 0
        ' frmIcing_FormClosed checks that forma is still "Icing" before it calls koniec.
        odkryj = "icing"
        forma = "Icing"
        menuIcing()

        ' ======> rozmieszczenie skladników na kartce
        Call wczytajHeksagramyLocal()
        ' Applied at once: under Mono no Resize follows the activation.
        frmIcing_Resize(Me, EventArgs.Empty)

        ' ======> obliczenie heksagramu PRZED przemianą i zmiennych
        If aw = "zg" Or aw = "ze" Then
            ' Both "zg" and "ze" take the single-line path below and differ only in the title.
            If aw = "zg" Then

                lblPodtytuł.Text = "DYWINACJA ZEGAROWA"

            ElseIf aw = "ze" Then
                lblPodtytuł.Text = "ZEGAR"
            End If

            ' Picks the single changing line. For a sum of at least 1 the result is 1 to 6, so a
            ' sum of 14 gives (13 Mod 6) + 1 = 2.
            lz = (kalrok + kalmies + kalgodz + d - 1) Mod 6 + 1
            ' Read near the end of this handler, where 1 shows lz as the one changing line.
            izm = 1

            hprzed(1) = 7 - (td > 3)
            hprzed(2) = 7 - ((td = 2) Or (td = 3) Or td > 5)
            hprzed(3) = 7 - ((td = 1) Or (td = 3) Or (td = 5) Or (td = 7))
            hprzed(4) = 7 - (tg > 3)
            hprzed(5) = 7 - ((tg = 2) Or (tg = 3) Or tg > 5)
            hprzed(6) = 7 - ((tg = 1) Or (tg = 3) Or (tg = 5) Or (tg = 7))

            tgr = -4 * ((hprzed(3) = 8)) - 2 * ((hprzed(4) = 8)) - ((hprzed(5) = 8))
            tdr = -4 * ((hprzed(2) = 8)) - 2 * ((hprzed(3) = 8)) - ((hprzed(4) = 8))

            ' Turns the changing line into 9 (from 7) or 6 (from 8): 7 - 2*(-1) = 9 and 8 + 2*(-1)
            ' = 6. Any other value is left as it is.
            hprzed(lz) = hprzed(lz) - 2 * (hprzed(lz) = 7) + 2 * ((hprzed(lz) = 8))

            ' ======> obliczenie heksagramu PO przemianie i zmiennych

            Call obliczPrzemiane()

            ' Same bit decoding as hprzed, applied to tgz and tdz. No line is flipped here, so hpo
            ' holds only 7 and 8.
            hpo(1) = 7 - (tdz > 3)
            ' This decoding reads tgz and tdz only after obliczPrzemiane has run, so it has to
            ' stay below that call.
            hpo(2) = 7 - ((tdz = 2) Or (tdz = 3) Or tdz > 5)
            hpo(3) = 7 - ((tdz = 1) Or (tdz = 3) Or (tdz = 5) Or (tdz = 7))
            hpo(4) = 7 - (tgz > 3)
            hpo(5) = 7 - ((tgz = 2) Or (tgz = 3) Or tgz > 5)
            hpo(6) = 7 - ((tgz = 1) Or (tgz = 3) Or (tgz = 5) Or (tgz = 7))
            tgzr = -4 * ((hpo(3) = 8)) - 2 * ((hpo(4) = 8)) - ((hpo(5) = 8))
            tdzr = -4 * ((hpo(2) = 8)) - 2 * ((hpo(3) = 8)) - ((hpo(4) = 8))

        Else
            ' ======> tytuł
            If aw = "tm" Or aw = "im" Or aw = "km" Then
                ' Any aw value outside the listed codes leaves lblPodtytuł with its current text.
                lblPodtytuł.Text = "RZUTY TRZEMA MONETAMI"
            ElseIf aw = "kl" Or aw = "tl" Or aw = "il" Then
                lblPodtytuł.Text = "LICZENIE ŁODYG KRWAWNIKA"
            End If
            Call wpiszTytuł()

            ' ======> zapamiętam heksagramy – dla archiwawum
            If archiwum Then
                ' Rebuilds both hexagrams from the stored trigram codes. Nothing is flipped to 6
                ' or 9 on this path, so changing lines show up only where hprzed and hpo differ.
                hprzed(1) = 7 - (td > 3)
                hprzed(2) = 7 - ((td = 2) Or (td = 3) Or td > 5)
                hprzed(3) = 7 - ((td = 1) Or (td = 3) Or (td = 5) Or (td = 7))
                hprzed(4) = 7 - (tg > 3)
                hprzed(5) = 7 - ((tg = 2) Or (tg = 3) Or tg > 5)
                hprzed(6) = 7 - ((tg = 1) Or (tg = 3) Or (tg = 5) Or (tg = 7))
                tgr = -4 * ((hprzed(3) = 8)) - 2 * ((hprzed(4) = 8)) - ((hprzed(5) = 8))
                tdr = -4 * ((hprzed(2) = 8)) - 2 * ((hprzed(3) = 8)) - ((hprzed(4) = 8))

                ' In archive mode the stored after-codes tgz and tdz define the second hexagram
                ' directly, decoded exactly as on the clock path.
                hpo(1) = 7 - (tdz > 3)
                hpo(2) = 7 - ((tdz = 2) Or (tdz = 3) Or tdz > 5)
                hpo(3) = 7 - ((tdz = 1) Or (tdz = 3) Or (tdz = 5) Or (tdz = 7))
                hpo(4) = 7 - (tgz > 3)
                hpo(5) = 7 - ((tgz = 2) Or (tgz = 3) Or tgz > 5)
                hpo(6) = 7 - ((tgz = 1) Or (tgz = 3) Or (tgz = 5) Or (tgz = 7))
                tgzr = -4 * ((hpo(3) = 8)) - 2 * ((hpo(4) = 8)) - ((hpo(5) = 8))
                tdzr = -4 * ((hpo(2) = 8)) - 2 * ((hpo(3) = 8)) - ((hpo(4) = 8))
            End If


            ' On the coin and stalk paths outside archive mode, nothing in this branch sets
            ' hprzed, hpo or the trigram codes. The values shown below are whatever the shared
            ' variables already hold.
            Call obliczLinieZmienne()


        End If
        ' In archive mode the small line strips and their labels stay hidden, and their images are
        ' not loaded at all (see the If below).
        imgLinia1Przed.Visible = Not archiwum
        imgLinia2Przed.Visible = Not archiwum
        imgLinia3Przed.Visible = Not archiwum
        imgLinia4Przed.Visible = Not archiwum
        imgLinia5Przed.Visible = Not archiwum
        imgLinia6Przed.Visible = Not archiwum
        imgLinia1Po.Visible = Not archiwum
        imgLinia2Po.Visible = Not archiwum
        imgLinia3Po.Visible = Not archiwum
        imgLinia4Po.Visible = Not archiwum
        imgLinia5Po.Visible = Not archiwum
        imgLinia6Po.Visible = Not archiwum
        lblHexPrzed.Visible = Not archiwum
        lblHexPo.Visible = Not archiwum

        ' Only outside archive mode are the small strips and HEX labels filled. In archive mode
        ' their old images stay, but the controls are hidden.
        If Not archiwum Then
            ' The file name is the line value itself, so the Icing folder needs 6.jpg and 9.jpg as
            ' well as 7.jpg and 8.jpg for the changed line of the clock path.
            imgLinia1Przed.Image = New Bitmap(Application.StartupPath & "/Icing/" & Trim(hprzed(1).ToString) & ".jpg")
            imgLinia2Przed.Image = New Bitmap(Application.StartupPath & "/Icing/" & Trim(hprzed(2).ToString) & ".jpg")
            imgLinia3Przed.Image = New Bitmap(Application.StartupPath & "/Icing/" & Trim(hprzed(3).ToString) & ".jpg")
            imgLinia4Przed.Image = New Bitmap(Application.StartupPath & "/Icing/" & Trim(hprzed(4).ToString) & ".jpg")
            imgLinia5Przed.Image = New Bitmap(Application.StartupPath & "/Icing/" & Trim(hprzed(5).ToString) & ".jpg")
            imgLinia6Przed.Image = New Bitmap(Application.StartupPath & "/Icing/" & Trim(hprzed(6).ToString) & ".jpg")


            ' On the clock path hpo holds only 7 and 8, while hprzed carries the 6 or 9 of the
            ' changing line, so only the Przed column can show the changing-line image.
            imgLinia1Po.Image = New Bitmap(Application.StartupPath & "/Icing/" & Trim(hpo(1).ToString) & ".jpg")
            imgLinia2Po.Image = New Bitmap(Application.StartupPath & "/Icing/" & Trim(hpo(2).ToString) & ".jpg")
            imgLinia3Po.Image = New Bitmap(Application.StartupPath & "/Icing/" & Trim(hpo(3).ToString) & ".jpg")
            imgLinia4Po.Image = New Bitmap(Application.StartupPath & "/Icing/" & Trim(hpo(4).ToString) & ".jpg")
            imgLinia5Po.Image = New Bitmap(Application.StartupPath & "/Icing/" & Trim(hpo(5).ToString) & ".jpg")
            imgLinia6Po.Image = New Bitmap(Application.StartupPath & "/Icing/" & Trim(hpo(6).ToString) & ".jpg")

            ' heks is indexed by the upper code first and the lower code second, so heks(tg, td)
            ' is the hexagram before the change and heks(tgz, tdz) the one after.
            lblHexPrzed.Text = "HEX." & heks(tg, td).ToString
            lblHexPo.Text = "HEX." & heks(tgz, tdz).ToString
        End If

        ' 7 and 9 share the solid image and 8 and 6 the broken one, so these frames show only the
        ' shape of the line, not whether it changes.
        If hprzed(1) = 7 Or hprzed(1) = 9 Then
            imgLinia1.Image = New Bitmap(Application.StartupPath & "/Icing/7.jpg")
        Else
            imgLinia1.Image = New Bitmap(Application.StartupPath & "/Icing/8.jpg")
        End If
        If hprzed(2) = 7 Or hprzed(2) = 9 Then
            imgLinia2.Image = New Bitmap(Application.StartupPath & "/Icing/7.jpg")
        Else
            imgLinia2.Image = New Bitmap(Application.StartupPath & "/Icing/8.jpg")
        End If
        If hprzed(3) = 7 Or hprzed(3) = 9 Then
            imgLinia3.Image = New Bitmap(Application.StartupPath & "/Icing/7.jpg")
        Else
            imgLinia3.Image = New Bitmap(Application.StartupPath & "/Icing/8.jpg")
        End If
        If hprzed(4) = 7 Or hprzed(4) = 9 Then
            imgLinia4.Image = New Bitmap(Application.StartupPath & "/Icing/7.jpg")
        Else
            imgLinia4.Image = New Bitmap(Application.StartupPath & "/Icing/8.jpg")
        End If
        If hprzed(5) = 7 Or hprzed(5) = 9 Then
            imgLinia5.Image = New Bitmap(Application.StartupPath & "/Icing/7.jpg")
        Else
            imgLinia5.Image = New Bitmap(Application.StartupPath & "/Icing/8.jpg")
        End If
        If hprzed(6) = 7 Or hprzed(6) = 9 Then
            imgLinia6.Image = New Bitmap(Application.StartupPath & "/Icing/7.jpg")
        Else
            imgLinia6.Image = New Bitmap(Application.StartupPath & "/Icing/8.jpg")
        End If


        ' The after frame uses the same solid or broken choice, driven by hpo.
        If hpo(1) = 7 Or hpo(1) = 9 Then
            imgLInia1P.Image = New Bitmap(Application.StartupPath & "/Icing/7.jpg")
        Else
            imgLInia1P.Image = New Bitmap(Application.StartupPath & "/Icing/8.jpg")
        End If
        If hpo(2) = 7 Or hpo(2) = 9 Then
            imgLinia2P.Image = New Bitmap(Application.StartupPath & "/Icing/7.jpg")
        Else
            imgLinia2P.Image = New Bitmap(Application.StartupPath & "/Icing/8.jpg")
        End If
        If hpo(3) = 7 Or hpo(3) = 9 Then
            imgLinia3P.Image = New Bitmap(Application.StartupPath & "/Icing/7.jpg")
        Else
            imgLinia3P.Image = New Bitmap(Application.StartupPath & "/Icing/8.jpg")
        End If
        If hpo(4) = 7 Or hpo(4) = 9 Then
            imgLinia4P.Image = New Bitmap(Application.StartupPath & "/Icing/7.jpg")
        Else
            imgLinia4P.Image = New Bitmap(Application.StartupPath & "/Icing/8.jpg")
        End If
        If hpo(5) = 7 Or hpo(5) = 9 Then
            imgLInia5P.Image = New Bitmap(Application.StartupPath & "/Icing/7.jpg")
        Else
            imgLInia5P.Image = New Bitmap(Application.StartupPath & "/Icing/8.jpg")
        End If
        If hpo(6) = 7 Or hpo(6) = 9 Then
            imgLInia6P.Image = New Bitmap(Application.StartupPath & "/Icing/7.jpg")
        Else
            imgLInia6P.Image = New Bitmap(Application.StartupPath & "/Icing/8.jpg")
        End If


        ' Str puts a leading space before a positive number, so hexagram 5 reads "Hex. 5 "
        ' followed by its name.
        fraHexPrzed.Text = "Hex." + Str(heks(tg, td)) + " " + hexa(heks(tg, td))
        fraHexPo.Text = "Hex." + Str(heks(tgz, tdz)) + " " + hexa(heks(tgz, tdz))


        ' tg and td run from 0 to 7 and index trigb directly. The number shown is one higher, 1 to
        ' 8.
        fraTrigG.Text = "Trigr." + Str(tg + 1) + " " + trigb(tg)
        fraTrigD.Text = "Trigr." + Str(td + 1) + " " + trigb(td)

        ' The after trigrams use tgz and tdz with the same numbering, in the fraTrip frames of the
        ' right column.
        fraTripG.Text = "Trigr." + Str(tgz + 1) + " " + trigb(tgz)
        fraTripD.Text = "Trigr." + Str(tdz + 1) + " " + trigb(tdz)


        ' Image names are TRIG0.jpg to TRIG7.jpg, by the 0-based code.
        imgTrigG.Image = New Bitmap(Application.StartupPath & "/Icing/TRIG" & Trim(tg.ToString) & ".jpg")
        imgTrigD.Image = New Bitmap(Application.StartupPath & "/Icing/TRIG" & Trim(td.ToString) & ".jpg")

        imgTripG.Image = New Bitmap(Application.StartupPath & "/Icing/TRIG" & Trim(tgz.ToString) & ".jpg")
        imgTripD.Image = New Bitmap(Application.StartupPath & "/Icing/TRIG" & Trim(tdz.ToString) & ".jpg")

        fraTrigGR.Text = "Trigr." + Str(tgr + 1) + " " + trigb(tgr)
        fraTrigDR.Text = "Trigr." + Str(tdr + 1) + " " + trigb(tdr)

        ' tgzr and tdzr are the same pair taken from hpo, shown in the right column.
        fraTripGR.Text = "Trigr." + Str(tgzr + 1) + " " + trigb(tgzr)
        fraTripDR.Text = "Trigr." + Str(tdzr + 1) + " " + trigb(tdzr)


        imgTrigGR.Image = New Bitmap(Application.StartupPath & "/Icing/TRIG" & Trim(tgr.ToString) & ".jpg")
        imgTrigDR.Image = New Bitmap(Application.StartupPath & "/Icing/TRIG" & Trim(tdr.ToString) & ".jpg")

        imgTripGR.Image = New Bitmap(Application.StartupPath & "/Icing/TRIG" & Trim(tgzr.ToString) & ".jpg")
        imgTripDR.Image = New Bitmap(Application.StartupPath & "/Icing/TRIG" & Trim(tdzr.ToString) & ".jpg")

        Dim il As Byte
        ' Three-character key made of the two-digit hexagram number plus "0". Hexagram 5 gives
        ' "050" and hexagram 23 gives "230".
        opisic(0) = heks(tg, td).ToString & "0"
        ' The leading zero keeps Left(opisic(0), 2) in the loop below equal to the full two-digit
        ' number.
        If heks(tg, td) < 10 Then opisic(0) = "0" & opisic(0)
        ' Slot 7 holds the key of the hexagram after the change only when it differs from the one
        ' before; otherwise it is Nothing.
        If heks(tgz, tdz) <> heks(tg, td) Then
            ' The same padding applies, so the after key is also three characters.
            opisic(7) = heks(tgz, tdz).ToString & "0"
            If heks(tgz, tdz) < 10 Then opisic(7) = "0" & opisic(7)
        Else
            opisic(7) = Nothing
        End If

        ' For each line that differs between hprzed and hpo, slot il gets a line key and that
        ' line's imgLin marker is shown. Unchanged lines clear both.
        For il = 1 To 6
            If hprzed(il) <> hpo(il) Then
                opisic(il) = Microsoft.VisualBasic.Left(opisic(0), 2) & Microsoft.VisualBasic.Right(Str(il), 1)
                ' obr starts at imgLin1, so line il is obr(il - 1).
                obr(il - 1).Visible = True
            Else
                ' opisic is not local, so clearing it here stops a line key from an earlier
                ' reading from surviving into this one.
                opisic(il) = Nothing
                obr(il - 1).Visible = False
            End If
        Next il
        imgTD1.Visible = hprzed(1) <> hpo(1)
        imgTD2.Visible = hprzed(2) <> hpo(2)
        imgTDR1.Visible = hprzed(2) <> hpo(2)
        imgTD3.Visible = hprzed(3) <> hpo(3)
        imgTDR2.Visible = hprzed(3) <> hpo(3)
        imgTGR1.Visible = hprzed(3) <> hpo(3)
        imgTG1.Visible = hprzed(4) <> hpo(4)
        imgTDR3.Visible = hprzed(4) <> hpo(4)
        imgTGR2.Visible = hprzed(4) <> hpo(4)
        imgTG2.Visible = hprzed(5) <> hpo(5)
        imgTGR3.Visible = hprzed(5) <> hpo(5)
        imgTG3.Visible = hprzed(6) <> hpo(6)

        lblHex.Visible = True
        ' Trim with ToString adds no leading space, unlike Str in the frame captions. Hexagram 5
        ' reads "Heksagram 5 " here but "Hex. 5 " in the frame.
        lblHex.Text = "Heksagram " + Trim(heks(tg, td).ToString) + " " + hexa(heks(tg, td))
        lblHexP.Text = "Heksagram " + Trim(heks(tgz, tdz).ToString) + " " + hexa(heks(tgz, tdz))

        ' hexapl is indexed by the same hexagram number as hexa.
        lblHexpl.Text = hexapl(heks(tg, td))
        lblHexPpl.Text = hexapl(heks(tgz, tdz))
        ' Of the paths in this handler, only the clock path sets izm. 0 means no changing line,
        ' and any value other than 0 or 1 uses the liniezmienne text.
        If izm = 1 Then
            lblZm.Text = "linia zmienna: " + Trim(lz.ToString)
        ElseIf izm = 0 Then
            lblZm.Text = "brak linii zmiennych"
        Else
            lblZm.Text = "linie zmienne: " + liniezmienne
        End If
        ' heksagramy is driven by hex and ih, and its text is read from hex_tekst right after each
        ' call. The first text must be stored before the second call.
        hex = heks(tg, td)
        ih = True
        Call heksagramy()

        txtHex_Przed.Text = "Obraz:" & vbCrLf & hex_tekst

        hex = heks(tgz, tdz)
        ih = False
        Call heksagramy()

        txtHex_Po.Text = "Obraz:" & vbCrLf & hex_tekst

        ' Focus goes to frmEzo.MenuForm once all content is filled.
        frmEzo.MenuForm.Focus()
        ' Outside archive mode mnuPowrot is shown and enabled. In archive mode mnuZapisz is hidden
        ' and mnuInterpretuj follows opisicing instead.
        If Not archiwum Then
            frmEzo.mnuPowrot.Visible = True
            frmEzo.mnuPowrot.Enabled = True
        Else
            frmEzo.mnuZapisz.Visible = False
            frmEzo.mnuInterpretuj.Visible = opisicing    'on jest w Deklarach
        End If
        ' On both paths mnuAnaliza is hidden and mnuObraz is shown and enabled.
        frmEzo.mnuAnaliza.Visible = False

        frmEzo.mnuObraz.Enabled = True
        frmEzo.mnuObraz.Visible = True
    End Sub

    Private Sub frmIcing_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' koniec runs only while forma is still "Icing" and wyrazik is not "menu", so closing on
        ' the way back to the menu skips it.
        If forma = "Icing" And wyrazik <> "menu" Then
            Call koniec()
        End If
    End Sub


    Private Sub frmIcing_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Positions and content are set in Activated, not here.
        Me.MdiParent = frmEzo
        ' forma is set here as well as in Activated, so the FormClosed test sees "Icing" even if
        ' the form closes before its first activation.
        forma = "Icing"
    End Sub


    ''' <summary>
    ''' Places every control from the layout table, with Left and Width scaled by skalaX and Top and
    ''' Height by skalaY, and rebuilds each font at its design size times skalaY. Activated calls it
    ''' directly right after the table is filled. It then resizes the form to frmEzo, which raises
    ''' this handler once more.
    ''' </summary>
    Private Sub frmIcing_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' lupka turns scaling on. When it is off the scale is 1 and every control keeps its design
        ' size, but the form is still sized to frmEzo at the end.
        If lupka Then
            ' The scale is the current size over the 990 x 609 design size. With no border, the
            ' outer size equals the client size. A width of 1485 gives skalaX = 1.5, and a 12 pt
            ' font becomes CInt(12 * 1.5) = 18 pt. Fonts follow skalaY only.
            skalaX = Me.Width / 990
            skalaY = Me.Height / 609
        Else
            skalaX = 1
            skalaY = 1
        End If
        ' A zero scale would collapse every control to nothing, and a vertical scale so small that
        ' the smallest font (12) rounds to 0 would give a font size of 0, which Font rejects, so
        ' layout is skipped in those cases.
        If (skalaX <> 0 And CInt(12 * skalaY) <> 0) Then
            '==============================================

            lblPytanie.Left = labelL(0) * skalaX
            ' Assigning a Double to these Integer properties rounds to the nearest pixel, with
            ' halves going to the even number. At a scale of 1.5, the left of 27 gives 40.5, which
            ' becomes 40.
            lblPytanie.Top = labelT(0) * skalaY
            lblPytanie.Width = labelW(0) * skalaX
            lblPytanie.Height = labelH(0) * skalaY
            ' Only the size changes; the name, style and unit of the current font are kept. 12 is
            ' this label's design size.
            lblPytanie.Font = New Font(lblPytanie.Font.Name, CInt(12 * skalaY), lblPytanie.Font.Style, lblPytanie.Font.Unit)

            lblPodtytuł.Left = labelL(1) * skalaX
            lblPodtytuł.Top = labelT(1) * skalaY
            lblPodtytuł.Width = labelW(1) * skalaX
            lblPodtytuł.Height = labelH(1) * skalaY
            ' 18 is the title's design size, so at skalaY = 0.5 it becomes 9.
            lblPodtytuł.Font = New Font(lblPodtytuł.Font.Name, CInt(18 * skalaY), lblPodtytuł.Font.Style, lblPodtytuł.Font.Unit)

            txtPytanie.Left = kartaL(0) * skalaX
            txtPytanie.Top = kartaT(0) * skalaY
            txtPytanie.Width = kartaW(0) * skalaX
            txtPytanie.Height = kartaH(0) * skalaY
            txtPytanie.Font = New Font(txtPytanie.Font.Name, CInt(12 * skalaY), txtPytanie.Font.Style, txtPytanie.Font.Unit)

            lblPrzed.Left = labelL(2) * skalaX
            lblPrzed.Top = labelT(2) * skalaY
            lblPrzed.Width = labelW(2) * skalaX
            lblPrzed.Height = labelH(2) * skalaY
            lblPrzed.Font = New Font(lblPrzed.Font.Name, CInt(14 * skalaY), lblPrzed.Font.Style, lblPrzed.Font.Unit)

            lblPo.Left = labelL(3) * skalaX
            lblPo.Top = labelT(3) * skalaY
            lblPo.Width = labelW(3) * skalaX
            lblPo.Height = labelH(3) * skalaY
            lblPo.Font = New Font(lblPo.Font.Name, CInt(14 * skalaY), lblPo.Font.Style, lblPo.Font.Unit)

            ' When a frame's size changes, its own Resize handler runs and places the pictures
            ' inside it. skalaX and skalaY are already set above, so the inner layout uses the
            ' same scale.
            fraHexPrzed.Left = kartaL(1) * skalaX
            fraHexPrzed.Top = kartaT(1) * skalaY
            fraHexPrzed.Width = kartaW(1) * skalaX
            fraHexPrzed.Height = kartaH(1) * skalaY
            fraHexPrzed.Font = New Font(fraHexPrzed.Font.Name, CInt(12 * skalaY), fraHexPrzed.Font.Style, fraHexPrzed.Font.Unit)

            fraHexPo.Left = kartaL(2) * skalaX
            fraHexPo.Top = kartaT(2) * skalaY
            fraHexPo.Width = kartaW(2) * skalaX
            fraHexPo.Height = kartaH(2) * skalaY
            fraHexPo.Font = New Font(fraHexPo.Font.Name, CInt(12 * skalaY), fraHexPo.Font.Style, fraHexPo.Font.Unit)

            ' imgLin6 comes first, at the top, and imgLin1 comes last, at the bottom, matching the
            ' order of the line images inside the hexagram frames.
            imgLin6.Left = kartaL(3) * skalaX
            imgLin6.Top = kartaT(3) * skalaY
            imgLin6.Width = kartaW(3) * skalaX
            imgLin6.Height = kartaH(3) * skalaY

            imgLin5.Left = kartaL(4) * skalaX
            imgLin5.Top = kartaT(4) * skalaY
            imgLin5.Width = kartaW(4) * skalaX
            imgLin5.Height = kartaH(4) * skalaY

            imgLin4.Left = kartaL(5) * skalaX
            imgLin4.Top = kartaT(5) * skalaY
            imgLin4.Width = kartaW(5) * skalaX
            imgLin4.Height = kartaH(5) * skalaY

            imgLin3.Left = kartaL(6) * skalaX
            imgLin3.Top = kartaT(6) * skalaY
            imgLin3.Width = kartaW(6) * skalaX
            imgLin3.Height = kartaH(6) * skalaY

            imgLin2.Left = kartaL(7) * skalaX
            imgLin2.Top = kartaT(7) * skalaY
            imgLin2.Width = kartaW(7) * skalaX
            imgLin2.Height = kartaH(7) * skalaY

            imgLin1.Left = kartaL(8) * skalaX
            imgLin1.Top = kartaT(8) * skalaY
            imgLin1.Width = kartaW(8) * skalaX
            imgLin1.Height = kartaH(8) * skalaY

            lblSkład.Left = labelL(4) * skalaX
            lblSkład.Top = labelT(4) * skalaY
            lblSkład.Width = labelW(4) * skalaX
            lblSkład.Height = labelH(4) * skalaY
            lblSkład.Font = New Font(lblSkład.Font.Name, CInt(14 * skalaY), lblSkład.Font.Style, lblSkład.Font.Unit)

            ' Each trigram frame's resize moves its single picture to the fixed inner offsets.
            fraTrigG.Left = kartaL(9) * skalaX
            fraTrigG.Top = kartaT(9) * skalaY
            fraTrigG.Width = kartaW(9) * skalaX
            fraTrigG.Height = kartaH(9) * skalaY
            fraTrigG.Font = New Font(fraTrigG.Font.Name, CInt(12 * skalaY), fraTrigG.Font.Style, fraTrigG.Font.Unit)

            fraTripG.Left = kartaL(10) * skalaX
            fraTripG.Top = kartaT(10) * skalaY
            fraTripG.Width = kartaW(10) * skalaX
            fraTripG.Height = kartaH(10) * skalaY
            fraTripG.Font = New Font(fraTripG.Font.Name, CInt(12 * skalaY), fraTripG.Font.Style, fraTripG.Font.Unit)

            fraTrigD.Left = kartaL(11) * skalaX
            fraTrigD.Top = kartaT(11) * skalaY
            fraTrigD.Width = kartaW(11) * skalaX
            fraTrigD.Height = kartaH(11) * skalaY
            fraTrigD.Font = New Font(fraTrigD.Font.Name, CInt(12 * skalaY), fraTrigD.Font.Style, fraTrigD.Font.Unit)

            fraTripD.Left = kartaL(12) * skalaX
            fraTripD.Top = kartaT(12) * skalaY
            fraTripD.Width = kartaW(12) * skalaX
            fraTripD.Height = kartaH(12) * skalaY
            fraTripD.Font = New Font(fraTripD.Font.Name, CInt(12 * skalaY), fraTripD.Font.Style, fraTripD.Font.Unit)

            fraTrigGR.Left = kartaL(13) * skalaX
            fraTrigGR.Top = kartaT(13) * skalaY
            fraTrigGR.Width = kartaW(13) * skalaX
            fraTrigGR.Height = kartaH(13) * skalaY
            fraTrigGR.Font = New Font(fraTrigGR.Font.Name, CInt(12 * skalaY), fraTrigGR.Font.Style, fraTrigGR.Font.Unit)

            fraTripGR.Left = kartaL(14) * skalaX
            fraTripGR.Top = kartaT(14) * skalaY
            fraTripGR.Width = kartaW(14) * skalaX
            fraTripGR.Height = kartaH(14) * skalaY
            fraTripGR.Font = New Font(fraTripGR.Font.Name, CInt(12 * skalaY), fraTripGR.Font.Style, fraTripGR.Font.Unit)

            fraTrigDR.Left = kartaL(15) * skalaX
            fraTrigDR.Top = kartaT(15) * skalaY
            fraTrigDR.Width = kartaW(15) * skalaX
            fraTrigDR.Height = kartaH(15) * skalaY
            fraTrigDR.Font = New Font(fraTrigDR.Font.Name, CInt(12 * skalaY), fraTrigDR.Font.Style, fraTrigDR.Font.Unit)

            fraTripDR.Left = kartaL(16) * skalaX
            fraTripDR.Top = kartaT(16) * skalaY
            fraTripDR.Width = kartaW(16) * skalaX
            fraTripDR.Height = kartaH(16) * skalaY
            fraTripDR.Font = New Font(fraTripDR.Font.Name, CInt(12 * skalaY), fraTripDR.Font.Style, fraTripDR.Font.Unit)

            imgTG3.Left = kartaL(17) * skalaX
            imgTG3.Top = kartaT(17) * skalaY
            imgTG3.Width = kartaW(17) * skalaX
            imgTG3.Height = kartaH(17) * skalaY

            imgTG2.Left = kartaL(18) * skalaX
            imgTG2.Top = kartaT(18) * skalaY
            imgTG2.Width = kartaW(18) * skalaX
            imgTG2.Height = kartaH(18) * skalaY

            imgTG1.Left = kartaL(19) * skalaX
            imgTG1.Top = kartaT(19) * skalaY
            imgTG1.Width = kartaW(19) * skalaX
            imgTG1.Height = kartaH(19) * skalaY

            imgTD3.Left = kartaL(20) * skalaX
            imgTD3.Top = kartaT(20) * skalaY
            imgTD3.Width = kartaW(20) * skalaX
            imgTD3.Height = kartaH(20) * skalaY

            imgTD2.Left = kartaL(21) * skalaX
            imgTD2.Top = kartaT(21) * skalaY
            imgTD2.Width = kartaW(21) * skalaX
            imgTD2.Height = kartaH(21) * skalaY

            imgTD1.Left = kartaL(22) * skalaX
            imgTD1.Top = kartaT(22) * skalaY
            imgTD1.Width = kartaW(22) * skalaX
            imgTD1.Height = kartaH(22) * skalaY

            imgTGR3.Left = kartaL(23) * skalaX
            imgTGR3.Top = kartaT(23) * skalaY
            imgTGR3.Width = kartaW(23) * skalaX
            imgTGR3.Height = kartaH(23) * skalaY

            imgTGR2.Left = kartaL(24) * skalaX
            imgTGR2.Top = kartaT(24) * skalaY
            imgTGR2.Width = kartaW(24) * skalaX
            imgTGR2.Height = kartaH(24) * skalaY

            imgTGR1.Left = kartaL(25) * skalaX
            imgTGR1.Top = kartaT(25) * skalaY
            imgTGR1.Width = kartaW(25) * skalaX
            imgTGR1.Height = kartaH(25) * skalaY

            imgTDR3.Left = kartaL(26) * skalaX
            imgTDR3.Top = kartaT(26) * skalaY
            imgTDR3.Width = kartaW(26) * skalaX
            imgTDR3.Height = kartaH(26) * skalaY

            imgTDR2.Left = kartaL(27) * skalaX
            imgTDR2.Top = kartaT(27) * skalaY
            imgTDR2.Width = kartaW(27) * skalaX
            imgTDR2.Height = kartaH(27) * skalaY

            imgTDR1.Left = kartaL(28) * skalaX
            imgTDR1.Top = kartaT(28) * skalaY
            imgTDR1.Width = kartaW(28) * skalaX
            imgTDR1.Height = kartaH(28) * skalaY

            ' The text column uses a 16 pt design size for the hexagram names and 12 pt for the
            ' changing-line text.
            lblHex.Left = labelL(5) * skalaX
            lblHex.Top = labelT(5) * skalaY
            lblHex.Width = labelW(5) * skalaX
            lblHex.Height = labelH(5) * skalaY
            lblHex.Font = New Font(lblHex.Font.Name, CInt(16 * skalaY), lblHex.Font.Style, lblHex.Font.Unit)

            lblHexpl.Left = labelL(6) * skalaX
            lblHexpl.Top = labelT(6) * skalaY
            lblHexpl.Width = labelW(6) * skalaX
            lblHexpl.Height = labelH(6) * skalaY
            lblHexpl.Font = New Font(lblHexpl.Font.Name, CInt(16 * skalaY), lblHexpl.Font.Style, lblHexpl.Font.Unit)

            lblZm.Left = labelL(7) * skalaX
            lblZm.Top = labelT(7) * skalaY
            lblZm.Width = labelW(7) * skalaX
            lblZm.Height = labelH(7) * skalaY
            lblZm.Font = New Font(lblZm.Font.Name, CInt(12 * skalaY), lblZm.Font.Style, lblZm.Font.Unit)

            lblHexP.Left = labelL(8) * skalaX
            lblHexP.Top = labelT(8) * skalaY
            lblHexP.Width = labelW(8) * skalaX
            lblHexP.Height = labelH(8) * skalaY
            lblHexP.Font = New Font(lblHexP.Font.Name, CInt(16 * skalaY), lblHexP.Font.Style, lblHexP.Font.Unit)

            lblHexPpl.Left = labelL(9) * skalaX
            lblHexPpl.Top = labelT(9) * skalaY
            lblHexPpl.Width = labelW(9) * skalaX
            lblHexPpl.Height = labelH(9) * skalaY
            lblHexPpl.Font = New Font(lblHexPpl.Font.Name, CInt(16 * skalaY), lblHexPpl.Font.Style, lblHexPpl.Font.Unit)

            lblGórne.Left = labelL(10) * skalaX
            lblGórne.Top = labelT(10) * skalaY
            lblGórne.Width = labelW(10) * skalaX
            lblGórne.Height = labelH(10) * skalaY
            lblGórne.Font = New Font(lblGórne.Font.Name, CInt(14 * skalaY), lblGórne.Font.Style, lblGórne.Font.Unit)

            lblDolne.Left = labelL(11) * skalaX
            lblDolne.Top = labelT(11) * skalaY
            lblDolne.Width = labelW(11) * skalaX
            lblDolne.Height = labelH(11) * skalaY
            lblDolne.Font = New Font(lblDolne.Font.Name, CInt(14 * skalaY), lblDolne.Font.Style, lblDolne.Font.Unit)

            lblGórneRdz.Left = labelL(12) * skalaX
            lblGórneRdz.Top = labelT(12) * skalaY
            lblGórneRdz.Width = labelW(12) * skalaX
            lblGórneRdz.Height = labelH(12) * skalaY
            lblGórneRdz.Font = New Font(lblGórneRdz.Font.Name, CInt(14 * skalaY), lblGórneRdz.Font.Style, lblGórneRdz.Font.Unit)

            lblDolneRdz.Left = labelL(13) * skalaX
            lblDolneRdz.Top = labelT(13) * skalaY
            lblDolneRdz.Width = labelW(13) * skalaX
            lblDolneRdz.Height = labelH(13) * skalaY
            lblDolneRdz.Font = New Font(lblDolneRdz.Font.Name, CInt(14 * skalaY), lblDolneRdz.Font.Style, lblDolneRdz.Font.Unit)

            ' The small strips take only position and size. PictureBoxes have no font to rebuild.
            imgLinia6Przed.Left = kartaL(29) * skalaX
            imgLinia6Przed.Top = kartaT(29) * skalaY
            imgLinia6Przed.Width = kartaW(29) * skalaX
            imgLinia6Przed.Height = kartaH(29) * skalaY

            imgLinia5Przed.Left = kartaL(30) * skalaX
            imgLinia5Przed.Top = kartaT(30) * skalaY
            imgLinia5Przed.Width = kartaW(30) * skalaX
            imgLinia5Przed.Height = kartaH(30) * skalaY

            imgLinia4Przed.Left = kartaL(31) * skalaX
            imgLinia4Przed.Top = kartaT(31) * skalaY
            imgLinia4Przed.Width = kartaW(31) * skalaX
            imgLinia4Przed.Height = kartaH(31) * skalaY

            imgLinia3Przed.Left = kartaL(32) * skalaX
            imgLinia3Przed.Top = kartaT(32) * skalaY
            imgLinia3Przed.Width = kartaW(32) * skalaX
            imgLinia3Przed.Height = kartaH(32) * skalaY

            imgLinia2Przed.Left = kartaL(33) * skalaX
            imgLinia2Przed.Top = kartaT(33) * skalaY
            imgLinia2Przed.Width = kartaW(33) * skalaX
            imgLinia2Przed.Height = kartaH(33) * skalaY

            imgLinia1Przed.Left = kartaL(34) * skalaX
            imgLinia1Przed.Top = kartaT(34) * skalaY
            imgLinia1Przed.Width = kartaW(34) * skalaX
            imgLinia1Przed.Height = kartaH(34) * skalaY

            imgLinia6Po.Left = kartaL(35) * skalaX
            imgLinia6Po.Top = kartaT(35) * skalaY
            imgLinia6Po.Width = kartaW(35) * skalaX
            imgLinia6Po.Height = kartaH(35) * skalaY

            imgLinia5Po.Left = kartaL(36) * skalaX
            imgLinia5Po.Top = kartaT(36) * skalaY
            imgLinia5Po.Width = kartaW(36) * skalaX
            imgLinia5Po.Height = kartaH(36) * skalaY

            imgLinia4Po.Left = kartaL(37) * skalaX
            imgLinia4Po.Top = kartaT(37) * skalaY
            imgLinia4Po.Width = kartaW(37) * skalaX
            imgLinia4Po.Height = kartaH(37) * skalaY

            imgLinia3Po.Left = kartaL(38) * skalaX
            imgLinia3Po.Top = kartaT(38) * skalaY
            imgLinia3Po.Width = kartaW(38) * skalaX
            imgLinia3Po.Height = kartaH(38) * skalaY

            imgLinia2Po.Left = kartaL(39) * skalaX
            imgLinia2Po.Top = kartaT(39) * skalaY
            imgLinia2Po.Width = kartaW(39) * skalaX
            imgLinia2Po.Height = kartaH(39) * skalaY

            imgLinia1Po.Left = kartaL(40) * skalaX
            imgLinia1Po.Top = kartaT(40) * skalaY
            imgLinia1Po.Width = kartaW(40) * skalaX
            imgLinia1Po.Height = kartaH(40) * skalaY

            ' lblHexPrzed and lblHexPo sit under the two strip columns at top 99, below the last
            ' strip, which ends at 96.
            lblHexPrzed.Left = labelL(14) * skalaX
            lblHexPrzed.Top = labelT(14) * skalaY
            lblHexPrzed.Width = labelW(14) * skalaX
            lblHexPrzed.Height = labelH(14) * skalaY
            lblHexPrzed.Font = New Font(lblHexPrzed.Font.Name, CInt(14 * skalaY), lblHexPrzed.Font.Style, lblHexPrzed.Font.Unit)

            lblHexPo.Left = labelL(15) * skalaX
            lblHexPo.Top = labelT(15) * skalaY
            lblHexPo.Width = labelW(15) * skalaX
            lblHexPo.Height = labelH(15) * skalaY
            lblHexPo.Font = New Font(lblHexPo.Font.Name, CInt(14 * skalaY), lblHexPo.Font.Style, lblHexPo.Font.Unit)

            ' The image text boxes scale their font like the labels, so the text grows with the
            ' window.
            txtHex_Przed.Left = kartaL(41) * skalaX
            txtHex_Przed.Top = kartaT(41) * skalaY
            txtHex_Przed.Width = kartaW(41) * skalaX
            txtHex_Przed.Height = kartaH(41) * skalaY
            txtHex_Przed.Font = New Font(txtHex_Przed.Font.Name, CInt(12 * skalaY), txtHex_Przed.Font.Style, txtHex_Przed.Font.Unit)

            txtHex_Po.Left = kartaL(42) * skalaX
            txtHex_Po.Top = kartaT(42) * skalaY
            txtHex_Po.Width = kartaW(42) * skalaX
            txtHex_Po.Height = kartaH(42) * skalaY
            txtHex_Po.Font = New Font(txtHex_Po.Font.Name, CInt(12 * skalaY), txtHex_Po.Font.Style, txtHex_Po.Font.Unit)


            ' Changing the size raises Resize again. The second pass assigns the same size, so it
            ' stops there. With lupka set, the scale therefore follows the size of frmEzo.
            Me.Width = frmEzo.Width - 20
            ' The 20 and 70 px margins keep the form inside frmEzo. With lupka set, a frmEzo of
            ' 1010 x 679 gives 990 x 609 here and a scale of exactly 1.
            Me.Height = frmEzo.Height - 70
            '==============================================
        End If
    End Sub

    ''' <summary>
    ''' skalaX and skalaY are set at the top of frmIcing_Resize before any frame is moved, so these
    ''' handlers see the current scale. The offsets are the design positions inside the frame.
    ''' </summary>
    Private Sub fraTrigG_Resize(sender As Object, e As EventArgs) Handles fraTrigG.Resize
        ' The inner placement of 7, 22 and 99 x 43 fits the 122 x 70 frame with 16 px to spare at
        ' the right and 5 below.
        imgTrigG.Left = 7 * skalaX
        imgTrigG.Top = 22 * skalaY
        imgTrigG.Width = 99 * skalaX
        imgTrigG.Height = 43 * skalaY

    End Sub
    Private Sub fraTripG_Resize(sender As Object, e As EventArgs) Handles fraTripG.Resize
        ' These are the same offsets as fraTrigG, so the before and after pictures line up across
        ' the two columns.
        imgTripG.Left = 7 * skalaX
        imgTripG.Top = 22 * skalaY
        imgTripG.Width = 99 * skalaX
        imgTripG.Height = 43 * skalaY
    End Sub

    Private Sub fraTrigD_Resize(sender As Object, e As EventArgs) Handles fraTrigD.Resize
        imgTrigD.Left = 7 * skalaX
        imgTrigD.Top = 22 * skalaY
        imgTrigD.Width = 99 * skalaX
        imgTrigD.Height = 43 * skalaY
    End Sub
    Private Sub fraTripD_Resize(sender As Object, e As EventArgs) Handles fraTripD.Resize
        imgTripD.Left = 7 * skalaX
        imgTripD.Top = 22 * skalaY
        imgTripD.Width = 99 * skalaX
        imgTripD.Height = 43 * skalaY
    End Sub

    Private Sub fraTrigGR_Resize(sender As Object, e As EventArgs) Handles fraTrigGR.Resize
        ' The frames in the lower two rows use the same inner placement as the upper ones.
        imgTrigGR.Left = 7 * skalaX
        imgTrigGR.Top = 22 * skalaY
        imgTrigGR.Width = 99 * skalaX
        imgTrigGR.Height = 43 * skalaY
    End Sub
    Private Sub fraTripGR_Resize(sender As Object, e As EventArgs) Handles fraTripGR.Resize
        imgTripGR.Left = 7 * skalaX
        imgTripGR.Top = 22 * skalaY
        imgTripGR.Width = 99 * skalaX
        imgTripGR.Height = 43 * skalaY
    End Sub

    Private Sub fraTrigDR_Resize(sender As Object, e As EventArgs) Handles fraTrigDR.Resize
        imgTrigDR.Left = 7 * skalaX
        imgTrigDR.Top = 22 * skalaY
        imgTrigDR.Width = 99 * skalaX
        imgTrigDR.Height = 43 * skalaY
    End Sub
    Private Sub fraTripDR_Resize(sender As Object, e As EventArgs) Handles fraTripDR.Resize
        imgTripDR.Left = 7 * skalaX
        imgTripDR.Top = 22 * skalaY
        imgTripDR.Width = 99 * skalaX
        imgTripDR.Height = 43 * skalaY
    End Sub

    Private Sub fraHexPrzed_Resize(sender As Object, e As EventArgs) Handles fraHexPrzed.Resize
        ' 6 + 176 = 182 leaves 6 px on each side of the 188 px frame.
        imgLinia6.Left = 6 * skalaX
        imgLinia6.Top = 30 * skalaY
        imgLinia6.Width = 176 * skalaX
        imgLinia6.Height = 21 * skalaY

        imgLinia5.Left = 6 * skalaX
        imgLinia5.Top = 50 * skalaY
        imgLinia5.Width = 176 * skalaX
        imgLinia5.Height = 21 * skalaY

        imgLinia4.Left = 6 * skalaX
        imgLinia4.Top = 70 * skalaY
        imgLinia4.Width = 176 * skalaX
        imgLinia4.Height = 21 * skalaY

        imgLinia3.Left = 6 * skalaX
        imgLinia3.Top = 90 * skalaY
        imgLinia3.Width = 176 * skalaX
        imgLinia3.Height = 21 * skalaY

        imgLinia2.Left = 6 * skalaX
        imgLinia2.Top = 110 * skalaY
        imgLinia2.Width = 176 * skalaX
        imgLinia2.Height = 21 * skalaY

        ' imgLinia1 is lowest, at 130, so the hexagram reads from the bottom up. 130 + 21 = 151
        ' stays inside the 155 px frame.
        imgLinia1.Left = 6 * skalaX
        imgLinia1.Top = 130 * skalaY
        imgLinia1.Width = 176 * skalaX
        imgLinia1.Height = 21 * skalaY
    End Sub
    ''' <summary>
    ''' Mirrors fraHexPrzed_Resize for the after hexagram, so both frames show their lines row for
    ''' row at the same heights.
    ''' </summary>
    Private Sub fraHexPo_Resize(sender As Object, e As EventArgs) Handles fraHexPo.Resize
        imgLInia6P.Left = 6 * skalaX
        imgLInia6P.Top = 30 * skalaY
        imgLInia6P.Width = 176 * skalaX
        imgLInia6P.Height = 21 * skalaY

        imgLInia5P.Left = 6 * skalaX
        imgLInia5P.Top = 50 * skalaY
        imgLInia5P.Width = 176 * skalaX
        imgLInia5P.Height = 21 * skalaY

        imgLinia4P.Left = 6 * skalaX
        imgLinia4P.Top = 70 * skalaY
        imgLinia4P.Width = 176 * skalaX
        imgLinia4P.Height = 21 * skalaY

        imgLinia3P.Left = 6 * skalaX
        imgLinia3P.Top = 90 * skalaY
        imgLinia3P.Width = 176 * skalaX
        imgLinia3P.Height = 21 * skalaY

        imgLinia2P.Left = 6 * skalaX
        imgLinia2P.Top = 110 * skalaY
        imgLinia2P.Width = 176 * skalaX
        imgLinia2P.Height = 21 * skalaY

        imgLInia1P.Left = 6 * skalaX
        imgLInia1P.Top = 130 * skalaY
        imgLInia1P.Width = 176 * skalaX
        imgLInia1P.Height = 21 * skalaY

    End Sub
End Class
