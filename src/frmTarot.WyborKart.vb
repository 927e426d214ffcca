Imports VB = Microsoft.VisualBasic
Partial Public Class frmTarot
	Inherits System.Windows.Forms.Form

	Public WithEvents cmdWłasny As System.Windows.Forms.Button


#Region "AKTUALIZACJA  31.03.2012"


#Region "Fragment przepisany z Okna Wachlarz"

	''' <summary>
	''' par1 is the newly chosen card and par2 the one it replaces. par1 only decides the first half
	''' of zmjak. par2 decides the second half: brak when zero, swój when it fits the current talia,
	''' obcy otherwise.
	''' </summary>
	Sub BadajZmianę(ByVal par1 As Integer, ByVal par2 As Integer)
		'Identyfikuje jakie zmiany mogą powstać
		'przy zmianie sygnifikatora lub partnera

		If par2 = 0 Then
			If par1 = 0 Then zmjak = "brak/brak" Else zmjak = "swój/brak"
		Else
			' And binds tighter than Or, so this reads as (duże and value 1 to 22) or (małe and
			' value above 22) or cała.
			If talia = "duże" And Math.Abs(par2) <= 22 Or talia = "małe" And Math.Abs(par2) > 22 Or talia = "cała" Then
				If par1 = 0 Then zmjak = "brak/swój" Else zmjak = "swój/swój"
			Else
				If par1 = 0 Then zmjak = "brak/obcy" Else zmjak = "swój/obcy"
			End If
		End If
		DajNaKoniec()
	End Sub


	Private Sub DajNaKoniec()
		'Zmienia układ kart, powstały przy zmianach sygnifikatora lub partnera,
		'u wróżki i w tablicy TAR
		Dim wartSyg As Integer
		Dim ii As Short, i As Short

		' With neither an old nor a new card, tar and the controls are left untouched.
		If zmjak <> "brak/brak" Then
			SprawdzLz()

			'Określa wartSyg - wartość sygnifikatora
			If zmsyg = "własny" Then	 'zmieniany _w_ własnego
				wartSyg = sygn
			ElseIf zmsyg = "układ" Then 'zmieniane _z_ w układu 
				wartSyg = sygk
				' wartSyg is read from sygk before zmsyg is reset, so later checks treat a group
				' sygnifikator as własny.
				zmsyg = "własny" 'przystosowanie do funkcji SygnifikatorGrupowy
			ElseIf zmsyg = "partner" Then
				wartSyg = sygp
			End If

			'dotychczasowy syg nie będzie zwracany do talii
			'Za chwile nastąpi próba odkrycia syg lub rozważania się, że syg jest typu brak
			If Not (zmjak = "brak/obcy" _
			  Or zmjak = "brak/swój" And (zmsyg = "partner" Or zmsyg = "własny" And sygpar = "brak")) Then
				If zmjak = "swój/obcy" _
				  Or zmjak = "swój/brak" _
				  Or zmjak = "swój/swój" And (zmsyg = "partner" Or (zmsyg = "własny" And sygpar = "brak")) Then

					'Dotychczasowy sygnifikator uznaje się za usunięty
					'(ale nie zwrócony do talii) tylko w przypadkach:
					'a)zmiana własnego partnera
					'b)sygnifikator jest własny i bez partnera
					'We wszystkich innych przypadkach dotychczasowy sygnifikator
					'jest zwracany do talii  -  czyli usuwany!

					For ii = 1 To lt
						' Only the first match is removed. Shifting left copies tar(lt) into
						' tar(lt-1), so that value then appears twice.
						If tar(ii) = wartSyg Then
							For i = ii To lt - 1
								tar(i) = tar(i + 1)
							Next i
							Exit For
						End If
					Next ii
				ElseIf zmsyg = "własny" And (zmjak = "brak/swój" And sygpar <> "brak" _
				  Or sygpar = "swój" And zmjak = "swój/swój") Then
					'Wtedy partner przechodzi do sygnifikatora a dotychczasowy
					'sygnifikator zostaje zwrócony do talii

					swapShort(tar(lt), tar(lt - 1))
				ElseIf zmsyg = "własny" And sygpar = "obcy" And zmjak = "swój/swój" Then
					'Na skutek rozpisania kart powstał układ z sygnifikatorem.

					'Sygn zostaje skreślony z talii, bo syg zostanie zwrócony
					For i = 1 To lt
						If tar(i) = wartSyg Then
							For ii = i To lt - 1
								tar(ii) = tar(ii + 1)
							Next ii
							Exit For
						End If
					Next i
					' After the old sygnifikator is removed, the two cards just below lt swap
					' places.
					swapShort(tar(lt - 1), tar(lt - 2))
				End If
			End If

			syg = 0

			' sygk takes precedence over sygn for the lt slot.
			If (sygn <> 0) Or (sygk <> 0) Then
				'Sygnifikator jest typu syg-n lub syg-k
				If sygk <> 0 Then syg = sygk Else syg = sygn
				tar(lt) = syg
			End If

			' VB converts True to -1, so the partner goes to lt-1 when a sygnifikator holds lt,
			' and to lt when there is none. With lt=78 that is 77 or 78.
			If (sygp <> 0) Then
				'Partner jest wpisany do talii
				'Gdy jest sygnifikator to partner jest na miejscu lt-1, gdy nie ma: na miejscu lt
				tar(lt + CShort(syg <> 0)) = sygp
			End If

			If chkTest.Checked Then UkładKart()

			If sygn <> 0 Then
				'Sygnifikator wybrany 
				chkSygnifikator.Enabled = True
				chkSygnifikator.Checked = True
			End If

			If sygp <> 0 Then
				'Partner wybrany
				chkPartner.Enabled = True
				chkPartner.Checked = True
			End If

			If sygk <> 0 Then
				'Sygnifikator grupowy wybrany
				lblUkład.Visible = True
				imgUkład.Visible = True
			End If
		End If
	End Sub


#End Region

#Region "KliknijKarte()- wybór kart "

	Private Sub KliknijKarte()
		'Index=indeks danej karty w tablicy wachlarz [TAR]
		'J=indeks karty, którą kolejno (1,2 lub 3) wybrano
		Dim i As Short, ii As Short, k As Short
		Dim kart As PictureBox() = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, _
		  imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, _
		  imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, _
		  imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, _
		  imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgTasuj34, imgTasuj35, imgTasuj36, _
		  imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, _
		  imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51, imgTasuj52, _
		  imgTasuj53, imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57, imgTasuj58, imgTasuj59, imgtasuj60, _
		  imgTasuj61, imgTasuj62, imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67, imgTasuj68, _
		  imgTasuj69, imgTasuj70, imgTasuj71, imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, _
		  imgTasuj77}
		Dim sygnif As PictureBox() = {frmSygni1.imgSyg0, frmSygni1.imgSyg1, frmSygni1.imgSyg2}

		If cgn <> "n" Then
			' Picture index 0 maps to tar(lt-lz), so the fan is shown in reverse order of tar.
			l = lt - lz - index
			'index - indeks w tablicy TAR karty, która zostanie uznana za sygnifikator
			If cgn = "1" Then
				If sygni = "n" Then
					'Wybrano sygnifikator
					zmsyg = "własny" 'przygotowanie do funkcji SygnifikatorGrupowy
					' The old value is kept so BadajZmianę can classify what is being replaced.
					sygold = sygn
					sygn = tar(l) 'Sygnifikator zostaje wybrany i wpisany do talii
					zmsyg = "własny" 'przygotowanie zmiennej do zmian
					BadajZmianę(sygn, sygold)

					If sygn > 0 Or Not chkWspak.Checked Then
						If taliaTarota = "P" Then
							' Card values start at 1 and are negative when reversed. The file and
							' ark index is |value|-1. Str puts a leading space before non-negative
							' numbers and Right keeps two characters, so value 6 gives "Arkan
							' 5.jpg" and value 16 gives "Arkan15.jpg".
							imgSygnifikator.Image = New Bitmap(Application.StartupPath & _
							  "/Tarot/" & "Arkan" & VB.Right(Str(Math.Abs(sygn) - 1), 2) & ".jpg")
						Else
							imgSygnifikator.Image = bitmapR(Math.Abs(sygn) - 1)
						End If
					Else
						'wróżka odwrócona, karta z walorem ujemnym:narysuj kartę odwróconą.
						If taliaTarota = "P" Then
							imgSygnifikator.Image = New Bitmap(Application.StartupPath & _
							  "/Tarot/" & "Arkan" & VB.Right(Str(Math.Abs(sygn) - 1), 2) & "o.jpg")
						Else
							imgSygnifikator.Image = bitmapRo(Math.Abs(sygn) - 1)
						End If
					End If
					chkSygnifikator.Enabled = True
					chkSygnifikator.Checked = True
					ToolTip1.SetToolTip(imgSygnifikator, Str(Math.Abs(sygn) - 1) & "  " & ark(Math.Abs(sygn) - 1))

					sygwła = "swój"
				ElseIf sygni = "p" Then
					'Wybrano partnera
					zmsyg = "partner" 'przygotowanie do funkcji SygnifikatorGrupowy
					sygold = sygp
					sygp = tar(l)  'Partner zostaje wybrany i wpisany do talii
					zmsyg = "partner" 'przygotowanie zmiennej do zmian
					BadajZmianę(sygp, sygold)
					If sygp > 0 Or Not chkWspak.Checked Then
						If taliaTarota = "P" Then
							imgPartner.Image = New Bitmap(Application.StartupPath & _
							  "/Tarot/" & "Arkan" & VB.Right(Str(Math.Abs(sygp) - 1), 2) & ".jpg")
						Else
							imgPartner.Image = bitmapR(Math.Abs(sygp) - 1)
						End If
					Else
						'wróżka odwrócona, karta z walorem ujemnym:narysuj kartę odwróconą.
						If taliaTarota = "P" Then
							imgPartner.Image = New Bitmap(Application.StartupPath & _
							  "/Tarot/" & "Arkan" & VB.Right(Str(Math.Abs(sygp) - 1), 2) & "o.jpg")
						Else
							imgPartner.Image = bitmapRo(Math.Abs(sygp) - 1)
						End If
					End If
					chkPartner.Enabled = True
					chkPartner.Checked = True
					ToolTip1.SetToolTip(imgPartner, Str(Math.Abs(sygp) - 1) & "  " & ark(Math.Abs(sygp) - 1))
				End If

				Cursor = Cursors.WaitCursor
				UkryjKarty()
				For i = 1 To lt - lz
					' All lt-lz uncut cards are stacked at the panel origin and made visible.
					kart(i - 1).Left = 0
					kart(i - 1).Top = 0
					kart(i - 1).Visible = True
				Next i
				Cursor = Cursors.Default
				txtUwagi.Text = "Sygnifikator został wybrany"
			ElseIf cgn = "3" Then

				'Wybrano trzecia kartę
				j += 1
				'Zapamiętanie wybranej karty
				tas(j) = tar(l)

				' The value keeps its sign, so the reversal is carried into the reordering below.
				If tar(l) > 0 Or Not chkWspak.Checked Then
					If taliaTarota = "P" Then
						sygnif(j - 1).Image = New Bitmap(Application.StartupPath & _
						  "/Tarot/" & "Arkan" & VB.Right(Str(Math.Abs(tar(l)) - 1), 2) & ".jpg")
					Else
						sygnif(j - 1).Image = bitmapR(Math.Abs(tar(l)) - 1)
					End If
				Else
					'wróżka odwrócona, karta z walorem ujemnym:narysuj kartę odwróconą.
					If taliaTarota = "P" Then
						sygnif(j - 1).Image = New Bitmap(Application.StartupPath & _
						  "/Tarot/" & "Arkan" & VB.Right(Str(Math.Abs(tar(l)) - 1), 2) & "o.jpg")
					Else
						sygnif(j - 1).Image = bitmapRo(Math.Abs(tar(l)) - 1)
					End If
				End If
				frmSygni1.ToolTip1.SetToolTip(sygnif(j - 1), Str(Math.Abs(tar(l)) - 1) & "  " & _
				  ark(Math.Abs(tar(l)) - 1))

				If j < 3 Then
					' The chosen card is hidden so it cannot be picked again.
					kart(index).Visible = False
					cgn = "3"
					If j = 1 Then
						txtUwagi.Text = "Wybierz myszką drugą kartę"
					ElseIf j = 2 Then
						txtUwagi.Text = "Wybierz myszką trzecią kartę"
					End If
				Else
					' Each chosen card is taken out of tar and put back at the end of the uncut
					' range: the first at lt-lz, the second at lt-lz-1, the third at lt-lz-2. With
					' lt=78 and lz=2 that gives 76, 75 and 74. The search range shrinks by i so
					' cards already placed are not moved again.
					For i = 1 To 3
						For ii = 1 To lt - lz - i
							If tar(ii) = tas(i) Then
								For k = ii To lt - lz - i
									tar(k) = tar(k + 1)
								Next
								Exit For
							End If
						Next ii
						l = lt - lz - i + 1
						tar(l) = tas(i)
						' From here on tas holds positions in tar, not card values.
						tas(i) = l
					Next i
					If chkTest.Checked Then UkładKart()
					Me.Hide()
					frmEzo.Hide()
					frmSygni1.Show()
					frmEzo.Show()
				End If
			End If
		End If
	End Sub
#End Region

#End Region

End Class
