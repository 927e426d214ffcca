' Shifts tarot and card pictures on the spread forms by amounts read from encoded move strings,
' and sets which menu items are shown for the current chart type. Each shift routine reads
' module-level values set by the caller: lp selects the layout, lj and li pick the entry in the
' ku, dół and prawo tables (or kau and pra), i picks the two-digit step count inside the move
' string, and lx and ly cut the picture index out of the ku or kau string. The count is multiplied
' by a per-layout grid size and divided by eight, so one unit is an eighth of a grid cell.
' PrzesuńwDół and PrzesuńwPrawo move a PictureBox directly, while PrzesunTarotPrawo and
' PrzesunKartyPrawo only update a stored left position in kartaL.
Partial Module Proced

    Public Sub PrzesuńwDół()

        ' String comparison with Nothing is also true for an empty string, so a missing or empty
        ' move entry leaves the picture where it is.
        If dół(lj, li) = Nothing Then Exit Sub
        ' Field i occupies characters 2i-1 and 2i, so i = 3 reads characters 5 and 6, and the
        ' field must hold digits or CShort throws. A count of zero or the single-picture layout
        ' (lp = 1) means no vertical shift.
        If CShort(Mid(dół(lj, li), (2 * i) - 1, 2)) = 0 Or lp = 1 Then Exit Sub

        ' Each layout form exposes its pictures as separately named controls, so an array is built
        ' on every call to reach them by number; the sizes 10, 21 and 36 match layouts 2, 3 and 4,
        ' and any other lp falls through without moving anything.
        If lp = 2 Then
            Dim Tarot2(9) As PictureBox
            Tarot2(0) = FrmUklad2.ImgTarot0
            Tarot2(1) = FrmUklad2.ImgTarot1
            Tarot2(2) = FrmUklad2.ImgTarot2
            Tarot2(3) = FrmUklad2.ImgTarot3
            Tarot2(4) = FrmUklad2.ImgTarot4
            Tarot2(5) = FrmUklad2.ImgTarot5
            Tarot2(6) = FrmUklad2.ImgTarot6
            Tarot2(7) = FrmUklad2.ImgTarot7
            Tarot2(8) = FrmUklad2.ImgTarot8
            Tarot2(9) = FrmUklad2.ImgTarot9
            ' Adds count × 239 / 8 to Top; the division is floating-point and CInt rounds to
            ' nearest, e.g. count 3 gives 717 / 8 = 89.625, rounded to 90. The picture index is ly
            ' characters of ku starting at lx and must be 0 to 9 here.
            Tarot2(CInt(Mid(ku(lj, li), lx, ly))).Top = CInt(Tarot2(CInt(Mid(ku(lj, li), lx, ly))).Top + (239 * CInt(Mid(dół(lj, li), (2 * i) - 1, 2))) / 8)
            Exit Sub

        ElseIf lp = 3 Then
            Dim Tarot2(20) As PictureBox
            Tarot2(0) = FrmUklad3.ImgTarot0
            Tarot2(1) = FrmUklad3.ImgTarot1
            Tarot2(2) = FrmUklad3.ImgTarot2
            Tarot2(3) = FrmUklad3.ImgTarot3
            Tarot2(4) = FrmUklad3.ImgTarot4
            Tarot2(5) = FrmUklad3.ImgTarot5
            Tarot2(6) = FrmUklad3.ImgTarot6
            Tarot2(7) = FrmUklad3.ImgTarot7
            Tarot2(8) = FrmUklad3.ImgTarot8
            Tarot2(9) = FrmUklad3.ImgTarot9
            Tarot2(10) = FrmUklad3.ImgTarot10
            Tarot2(11) = FrmUklad3.ImgTarot11
            Tarot2(12) = FrmUklad3.ImgTarot12
            Tarot2(13) = FrmUklad3.ImgTarot13
            Tarot2(14) = FrmUklad3.ImgTarot14
            Tarot2(15) = FrmUklad3.ImgTarot15
            Tarot2(16) = FrmUklad3.ImgTarot16
            Tarot2(17) = FrmUklad3.ImgTarot17
            Tarot2(18) = FrmUklad3.ImgTarot18
            Tarot2(19) = FrmUklad3.ImgTarot19
            Tarot2(20) = FrmUklad3.ImgTarot20
            ' Same shift on a 196-pixel grid: count 2 gives 392 / 8 = 49 exactly, and the index
            ' must be 0 to 20.
            Tarot2(CInt(Mid(ku(lj, li), lx, ly))).Top = CInt(Tarot2(CInt(Mid(ku(lj, li), lx, ly))).Top + (196 * CInt(Mid(dół(lj, li), (2 * i) - 1, 2))) / 8)
            Exit Sub

        ElseIf lp = 4 Then
            Dim Tarot2(35) As PictureBox
            Tarot2(0) = FrmUklad4.ImgTarot0
            Tarot2(1) = FrmUklad4.ImgTarot1
            Tarot2(2) = FrmUklad4.ImgTarot2
            Tarot2(3) = FrmUklad4.ImgTarot3
            Tarot2(4) = FrmUklad4.ImgTarot4
            Tarot2(5) = FrmUklad4.ImgTarot5
            Tarot2(6) = FrmUklad4.ImgTarot6
            Tarot2(7) = FrmUklad4.ImgTarot7
            Tarot2(8) = FrmUklad4.ImgTarot8
            Tarot2(9) = FrmUklad4.ImgTarot9
            Tarot2(10) = FrmUklad4.ImgTarot10
            Tarot2(11) = FrmUklad4.ImgTarot11
            Tarot2(12) = FrmUklad4.ImgTarot12
            Tarot2(13) = FrmUklad4.ImgTarot13
            Tarot2(14) = FrmUklad4.ImgTarot14
            Tarot2(15) = FrmUklad4.ImgTarot15
            Tarot2(16) = FrmUklad4.ImgTarot16
            Tarot2(17) = FrmUklad4.ImgTarot17
            Tarot2(18) = FrmUklad4.ImgTarot18
            Tarot2(19) = FrmUklad4.ImgTarot19
            Tarot2(20) = FrmUklad4.ImgTarot20
            Tarot2(21) = FrmUklad4.ImgTarot21
            Tarot2(22) = FrmUklad4.ImgTarot22
            Tarot2(23) = FrmUklad4.ImgTarot23
            Tarot2(24) = FrmUklad4.ImgTarot24
            Tarot2(25) = FrmUklad4.ImgTarot25
            Tarot2(26) = FrmUklad4.ImgTarot26
            Tarot2(27) = FrmUklad4.ImgTarot27
            Tarot2(28) = FrmUklad4.ImgTarot28
            Tarot2(29) = FrmUklad4.ImgTarot29
            Tarot2(30) = FrmUklad4.ImgTarot30
            Tarot2(31) = FrmUklad4.ImgTarot31
            Tarot2(32) = FrmUklad4.ImgTarot32
            Tarot2(33) = FrmUklad4.ImgTarot33
            Tarot2(34) = FrmUklad4.ImgTarot34
            Tarot2(35) = FrmUklad4.ImgTarot35
            ' 150-pixel grid for the largest of these layouts: count 5 gives 750 / 8 = 93.75,
            ' rounded to 94, and the index must be 0 to 35.
            Tarot2(CInt(Mid(ku(lj, li), lx, ly))).Top = CInt(Tarot2(CInt(Mid(ku(lj, li), lx, ly))).Top + (150 * CInt(Mid(dół(lj, li), (2 * i) - 1, 2))) / 8)
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Horizontal shift that writes into kartaL instead of a control, using the same prawo field
    ''' and ku index as PrzesuńwPrawo.
    ''' </summary>
    Public Sub PrzesunTarotPrawo()

        If prawo(lj, li) = Nothing Then Exit Sub
        ' Val yields 0 for text that does not start with a number, so such a field exits here just
        ' like an explicit zero.
        If Val(Mid(prawo(lj, li), (2 * i) - 1, 2)) = 0 Or lp = 1 Then Exit Sub
        Dim kratkaR As Integer

        ' Grid width per layout, shrinking as layouts hold more pictures; layouts 8 and 9 share
        ' 38. For any lp outside 2 to 9 kratkaR stays 0, so the entry is rewritten with its own
        ' value.
        If lp = 2 Then
            kratkaR = 140
        ElseIf lp = 3 Then
            kratkaR = 111
        ElseIf lp = 4 Then
            kratkaR = 86
        ElseIf lp = 5 Then
            kratkaR = 66
        ElseIf lp = 6 Then
            kratkaR = 57
        ElseIf lp = 7 Then
            kratkaR = 46
        ElseIf lp = 8 Then
            kratkaR = 38
        ElseIf lp = 9 Then
            kratkaR = 38
        End If
        ' Example: lp = 4 and field "05" add 86 × 5 / 8 = 53.75, rounded to 54, to the kartaL
        ' entry picked by the ku substring.
        kartaL(CInt(Mid(ku(lj, li), lx, ly))) = CInt(kartaL(CInt(Mid(ku(lj, li), lx, ly))) + (kratkaR * CInt(Mid(prawo(lj, li), (2 * i) - 1, 2))) / 8)

    End Sub
    ''' <summary>
    ''' Card variant of the horizontal shift: move strings and picture indexes come from the
    ''' one-dimensional pra and kau tables indexed by lj alone, and the result also goes into
    ''' kartaL.
    ''' </summary>
    Public Sub PrzesunKartyPrawo()

        If pra(lj) = Nothing Then Exit Sub
        ' Layouts 1, 2 and 6 never shift cards sideways.
        If Val(Mid(pra(lj), (2 * i) - 1, 2)) = 0 Or lp = 1 Or lp = 2 Or lp = 6 Then Exit Sub
        Dim kratkaR As Integer

        ' Only layouts 3, 4, 5 and 7 get a width; for lp 8 or above kratkaR stays 0 and the kartaL
        ' entry keeps its value.
        If lp = 3 Then
            kratkaR = 111
        ElseIf lp = 4 Then
            kratkaR = 86
        ElseIf lp = 5 Then
            kratkaR = 66
        ElseIf lp = 7 Then
            kratkaR = 46
        End If
        ' Example: lp = 3 and field "04" add 111 × 4 / 8 = 55.5, which CInt rounds to the even
        ' value 56.
        kartaL(CInt(Mid(kau(lj), lx, ly))) = CInt(kartaL(CInt(Mid(kau(lj), lx, ly))) + (kratkaR * CInt(Mid(pra(lj), (2 * i) - 1, 2))) / 8)

    End Sub
    ''' <summary>
    ''' Moves a picture on layout form 2, 3 or 4 to the right by the same scaled count that
    ''' PrzesunTarotPrawo stores, changing Left directly.
    ''' </summary>
    Public Sub PrzesuńwPrawo()

        If prawo(lj, li) = Nothing Then Exit Sub
        If Val(Mid(prawo(lj, li), (2 * i) - 1, 2)) = 0 Or lp = 1 Then Exit Sub

        If lp = 2 Then
            Dim Tarot2(9) As PictureBox
            Tarot2(0) = FrmUklad2.ImgTarot0
            Tarot2(1) = FrmUklad2.ImgTarot1
            Tarot2(2) = FrmUklad2.ImgTarot2
            Tarot2(3) = FrmUklad2.ImgTarot3
            Tarot2(4) = FrmUklad2.ImgTarot4
            Tarot2(5) = FrmUklad2.ImgTarot5
            Tarot2(6) = FrmUklad2.ImgTarot6
            Tarot2(7) = FrmUklad2.ImgTarot7
            Tarot2(8) = FrmUklad2.ImgTarot8
            Tarot2(9) = FrmUklad2.ImgTarot9
            ' 140 / 8 per unit: count 1 moves 17.5, which CInt rounds to the even value 18.
            Tarot2(CInt(Mid(ku(lj, li), lx, ly))).Left = CInt(Tarot2(CInt(Mid(ku(lj, li), lx, ly))).Left + (140 * CInt(Mid(prawo(lj, li), (2 * i) - 1, 2))) / 8)
            Exit Sub

        ElseIf lp = 3 Then
            Dim Tarot2(20) As PictureBox
            Tarot2(0) = FrmUklad3.ImgTarot0
            Tarot2(1) = FrmUklad3.ImgTarot1
            Tarot2(2) = FrmUklad3.ImgTarot2
            Tarot2(3) = FrmUklad3.ImgTarot3
            Tarot2(4) = FrmUklad3.ImgTarot4
            Tarot2(5) = FrmUklad3.ImgTarot5
            Tarot2(6) = FrmUklad3.ImgTarot6
            Tarot2(7) = FrmUklad3.ImgTarot7
            Tarot2(8) = FrmUklad3.ImgTarot8
            Tarot2(9) = FrmUklad3.ImgTarot9
            Tarot2(10) = FrmUklad3.ImgTarot10
            Tarot2(11) = FrmUklad3.ImgTarot11
            Tarot2(12) = FrmUklad3.ImgTarot12
            Tarot2(13) = FrmUklad3.ImgTarot13
            Tarot2(14) = FrmUklad3.ImgTarot14
            Tarot2(15) = FrmUklad3.ImgTarot15
            Tarot2(16) = FrmUklad3.ImgTarot16
            Tarot2(17) = FrmUklad3.ImgTarot17
            Tarot2(18) = FrmUklad3.ImgTarot18
            Tarot2(19) = FrmUklad3.ImgTarot19
            Tarot2(20) = FrmUklad3.ImgTarot20
            Tarot2(CInt(Mid(ku(lj, li), lx, ly))).Left = CInt(Tarot2(CInt(Mid(ku(lj, li), lx, ly))).Left + (111 * CInt(Mid(prawo(lj, li), (2 * i) - 1, 2))) / 8)
            Exit Sub

        ElseIf lp = 4 Then
            Dim Tarot2(35) As PictureBox
            Tarot2(0) = FrmUklad4.ImgTarot0
            Tarot2(1) = FrmUklad4.ImgTarot1
            Tarot2(2) = FrmUklad4.ImgTarot2
            Tarot2(3) = FrmUklad4.ImgTarot3
            Tarot2(4) = FrmUklad4.ImgTarot4
            Tarot2(5) = FrmUklad4.ImgTarot5
            Tarot2(6) = FrmUklad4.ImgTarot6
            Tarot2(7) = FrmUklad4.ImgTarot7
            Tarot2(8) = FrmUklad4.ImgTarot8
            Tarot2(9) = FrmUklad4.ImgTarot9
            Tarot2(10) = FrmUklad4.ImgTarot10
            Tarot2(11) = FrmUklad4.ImgTarot11
            Tarot2(12) = FrmUklad4.ImgTarot12
            Tarot2(13) = FrmUklad4.ImgTarot13
            Tarot2(14) = FrmUklad4.ImgTarot14
            Tarot2(15) = FrmUklad4.ImgTarot15
            Tarot2(16) = FrmUklad4.ImgTarot16
            Tarot2(17) = FrmUklad4.ImgTarot17
            Tarot2(18) = FrmUklad4.ImgTarot18
            Tarot2(19) = FrmUklad4.ImgTarot19
            Tarot2(20) = FrmUklad4.ImgTarot20
            Tarot2(21) = FrmUklad4.ImgTarot21
            Tarot2(22) = FrmUklad4.ImgTarot22
            Tarot2(23) = FrmUklad4.ImgTarot23
            Tarot2(24) = FrmUklad4.ImgTarot24
            Tarot2(25) = FrmUklad4.ImgTarot25
            Tarot2(26) = FrmUklad4.ImgTarot26
            Tarot2(27) = FrmUklad4.ImgTarot27
            Tarot2(28) = FrmUklad4.ImgTarot28
            Tarot2(29) = FrmUklad4.ImgTarot29
            Tarot2(30) = FrmUklad4.ImgTarot30
            Tarot2(31) = FrmUklad4.ImgTarot31
            Tarot2(32) = FrmUklad4.ImgTarot32
            Tarot2(33) = FrmUklad4.ImgTarot33
            Tarot2(34) = FrmUklad4.ImgTarot34
            Tarot2(35) = FrmUklad4.ImgTarot35
            ' 86 / 8 per unit: count 4 moves exactly 43 pixels.
            Tarot2(CInt(Mid(ku(lj, li), lx, ly))).Left = CInt(Tarot2(CInt(Mid(ku(lj, li), lx, ly))).Left + (86 * CInt(Mid(prawo(lj, li), (2 * i) - 1, 2))) / 8)
        End If
    End Sub
    ''' <summary>
    ''' Shows the form menu, then adjusts item visibility for the current horoskop value; the
    ''' per-type settings come after menuIcing or menuShow so they are the final values whatever
    ''' those helpers set.
    ''' </summary>
    Public Sub przyciski()

        frmEzo.MenuForm.Visible = True

        If horoskop = "icing" Then
            menuIcing()
            frmEzo.mnuWykresl.Visible = False
            frmEzo.mnuAnaliza.Visible = False
            frmEzo.mnuPowrot.Visible = True

            ' Saving is offered only when aw is not "ze" and the chart is neither already saved
            ' (zapis) nor opened from the archive (archiwum).
            frmEzo.mnuZapisz.Visible = (aw <> "ze") And (zapis = False) And (archiwum = False)
            ' The archive item follows the save item: it appears only when saving is both visible
            ' and enabled.
            frmEzo.mnuArch.Visible = frmEzo.mnuZapisz.Visible And frmEzo.mnuZapisz.Enabled
            Exit Sub

        ElseIf horoskop = "runy" Or horoskop = "projektruny" Then
            menuShow()
            frmEzo.mnuPowrot.Visible = True
            frmEzo.mnuWykresl.Visible = False

            ' This only turns the archive item on; when archiwum is False its visibility is
            ' whatever menuShow left.
            If archiwum Then frmEzo.mnuArch.Visible = True
            Exit Sub

        ElseIf horoskop = "tarot" Or horoskop = "projekttarot" Then
            menuShow()
            frmEzo.mnuPowrot.Visible = True
            frmEzo.mnuWykresl.Visible = False

            If archiwum Then frmEzo.mnuArch.Visible = True
            Exit Sub
        ElseIf horoskop = "karty" Or horoskop = "projektkarty" Then
            menuShow()
            frmEzo.mnuPowrot.Visible = True
            frmEzo.mnuWykresl.Visible = False

            If archiwum Then frmEzo.mnuArch.Visible = True
            Exit Sub

        ElseIf horoskop = "numer" Then
            ' Numerology also gets the print menu and a title, and unlike the other listed types
            ' does not force the back item visible.
            menuShow()
            menuDrukShow()
            wpiszTytuł()

            Exit Sub
        Else
            ' Any other value gets only the shared menu setup.
            menuShow()

        End If

    End Sub

End Module
