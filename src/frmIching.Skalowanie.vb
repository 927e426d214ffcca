' Rescales the form's layout whenever the form or one of its nested containers is resized. The
' form's Resize handler sets the shared factors skalaX and skalaY from a 990 by 609 reference
' size, or fixes them at 1 when lupka is off. It then places controls from the design-size tables
' kartaL/T/W/H and labelL/T/W/H, and the mode string aw chooses which controls it moves. Resizing
' panMonety, panWynik and the frames inside panWynik raises their own Resize handlers, which place
' children at fixed coordinates using the same factors. The form handler therefore computes both
' factors before it touches any container, and it finally pins the form's size to frmEzo's.
Option Strict Off
Option Explicit On

Partial Public Class frmIching
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Every control is placed by multiplying its stored design-time value by a factor, so each
	''' table index must match the control it is used for (for example, kartaX(3) for panMonety and
	''' labelX(7) for lblHexPo).
	''' </summary>
	Private Sub frmIching_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
		' With lupka on, a 1485 by 913 form gives skalaX = 1.5 and skalaY ≈ 1.499. A height of 30
		' gives skalaY ≈ 0.049, so 10 * skalaY ≈ 0.49 rounds to 0 and the guard below stops the
		' layout. With lupka off, every stored value is used unscaled whatever the form's size.
		If lupka = True Then
            skalaX = Me.Width / 990
            skalaY = Me.Height / 609
        Else
            skalaX = 1
            skalaY = 1
        End If

        ' A zero scale would collapse every control, and a vertical scale so small that the
        ' smallest font here (10) rounds to 0 would give a font size of zero, which the Font
        ' constructor rejects. In both cases nothing is laid out.
        If skalaX = 0 Or CInt(10 * skalaY) = 0 Then Exit Sub

		' Modes ze and zg lay out the clock image and its text labels. Mode ze lays out nothing
		' else, while zg also gets the question area below.
		If aw = "ze" Or aw = "zg" Then
            imgZegar.Left = kartaL(0) * skalaX
            imgZegar.Top = kartaT(0) * skalaY
            ' The width is scaled by skalaY, like the height, so the clock image keeps its
            ' proportions when only the form's width changes.
            imgZegar.Width = kartaW(0) * skalaY
            imgZegar.Height = kartaH(0) * skalaY
            lblData.top = labelT(4) * skalaY
            ' CInt rounds halves to even, so with skalaY = 1.25 the 18-point font becomes
            ' CInt(22.5) = 22 rather than 23.
            lblData.Font = New Font(lblData.Font.Name, CInt(18 * skalaY), lblData.Font.Style, lblData.Font.Unit)
            ' Centers lblData under the clock image, using lblData.Width as it stands after the
            ' font change above. For example, an image at Left 100 and Width 300 with a label 100
            ' wide gives Left = 100 + (300 - 100) / 2 = 200.
            lblData.Left = imgZegar.Left + (imgZegar.Width - lblData.Width) / 2
            lblHex.Left = labelL(0) * skalaX
            lblHex.Top = labelT(0) * skalaY
            lblHex.Font = New Font(lblHex.Font.Name, CInt(18 * skalaY), lblHex.Font.Style, lblHex.Font.Unit)
            lblHeksagram.Left = labelL(1) * skalaX
            lblHeksagram.Top = labelT(1) * skalaY
            lblHeksagram.Font = New Font(lblHeksagram.Font.Name, CInt(18 * skalaY), lblHeksagram.Font.Style, lblHeksagram.Font.Unit)
            lblZm.Left = labelL(2) * skalaX
            lblZm.Top = labelT(2) * skalaY
            lblZm.Font = New Font(lblZm.Font.Name, CInt(12 * skalaY), lblZm.Font.Style, lblZm.Font.Unit)
            lblOpis.Left = labelL(3) * skalaX
            lblOpis.Top = labelT(3) * skalaY
            lblOpis.Width = labelW(3) * skalaX
            lblOpis.height = labelH(3) * skalaY
            lblOpis.font = New Font(lblOpis.font.Name, CInt(11 * skalaY), lblOpis.font.Style, lblOpis.font.Unit)
            ' These assignments override the lefts taken from labelL(0..2) a few lines up. In the
            ' clock modes, the three labels therefore always share lblOpis's left edge, and only
            ' their tops and fonts come from the tables.
            lblHex.Left = lblOpis.Left
            lblHeksagram.Left = lblOpis.Left
            lblZm.Left = lblOpis.Left
        End If
		' Every mode except ze gets the question label, the question text box and the OK button,
		' from labelX(5) and kartaX(1..2).
		If aw <> "ze" Then
            lblPytanie.Left = labelL(5) * skalaX
            lblPytanie.Top = labelT(5) * skalaY
            lblPytanie.Font = New Font(lblPytanie.Font.Name, CInt(12 * skalaY), lblPytanie.Font.Style, lblPytanie.Font.Unit)
            txtPytanie.Left = kartaL(1) * skalaX
            txtPytanie.Top = kartaT(1) * skalaY
            txtPytanie.Width = kartaW(1) * skalaX
            txtPytanie.Height = kartaH(1) * skalaY
            txtPytanie.Font = New Font(txtPytanie.Font.Name, CInt(12 * skalaY), txtPytanie.Font.Style, txtPytanie.Font.Unit)
            cmdOK.Left = kartaL(2) * skalaX
            cmdOK.Top = kartaT(2) * skalaY
            cmdOK.Width = kartaW(2) * skalaX
            cmdOK.Height = kartaH(2) * skalaY
            cmdOK.Font = New Font(cmdOK.Font.Name, CInt(12 * skalaY), cmdOK.Font.Style, cmdOK.Font.Unit)
			' Modes other than ze and zg get the coin and result panels, the eighteen line images
			' and the before/after hexagram labels.
			If aw <> "zg" Then
                txtPytanie.Top = kartaT(1) * skalaY
                txtPytanie.Width = kartaW(1) * skalaX
                txtPytanie.Height = kartaH(1) * skalaY
                ' Assigning a new size to panMonety raises panMonety_Resize, which reads skalaX
                ' and skalaY and so relies on their having been set above. If the rounded size
                ' does not change, the event does not fire and the coins keep their previous
                ' placement.
                panMonety.Left = kartaL(3) * skalaX
                panMonety.Top = kartaT(3) * skalaY
                panMonety.Width = kartaW(3) * skalaX
                panMonety.Height = kartaH(3) * skalaY
                ' Resizing panWynik cascades: panWynik_Resize resizes its six frames, and
                ' fraWynik1 and fraWynik2 then lay out their own text boxes.
                panWynik.Left = kartaL(4) * skalaX
                panWynik.Top = kartaT(4) * skalaY
                panWynik.Width = kartaW(4) * skalaX
                panWynik.Height = kartaH(4) * skalaY
                ' In these modes the clock block above did not run, so this is lblHex's only
                ' placement, and its left is kept from labelL(0).
                lblHex.Left = labelL(0) * skalaX
                lblHex.Top = labelT(0) * skalaY
                lblHex.Font = New Font(lblHex.Font.Name, CInt(18 * skalaY), lblHex.Font.Style, lblHex.Font.Unit)
                imgLinia6Przed.Left = kartaL(5) * skalaX
                imgLinia6Przed.Top = kartaT(5) * skalaY
                imgLinia6Przed.Width = kartaW(5) * skalaX
                imgLinia6Przed.Height = kartaH(5) * skalaY
                imgLinia5Przed.Left = kartaL(6) * skalaX
                imgLinia5Przed.Top = kartaT(6) * skalaY
                imgLinia5Przed.Width = kartaW(6) * skalaX
                imgLinia5Przed.Height = kartaH(6) * skalaY
                imgLinia4Przed.Left = kartaL(7) * skalaX
                imgLinia4Przed.Top = kartaT(7) * skalaY
                imgLinia4Przed.Width = kartaW(7) * skalaX
                imgLinia4Przed.Height = kartaH(7) * skalaY
                imgLinia3Przed.Left = kartaL(8) * skalaX
                imgLinia3Przed.Top = kartaT(8) * skalaY
                imgLinia3Przed.Width = kartaW(8) * skalaX
                imgLinia3Przed.Height = kartaH(8) * skalaY
                imgLinia2Przed.Left = kartaL(9) * skalaX
                imgLinia2Przed.Top = kartaT(9) * skalaY
                imgLinia2Przed.Width = kartaW(9) * skalaX
                imgLinia2Przed.Height = kartaH(9) * skalaY
                imgLinia1Przed.Left = kartaL(10) * skalaX
                imgLinia1Przed.Top = kartaT(10) * skalaY
                imgLinia1Przed.Width = kartaW(10) * skalaX
                imgLinia1Przed.Height = kartaH(10) * skalaY
                imgLinia6Po.Left = kartaL(11) * skalaX
                imgLinia6Po.Top = kartaT(11) * skalaY
                imgLinia6Po.Width = kartaW(11) * skalaX
                imgLinia6Po.Height = kartaH(11) * skalaY
                imgLinia5Po.Left = kartaL(12) * skalaX
                imgLinia5Po.Top = kartaT(12) * skalaY
                imgLinia5Po.Width = kartaW(12) * skalaX
                imgLinia5Po.Height = kartaH(12) * skalaY
                imgLinia4Po.Left = kartaL(13) * skalaX
                imgLinia4Po.Top = kartaT(13) * skalaY
                imgLinia4Po.Width = kartaW(13) * skalaX
                imgLinia4Po.Height = kartaH(13) * skalaY
                imgLinia3Po.Left = kartaL(14) * skalaX
                imgLinia3Po.Top = kartaT(14) * skalaY
                imgLinia3Po.Width = kartaW(14) * skalaX
                imgLinia3Po.Height = kartaH(14) * skalaY
                imgLinia2Po.Left = kartaL(15) * skalaX
                imgLinia2Po.Top = kartaT(15) * skalaY
                imgLinia2Po.Width = kartaW(15) * skalaX
                imgLinia2Po.Height = kartaH(15) * skalaY
                imgLinia1Po.Left = kartaL(16) * skalaX
                imgLinia1Po.Top = kartaT(16) * skalaY
                imgLinia1Po.Width = kartaW(16) * skalaX
                imgLinia1Po.Height = kartaH(16) * skalaY
                imgLinia6.Left = kartaL(17) * skalaX
                imgLinia6.Top = kartaT(17) * skalaY
                imgLinia6.Width = kartaW(17) * skalaX
                imgLinia6.Height = kartaH(17) * skalaY
                imgLinia5.Left = kartaL(18) * skalaX
                imgLinia5.Top = kartaT(18) * skalaY
                imgLinia5.Width = kartaW(18) * skalaX
                imgLinia5.Height = kartaH(18) * skalaY
                imgLinia4.Left = kartaL(19) * skalaX
                imgLinia4.Top = kartaT(19) * skalaY
                imgLinia4.Width = kartaW(19) * skalaX
                imgLinia4.Height = kartaH(19) * skalaY
                imgLinia3.Left = kartaL(20) * skalaX
                imgLinia3.Top = kartaT(20) * skalaY
                imgLinia3.Width = kartaW(20) * skalaX
                imgLinia3.Height = kartaH(20) * skalaY
                imgLinia2.Left = kartaL(21) * skalaX
                imgLinia2.Top = kartaT(21) * skalaY
                imgLinia2.Width = kartaW(21) * skalaX
                imgLinia2.Height = kartaH(21) * skalaY
                imgLinia1.Left = kartaL(22) * skalaX
                imgLinia1.Top = kartaT(22) * skalaY
                imgLinia1.Width = kartaW(22) * skalaX
                imgLinia1.Height = kartaH(22) * skalaY
                lblHexPrzed.Left = labelL(6) * skalaX
                lblHexPrzed.Top = labelT(6) * skalaY
                lblHexPrzed.Width = labelW(6) * skalaX
                lblHexPrzed.Height = labelH(6) * skalaY
                lblHexPrzed.Font = New Font(lblHexPrzed.Font.Name, CInt(14 * skalaY), lblHexPrzed.Font.Style, lblHexPrzed.Font.Unit)
                lblHexPo.Left = labelL(7) * skalaX
                lblHexPo.Top = labelT(7) * skalaY
                lblHexPo.Width = labelW(7) * skalaX
                lblHexPo.Height = labelH(7) * skalaY
                lblHexPo.Font = New Font(lblHexPo.Font.Name, CInt(14 * skalaY), lblHexPo.Font.Style, lblHexPo.Font.Unit)
				' Mode tm adds the info box and three coin frames from indices 23–26. Modes kl and
				' tl add only panLodygi from index 27, and any other mode adds nothing further.
				If aw = "tm" Then
                    txtInfo.Left = kartaL(23) * skalaX
                    txtInfo.Top = kartaT(23) * skalaY
                    txtInfo.Width = kartaW(23) * skalaX
                    txtInfo.Height = kartaH(23) * skalaY
                    txtInfo.Font = New Font(txtInfo.Font.Name, CInt(12 * skalaY), txtInfo.Font.Style, txtInfo.Font.Unit)
                    fraMoneta1.Left = kartaL(24) * skalaX
                    fraMoneta1.Top = kartaT(24) * skalaY
                    fraMoneta1.Width = kartaW(24) * skalaX
                    fraMoneta1.Height = kartaH(24) * skalaY
                    fraMoneta1.Font = New Font(fraMoneta1.Font.Name, CInt(10 * skalaY), fraMoneta1.Font.Style, fraMoneta1.Font.Unit)
                    fraMoneta2.Left = kartaL(25) * skalaX
                    fraMoneta2.Top = kartaT(25) * skalaY
                    fraMoneta2.Width = kartaW(25) * skalaX
                    fraMoneta2.Height = kartaH(25) * skalaY
                    fraMoneta2.Font = New Font(fraMoneta2.Font.Name, CInt(10 * skalaY), fraMoneta2.Font.Style, fraMoneta2.Font.Unit)
                    fraMoneta3.Left = kartaL(26) * skalaX
                    fraMoneta3.Top = kartaT(26) * skalaY
                    fraMoneta3.Width = kartaW(26) * skalaX
                    fraMoneta3.Height = kartaH(26) * skalaY
                    fraMoneta3.Font = New Font(fraMoneta3.Font.Name, CInt(10 * skalaY), fraMoneta3.Font.Style, fraMoneta3.Font.Unit)
				ElseIf aw = "kl" Or aw = "tl" Then 
                    panLodygi.Left = kartaL(27) * skalaX
                    panLodygi.Top = kartaT(27) * skalaY
                    panLodygi.Width = kartaW(27) * skalaX
                    panLodygi.Height = kartaH(27) * skalaY
                End If
			End If
        End If
        ' Runs in every mode but is skipped when the guard exits early. When this assignment
        ' changes the size, Resize fires again and the layout is recomputed from the pinned size.
        ' Once the size already matches, the assignment changes nothing.
        Me.Width = frmEzo.Width - 20
        Me.Height = frmEzo.Height - 70
    End Sub
	''' <summary>
	''' Lays the eighteen coins out in a grid of three columns by six rows. Column i Mod 3 sits at x
	''' = 64, 169 or 274. Row Int(i / 3) rises from y = 405 in steps of 78, so coins 0–2 form the
	''' bottom row. For i = 7 this gives column 1 and row 2, hence Left = 169 * skalaX and Top = 249
	''' * skalaY.
	''' </summary>
	Private Sub panMonety_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panMonety.Resize
		Dim mo() As System.Windows.Forms.PictureBox
		Dim i As Short
		mo = New System.Windows.Forms.PictureBox() {imgMoneta0, imgMoneta1, imgMoneta2, imgMoneta3, imgMoneta4, imgMoneta5, imgMoneta6, imgMoneta7, imgMoneta8, imgMoneta9, imgMoneta10, imgMoneta11, imgMoneta12, imgMoneta13, imgMoneta14, imgMoneta15, imgMoneta16, imgMoneta17}
		For i = 0 To 17
            mo(i).Left = (64 + 105 * (i Mod 3)) * skalaX
            mo(i).Top = (405 - 78 * Int(i / 3)) * skalaY
            ' Both sides use skalaY, so each coin stays square even when the horizontal and
            ' vertical factors differ.
            mo(i).Width = 64 * skalaY
            mo(i).Height = 64 * skalaY
		Next i
	End Sub
	''' <summary>
	''' Stacks the six result frames at a pitch of 80, from y = 9 down to 409. fraWynik6 is at the
	''' top and fraWynik1 at the bottom, so the frame order runs opposite to the numbering. Each
	''' frame is 334 by 60 and sits at x = 16 before scaling.
	''' </summary>
	Private Sub panWynik_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panWynik.Resize
        fraWynik6.Left = 16 * skalaX
        fraWynik6.Top = 9 * skalaY
        fraWynik6.Width = 334 * skalaX
        fraWynik6.Height = 60 * skalaY
        fraWynik6.Font = New Font(fraWynik6.Font.Name, CInt(11 * skalaY), fraWynik6.Font.Style, fraWynik6.Font.Unit)
        fraWynik5.Left = 16 * skalaX
        fraWynik5.Top = 89 * skalaY
        fraWynik5.Width = 334 * skalaX
        fraWynik5.Height = 60 * skalaY
        fraWynik5.Font = New Font(fraWynik5.Font.Name, CInt(11 * skalaY), fraWynik5.Font.Style, fraWynik5.Font.Unit)
        fraWynik4.Left = 16 * skalaX
        fraWynik4.Top = 169 * skalaY
        fraWynik4.Width = 334 * skalaX
        fraWynik4.Height = 60 * skalaY
        fraWynik4.Font = New Font(fraWynik4.Font.Name, CInt(11 * skalaY), fraWynik4.Font.Style, fraWynik4.Font.Unit)
        fraWynik3.Left = 16 * skalaX
        fraWynik3.Top = 249 * skalaY
        fraWynik3.Width = 334 * skalaX
        fraWynik3.Height = 60 * skalaY
        fraWynik3.Font = New Font(fraWynik3.Font.Name, CInt(11 * skalaY), fraWynik3.Font.Style, fraWynik3.Font.Unit)
        fraWynik2.Left = 16 * skalaX
        fraWynik2.Top = 329 * skalaY
        fraWynik2.Width = 334 * skalaX
        fraWynik2.Height = 60 * skalaY
        fraWynik2.Font = New Font(fraWynik2.Font.Name, CInt(11 * skalaY), fraWynik2.Font.Style, fraWynik2.Font.Unit)
        fraWynik1.Left = 16 * skalaX
        fraWynik1.Top = 409 * skalaY
        fraWynik1.Width = 334 * skalaX
        fraWynik1.Height = 60 * skalaY
        fraWynik1.Font = New Font(fraWynik1.Font.Name, CInt(11 * skalaY), fraWynik1.Font.Style, fraWynik1.Font.Unit)
	End Sub
	''' <summary>
	''' Places three 42 by 32 value boxes at x = 22, 96 and 170, which is a pitch of 74. The sum box
	''' follows at x = 264, 94 past the last value box. All four fonts are 20 points scaled by
	''' skalaY, so at skalaY = 1.5 they become 30.
	''' </summary>
	Private Sub fraWynik1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraWynik1.Resize
        txt0.Left = 22 * skalaX
        txt0.Top = 20 * skalaY
        txt0.Width = 42 * skalaX
        txt0.Height = 32 * skalaY
        txt0.Font = New Font(txt0.Font.Name, CInt(20 * skalaY), txt0.Font.Style, txt0.Font.Unit)
        txt1.Left = 96 * skalaX
        txt1.Top = 20 * skalaY
        txt1.Width = 42 * skalaX
        txt1.Height = 32 * skalaY
        txt1.Font = New Font(txt1.Font.Name, CInt(20 * skalaY), txt1.Font.Style, txt1.Font.Unit)
        txt2.Left = 170 * skalaX
        txt2.Top = 20 * skalaY
        txt2.Width = 42 * skalaX
        txt2.Height = 32 * skalaY
        txt2.Font = New Font(txt2.Font.Name, CInt(20 * skalaY), txt2.Font.Style, txt2.Font.Unit)
        txtSuma1.Left = 264 * skalaX
        txtSuma1.Top = 20 * skalaY
        txtSuma1.Width = 42 * skalaX
        txtSuma1.Height = 32 * skalaY
        txtSuma1.Font = New Font(txtSuma1.Font.Name, CInt(20 * skalaY), txtSuma1.Font.Style, txtSuma1.Font.Unit)
	End Sub
	''' <summary>
	''' Uses the same geometry as fraWynik1_Resize, applied to txt3–txt5 and txtSuma2. Keep the two
	''' handlers in step if either layout changes.
	''' </summary>
	Private Sub fraWynik2_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraWynik2.Resize
        txt3.Left = 22 * skalaX
        txt3.Top = 20 * skalaY
        txt3.Width = 42 * skalaX
        txt3.Height = 32 * skalaY
        txt3.Font = New Font(txt3.Font.Name, CInt(20 * skalaY), txt3.Font.Style, txt3.Font.Unit)
        txt4.Left = 96 * skalaX
        txt4.Top = 20 * skalaY
        txt4.Width = 42 * skalaX
        txt4.Height = 32 * skalaY
        txt4.Font = New Font(txt4.Font.Name, CInt(20 * skalaY), txt4.Font.Style, txt4.Font.Unit)
        txt5.Left = 170 * skalaX
        txt5.Top = 20 * skalaY
        txt5.Width = 42 * skalaX
        txt5.Height = 32 * skalaY
        txt5.Font = New Font(txt5.Font.Name, CInt(20 * skalaY), txt5.Font.Style, txt5.Font.Unit)
        txtSuma2.Left = 264 * skalaX
        txtSuma2.Top = 20 * skalaY
        txtSuma2.Width = 42 * skalaX
        txtSuma2.Height = 32 * skalaY
        txtSuma2.Font = New Font(txtSuma2.Font.Name, CInt(20 * skalaY), txtSuma2.Font.Style, txtSuma2.Font.Unit)
	End Sub
End Class
