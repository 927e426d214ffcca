' Places one tarot card of a spread on one of four layout forms chosen by lp, and records its
' text, image key and position in module-level arrays. The target slot number comes from a
' fixed-width field of ku, and the sign of the value in tas decides whether the card is upright or
' reversed. The tooltip text is built from ark and alch. The image is either loaded from a file
' under the startup folder or taken from the preloaded bitmapR/bitmapRo arrays. Everything is read
' from and written to shared module variables, so the caller must set tas, ku, lp, the scale
' factors and the other inputs before each call.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Security.Cryptography
Imports System.Data.OleDb
Partial Module Proced
    Public Sub RozłóżKarty()
        ly = 2 + ls
        lx = ly * (i + l) + 1

        ' Each position owns a two-character flag in prawo at offset i*2-1 (i = 3 reads characters
        ' 5–6). Val turns "00" or a blank into 0, so only a nonzero flag triggers the shift.
        If Val(Mid(prawo(lj, li), i * 2 - 1, 2)) Then PrzesunTarotPrawo()

        If Val(Mid(dół(lj, li), i * 2 - 1, 2)) Then PrzesunTarotDol()

        ' nrObr is the slot number stored in ku at the same offset as lx. It selects the picture
        ' box and the kartaL/kartaT/kartaH/kartaW entries used below.
        nrObr = Mid(ku(lj, li), (2 + ls) * (i + l) + 1, 2 + ls)
        ' A positive tas(j) is an upright card, and anything else takes the reversed "(odwr.)"
        ' branch. Math.Abs(tas(j)) - 1 is the zero-based index into ark, the bitmaps and the file
        ' number.
        If tas(j) > 0 Then
            If lp > 1 Then
                tipObr = ark(Math.Abs(tas(j)) - 1) & " [" & Str(j) & " ] - " & alch(lj, li, j)
            Else
                tipObr = ark(Math.Abs(tas(j)) - 1) & " - " & alch(lj, li, j)
            End If

            ' Str puts a leading space on positive numbers, and Right(…, 2) keeps the last two
            ' characters. So tas(j) = 13 gives "Arkan12.jpg", while tas(j) = 6 gives "Arkan 5.jpg"
            ' with the space kept. When wlasny is True, no file name is set.
            If wlasny = False Then nazwaObr = "Arkan" & Right(Str(Math.Abs(tas(j)) - 1), 2) & ".jpg" Else nazwaObr = Nothing
            ' Appends the sign and the two characters of ng at 2*|tas(j)|+1; e.g. |tas(j)| = 3
            ' adds characters 7–8.
            dywiwyraz = dywiwyraz & "+" & Mid(ng, 2 * Math.Abs(tas(j)) + 1, 2)
        Else
            If lp > 1 Then
                tipObr = ark(Math.Abs(tas(j)) - 1) & " (odwr.) [" & Str(j) & " ] - " & alch(lj, li, j)
            Else
                tipObr = ark(Math.Abs(tas(j)) - 1) & " (odwr.) - " & alch(lj, li, j)
            End If

            If wlasny = False Then nazwaObr = "Arkan" & Right(Str(Math.Abs(tas(j)) - 1), 2) & "o.jpg" Else nazwaObr = Nothing
            dywiwyraz = dywiwyraz & "-" & Mid(ng, 2 * Math.Abs(tas(j)) + 1, 2)
        End If


        ' When this card has no meaning text, it scans forward from j up to the number held in the
        ' first 2 + ls characters of ku. It points to the first entry that has text.
        If Trim(alch(lj, li, j)) = vbNullString Then
            For x As Short = j To Left(ku(lj, li), 2 + ls)
                If Not (Trim(alch(lj, li, x)) = vbNullString) Then
                    tipObr = tipObr & "znaczenie w rozkładzie jak" & " [" & x.ToString & "]"
                    Exit For
                End If
            Next
        End If

        wyrObr(nrObr) = tipObr
        If lj = 0 Then wyrObr(nrObr) = Mid(wyrObr(nrObr), 1, Len(wyrObr(nrObr)) - 3)

        Select Case lp
            Case 1
                ' Layout 1 has a single picture box, so nrObr must be 0 here. Each later case
                ' holds 10, 21 and 36 boxes, and nrObr must fall within the array of that case.
                Dim pic = {FrmUklad1.ImgTarot0}
                If wlasny = False Then
                    If taliaTarota = "P" Then
                        ' Deck "P" reads the image from disk on every call. Other decks reuse the
                        ' preloaded bitmaps, which are picked by the sign of tas(j).
                        pic(nrObr).Image = New Bitmap(Application.StartupPath & "/Tarot/" & nazwaObr)
                    Else
                        If tas(j) > 0 Then
                            pic(nrObr).Image = bitmapR(tas(j) - 1)
                        Else
                            pic(nrObr).Image = bitmapRo(Math.Abs(tas(j)) - 1)
                        End If
                    End If

                    FrmUklad1.ToolTip1.SetToolTip(pic(nrObr), tipObr)
                Else
                    ' With wlasny set, the image and the tooltip are both cleared, but the box is
                    ' still positioned and shown.
                    pic(nrObr).Image = Nothing
                    FrmUklad1.ToolTip1.SetToolTip(pic(nrObr), Nothing)
                End If
                pic(nrObr).Left = kartaL(nrObr) * skalaX
                pic(nrObr).Top = kartaT(nrObr) * skalaY
                pic(nrObr).Height = kartaH(nrObr) * skalaY
                pic(nrObr).Width = kartaW(nrObr) * skalaY

                ' Layout 1 also sizes the label and the description box from slots 1 and 2 of the
                ' layout arrays.
                FrmUklad1.lblKarta.Left = (kartaL(1) * skalaX)
                FrmUklad1.lblKarta.Top = kartaT(1) * skalaY
                FrmUklad1.lblKarta.Height = kartaH(1) * skalaY
                FrmUklad1.lblKarta.Width = kartaW(1) * skalaY

                FrmUklad1.txtOpis.Left = kartaL(2) * skalaX
                FrmUklad1.txtOpis.Top = kartaT(2) * skalaY
                FrmUklad1.txtOpis.Height = kartaH(2) * skalaY
                FrmUklad1.txtOpis.Width = kartaW(2) * skalaY

                pic(nrObr).Visible = True
                frmKarty1.lblKarta.Visible = True
                frmKarty1.txtOpis.Visible = True

                pic(nrObr).Visible = True

                xObr(i) = (pic(nrObr).Left)
                yObr(i) = (pic(nrObr).Top)

            Case 2
                Dim pic = {FrmUklad2.ImgTarot0, FrmUklad2.ImgTarot1, FrmUklad2.ImgTarot2, FrmUklad2.ImgTarot3, FrmUklad2.ImgTarot4, FrmUklad2.ImgTarot5, FrmUklad2.ImgTarot6, FrmUklad2.ImgTarot7, FrmUklad2.ImgTarot8, FrmUklad2.ImgTarot9}

                If wlasny = False Then
                    If taliaTarota = "P" Then
                        pic(nrObr).Image = New Bitmap(Application.StartupPath & "/Tarot/" & nazwaObr)
                    Else
                        If tas(j) > 0 Then
                            pic(nrObr).Image = bitmapR(tas(j) - 1)
                        Else
                            pic(nrObr).Image = bitmapRo(Math.Abs(tas(j)) - 1)
                        End If
                    End If
                    FrmUklad2.ToolTip1.SetToolTip(pic(nrObr), tipObr)
                Else
                    pic(nrObr).Image = Nothing
                    FrmUklad2.ToolTip1.SetToolTip(pic(nrObr), Nothing)
                End If

                pic(nrObr).Left = kartaL(nrObr) * skalaX
                pic(nrObr).Top = kartaT(nrObr) * skalaY
                pic(nrObr).Height = kartaH(nrObr) * skalaY
                pic(nrObr).Width = kartaW(nrObr) * skalaY

                pic(nrObr).Visible = True

                xObr(i) = pic(nrObr).Left
                yObr(i) = pic(nrObr).Top

            Case 3
                Dim pic = {FrmUklad3.ImgTarot0, FrmUklad3.ImgTarot1, FrmUklad3.ImgTarot2, FrmUklad3.ImgTarot3, FrmUklad3.ImgTarot4, FrmUklad3.ImgTarot5, FrmUklad3.ImgTarot6, FrmUklad3.ImgTarot7, FrmUklad3.ImgTarot8, FrmUklad3.ImgTarot9, FrmUklad3.ImgTarot10, FrmUklad3.ImgTarot11, FrmUklad3.ImgTarot12, FrmUklad3.ImgTarot13, FrmUklad3.ImgTarot14, FrmUklad3.ImgTarot15, FrmUklad3.ImgTarot16, FrmUklad3.ImgTarot17, FrmUklad3.ImgTarot18, FrmUklad3.ImgTarot19, FrmUklad3.ImgTarot20}

                If wlasny = False Then
                    If taliaTarota = "P" Then
                        pic(nrObr).Image = New Bitmap(Application.StartupPath & "/Tarot/" & nazwaObr)
                    Else
                        If tas(j) > 0 Then
                            pic(nrObr).Image = bitmapR(tas(j) - 1)
                        Else
                            pic(nrObr).Image = bitmapRo(Math.Abs(tas(j)) - 1)
                        End If
                    End If
                    FrmUklad3.ToolTip1.SetToolTip(pic(nrObr), tipObr)
                Else
                    pic(nrObr).Image = Nothing
                    FrmUklad3.ToolTip1.SetToolTip(pic(nrObr), Nothing)
                End If

                pic(nrObr).Left = kartaL(nrObr) * skalaX
                pic(nrObr).Top = kartaT(nrObr) * skalaY
                pic(nrObr).Height = kartaH(nrObr) * skalaY
                pic(nrObr).Width = kartaW(nrObr) * skalaY

                pic(nrObr).Visible = True

                xObr(i) = pic(nrObr).Left
                yObr(i) = pic(nrObr).Top

            Case 4
                Dim pic = {FrmUklad4.ImgTarot0, FrmUklad4.ImgTarot1, FrmUklad4.ImgTarot2, FrmUklad4.ImgTarot3, FrmUklad4.ImgTarot4, FrmUklad4.ImgTarot5, FrmUklad4.ImgTarot6, FrmUklad4.ImgTarot7, FrmUklad4.ImgTarot8, FrmUklad4.ImgTarot9, FrmUklad4.ImgTarot10, FrmUklad4.ImgTarot11, FrmUklad4.ImgTarot12, FrmUklad4.ImgTarot13, FrmUklad4.ImgTarot14, FrmUklad4.ImgTarot15, FrmUklad4.ImgTarot16, FrmUklad4.ImgTarot17, FrmUklad4.ImgTarot18, FrmUklad4.ImgTarot19, FrmUklad4.ImgTarot20, FrmUklad4.ImgTarot21, FrmUklad4.ImgTarot22, FrmUklad4.ImgTarot23, FrmUklad4.ImgTarot24, FrmUklad4.ImgTarot25, FrmUklad4.ImgTarot26, FrmUklad4.ImgTarot27, FrmUklad4.ImgTarot28, FrmUklad4.ImgTarot29, FrmUklad4.ImgTarot30, FrmUklad4.ImgTarot31, FrmUklad4.ImgTarot32, FrmUklad4.ImgTarot33, FrmUklad4.ImgTarot34, FrmUklad4.ImgTarot35}

                If wlasny = False Then
                    If taliaTarota = "P" Then
                        pic(nrObr).Image = New Bitmap(Application.StartupPath & "/Tarot/" & nazwaObr)
                    Else
                        If tas(j) > 0 Then
                            pic(nrObr).Image = bitmapR(tas(j) - 1)
                        Else
                            pic(nrObr).Image = bitmapRo(Math.Abs(tas(j)) - 1)
                        End If
                    End If
                    FrmUklad4.ToolTip1.SetToolTip(pic(nrObr), tipObr)
                Else
                    pic(nrObr).Image = Nothing
                    FrmUklad4.ToolTip1.SetToolTip(pic(nrObr), Nothing)
                End If

                pic(nrObr).Left = kartaL(nrObr) * skalaX
                pic(nrObr).Top = kartaT(nrObr) * skalaY
                pic(nrObr).Height = kartaH(nrObr) * skalaY
                pic(nrObr).Width = kartaW(nrObr) * skalaY

                pic(nrObr).Visible = True

                xObr(i) = pic(nrObr).Left
                yObr(i) = pic(nrObr).Top

        End Select

        If taliaTarota = "P" Then
            sciezkaTarot(i) = Application.StartupPath & "/Tarot/" & nazwaObr
        Else
            ' For decks other than "P", the key is the two-digit number plus "o" when the card is
            ' reversed. "Arkan12o.jpg" → Right 7 = "12o.jpg" → "12o", and "Arkan 5.jpg" → " 5" →
            ' trimmed to "5".
            If Right(nazwaObr, 5) = "o.jpg" Then
                sciezkaTarot(i) = Trim(Mid(Right(nazwaObr, 7), 1, 2)) & "o"
            Else
                sciezkaTarot(i) = Trim(Mid(Right(nazwaObr, 6), 1, 2))
            End If
        End If

        toolcik(i) = tipObr
        If lj = 0 Then toolcik(i) = Mid(toolcik(i), 1, Len(toolcik(i)) - 3)

        ' Keeps the signed value, so the upright or reversed state is stored with the slot.
        tarup(nrObr) = tas(j)

        ' This runs for any lp. If lp is outside 1–4, xObr(i) keeps its earlier value and is still
        ' divided.
        xObr(i) = xObr(i) / skalaX
        yObr(i) = yObr(i) / skalaY
    End Sub
End Module
