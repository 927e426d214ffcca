' Shows the signifier cards of a tarot layout on one of four layout forms before the reading goes
' on. A one-letter code in the current ku entry selects no signifier, one signifier, or two in a
' row. The last shuffled cards in tar are checked against them unless odkryj holds text or an
' archive is shown. Each signifier gets an image, a tooltip and a slot number on the form chosen
' by lp. Shared module state (i, syg, lx, ly, xObr, yObr, sciezkaTarot, toolcik) carries the
' results on to OkreślPoczątek and, in some modes, KolejneClick.
Option Strict Off
Option Explicit On
Partial Module Proced
	Public Sub rozkład()
		wyrazTarot = "rozkład"
		i = 1
		ikk = 0
		
		'czy właściwie obraca artkan
		wyraz = UCase(Mid(Right(ku(lj, li), 2), 1, 1))
		If wyraz <> "B" Then
			If wyraz = "K" Then
				' On a "K" mismatch the error is shown and the routine ends.
				If tar(lt) <> sygk And odkryj = vbNullString And archiwum = False Then
					Beep()
					frmTarot.txtUwagi.Text = "Błąd tasowania"
					Exit Sub
				Else
					syg = sygk
				End If
			ElseIf wyraz = "P" Then 
				' For P the last card tar(lt) must be sygn and the card before it must be sygp.
				If (tar(lt) <> sygn Or tar(lt - 1) <> sygp) And odkryj = vbNullString And archiwum = False Then
					Beep()
					frmTarot.Show()
					frmTarot.txtUwagi.Text = "Błąd tasowania"
					Exit Sub
				End If 
				syg = sygn
			ElseIf wyraz = "S" Then 
				If tar(lt) <> sygn And odkryj = vbNullString And archiwum = False Then
					Beep()
					frmTarot.Show()
					frmTarot.txtUwagi.Text = "Błąd tasowania"
					frmTarot.Show()
					Exit Sub
				End If 
				syg = sygn
			End If 
		End If 
		
		If wyraz <> "B" Then
			' ly is the width of a slot number inside the ku entry and lx is where it starts. With
			' ls = 1, ly is 3 and lx is 4, so Mid reads characters 4 to 6.
			ly = 2 + ls
			lx = ly + 1
			Do 
				' A P code runs the loop twice. The first pass relabels it S1 and shows sygn in
				' slot i = 1. The second pass switches to sygp as S2 in slot i = 2. K and S run
				' once.
				If wyraz = "P" Then 
					wyraz = "S1"
				ElseIf wyraz = "S1" Then 
					syg = sygp
					wyraz = "S2"
					i = 2
				End If 
				' Under Option Strict Off a nonzero Val converts to True, so each shift routine
				' runs only when its two-character prefix is a nonzero number.
				If Val(Left(prawo(lj, li), 2)) Then PrzesunTarotPrawo()
				If Val(Left(dół(lj, li), 2)) Then PrzesunTarotDol()
				nrObr = CShort(Mid(ku(lj, li), lx, ly))
				' A negative syg marks a reversed card, and ark is indexed by its absolute value
				' minus one. If syg is 0, neither branch runs and tipObr and nazwaObr keep their
				' earlier values.
				If syg > 0 Then 
					tipObr = ark(Math.Abs(syg) - 1) & " [" & wyraz & "]"
				ElseIf syg < 0 
					tipObr = ark(Math.Abs(syg) - 1) & " (odwr.) [" & wyraz & "]"
				End If 
				If wyraz = "S" Or wyraz = "S1" Then 
					tipObr = tipObr & " - Sygnifikator Własny"
				ElseIf wyraz = "P" Or wyraz = "S2" Then 
					tipObr = tipObr & " - Sygnifikator Partnera"
				ElseIf wyraz = "K" Then 
					tipObr = tipObr & " - Sygnifikator Układu"
				End If 
				If syg > 0 Then
					' Str puts a leading space before positive numbers, so syg = 6 gives "Arkan
					' 5.jpg" and syg = -13 gives "Arkan12o.jpg".
					nazwaObr = "Arkan" & Right(Str(syg - 1), 2) & ".jpg"
				ElseIf syg < 0 
					nazwaObr = "Arkan" & Right(Str(Math.Abs(syg) - 1), 2) & "o.jpg"
				End If 
				wyrObr(nrObr) = tipObr
				' lp picks the layout form. Its picture-box arrays hold 1, 10, 21 and 36 cards, so
				' nrObr must fall inside the chosen array.
				Select Case lp
					Case 1
						Dim karty() As PictureBox = {FrmUklad1.ImgTarot0}
						' Deck P loads the JPEG from the Tarot folder beside the executable. Other
						' decks take a preloaded bitmap indexed by the two characters before
						' "o.jpg" or ".jpg", so " 5o.jpg" gives bitmapRo(5).
						If taliaTarota = "P" Then
							karty(nrObr).Image = New System.Drawing.Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/" & nazwaObr)
						ElseIf Right(nazwaObr, 5) = "o.jpg" 
							wyrazTarot = Right(nazwaObr, 7)
							karty(nrObr).Image = bitmapRo(CInt(Mid(wyrazTarot, 1, 2)))
						Else
							wyrazTarot = Right(nazwaObr, 6)
							karty(nrObr).Image = bitmapR(CInt(Mid(wyrazTarot, 1, 2)))
						End If 
						FrmUklad1.ToolTip1.SetToolTip(karty(nrObr), tipObr)
						karty(nrObr).Visible = True
						karty(nrObr).Left = kartaL(nrObr)
						karty(nrObr).Top = kartaT(nrObr)
						' The card's final position is stored under the signifier index i.
						xObr(i) = karty(nrObr).Left
						yObr(i) = karty(nrObr).Top
					Case 2
						Dim karty() As PictureBox = {FrmUklad2.ImgTarot0, FrmUklad2.ImgTarot1, FrmUklad2.ImgTarot2, FrmUklad2.ImgTarot3,
							FrmUklad2.ImgTarot4, FrmUklad2.ImgTarot5, FrmUklad2.ImgTarot6, FrmUklad2.ImgTarot7,
							FrmUklad2.ImgTarot8, FrmUklad2.ImgTarot9}
						If taliaTarota = "P" Then
							karty(nrObr).Image = New System.Drawing.Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/" & nazwaObr)
						ElseIf Right(nazwaObr, 5) = "o.jpg" 
							wyrazTarot = Right(nazwaObr, 7)
							karty(nrObr).Image = bitmapRo(CInt(Mid(wyrazTarot, 1, 2)))
						Else
							wyrazTarot = Right(nazwaObr, 6)
							karty(nrObr).Image = bitmapR(CInt(Mid(wyrazTarot, 1, 2)))
						End If 
						FrmUklad2.ToolTip1.SetToolTip(karty(nrObr), tipObr)
						karty(nrObr).Visible = True
						karty(nrObr).Left = kartaL(nrObr)
						karty(nrObr).Top = kartaT(nrObr)
						xObr(i) = karty(nrObr).Left
						yObr(i) = karty(nrObr).Top
					Case 3
						Dim karty() As PictureBox = {FrmUklad3.ImgTarot0, FrmUklad3.ImgTarot1, FrmUklad3.ImgTarot2, FrmUklad3.ImgTarot3,
							FrmUklad3.ImgTarot4, FrmUklad3.ImgTarot5, FrmUklad3.ImgTarot6, FrmUklad3.ImgTarot7,
							FrmUklad3.ImgTarot8, FrmUklad3.ImgTarot9, FrmUklad3.ImgTarot10, FrmUklad3.ImgTarot11,
							FrmUklad3.ImgTarot12, FrmUklad3.ImgTarot13, FrmUklad3.ImgTarot14, FrmUklad3.ImgTarot15,
							FrmUklad3.ImgTarot16, FrmUklad3.ImgTarot17, FrmUklad3.ImgTarot18, FrmUklad3.ImgTarot19,
							FrmUklad3.ImgTarot20}
						If taliaTarota = "P" Then
							karty(nrObr).Image = New System.Drawing.Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/" & nazwaObr)
						ElseIf Right(nazwaObr, 5) = "o.jpg" 
							wyrazTarot = Right(nazwaObr, 7)
							karty(nrObr).Image = bitmapRo(CInt(Mid(wyrazTarot, 1, 2)))
						Else
							wyrazTarot = Right(nazwaObr, 6)
							karty(nrObr).Image = bitmapR(CInt(Mid(wyrazTarot, 1, 2)))
						End If 
						FrmUklad3.ToolTip1.SetToolTip(karty(nrObr), tipObr)
						karty(nrObr).Visible = True
						karty(nrObr).Left = kartaL(nrObr)
						karty(nrObr).Top = kartaT(nrObr)
						xObr(i) = karty(nrObr).Left
						yObr(i) = karty(nrObr).Top
					Case 4
						Dim karty() As PictureBox = {FrmUklad4.ImgTarot0, FrmUklad4.ImgTarot1, FrmUklad4.ImgTarot2, FrmUklad4.ImgTarot3,
							FrmUklad4.ImgTarot4, FrmUklad4.ImgTarot5, FrmUklad4.ImgTarot6, FrmUklad4.ImgTarot7,
							FrmUklad4.ImgTarot8, FrmUklad4.ImgTarot9, FrmUklad4.ImgTarot10, FrmUklad4.ImgTarot11,
							FrmUklad4.ImgTarot12, FrmUklad4.ImgTarot13, FrmUklad4.ImgTarot14, FrmUklad4.ImgTarot15,
							FrmUklad4.ImgTarot16, FrmUklad4.ImgTarot17, FrmUklad4.ImgTarot18, FrmUklad4.ImgTarot19,
							FrmUklad4.ImgTarot20, FrmUklad4.ImgTarot21, FrmUklad4.ImgTarot22, FrmUklad4.ImgTarot23,
							FrmUklad4.ImgTarot24, FrmUklad4.ImgTarot25, FrmUklad4.ImgTarot26, FrmUklad4.ImgTarot27,
							FrmUklad4.ImgTarot28, FrmUklad4.ImgTarot29, FrmUklad4.ImgTarot30, FrmUklad4.ImgTarot31,
							FrmUklad4.ImgTarot32, FrmUklad4.ImgTarot33, FrmUklad4.ImgTarot34, FrmUklad4.ImgTarot35}
						If taliaTarota = "P" Then
							karty(nrObr).Image = New System.Drawing.Bitmap(System.Windows.Forms.Application.StartupPath & "/Tarot/" & nazwaObr)
						ElseIf Right(nazwaObr, 5) = "o.jpg" 
							wyrazTarot = Right(nazwaObr, 7)
							karty(nrObr).Image = bitmapRo(CInt(Mid(wyrazTarot, 1, 2)))
						Else
							wyrazTarot = Right(nazwaObr, 6)
							karty(nrObr).Image = bitmapR(CInt(Mid(wyrazTarot, 1, 2)))
						End If 
						FrmUklad4.ToolTip1.SetToolTip(karty(nrObr), tipObr)
						karty(nrObr).Visible = True
						karty(nrObr).Left = kartaL(nrObr)
						karty(nrObr).Top = kartaT(nrObr)
						xObr(i) = karty(nrObr).Left
						yObr(i) = karty(nrObr).Top
				End Select 
				' sciezkaTarot keeps either the full file path or only the trimmed card number,
				' with an o added for reversed cards, for example "12o".
				If taliaTarota = "P" Then
					sciezkaTarot(i) = System.Windows.Forms.Application.StartupPath & "/Tarot/" & nazwaObr
				ElseIf Right(nazwaObr, 5) = "o.jpg" 
					sciezkaTarot(i) = Trim(Mid(Right(nazwaObr, 7), 1, 2)) & "o"
				Else
					sciezkaTarot(i) = Trim(Mid(Right(nazwaObr, 6), 1, 2))
				End If 
				toolcik(i) = tipObr
				If lj = 0 Then
					toolcik(i) = Mid(toolcik(i), 1, Len(toolcik(i)) - 3)
				End If 
				' Only the S1 pass goes round again, with lx moved to the next slot number (7 when
				' ls = 1).
				If wyraz <> "S1" Then Exit Do
				lx = 5 + 2 * ls
			Loop 
			' After a P layout, lx and i go back to their first-slot values.
			If wyraz = "S2" Then
				lx = ly + 1
				i = 1
			End If 
		End If 
		
		OkreślPoczątek()
		
		' When lj is 0, or in archive or wlasny mode, the routine goes straight on through
		' KolejneClick instead of waiting for menu actions.
		If lj = 0 Or archiwum Or wlasny Then
			KolejneClick()
			Exit Sub
		End If 
		
		If odkryj = vbNullString Then frmEzo.mnuKolejne.Visible = True
		
		' A live reading with lj above 0 records the current time in datawyraz, clears dywiwyraz
		' and shows the draw menus.
		If lj > 0 And archiwum = False AndAlso odkryj = vbNullString Then
			datawyraz = Format(Now, "dd.MM.yyyy HH:mm")
			dywiwyraz = Nothing
			frmEzo.mnuCiagnij.Visible = True
			frmEzo.mnuLosuj.Visible = True
		End If 
	End Sub
End Module
