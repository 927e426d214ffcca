Partial Public Class frmProjekt
    Inherits Form

    ''' <summary>
    ''' Maximum is recomputed from the selected card's current height on every change, so the scroll
    ''' range follows a resize. Top is 18 plus the scroll value. For example, with height 140 the
    ''' Maximum is 441, and a value of 100 places the top at 118.
    ''' </summary>
    Private Sub vscPion_ValueChanged(sender As Object, e As EventArgs) Handles vscPion.ValueChanged
        ' Position in this array is the card number, so index must be 0 to 77 or the lookup throws
        ' IndexOutOfRangeException.
        Dim tablicaImg() As PictureBox = {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5, imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, imgKarta11, imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18, imgKarta19, imgKarta20, imgKarta21, imgKarta22, imgKarta23, imgKarta24, imgKarta25, imgKarta26, imgKarta27, imgKarta28, imgKarta29, imgKarta30, imgKarta31, imgKarta32, imgKarta33, imgKarta34, imgKarta35, imgKarta36, imgKarta37, imgKarta38, imgKarta39, imgKarta40, imgKarta41, imgKarta42, imgKarta43, imgKarta44, imgKarta45, imgKarta46, imgKarta47, imgKarta48, imgKarta49, imgKarta50, imgKarta51, imgKarta52, imgKarta53, imgKarta54, imgKarta55, imgKarta56, imgKarta57, imgKarta58, imgKarta59, imgKarta60, imgKarta61, imgKarta62, imgKarta63, imgKarta64, imgKarta65, imgKarta66, imgKarta67, imgKarta68, imgKarta69, imgKarta70, imgKarta71, imgKarta72, imgKarta73, imgKarta74, imgKarta75, imgKarta76, imgKarta77}
        'oblicz pionową przesuwaną w zakresie 18-581
        'zmniejszam 581 o wysokość karty na ruchu, aby jej dolna krawędź była równa y=581
        vscPion.Maximum = 581 - tablicaImg(index).Height
        'daj przesunięcie od góry 18 pikseli oraz to, co przesunie się pionowa
        tablicaImg(index).Top = 18 + vscPion.Value
        'wyświetl podgląd współrzędnych x, y
        txtX.Text = tablicaImg(index).Left.ToString
        ' The coordinate boxes are refreshed after every scroll so they match the card's new
        ' position.
        txtY.Text = tablicaImg(index).Top.ToString
    End Sub

    Private Sub vscRozmiar_ValueChanged(sender As Object, e As EventArgs) Handles vscRozmiar.ValueChanged
        ' Same mapping as in vscPion: index selects the card, and it must be 0 to 77.
        Dim tablicaImg() As PictureBox = {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5, imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, imgKarta11, imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18, imgKarta19, imgKarta20, imgKarta21, imgKarta22, imgKarta23, imgKarta24, imgKarta25, imgKarta26, imgKarta27, imgKarta28, imgKarta29, imgKarta30, imgKarta31, imgKarta32, imgKarta33, imgKarta34, imgKarta35, imgKarta36, imgKarta37, imgKarta38, imgKarta39, imgKarta40, imgKarta41, imgKarta42, imgKarta43, imgKarta44, imgKarta45, imgKarta46, imgKarta47, imgKarta48, imgKarta49, imgKarta50, imgKarta51, imgKarta52, imgKarta53, imgKarta54, imgKarta55, imgKarta56, imgKarta57, imgKarta58, imgKarta59, imgKarta60, imgKarta61, imgKarta62, imgKarta63, imgKarta64, imgKarta65, imgKarta66, imgKarta67, imgKarta68, imgKarta69, imgKarta70, imgKarta71, imgKarta72, imgKarta73, imgKarta74, imgKarta75, imgKarta76, imgKarta77}
        ' x1 and y1 are reused here to hold the size the card would get, so the fit check below
        ' can reject it before the card itself is resized. MouseDown later overwrites them with
        ' the grab offset, so a resize never disturbs a drag that starts afterwards.
        If horoskop = "projektruny" Then
            ' Runes use 11.25 by 13.5 pixels per scroll step. At value 10 the projected size is
            ' 112.5 by 135.
            x1 = 11.25 * vscRozmiar.Value
            y1 = 13.5 * vscRozmiar.Value
        ElseIf horoskop = "projekttarot" Then
            ' For tarot, only the width depends on the deck letter. The height is 14 per step for
            ' every deck, so value 10 gives 140.
            If taliaTarota = "P" Then
                x1 = 8 * vscRozmiar.Value
            ElseIf taliaTarota = "L" Then
                x1 = 8.24 * vscRozmiar.Value
            ElseIf taliaTarota = "Z" Then
                x1 = 9.76 * vscRozmiar.Value
            End If
            y1 = 14 * vscRozmiar.Value
        Else
            ' Every other spread uses 9 by 14 per step. At value 10 that is 90 by 140. With Top
            ' 450, that height gives 590, which is under 591 and passes, while value 11 gives 604
            ' and is rejected with a beep.
            x1 = 9 * vscRozmiar.Value
            y1 = 14 * vscRozmiar.Value
        End If

        'spr. czy jest w obszarze
        If tablicaImg(index).Top + y1 < 591 And tablicaImg(index).Left + x1 < 971 Then
            If horoskop = "projektruny" Then
                ' Width and Height are Integer, so fractional products are rounded on assignment.
                ' For example, runes at value 3 give 11.25 * 3 = 33.75, which becomes 34, and 13.5
                ' * 3 = 40.5, which becomes 40 because Visual Basic rounds halves to even.
                tablicaImg(index).Width = 11.25 * vscRozmiar.Value
                'wysokości kart są inne, chociaż co do jednej karty - bez znaczenia
                tablicaImg(index).Height = 13.5 * vscRozmiar.Value
            ElseIf horoskop = "projekttarot" Then
                If taliaTarota = "P" Then
                    tablicaImg(index).Width = 8 * vscRozmiar.Value
                ElseIf taliaTarota = "L" Then
                    tablicaImg(index).Width = 8.24 * vscRozmiar.Value
                ElseIf taliaTarota = "Z" Then
                    tablicaImg(index).Width = 9.76 * vscRozmiar.Value
                End If
                'wysokości kart są inne
                tablicaImg(index).Height = 14 * vscRozmiar.Value
            Else
                tablicaImg(index).Width = 9 * vscRozmiar.Value
                'wysokości kart są inne
                tablicaImg(index).Height = 14 * vscRozmiar.Value
            End If
            ' Shows the stored integer size, which can differ from the fractional product computed
            ' above.
            txtWidth.Text = tablicaImg(index).Width
            txtHeight.Text = tablicaImg(index).Height
        Else
            'jeżeli nie mieści się, to przywróć poprzedni rozmiar
            vscRozmiar.Value = rozmiar
            ' Setting Value to a different number raises ValueChanged again, so this handler runs
            ' a second time with the previous value, and that pass reapplies the previous size
            ' before control returns here.
            Beep()
        End If
        ' rozmiar keeps the last value that was actually applied, which is what a rejected resize
        ' falls back to. It must stay after the If so both the accepted and the reverted path
        ' update it.
        rozmiar = vscRozmiar.Value
    End Sub

    Private Sub imgKarta0_Click(sender As Object, e As EventArgs) Handles imgKarta0.Click
        ' index is a shared field read by kliknijKarte, which takes no argument, so it has to be
        ' set before the call.
        index = 0
        kliknijKarte()
    End Sub

    Private Sub imgKarta1_Click(sender As Object, e As EventArgs) Handles imgKarta1.Click
        index = 1
        kliknijKarte()
    End Sub

    Private Sub imgKarta2_Click(sender As Object, e As EventArgs) Handles imgKarta2.Click
        index = 2
        kliknijKarte()
    End Sub

    Private Sub imgKarta3_Click(sender As Object, e As EventArgs) Handles imgKarta3.Click
        index = 3
        kliknijKarte()
    End Sub

    Private Sub imgKarta4_Click(sender As Object, e As EventArgs) Handles imgKarta4.Click
        index = 4
        kliknijKarte()
    End Sub

    Private Sub imgKarta5_Click(sender As Object, e As EventArgs) Handles imgKarta5.Click
        index = 5
        kliknijKarte()
    End Sub

    Private Sub imgKarta6_Click(sender As Object, e As EventArgs) Handles imgKarta6.Click
        index = 6
        kliknijKarte()
    End Sub

    Private Sub imgKarta7_Click(sender As Object, e As EventArgs) Handles imgKarta7.Click
        index = 7
        kliknijKarte()
    End Sub

    Private Sub imgKarta8_Click(sender As Object, e As EventArgs) Handles imgKarta8.Click
        index = 8
        kliknijKarte()
    End Sub

    Private Sub imgKarta9_Click(sender As Object, e As EventArgs) Handles imgKarta9.Click
        index = 9
        kliknijKarte()
    End Sub

    Private Sub imgKarta10_Click(sender As Object, e As EventArgs) Handles imgKarta10.Click
        index = 10
        kliknijKarte()
    End Sub

    Private Sub imgKarta11_Click(sender As Object, e As EventArgs) Handles imgKarta11.Click
        index = 11
        kliknijKarte()
    End Sub

    Private Sub imgKarta12_Click(sender As Object, e As EventArgs) Handles imgKarta12.Click
        index = 12
        kliknijKarte()
    End Sub

    Private Sub imgKarta13_Click(sender As Object, e As EventArgs) Handles imgKarta13.Click
        index = 13
        kliknijKarte()
    End Sub

    Private Sub imgKarta14_Click(sender As Object, e As EventArgs) Handles imgKarta14.Click
        index = 14
        kliknijKarte()
    End Sub

    Private Sub imgKarta15_Click(sender As Object, e As EventArgs) Handles imgKarta15.Click
        index = 15
        kliknijKarte()
    End Sub

    Private Sub imgKarta16_Click(sender As Object, e As EventArgs) Handles imgKarta16.Click
        index = 16
        kliknijKarte()
    End Sub

    Private Sub imgKarta17_Click(sender As Object, e As EventArgs) Handles imgKarta17.Click
        index = 17
        kliknijKarte()
    End Sub

    Private Sub imgKarta18_Click(sender As Object, e As EventArgs) Handles imgKarta18.Click
        index = 18
        kliknijKarte()
    End Sub

    Private Sub imgKarta19_Click(sender As Object, e As EventArgs) Handles imgKarta19.Click
        index = 19
        kliknijKarte()

    End Sub

    Private Sub imgKarta20_Click(sender As Object, e As EventArgs) Handles imgKarta20.Click
        index = 20
        kliknijKarte()

    End Sub

    Private Sub imgKarta21_Click(sender As Object, e As EventArgs) Handles imgKarta21.Click
        index = 21
        kliknijKarte()
    End Sub

    Private Sub imgKarta22_Click(sender As Object, e As EventArgs) Handles imgKarta22.Click
        index = 22
        kliknijKarte()
    End Sub

    Private Sub imgKarta23_Click(sender As Object, e As EventArgs) Handles imgKarta23.Click
        index = 23
        kliknijKarte()
    End Sub

    Private Sub imgKarta24_Click(sender As Object, e As EventArgs) Handles imgKarta24.Click
        index = 24
        kliknijKarte()
    End Sub

    Private Sub imgKarta25_Click(sender As Object, e As EventArgs) Handles imgKarta25.Click
        index = 25
        kliknijKarte()
    End Sub

    Private Sub imgKarta26_Click(sender As Object, e As EventArgs) Handles imgKarta26.Click
        index = 26
        kliknijKarte()
    End Sub

    Private Sub imgKarta27_Click(sender As Object, e As EventArgs) Handles imgKarta27.Click
        index = 27
        kliknijKarte()
    End Sub

    Private Sub imgKarta28_Click(sender As Object, e As EventArgs) Handles imgKarta28.Click
        index = 28
        kliknijKarte()
    End Sub

    Private Sub imgKarta29_Click(sender As Object, e As EventArgs) Handles imgKarta29.Click
        index = 29
        kliknijKarte()
    End Sub

    Private Sub imgKarta30_Click(sender As Object, e As EventArgs) Handles imgKarta30.Click
        index = 30
        kliknijKarte()
    End Sub

    Private Sub imgKarta31_Click(sender As Object, e As EventArgs) Handles imgKarta31.Click
        index = 31
        kliknijKarte()
    End Sub

    ''' <summary>
    ''' Card N is stored in slot N + 1 of tas and toolcik, so imgKarta0 uses slot 1. Removal is
    ''' allowed only while numKarta is 2, meaning this is the only card placed, and it never runs in
    ''' wlasny mode.
    ''' </summary>
    Private Sub imgKarta0_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta0.DoubleClick
        'jeżeli nie ma drugiej karty, to ma zniknąć pierwsza karta
        If wlasny = False Then
            'pierwsza objęta jest liczbą dwa - sprawdzam czy zaznaczono już drugą kartę (unikanie zmniejszenia liczby kart)
            If numKarta.Value = 2 Then
                'zmień ją na niewidoczną
                imgKarta0.Image = Nothing
                imgKarta0.Visible = False
                'zmiana czy jest karta na tym stanowisku
                tarwla(tas(1)) = False
                ' tas(1) is the key into tarwla, so tarwla has to be marked free before tas(1) is
                ' cleared. In the reverse order, the lookup would use the cleared value instead.
                tas(1) = Nothing
                ' numKarta goes back to this card's number, so the next card placed refills this
                ' slot.
                numKarta.Value = 1
                ' With toolcik(1) cleared, MouseMove skips the tooltip for this card, because the
                ' comparison with Nothing fails.
                toolcik(1) = Nothing
            End If
        End If
    End Sub

    Private Sub imgKarta0_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta0.MouseDown
        index = 0
        ' index is set first because przesun, MouseMove and MouseUp all go through the shared
        ' index rather than the sender.
        przesun(index) = True
        ' The grab offset is the cursor's screen position minus frmEzo's origin and the card's
        ' position. For example, with the cursor at X 500, frmEzo.Left 100 and card Left 250, x1
        ' is 150.
        x1 = MousePosition.X - frmEzo.Left - imgKarta0.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta0.Top
    End Sub

    Private Sub imgKarta0_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta0.MouseEnter
        ' Hover text is shown only in read mode. Setting the ToolTip flag lets the next MouseMove
        ' copy the text once.
        If trybOdczyt Then
            index = 0
            'włączam wyświetlacz tekstów - ToolTip
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub

    ''' <summary>
    ''' In Visual Basic, a String compared with Nothing treats Nothing as an empty string, so both
    ''' Nothing and "" skip SetToolTip. Clearing the flag limits the call to once per entry into the
    ''' card.
    ''' </summary>
    Private Sub imgKarta0_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta0.MouseMove
        'przerzuca ToolTip, gdy się zmienia tekst w obrębie tego samego przycisku
        If ToolTip And toolcik(1) <> Nothing Then
            'przepisuje wskazany tekst do dymka
            ToolTip1.SetToolTip(imgKarta0, toolcik(1))
            'wyłącz zmianę dymka ToolTip, gdy bez zmian we wnętrzu przycisku
            ToolTip = False
        End If
        ' Dragging happens only outside read mode and only while przesun is set for the card that
        ' received MouseDown.
        If trybOdczyt = False And przesun(index) Then przesunKarte()
    End Sub

    ''' <summary>
    ''' A control that receives MouseDown captures the mouse until release, so MouseUp arrives here
    ''' and index still points at this card.
    ''' </summary>
    Private Sub imgKarta0_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta0.MouseUp
        'aby ruszało po rozluźnieniu myszki
        przesun(index) = False
        'wyświetl podgląd współrzędnych x, y
        txtX.Text = imgKarta0.Left.ToString
        txtY.Text = imgKarta0.Top.ToString
    End Sub

    ''' <summary>
    ''' imgKarta1 uses slot 2 and can be removed only while numKarta is 3, which means it is the
    ''' last card placed.
    ''' </summary>
    Private Sub imgKarta1_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta1.DoubleClick
        If wlasny = False Then
            'sprawdzam czy to ostatnia karta (unikanie zmniejszenia liczby kart)
            If numKarta.Value = 3 Then
                'zmień ją na niewidoczną
                imgKarta1.Image = Nothing
                imgKarta1.Visible = False
                'zmiana czy jest karta na tym stanowisku
                tarwla(tas(2)) = False
                tas(2) = Nothing
                numKarta.Value = 2
                toolcik(2) = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the same grab offset as for imgKarta0, measured from this card's own position.
    ''' </summary>
    Private Sub imgKarta1_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta1.MouseDown
        index = 1
        przesun(index) = True
        x1 = MousePosition.X - frmEzo.Left - imgKarta1.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta1.Top
    End Sub

    Private Sub imgKarta1_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta1.MouseEnter
        If trybOdczyt Then
            index = 1
            'włączam wyświetlacz tekstów - ToolTip
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub

    Private Sub imgKarta1_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta1.MouseMove
        ' toolcik(2) belongs to imgKarta1 because of the one-slot shift between card number and
        ' slot.
        If ToolTip And toolcik(2) <> Nothing Then
            'przepisuje wskazany tekst do dymka
            ToolTip1.SetToolTip(imgKarta1, toolcik(2))
            'wyłącz zmianę dymka ToolTip, gdy bez zmian we wnętrzu przycisku
            ToolTip = False
        End If
        If trybOdczyt = False And przesun(index) Then przesunKarte()
    End Sub

    Private Sub imgKarta1_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta1.MouseUp
        'aby ruszało po rozluźnieniu myszki
        przesun(index) = False
        'wyświetl podgląd współrzędnych x, y
        txtX.Text = imgKarta1.Left.ToString
        txtY.Text = imgKarta1.Top.ToString
    End Sub

    ''' <summary>
    ''' imgKarta2 uses slot 3 and requires numKarta to be 4.
    ''' </summary>
    Private Sub imgKarta2_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta2.DoubleClick
        If wlasny = False Then
            'sprawdzam czy to ostatnia karta (unikanie zmniejszenia liczby kart)
            If numKarta.Value = 4 Then
                'zmień ją na niewidoczną
                imgKarta2.Image = Nothing
                imgKarta2.Visible = False
                'zmiana czy jest karta na tym stanowisku
                tarwla(tas(3)) = False
                tas(3) = Nothing
                numKarta.Value = 3
                toolcik(3) = Nothing
            End If
        End If
    End Sub

    Private Sub imgKarta2_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta2.MouseDown
        index = 2
        przesun(index) = True
        x1 = MousePosition.X - frmEzo.Left - imgKarta2.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta2.Top
    End Sub

    Private Sub imgKarta2_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta2.MouseEnter
        If trybOdczyt Then
            index = 2
            'włączam wyświetlacz tekstów - ToolTip
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub

    Private Sub imgKarta2_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta2.MouseMove
        'przerzuca ToolTip, gdy się zmienia tekst w obrębie tego samego przycisku
        If ToolTip And toolcik(3) <> Nothing Then
            'przepisuje wskazany tekst do dymka
            ToolTip1.SetToolTip(imgKarta2, toolcik(3))
            'wyłącz zmianę dymka ToolTip, gdy bez zmian we wnętrzu przycisku
            ToolTip = False
        End If
        If trybOdczyt = False And przesun(index) Then przesunKarte()
    End Sub

    Private Sub imgKarta2_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta2.MouseUp
        'aby ruszało po rozluźnieniu myszki
        przesun(index) = False
        'wyświetl podgląd współrzędnych x, y
        txtX.Text = imgKarta2.Left.ToString
        txtY.Text = imgKarta2.Top.ToString
    End Sub

    ''' <summary>
    ''' imgKarta3 uses slot 4 and requires numKarta to be 5.
    ''' </summary>
    Private Sub imgKarta3_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta3.DoubleClick
        If wlasny = False Then
            'sprawdzam czy to ostatnia karta (unikanie zmniejszenia liczby kart)
            If numKarta.Value = 5 Then
                'zmień ją na niewidoczną
                imgKarta3.Image = Nothing
                imgKarta3.Visible = False
                'zmiana czy jest karta na tym stanowisku
                tarwla(tas(4)) = False
                tas(4) = Nothing
                numKarta.Value = 4
                toolcik(4) = Nothing
            End If
        End If
    End Sub

    Private Sub imgKarta3_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta3.MouseDown
        index = 3
        przesun(index) = True
        x1 = MousePosition.X - frmEzo.Left - imgKarta3.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta3.Top
    End Sub

    Private Sub imgKarta3_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta3.MouseEnter
        If trybOdczyt Then
            index = 3
            'włączam wyświetlacz tekstów - ToolTip
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub

    Private Sub imgKarta3_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta3.MouseMove
        'przerzuca ToolTip, gdy się zmienia tekst w obrębie tego samego przycisku
        If ToolTip And toolcik(4) <> Nothing Then
            'przepisuje wskazany tekst do dymka
            ToolTip1.SetToolTip(imgKarta3, toolcik(4))
            'wyłącz zmianę dymka ToolTip, gdy bez zmian we wnętrzu przycisku
            ToolTip = False
        End If
        If trybOdczyt = False And przesun(index) Then przesunKarte()
    End Sub

    Private Sub imgKarta3_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta3.MouseUp
        'aby ruszało po rozluźnieniu myszki
        przesun(index) = False
        'wyświetl podgląd współrzędnych x, y
        txtX.Text = imgKarta3.Left.ToString
        txtY.Text = imgKarta3.Top.ToString
    End Sub

    ''' <summary>
    ''' imgKarta4 uses slot 5, and numKarta is set back to 5, this card's number.
    ''' </summary>
    Private Sub imgKarta4_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta4.DoubleClick
        If wlasny = False Then
            'zmień ją na niewidoczną
            imgKarta4.Image = Nothing
            imgKarta4.Visible = False
            'zmiana czy jest karta na tym stanowisku
            tarwla(tas(5)) = False
            tas(5) = Nothing
            numKarta.Value = 5
            toolcik(5) = Nothing
        End If
    End Sub

    Private Sub imgKarta4_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta4.MouseDown
        index = 4
        przesun(index) = True
        x1 = MousePosition.X - frmEzo.Left - imgKarta4.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta4.Top
    End Sub

    Private Sub imgKarta4_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta4.MouseEnter
        If trybOdczyt Then
            index = 4
            'włączam wyświetlacz tekstów - ToolTip
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub

    Private Sub imgKarta4_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta4.MouseMove
        'przerzuca ToolTip, gdy się zmienia tekst w obrębie tego samego przycisku
        If ToolTip And toolcik(5) <> Nothing Then
            'przepisuje wskazany tekst do dymka
            ToolTip1.SetToolTip(imgKarta4, toolcik(5))
            'wyłącz zmianę dymka ToolTip, gdy bez zmian we wnętrzu przycisku
            ToolTip = False
        End If
        If trybOdczyt = False And przesun(index) Then przesunKarte()
    End Sub

    Private Sub imgKarta4_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta4.MouseUp
        'aby ruszało po rozluźnieniu myszki
        przesun(index) = False
        'wyświetl podgląd współrzędnych x, y
        txtX.Text = imgKarta4.Left.ToString
        txtY.Text = imgKarta4.Top.ToString
    End Sub

    ''' <summary>
    ''' imgKarta5 uses slot 6, and numKarta is set back to 6.
    ''' </summary>
    Private Sub imgKarta5_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta5.DoubleClick
        If wlasny = False Then
            'zmień ją na niewidoczną
            imgKarta5.Image = Nothing
            imgKarta5.Visible = False
            'zmiana czy jest karta na tym stanowisku
            tarwla(tas(6)) = False
            tas(6) = Nothing
            numKarta.Value = 6
            toolcik(6) = Nothing
        End If
    End Sub

    Private Sub imgKarta5_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta5.MouseDown
        index = 5
        przesun(index) = True
        x1 = MousePosition.X - frmEzo.Left - imgKarta5.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta5.Top
    End Sub

    Private Sub imgKarta5_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta5.MouseEnter
        If trybOdczyt Then
            index = 5
            'włączam wyświetlacz tekstów - ToolTip
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub

    Private Sub imgKarta5_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta5.MouseMove
        'przerzuca ToolTip, gdy się zmienia tekst w obrębie tego samego przycisku
        If ToolTip And toolcik(6) <> Nothing Then
            'przepisuje wskazany tekst do dymka
            ToolTip1.SetToolTip(imgKarta5, toolcik(6))
            'wyłącz zmianę dymka ToolTip, gdy bez zmian we wnętrzu przycisku
            ToolTip = False
        End If
        If trybOdczyt = False And przesun(index) Then przesunKarte()
    End Sub

    Private Sub imgKarta5_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta5.MouseUp
        'aby ruszało po rozluźnieniu myszki
        przesun(index) = False
        'wyświetl podgląd współrzędnych x, y
        txtX.Text = imgKarta5.Left.ToString
        txtY.Text = imgKarta5.Top.ToString
    End Sub

    ''' <summary>
    ''' imgKarta6 uses slot 7, and numKarta is set back to 7.
    ''' </summary>
    Private Sub imgKarta6_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta6.DoubleClick
        If wlasny = False Then
            'zmień ją na niewidoczną
            imgKarta6.Image = Nothing
            imgKarta6.Visible = False
            'zmiana czy jest karta na tym stanowisku
            tarwla(tas(7)) = False
            tas(7) = Nothing
            numKarta.Value = 7
            toolcik(7) = Nothing
        End If
    End Sub

    Private Sub imgKarta6_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta6.MouseDown
        index = 6
        przesun(index) = True
        x1 = MousePosition.X - frmEzo.Left - imgKarta6.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta6.Top
    End Sub

    Private Sub imgKarta6_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta6.MouseEnter
        If trybOdczyt Then
            index = 6
            'włączam wyświetlacz tekstów - ToolTip
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub

    Private Sub imgKarta6_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta6.MouseMove
        'przerzuca ToolTip, gdy się zmienia tekst w obrębie tego samego przycisku
        If ToolTip And toolcik(7) <> Nothing Then
            'przepisuje wskazany tekst do dymka
            ToolTip1.SetToolTip(imgKarta6, toolcik(7))
            'wyłącz zmianę dymka ToolTip, gdy bez zmian we wnętrzu przycisku
            ToolTip = False
        End If
        If trybOdczyt = False And przesun(index) Then przesunKarte()
    End Sub

    Private Sub imgKarta6_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta6.MouseUp
        'aby ruszało po rozluźnieniu myszki
        przesun(index) = False
        'wyświetl podgląd współrzędnych x, y
        txtX.Text = imgKarta6.Left.ToString
        txtY.Text = imgKarta6.Top.ToString
    End Sub

    ''' <summary>
    ''' imgKarta7 uses slot 8, and numKarta is set back to 8.
    ''' </summary>
    Private Sub imgKarta7_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta7.DoubleClick
        If wlasny = False Then
            'zmień ją na niewidoczną
            imgKarta7.Image = Nothing
            imgKarta7.Visible = False
            'zmiana czy jest karta na tym stanowisku
            tarwla(tas(8)) = False
            tas(8) = Nothing
            numKarta.Value = 8
            toolcik(8) = Nothing
        End If
    End Sub

    Private Sub imgKarta7_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta7.MouseDown
        index = 7
        przesun(index) = True
        x1 = MousePosition.X - frmEzo.Left - imgKarta7.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta7.Top
    End Sub

    Private Sub imgKarta7_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta7.MouseEnter
        If trybOdczyt Then
            index = 7
            'włączam wyświetlacz tekstów - ToolTip
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub

    Private Sub imgKarta7_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta7.MouseMove
        'przerzuca ToolTip, gdy się zmienia tekst w obrębie tego samego przycisku
        If ToolTip And toolcik(8) <> Nothing Then
            'przepisuje wskazany tekst do dymka
            ToolTip1.SetToolTip(imgKarta7, toolcik(8))
            'wyłącz zmianę dymka ToolTip, gdy bez zmian we wnętrzu przycisku
            ToolTip = False
        End If
        If trybOdczyt = False And przesun(index) Then przesunKarte()
    End Sub

    Private Sub imgKarta7_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta7.MouseUp
        'aby ruszało po rozluźnieniu myszki
        przesun(index) = False
        'wyświetl podgląd współrzędnych x, y
        txtX.Text = imgKarta7.Left.ToString
        txtY.Text = imgKarta7.Top.ToString
    End Sub

    ''' <summary>
    ''' imgKarta8 uses slot 9, and numKarta is set back to 9.
    ''' </summary>
    Private Sub imgKarta8_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta8.DoubleClick
        If wlasny = False Then
            'zmień ją na niewidoczną
            imgKarta8.Image = Nothing
            imgKarta8.Visible = False
            'zmiana czy jest karta na tym stanowisku
            tarwla(tas(9)) = False
            tas(9) = Nothing
            numKarta.Value = 9
            toolcik(9) = Nothing
        End If
    End Sub

    Private Sub imgKarta8_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta8.MouseDown
        index = 8
        przesun(index) = True
        x1 = MousePosition.X - frmEzo.Left - imgKarta8.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta8.Top
    End Sub

    Private Sub imgKarta8_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta8.MouseEnter
        If trybOdczyt Then
            index = 8
            'włączam wyświetlacz tekstów - ToolTip
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub

    Private Sub imgKarta8_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta8.MouseMove
        'przerzuca ToolTip, gdy się zmienia tekst w obrębie tego samego przycisku
        If ToolTip And toolcik(9) <> Nothing Then
            'przepisuje wskazany tekst do dymka
            ToolTip1.SetToolTip(imgKarta8, toolcik(9))
            'wyłącz zmianę dymka ToolTip, gdy bez zmian we wnętrzu przycisku
            ToolTip = False
        End If
        If trybOdczyt = False And przesun(index) Then przesunKarte()
    End Sub

    Private Sub imgKarta8_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta8.MouseUp
        'aby ruszało po rozluźnieniu myszki
        przesun(index) = False
        'wyświetl podgląd współrzędnych x, y
        txtX.Text = imgKarta8.Left.ToString
        txtY.Text = imgKarta8.Top.ToString
    End Sub

    ''' <summary>
    ''' imgKarta9 uses slot 10, and numKarta is set back to 10.
    ''' </summary>
    Private Sub imgKarta9_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta9.DoubleClick
        If wlasny = False Then
            'zmień ją na niewidoczną
            imgKarta9.Image = Nothing
            imgKarta9.Visible = False
            'zmiana czy jest karta na tym stanowisku
            tarwla(tas(10)) = False
            tas(10) = Nothing
            numKarta.Value = 10
            toolcik(10) = Nothing
        End If
    End Sub

    Private Sub imgKarta9_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta9.MouseDown
        index = 9
        przesun(index) = True
        x1 = MousePosition.X - frmEzo.Left - imgKarta9.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta9.Top
    End Sub

    Private Sub imgKarta9_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta9.MouseEnter
        If trybOdczyt Then
            index = 9
            'włączam wyświetlacz tekstów - ToolTip
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub

    Private Sub imgKarta9_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta9.MouseMove
        'przerzuca ToolTip, gdy się zmienia tekst w obrębie tego samego przycisku
        If ToolTip And toolcik(10) <> Nothing Then
            'przepisuje wskazany tekst do dymka
            ToolTip1.SetToolTip(imgKarta9, toolcik(10))
            'wyłącz zmianę dymka ToolTip, gdy bez zmian we wnętrzu przycisku
            ToolTip = False
        End If
        If trybOdczyt = False And przesun(index) Then przesunKarte()
    End Sub

    Private Sub imgKarta9_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta9.MouseUp
        'aby ruszało po rozluźnieniu myszki
        przesun(index) = False
        'wyświetl podgląd współrzędnych x, y
        txtX.Text = imgKarta9.Left.ToString
        txtY.Text = imgKarta9.Top.ToString
    End Sub

    ''' <summary>
    ''' imgKarta10 uses slot 11, and numKarta is set back to 11.
    ''' </summary>
    Private Sub imgKarta10_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta10.DoubleClick
        If wlasny = False Then
            'zmień ją na niewidoczną
            imgKarta10.Image = Nothing
            imgKarta10.Visible = False
            'zmiana czy jest karta na tym stanowisku
            tarwla(tas(11)) = False
            tas(11) = Nothing
            numKarta.Value = 11
            toolcik(11) = Nothing
        End If
    End Sub

    Private Sub imgKarta10_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta10.MouseDown
        index = 10
        przesun(index) = True
        x1 = MousePosition.X - frmEzo.Left - imgKarta10.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta10.Top
    End Sub

    ''' <summary>
    ''' Like the other cards, this sets index only in read mode, so hovering in edit mode leaves the
    ''' current selection unchanged.
    ''' </summary>
    Private Sub imgKarta10_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta10.MouseEnter
        If trybOdczyt Then
            index = 10
            'włączam wyświetlacz tekstów - ToolTip
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub

End Class
