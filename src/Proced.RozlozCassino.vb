' Lays out one drawn card from the Cassino deck per call. The card comes from tas(j) and goes into
' slot i of the layout selected by lj. The card's signed code sets the upright or reversed
' caption, the bitmap file name and the sign appended to dywiwyraz. Form slot nrObr is read from
' the kau(lj) layout string, and the PictureBox with that index is placed on frmKarty1, frmKarty3
' or frmKarty4 according to lp. Path, tooltip and unscaled position are stored per slot i in
' sciezkaTarot, toolcik, xObr and yObr.
Option Strict Off
Option Explicit On
Module Proced
	
	''' <summary>
	''' The caller must set i, j, l, lz, ls, lj, lp and tas beforehand; all of them are module-level
	''' state read here.
	''' </summary>
	Public Sub RozłóżCassino()
		
		Dim z As Short

		' Each field in the kau(lj) string is 2 + ls characters wide, so lx is the 1-based start
		' of field i + l. For example, with ls = 1, i = 2 and l = 0 it is 3 * 2 + 1 = 7.
		ly = 2 + ls
		lx = CShort(ly * (i + l) + 1)
        ' Reads the two-character flag for slot i, at position 2 * i - 1, from pra(lj) and
        ' dol(lj). Any nonzero value runs the matching shift routine before the card is placed.
        If Val(Mid(pra(lj), 2 * i - 1, 2)) Then PrzesunKartyPrawo()
        If Val(Mid(dol(lj), 2 * i - 1, 2)) Then PrzesunKartyDol()
        ' Takes the same field that lx points to, so nrObr is the form control index for this
        ' slot.
        nrObr = CShort(Mid(kau(lj), (2 + ls) * (i + l) + 1, 2 + ls))
        ' And binds tighter than Or. Any positive code is taken as upright. A negative code is
        ' also taken as upright when its absolute value is above 2, below 29 and not 4, 21, 22 or
        ' 24. Every other code takes the reversed branch.
        If tas(j) > 0 Or Math.Abs(tas(j)) > 2 And Math.Abs(tas(j)) <> 4 And Math.Abs(tas(j)) <> 21 And Math.Abs(tas(j)) <> 22 And Math.Abs(tas(j)) <> 24 And Math.Abs(tas(j)) < 29 Then
            If lj = 4 Then 'Celtycki krzyż
                If j = 1 Then
                    tipObr = kar(Math.Abs(tas(j)) - 1) & " [ A ] - " & alc(lj, j)
                ElseIf j = 2 Then
                    tipObr = kar(Math.Abs(tas(j)) - 1) & " [ B ] - " & alc(lj, j)
                ElseIf j = 3 Then
                    tipObr = kar(Math.Abs(tas(j)) - 1) & " [ C ] - " & alc(lj, j)
                Else
                    ' For slots after the third the label counts from 1 again: j = 5 gives "[ 2
                    ' ]", because Str adds a leading space. With j below 1, tipObr keeps its
                    ' previous value.
                    If j > 3 Then
                        tipObr = kar(Math.Abs(tas(j)) - 1) & " [" & Str(j - 3) & " ] - " & alc(lj, j)
                    End If
                End If
            Else
                If lp = 1 Then
                    tipObr = kar(Math.Abs(tas(j)) - 1) & " - " & alc(lj, j)
                Else
                    tipObr = kar(Math.Abs(tas(j)) - 1) & " [" & Str(j) & " ] - " & alc(lj, j)
                End If
            End If
            If Not wlasny Then
                ' Right keeps only the last two characters of Str. Code 14 gives "Cassino_13.bmp",
                ' while a one-digit result keeps Str's leading space.
                nazwaObr = "Cassino_" & Right(Str(Math.Abs(tas(j)) - 1), 2) & ".bmp"
            Else
                nazwaObr = vbNullString
            End If
            ' Appends the two characters of ng starting at 2 * |code| + 1, prefixed with + for
            ' upright. A code of 3 takes characters 7 and 8.
            dywiwyraz = dywiwyraz & "+" & Mid(ng, 2 * Math.Abs(tas(j)) + 1, 2)
        Else
            If lj = 4 Then 'Celtycki krzyż
                If j = 1 Then
                    tipObr = kar(Math.Abs(tas(j)) - 1) & " [ A ] - " & alc(lj, j)
                ElseIf j = 2 Then
                    tipObr = kar(Math.Abs(tas(j)) - 1) & " [ B ] - " & alc(lj, j)
                ElseIf j = 3 Then
                    tipObr = kar(Math.Abs(tas(j)) - 1) & " [ C ] - " & alc(lj, j)
                Else
                    If j > 3 Then
                        tipObr = kar(Math.Abs(tas(j)) - 1) & " [" & Str(j - 3) & " ] - " & alc(lj, j)
                    End If
                End If
            Else
                If lp = 1 Then
                    tipObr = kar(Math.Abs(tas(j)) - 1) & " (odwr.) - " & alc(lj, j)
                Else
                    tipObr = kar(Math.Abs(tas(j)) - 1) & " (odwr.) [" & Str(j) & " ] - " & alc(lj, j)
                End If
            End If
            If Not wlasny Then
                ' The reversed image differs only by the "o" before the extension.
                nazwaObr = "Cassino_" & Right(Str(Math.Abs(tas(j)) - 1), 2) & "o.bmp"
            Else
                nazwaObr = vbNullString
            End If

            dywiwyraz = dywiwyraz & "-" & Mid(ng, 2 * Math.Abs(tas(j)) + 1, 2)
        End If
        ' Records the signed code under the index read from field j + lz of the layout string.
        tarup(CShort(Mid(kau(lj), (2 + ls) * (j + lz) + 1, 2 + ls))) = tas(j)
		' When this position has no meaning text, the search scans from j up to the count held in
		' the first field of kau(lj). It appends a reference to the first position that has text.
		' If none is found, the caption is left unchanged.
		If Trim(alc(lj,j)) = vbNullString Then
            For z = j To CShort(Left(kau(lj), 2 + ls))
                If Trim(alc(lj, z)) <> vbNullString Then
                    tipObr = tipObr & "znaczenie w rozkładzie jak [" & z.ToString & "]"
                    Exit For
                End If
            Next z
        End If

        wyrObr(nrObr) = tipObr
        ' Mid raises an error if the caption is shorter than three characters, so this trim relies
        ' on a caption at least that long.
        If lj = 0 Then wyrObr(nrObr) = Mid(wyrObr(nrObr), 1, Len(wyrObr(nrObr)) - 3) 'usunięcie nr arkanu, żeby przy porównaniu nie przeszkadzało
        Select Case lp
            Case 1
                ' This array holds a single box, so nrObr must be 0 here. For cases 3 and 4 the
                ' ranges are 0 to 23 and 0 to 31.
                Dim imgKarty() As PictureBox = {frmKarty1.imgKarta0}
                With imgKarty(nrObr)
                    If Not wlasny Then
                        ' The Bitmap constructor throws if the file under Karty is absent.
                        .Image = New Bitmap(Application.StartupPath & "/Karty/" & nazwaObr)
                        frmKarty1.ToolTip1.SetToolTip(imgKarty(nrObr), tipObr)
                    Else
                        .Image = Nothing
                        frmKarty1.ToolTip1.SetToolTip(imgKarty(nrObr), vbNullString)
                    End If
                    .Left = CInt(kartaL(nrObr) * skalaX)
                    .Top = CInt(kartaT(nrObr) * skalaY)
                    .Height = CInt(kartaH(nrObr) * skalaY)
                    .Width = CInt(kartaW(nrObr) * skalaY)
                    ' Only the one-card form also positions its label and description box, using
                    ' entries 1 and 2 of the layout tables.
                    frmKarty1.lblKarta.Left = CInt(kartaL(1) * skalaX)
                    frmKarty1.lblKarta.Top = CInt(kartaT(1) * skalaY)
                    frmKarty1.lblKarta.Height = CInt(kartaH(1) * skalaY)
                    frmKarty1.lblKarta.Width = CInt(kartaW(1) * skalaY)
                    frmKarty1.txtOpis.Left = CInt(kartaL(2) * skalaX)
                    frmKarty1.txtOpis.Top = CInt(kartaT(2) * skalaY)
                    frmKarty1.txtOpis.Height = CInt(kartaH(2) * skalaY)
                    frmKarty1.txtOpis.Width = CInt(kartaW(2) * skalaY)
                    .Visible = True
                    frmKarty1.lblKarta.Visible = True
                    frmKarty1.txtOpis.Visible = True
                    ' Stores the scaled pixel position. Lines further down divide it back by the
                    ' scale factors.
                    xObr(i) = .Left
                    yObr(i) = .Top
                    .BringToFront()
                End With
            Case 3
                Dim imgKarty() As PictureBox = {frmKarty3.imgKarta0, frmKarty3.imgKarta1, frmKarty3.imgKarta2, frmKarty3.imgKarta3, frmKarty3.imgKarta4, frmKarty3.imgKarta5, frmKarty3.imgKarta6, frmKarty3.imgKarta7, frmKarty3.imgKarta8, frmKarty3.imgKarta9, frmKarty3.imgKarta10, frmKarty3.imgKarta11, frmKarty3.imgKarta12, frmKarty3.imgKarta13, frmKarty3.imgKarta14, frmKarty3.imgKarta15, frmKarty3.imgKarta16, frmKarty3.imgKarta17, frmKarty3.imgKarta18, frmKarty3.imgKarta19, frmKarty3.imgKarta20, frmKarty3.imgKarta21, frmKarty3.imgKarta22, frmKarty3.imgKarta23}
                With imgKarty(nrObr)
                    If Not wlasny Then
                        .Image = New Bitmap(Application.StartupPath & "/Karty/" & nazwaObr)
                        frmKarty3.ToolTip1.SetToolTip(imgKarty(nrObr), tipObr)
                    Else
                        .Image = Nothing
                        frmKarty3.ToolTip1.SetToolTip(imgKarty(nrObr), vbNullString)
                    End If
                    .Left = CInt(kartaL(nrObr) * skalaX)
                    .Top = CInt(kartaT(nrObr) * skalaY)
                    .Height = CInt(kartaH(nrObr) * skalaY)
                    .Width = CInt(kartaW(nrObr) * skalaY)
                    .Visible = True
                    xObr(i) = .Left
                    yObr(i) = .Top
                    .BringToFront()
                End With
            Case 4
                Dim imgKarty() As PictureBox = {frmKarty4.imgKarta0, frmKarty4.imgKarta1, frmKarty4.imgKarta2, frmKarty4.imgKarta3, frmKarty4.imgKarta4, frmKarty4.imgKarta5, frmKarty4.imgKarta6, frmKarty4.imgKarta7, frmKarty4.imgKarta8, frmKarty4.imgKarta9, frmKarty4.imgKarta10, frmKarty4.imgKarta11, frmKarty4.imgKarta12, frmKarty4.imgKarta13, frmKarty4.imgKarta14, frmKarty4.imgKarta15, frmKarty4.imgKarta16, frmKarty4.imgKarta17, frmKarty4.imgKarta18, frmKarty4.imgKarta19, frmKarty4.imgKarta20, frmKarty4.imgKarta21, frmKarty4.imgKarta22, frmKarty4.imgKarta23, frmKarty4.imgKarta24, frmKarty4.imgKarta25, frmKarty4.imgKarta26, frmKarty4.imgKarta27, frmKarty4.imgKarta28, frmKarty4.imgKarta29, frmKarty4.imgKarta30, frmKarty4.imgKarta31}
                With imgKarty(nrObr)
                    If Not wlasny Then
                        .Image = New Bitmap(Application.StartupPath & "/Karty/" & nazwaObr)
                        frmKarty4.ToolTip1.SetToolTip(imgKarty(nrObr), tipObr)
                    Else
                        .Image = Nothing
                        frmKarty4.ToolTip1.SetToolTip(imgKarty(nrObr), vbNullString)
                    End If
                    .Left = CInt(kartaL(nrObr) * skalaX)
                    .Top = CInt(kartaT(nrObr) * skalaY)
                    .Height = CInt(kartaH(nrObr) * skalaY)
                    .Width = CInt(kartaW(nrObr) * skalaY)
                    .Visible = True
                    xObr(i) = .Left
                    yObr(i) = .Top
                    .BringToFront()
                End With
        End Select
        ' When wlasny is set, nazwaObr is empty, so the stored path ends at the Karty folder.
        sciezkaTarot(i) = Application.StartupPath & "/Karty/" & nazwaObr
        toolcik(i) = tipObr
        If lj = 0 Then toolcik(i) = Mid(toolcik(i), 1, Len(toolcik(i)) - 3) 'usunięcie nr arkanu, żeby przy porównaniu nie przeszkadzało
        ' A second write of the same code, this time indexed by nrObr.
        tarup(nrObr) = tas(j)
        ' Converts back to layout units: Left = 150 with skalaX = 1.5 is stored as 100.
        xObr(i) = CSng(CDbl(xObr(i)) / skalaX)
        yObr(i) = CSng(CDbl(yObr(i)) / skalaY)
    End Sub
	
End Module
