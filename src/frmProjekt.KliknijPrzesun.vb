' Resets, selects and drags the picture boxes that make up a spread in the designer. Each method
' rebuilds the same 78-element array of imgKarta0 to imgKarta77 and reaches one box through the
' shared index field, which is zero-based while txtIndex and numZnaczenie show it one-based.
' kliknijKarte and przesunKarte keep the X and Y text boxes and the hscPoziom and vscPion scroll
' bars in step with the chosen box, with an 18-pixel offset between box position and scroll value.
' czyscFormularz reads numKarta.Value to know how many boxes to clear, so that count must still be
' current when it runs.
Partial Public Class frmProjekt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the designer for a new spread and shows the significator question with its Tak and
    ''' Nie buttons again, or for runes the opening instructions without them.
    ''' </summary>
    Private Sub czyscFormularz()
        ' This array holds imgKarta0 to imgKarta77, so the loop below clears at most 78
        ' boxes, and numKarta.Value - 1 must not exceed 78.
        Dim imgKartyX = {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5, imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, imgKarta11, imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18,
            imgKarta19, imgKarta20, imgKarta21, imgKarta22, imgKarta23, imgKarta24, imgKarta25, imgKarta26, imgKarta27, imgKarta28, imgKarta29, imgKarta30, imgKarta31, imgKarta32, imgKarta33, imgKarta34, imgKarta35, imgKarta36, imgKarta37,
            imgKarta38, imgKarta39, imgKarta40, imgKarta41, imgKarta42, imgKarta43, imgKarta44, imgKarta45, imgKarta46, imgKarta47, imgKarta48, imgKarta49, imgKarta50, imgKarta51, imgKarta52, imgKarta53, imgKarta54, imgKarta55,
            imgKarta56, imgKarta57, imgKarta58, imgKarta59, imgKarta60, imgKarta61, imgKarta62, imgKarta63, imgKarta64, imgKarta65, imgKarta66, imgKarta67, imgKarta68, imgKarta69, imgKarta70, imgKarta71, imgKarta72,
            imgKarta73, imgKarta74, imgKarta75, imgKarta76, imgKarta77}

        txtNazwa.Text = vbNullString
        lblSygnifikator.Visible = True
        lblSygnifikator.Text = If(horoskop = "projektruny", "Wpisz nazwę układu i wprowadź pierwszą runę, posługując się suwakami lub także myszą zmień jej rozmiar i umieść we właściwym miejscu układu.", "Czy w układzie jest Sygnifikator?")
        cmdTak.Visible = If(horoskop = "projektruny", False, True)
        cmdNie.Visible = If(horoskop = "projektruny", False, True)
        syg = 0
        ilekart = Nothing
        ukladkart = Nothing
        rozmiarkart = Nothing
        ' The arrays tarwla, tas and toolcik are indexed from 1 while the boxes are indexed from
        ' 0, so slot m pairs with box m - 1; with numKarta at 4, slots 1 to 3 and boxes 0 to 2 are
        ' cleared. When numKarta is 1 the loop body never runs, and then txtZnaczenie is not
        ' cleared either.
        For m As Short = 1 To numKarta.Value - 1
            tarwla(m) = False
            tas(m) = 0
            imgKartyX(m - 1).Visible = False
            imgKartyX(m - 1).Image = Nothing
            imgKartyX(m - 1).BorderStyle = BorderStyle.None
            txtZnaczenie.Text = vbNullString
            toolcik(m) = Nothing
        Next m
        ' This reset must come after the loop, because the loop bound is read from this value.
        numKarta.Value = 1
        numZnaczenie.Value = 1
        txtIndex.Text = "1"
        txtX.Text = vbNullString
        txtY.Text = vbNullString
        txtWidth.Text = vbNullString
        txtHeight.Text = vbNullString
    End Sub

    Private Sub kliknijKarte()
        Dim imgKartyX = {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5, imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, imgKarta11, imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18,
            imgKarta19, imgKarta20, imgKarta21, imgKarta22, imgKarta23, imgKarta24, imgKarta25, imgKarta26, imgKarta27, imgKarta28, imgKarta29, imgKarta30, imgKarta31, imgKarta32, imgKarta33, imgKarta34, imgKarta35, imgKarta36, imgKarta37,
            imgKarta38, imgKarta39, imgKarta40, imgKarta41, imgKarta42, imgKarta43, imgKarta44, imgKarta45, imgKarta46, imgKarta47, imgKarta48, imgKarta49, imgKarta50, imgKarta51, imgKarta52, imgKarta53, imgKarta54, imgKarta55,
            imgKarta56, imgKarta57, imgKarta58, imgKarta59, imgKarta60, imgKarta61, imgKarta62, imgKarta63, imgKarta64, imgKarta65, imgKarta66, imgKarta67, imgKarta68, imgKarta69, imgKarta70, imgKarta71, imgKarta72,
            imgKarta73, imgKarta74, imgKarta75, imgKarta76, imgKarta77}
        ' In edit mode a click makes this box the current one: the fields show its number and
        ' position, and its size is recomputed from vscRozmiar. In read mode nothing happens here
        ' unless wlasny is True.
        If trybOdczyt = False Then
            'EDITOR
            txtIndex.Text = index + 1
            numZnaczenie.Value = index + 1
            ' Scroll value is position minus 18, the same margin that przesunKarte clamps to, so a
            ' box at Left 118 puts hscPoziom at 100.
            vscPion.Value = imgKartyX(index).Top - 18
            hscPoziom.Value = imgKartyX(index).Left - 18
            txtX.Text = imgKartyX(index).Left
            txtY.Text = imgKartyX(index).Top
            If horoskop = "projektruny" Then
                ' Size is vscRozmiar times a per-layout factor; for runes a value of 10 gives
                ' 112.5 by 135, and each value is converted to a whole number of pixels when it is
                ' assigned.
                imgKartyX(index).Width = 11.25 * vscRozmiar.Value
                imgKartyX(index).Height = 13.5 * vscRozmiar.Value
            ElseIf horoskop = "projekttarot" Then
                ' Width depends on the deck letter. For any other taliaTarota value the width
                ' stays as it was and only the height changes.
                If taliaTarota = "P" Then
                    imgKartyX(index).Width = 8 * vscRozmiar.Value
                ElseIf taliaTarota = "L" Then
                    imgKartyX(index).Width = 8.24 * vscRozmiar.Value
                ElseIf taliaTarota = "Z" Then
                    imgKartyX(index).Width = 9.76 * vscRozmiar.Value
                End If
                imgKartyX(index).Height = 14 * vscRozmiar.Value
            Else
                imgKartyX(index).Width = 9 * vscRozmiar.Value
                imgKartyX(index).Height = 14 * vscRozmiar.Value
            End If
            ' Bringing the box to the front keeps the selected card drawn above any cards that
            ' overlap it.
            imgKartyX(index).BringToFront()
            txtWidth.Text = imgKartyX(index).Width
            txtHeight.Text = imgKartyX(index).Height
        Else
            'ODCZYT
            If wlasny = True Then
                wstawKarte()
            End If
        End If
    End Sub

    Private Sub przesunKarte()
        Dim imgKartyX = {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5, imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, imgKarta11, imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18,
            imgKarta19, imgKarta20, imgKarta21, imgKarta22, imgKarta23, imgKarta24, imgKarta25, imgKarta26, imgKarta27, imgKarta28, imgKarta29, imgKarta30, imgKarta31, imgKarta32, imgKarta33, imgKarta34, imgKarta35, imgKarta36, imgKarta37,
            imgKarta38, imgKarta39, imgKarta40, imgKarta41, imgKarta42, imgKarta43, imgKarta44, imgKarta45, imgKarta46, imgKarta47, imgKarta48, imgKarta49, imgKarta50, imgKarta51, imgKarta52, imgKarta53, imgKarta54, imgKarta55,
            imgKarta56, imgKarta57, imgKarta58, imgKarta59, imgKarta60, imgKarta61, imgKarta62, imgKarta63, imgKarta64, imgKarta65, imgKarta66, imgKarta67, imgKarta68, imgKarta69, imgKarta70, imgKarta71, imgKarta72,
            imgKarta73, imgKarta74, imgKarta75, imgKarta76, imgKarta77}

        ' The new position is the screen mouse position less the Left and Top of frmEzo and less
        ' the x1 and y1 offsets.
        imgKartyX(index).Left = MousePosition.X - frmEzo.Left - x1
        imgKartyX(index).Top = MousePosition.Y - frmEzo.Top - y1
        txtX.Text = imgKartyX(index).Left.ToString
        txtY.Text = imgKartyX(index).Top.ToString
        zet = frmEzo.Left
        ' The allowed area runs from 18 to 970 horizontally and from 18 to 590 vertically. A box
        ' 100 wide computed at Left 900 would end at 1000, so the code beeps and pulls it back to
        ' Left 870. Each edge is tested separately, so a drag past a corner corrects both axes.
        If (MousePosition.X - frmEzo.Left - x1) < 18 Or (MousePosition.Y - frmEzo.Top - y1) < 18 _
            Or ((MousePosition.X - frmEzo.Left - x1) + imgKartyX(index).Width) > 970 Or
                ((MousePosition.Y - frmEzo.Top - y1) + imgKartyX(index).Height) > 590 Then
            Beep()
            If (MousePosition.X - frmEzo.Left - x1) < 18 Then
                imgKartyX(index).Left = 18
            End If
            If (MousePosition.Y - frmEzo.Top - y1) < 18 Then
                imgKartyX(index).Top = 18
            End If
            If ((MousePosition.X - frmEzo.Left - x1) + imgKartyX(index).Width) > 970 Then
                imgKartyX(index).Left = 970 - imgKartyX(index).Width

            End If
            If ((MousePosition.Y - frmEzo.Top - y1) + imgKartyX(index).Height) > 590 Then
                imgKartyX(index).Top = 590 - imgKartyX(index).Height
            End If
        Else
            ' The scroll bars follow the box only when the drag stayed inside the area. After a
            ' clamp they keep their previous values.
            If hscPoziom.Value >= hscPoziom.Minimum And hscPoziom.Value <= hscPoziom.Maximum _
                And vscPion.Value >= vscPion.Minimum And vscPion.Value <= vscPion.Maximum Then
                If imgKartyX(index).Left > 17 Then
                    hscPoziom.Value = imgKartyX(index).Left - 18
                Else
                    hscPoziom.Value = 0
                End If
                If imgKartyX(index).Top > 17 Then
                    vscPion.Value = imgKartyX(index).Top - 18
                Else
                    vscPion.Value = 0
                End If
            End If

        End If
    End Sub

End Class
