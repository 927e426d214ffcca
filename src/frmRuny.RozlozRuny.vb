' Runs the rune-reading window. The deal button checks the chosen spread and the question, then
' clears the 84 rune slots. For a random reading it lays 24 face-down runes on randomly chosen
' slots, each with a random orientation. It then sets j, which layout form is used, and k, how
' many runes the user must pick. Every picture click stores its slot number in the shared index
' and passes control to KliknijRune. The question box feeds the shared question fields, while the
' archive and exit buttons manage the shared archive file number dywNum and return to the menu.
Partial Public Class frmRuny
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Deals a reading in a fixed order. It first exits early on a missing spread, a spread the
	''' demo locks, the alphabet display or an empty question. Only after those checks does it clear
	''' the board, deal and set j and k, so a rejected click leaves the previous tar, tas and tarup
	''' values untouched.
	''' </summary>
	Private Sub cmdRozloz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRozloz.Click
		Dim datadeklar As Byte
        Dim x As Short
        Dim y As Short
		' Gathers the 84 designer picture boxes into one zero-based array so the loops below can
		' reach slot n as imgRuna(n); the array index equals the number in each control's name.
		Dim imgRuna(83) As System.Windows.Forms.PictureBox
		imgRuna(0) = imgRuna0
		imgRuna(1) = imgRuna1
		imgRuna(2) = imgRuna2
		imgRuna(3) = imgRuna3
		imgRuna(4) = imgRuna4
		imgRuna(5) = imgRuna5
		imgRuna(6) = imgRuna6
		imgRuna(7) = imgRuna7
		imgRuna(8) = imgRuna8
		imgRuna(9) = imgRuna9
		imgRuna(10) = imgRuna10
		imgRuna(11) = imgRuna11
		imgRuna(12) = imgRuna12
		imgRuna(13) = imgRuna13
		imgRuna(14) = imgRuna14
		imgRuna(15) = imgRuna15
		imgRuna(16) = imgRuna16
		imgRuna(17) = imgRuna17
		imgRuna(18) = imgRuna18
		imgRuna(19) = imgRuna19
		imgRuna(20) = imgRuna20
		imgRuna(21) = imgRuna21
		imgRuna(22) = imgRuna22
		imgRuna(23) = imgRuna23
		imgRuna(24) = imgRuna24
		imgRuna(25) = imgRuna25
		imgRuna(26) = imgRuna26
		imgRuna(27) = imgRuna27
		imgRuna(28) = imgRuna28
		imgRuna(29) = imgRuna29
		imgRuna(30) = imgRuna30
		imgRuna(31) = imgRuna31
		imgRuna(32) = imgRuna32
		imgRuna(33) = imgRuna33
		imgRuna(34) = imgRuna34
		imgRuna(35) = imgRuna35
		imgRuna(36) = imgRuna36
		imgRuna(37) = imgRuna37
		imgRuna(38) = imgRuna38
		imgRuna(39) = imgRuna39
		imgRuna(40) = imgRuna40
		imgRuna(41) = imgRuna41
		imgRuna(42) = imgRuna42
		imgRuna(43) = imgRuna43
		imgRuna(44) = imgRuna44
		imgRuna(45) = imgRuna45
		imgRuna(46) = imgRuna46
		imgRuna(47) = imgRuna47
		imgRuna(48) = imgRuna48
		imgRuna(49) = imgRuna49
		imgRuna(50) = imgRuna50
		imgRuna(51) = imgRuna51
		imgRuna(52) = imgRuna52
		imgRuna(53) = imgRuna53
		imgRuna(54) = imgRuna54
		imgRuna(55) = imgRuna55
		imgRuna(56) = imgRuna56
		imgRuna(57) = imgRuna57
		imgRuna(58) = imgRuna58
		imgRuna(59) = imgRuna59
		imgRuna(60) = imgRuna60
		imgRuna(61) = imgRuna61
		imgRuna(62) = imgRuna62
		imgRuna(63) = imgRuna63
		imgRuna(64) = imgRuna64
		imgRuna(65) = imgRuna65
		imgRuna(66) = imgRuna66
		imgRuna(67) = imgRuna67
		imgRuna(68) = imgRuna68
		imgRuna(69) = imgRuna69
		imgRuna(70) = imgRuna70
		imgRuna(71) = imgRuna71
		imgRuna(72) = imgRuna72
		imgRuna(73) = imgRuna73
		imgRuna(74) = imgRuna74
		imgRuna(75) = imgRuna75
		imgRuna(76) = imgRuna76
		imgRuna(77) = imgRuna77
		imgRuna(78) = imgRuna78
		imgRuna(79) = imgRuna79
		imgRuna(80) = imgRuna80
		imgRuna(81) = imgRuna81
		imgRuna(82) = imgRuna82
		imgRuna(83) = imgRuna83

		AktForm = 1

		' odkryj, runkiarch and datadew are reset before any check, so even a click that is
		' rejected further down clears them.
		odkryj = Nothing
		runkiarch = Nothing
        Dim dd(8) As String
        ' Builds datadew as day.month.year, two spaces, then hour:minute. Each two-character part
        ' except the year is cut from ng at position 2n+1, so day 7 reads Mid(ng, 15, 2) and
        ' minute 0 reads Mid(ng, 1, 2). For minute 59 it reads Mid(ng, 119, 2), so ng must be at
        ' least 120 characters long.
        dd(0) = Mid(ng, 2 * Now.Day + 1, 2)
        dd(1) = "."
        dd(2) = Mid(ng, 2 * Now.Month + 1, 2)
        dd(3) = "."
        dd(4) = Now.Year.ToString
        dd(5) = "  "
        dd(6) = Mid(ng, 2 * Now.Hour + 1, 2)
        dd(7) = ":"
        dd(8) = Mid(ng, 2 * Now.Minute + 1, 2)
        datadew = dd(0) + dd(1) + dd(2) + dd(3) + dd(4) + dd(5) + dd(6) + dd(7) + dd(8)
        FileClose(druknum1)

		' An entry counts as a chosen spread only when its text ends in ']', the last character of
		' the five-character suffix stripped further down; text typed without it stops here.
		If Microsoft.VisualBasic.Right(cboUkłady.Text, 1) <> "]" Then
			MsgBox("Brak wybranego układu run", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Wybór układu run")
			Exit Sub
		Else
			' The demo accepts only entries starting with one of the five names tested here. Any
			' other entry is reported, the combo box is reset to its first item and nothing else
			' in the handler runs.
			If Mid(cboUkłady.Text, 1, 15) <> "Futhark starszy" And Mid(cboUkłady.Text, 1, 10) <> "Runa Odyna" And Mid(cboUkłady.Text, 1, 10) <> "Trzy Norny" And Mid(cboUkłady.Text, 1, 11) <> "Chusta Eddy" And Mid(cboUkłady.Text, 1, 8) <> "Pięć run" And cboUkłady.Text <> vbNullString Then
                MsgBox("W wersji Demo można wyświetlić Futhark starszy i wykonać tylko cztery przykładowe rozkłady: Trzy Norny, Chusta Eddy i Pięć run", MsgBoxStyle.Information, "Rozkład run")
				cboUkłady.Text = cboUkłady.Items(0).ToString
				Exit Sub
			ElseIf Microsoft.VisualBasic.Left(cboUkłady.Text, 15) = "Futhark starszy" Then 'Wyświetlanie alfabetu
				txtPytanie.Text = ""
				j = 0
				k = 24
				Me.Hide()
				menuShow()
                frmEzo.Text = "EZOTERYK 2.0 DEMO      R U N Y   -   F U T H A R K   S T A R S Z Y"
                frmEzo.mnuNastepny.Visible = True
                frmEzo.mnuZapisz.Visible = False
				frmRuny0.Show()
                ' The wait cursor covers only the hName and hSize calls.
                Me.Cursor = Cursors.WaitCursor
                hName("Arial")
				hSize(8)
                Me.Cursor = Cursors.Default
				wlasny = False
                Exit Sub
            End If
		End If

        ' Random and own spreads both need a question, so nothing is dealt while the box is empty
        ' or holds only spaces (saved blank, the reading would be missing from the archive's list).
        If Trim(txtPytanie.Text) = vbNullString Then
            MsgBox("Nie zostało zadane pytanie, na które oczekujesz odpowiedzi", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Układ run " & UCase(cboUkłady.Text))
            txtPytanie.Focus()
            wlasny = False
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' An own spread (optZapis checked) marks los as "W" and a random one as "L"; archiwum and
        ' zapis start false for every deal that gets this far.
        wlasny = optZapis.Checked
        archiwum = False
        zapis = False
        If wlasny = True Then
            los = "W"
        Else
            los = "L"
        End If

        ' Clears slots 1 to 84 of tar, tas and tarup, used one-based here, while the zero-based
        ' picture array is reached with x - 1; every picture is hidden before a deal.
        For x = 1 To 84
            tar(x) = 0
            tas(x) = 0
            tarup(x) = 0
            imgRuna(x - 1).Visible = False
        Next x

        picTlo.Visible = False

        ' Random reading only: the two option buttons are hidden, then 24 runes are placed on 24
        ' distinct slots out of the 84.
        If wlasny = False Then
            optRozkład.Visible = False
            optZapis.Visible = False
            For x = 1 To 24
                Randomize(Now.Millisecond)
                Do
                    ' Int(84 * Rnd() + 1) gives a slot from 1 to 84, because Rnd returns at least
                    ' 0 and less than 1.
                    datadeklar = Int(84 * Rnd() + 1)
                    ' Int floors Rnd - 0.5, so a Rnd below 0.5 gives -1 and any other gives 0, and
                    ' Sign keeps that; e.g. Rnd 0.3 gives -0.2, floored to -1.
                    y = Math.Sign(Int(Rnd() - 0.5))
                    y -= (y = 0) 'y przyjmuje wartość -1 ALBO +1
                Loop Until Not (tarup(Math.Abs(datadeklar * y)) = 1)
                ' tas stores the draw order 1 to 24 with y as its sign, so a negative value marks
                ' a reversed rune; e.g. the fifth draw with y = -1 landing on slot 40 gives
                ' tas(40) = -5.
                tas(datadeklar) = y * x
                ' And binds tighter than Or, so this reads: reversals unchecked, or (nieodwracalne
                ' false and the value is 7, 9 to 13, 16, 22 or 23). When it holds, the value is
                ' made positive, so with chkWspak unchecked every dealt rune is stored upright.
                If chkWspak.Checked = False Or nieodwracalne = False And _
                  (tas(datadeklar) = 7 Or tas(datadeklar) > 8 And tas(datadeklar) < 14 Or tas(datadeklar) = 16 Or tas(datadeklar) = 22 Or tas(datadeklar) = 23) Then
                    tas(datadeklar) = Math.Abs(tas(datadeklar))
                End If
                ' Marks the slot as taken so later draws in this deal skip it.
                tarup(Math.Abs(datadeklar * y)) = 1
                imgRuna(datadeklar - 1).Visible = True
                ' Each dealt picture is placed and sized from the kartaL, kartaT, kartaW and
                ' kartaH tables for its slot, scaled by skalaX and skalaY. Every dealt slot is
                ' given the same runa0.jpg from the Runy folder under the startup path.
                imgRuna(datadeklar - 1).Left = kartaL(datadeklar - 1) * skalaX
                imgRuna(datadeklar - 1).Top = kartaT(datadeklar - 1) * skalaY
                imgRuna(datadeklar - 1).Width = kartaW(datadeklar - 1) * skalaY
                imgRuna(datadeklar - 1).Height = kartaH(datadeklar - 1) * skalaY
                imgRuna(datadeklar - 1).Image = New Bitmap(Application.StartupPath & "/Runy/runa0.jpg")
            Next x
        End If

        ' Drops the last five characters, the bracketed suffix, to get the spread name; e.g.
        ' "Nazwa [03]" gives "Nazwa", and for a user spread Mid(Right(text, 4), 2, 2) turns "[03]"
        ' into record number 3.
        układ = Microsoft.VisualBasic.Left(cboUkłady.Text, Len(cboUkłady.Text) - 5)
        If cboRozkłady.Text = "Rozkłady run Użytkownika" Then
            lj = CByte(Mid(Microsoft.VisualBasic.Right(cboUkłady.Text, 4), 2, 2))
            układ = UCase(układ)
            ' Closes any file still held in kartynum before taking a new FreeFile number, so
            ' repeated deals do not leave earlier handles open. The file opens as random access
            ' with records the size of ProjektRuny, and record lj is read into objPR and copied to
            ' ProjektRuny.
            If kartynum > 0 Then FileClose(kartynum)
            kartynum = FreeFile()
            FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektRuny.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektRuny))
            FileGet(kartynum, objPR, lj)
            ProjektRuny = objPR
            ' User spreads use j = 20 and take k, the number of runes to pick, from the record's
            ' ilekartInfo.
            j = 20
            k = CByte(ProjektRuny.ilekartInfo)
            ' The hint follows Polish plural forms: 1 takes "runę", 2 to 4 and 22 to 24 take
            ' "runy", and every other count takes "run"; e.g. k = 5 gives "Wybierz 5 run".
            If k = 1 Then
                txtUwagi.Text = "Wybierz 1 runę z 24 wyłożonych, klikając w nie myszą"
            ElseIf k = 2 Or k = 3 Or k = 4 Or k = 22 Or k = 23 Or k = 24 Then
                txtUwagi.Text = "Wybierz " & k.ToString & " runy z 24 wyłożonych, klikając w nie myszą"
            Else
                txtUwagi.Text = "Wybierz " & k.ToString & " run z 24 wyłożonych, klikając w nie myszą"
            End If
        ElseIf układ = "Runa Odyna" Then
            txtUwagi.Text = "Wybierz jedną runę z 24 wyłożonych, klikając w nią myszą"
            j = 1
            k = 1
        ElseIf układ = "Trzy Norny" Then
            txtUwagi.Text = "Wybierz trzy runy z 24 wyłożonych, klikając w nie myszą"
            j = 2
            k = 3
        ElseIf układ = "Chusta Eddy" Then
            txtUwagi.Text = "Wybierz cztery runy z 24 wyłożonych, klikając w nie myszą"
            j = 5
            k = 4
        ElseIf układ = "Pięć run" Then
            txtUwagi.Text = "Wybierz pięć run z 24 wyłożonych, klikając w nie myszą"
            j = 7
            k = 5
        Else
            ' An unrecognised name undoes the visible deal: all 84 pictures are hidden, j and i
            ' return to 0 and the combo box goes back to its first item. tar, tas and tarup keep
            ' the values just dealt.
            MsgBox("Nie znaleziono wpisanego układu run", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Wybór układu run")
            For x = 0 To 83
                imgRuna(x).Visible = False
            Next x
            j = 0
            i = 0
            cboUkłady.Text = cboUkłady.Items(0).ToString
            txtUwagi.Text = "Wybierz układ run z rozwijalnego okienka tekstowego"
            cboUkłady.Focus()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' i restarts at 0 on every successful deal.
        i = 0
        frmEzo.Text = "EZOTERYK 2.0 DEMO      R U N Y   -   " & UCase(cboUkłady.Text)
        ' For an own spread, the title gets the own-spread tag and this form and frmEzo are
        ' hidden. j then picks the layout form: below 5 frmRuny1, exactly 5 frmRuny2, above 5 and
        ' below 10 frmRuny3, while 10 or more, such as a user spread's 20, opens none. frmEzo is
        ' then shown again, and frmWłasnyRuny opens only when trybOdczyt is false.
        If wlasny = True Then
            frmEzo.Text = frmEzo.Text & "   -   ROZKŁAD WŁASNY"
            Me.Hide()
            frmEzo.Hide()
            menuShow()
            menuNie()
            If j < 5 Then
                frmRuny1.Show()
            ElseIf j = 5 Then
                frmRuny2.Show()
            ElseIf j < 10 Then
                frmRuny3.Show()
            End If
            frmEzo.Show()
            If trybOdczyt = False Then frmWłasnyRuny.Show()
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

	''' <summary>
	''' Opens the rune archive. If dywNum is 0 it takes a free file number, otherwise it closes the
	''' file held under that number. It counts records as the file's byte length divided by 125,
	''' e.g. a 2500-byte Runy.dat gives LastRecord = 20.
	''' </summary>
	Private Sub cmdArchiwum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If dywNum = 0 Then
			dywNum = FreeFile()
		Else
			FileClose(dywNum)
		End If
        LastRecord = CShort(FileLen(Application.StartupPath & "\Archiwum\Runy.dat") / 125)
		' An empty archive sets dywNum back to 0 and reloads the menu instead of opening
		' frmArch_Runy.
		If LastRecord = 0 Then
			MsgBox("Archiwum dywinacyjne jest puste!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Archiwum dywinacyjne - Runy")
			FileClose(dywNum)
			dywNum = 0
            wczytajMenu()
            Exit Sub
        End If

        Me.Hide()
        frmArch_Runy.Show()
    End Sub

	''' <summary>
	''' Leaving closes the archive file number if one is held and resets dywNum. If an own spread
	''' was active (wlasny true or los "W"), it closes frmWłasnyRuny and clears both flags before
	''' the menu is reloaded.
	''' </summary>
	Private Sub cmdWyjscie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWyjscie.Click
		If dywNum > 0 Then
			FileClose(dywNum)
			dywNum = 0
		End If
		Me.Hide()
		If wlasny = True Or los = "W" Then
			frmWłasnyRuny.Close()
			wlasny = False
			los = vbNullString
		End If
        wczytajMenu()
    End Sub

	''' <summary>
	''' Each of the 84 picture handlers works the same way: it writes its slot number, 0 to 83, into
	''' the shared index and then calls KliknijRune with graph, so the index is set before the call.
	''' </summary>
	Private Sub imgRuna0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna0.Click
		index = 0
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna1.Click
		index = 1
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna2.Click
		index = 2
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna3.Click
		index = 3
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna4.Click
		index = 4
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna5.Click
		index = 5
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna6.Click
		index = 6
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna7.Click
		index = 7
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna8.Click
		index = 8
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna9.Click
		index = 9
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna10.Click
		index = 10
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna11.Click
		index = 11
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna12.Click
		index = 12
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna13.Click
		index = 13
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna14.Click
		index = 14
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna15.Click
		index = 15
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna16.Click
		index = 16
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna17.Click
		index = 17
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna18.Click
		index = 18
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna19.Click
		index = 19
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna20.Click
		index = 20
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna21.Click
		index = 21
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna22.Click
		index = 22
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna23.Click
		index = 23
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna24_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna24.Click
		index = 24
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna25_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna25.Click
		index = 25
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna26.Click
		index = 26
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna27_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna27.Click
		index = 27
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna28_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna28.Click
		index = 28
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna29_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna29.Click
		index = 29
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna30_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna30.Click
		index = 30
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna31_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna31.Click
		index = 31
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna32_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna32.Click
		index = 32
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna33_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna33.Click
		index = 33
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna34_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna34.Click
		index = 34
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna35_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna35.Click
		index = 35
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna36_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna36.Click
		index = 36
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna37_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna37.Click
		index = 37
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna38_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna38.Click
		index = 38
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna39_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna39.Click
		index = 39
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna40_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna40.Click
		index = 40
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna41_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna41.Click
		index = 41
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna42_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna42.Click
		index = 42
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna43_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna43.Click
		index = 43
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna44_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna44.Click
		index = 44
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna45_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna45.Click
		index = 45
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna46_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna46.Click
		index = 46
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna47_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna47.Click
		index = 47
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna48_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna48.Click
		index = 48
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna49_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna49.Click
		index = 49
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna50_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna50.Click
		index = 50
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna51_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna51.Click
		index = 51
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna52_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna52.Click
		index = 52
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna53_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna53.Click
		index = 53
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna54_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna54.Click
		index = 54
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna55_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna55.Click
		index = 55
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna56_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna56.Click
		index = 56
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna57_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna57.Click
		index = 57
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna58_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna58.Click
		index = 58
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna59_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna59.Click
		index = 59
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna60_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna60.Click
		index = 60
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna61_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna61.Click
		index = 61
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna62_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna62.Click
		index = 62
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna63_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna63.Click
		index = 63
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna64_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna64.Click
		index = 64
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna65_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna65.Click
		index = 65
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna66_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna66.Click
		index = 66
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna67_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna67.Click
		index = 67
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna68_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna68.Click
		index = 68
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna69_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna69.Click
		index = 69
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna70_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna70.Click
		index = 70
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna71_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna71.Click
		index = 71
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna72_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna72.Click
		index = 72
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna73_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna73.Click
		index = 73
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna74_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna74.Click
		index = 74
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna75_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna75.Click
		index = 75
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna76_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna76.Click
		index = 76
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna77_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna77.Click
		index = 77
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna78_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna78.Click
		index = 78
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna79_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna79.Click
		index = 79
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna80_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna80.Click
		index = 80
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna81_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna81.Click
		index = 81
		KliknijRune(graph)
	End Sub

	Private Sub imgRuna82_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna82.Click
		index = 82
		KliknijRune(graph)
	End Sub

	''' <summary>
	''' The last handler, slot 83, matches imgRuna(83), the final entry of the deal's picture array.
	''' </summary>
	Private Sub imgRuna83_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna83.Click
		index = 83
		KliknijRune(graph)
	End Sub

	''' <summary>
	''' KeyPress fires before the typed key reaches the box, so zet is the average character code of
	''' the text without the new key. E.g. "ab" gives (97 + 98) / 2 = 97.5 before conversion to
	''' zet's type, and an empty box sets zet to 1 instead of dividing by zero.
	''' </summary>
	Private Sub txtPytanie_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPytanie.KeyPress
		Dim Key As Short = Asc(e.KeyChar)
		zet0 = 0
		zet = Len(txtPytanie.Text)
		Dim i As Short
        If zet = 0 Then
            zet = 1
        Else
            For i = 1 To CShort(zet)
                zet0 += Asc(Mid(txtPytanie.Text, i, 1))
            Next i
            zet = zet0 / zet
        End If

        ' Enter on a non-empty question is swallowed through e.Handled and the box is disabled,
        ' which fixes the question text for the deal.
        If Key = 13 And txtPytanie.Text <> vbNullString Then
            Key = 0 'Rozkładaj tylko jeśli pytanie jest nie puste
            e.Handled = True
            txtPytanie.Enabled = False
        End If
	End Sub

	''' <summary>
	''' Each time the box loses focus, pytanko gets the question with surrounding spaces trimmed.
	''' </summary>
	Private Sub txtPytanie_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPytanie.LostFocus
		pytanko = Trim(txtPytanie.Text)
    End Sub
End Class
