' Event handlers for the data side of a numerology chart form: a child's gender, surname, birth
' date and candidate names; a person's names and birth date for choosing a confirmation name; the
' chart-mode options; the print flags; and the forecast date and time. Most handlers copy control
' values into shared fields such as d, m, y, seksus, DrogaŻ, n1, l0 and the Uzy and Akt flags,
' then call the class's calculation methods in a set order. The mode options set l0 and call
' ustawFormę. The TextChanged handlers test l0 against 5 for the child's fields and against 7 for
' the person's fields, and choose between ObliczZawartość and WyzerujZawartość. KeyPress, Leave
' and GotFocus handlers filter keys, write prompts to txtInfo and move focus along a fixed order,
' pulling it back to the gender or surname box while either is empty.
Partial Public Class frmNumer
    Inherits System.Windows.Forms.Form

    'formularz danych o imieniu kandydata
    Private Sub cboImię2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboImię2.SelectedIndexChanged
        ' An empty name selection clears the results of whichever method is active: optMetoda1
        ' uses the Dusza, Realizacja, Cele and Moc boxes, and any other state uses the day number,
        ' letter, name number and element boxes. A chosen name recomputes instead; if neither
        ' method option is checked, nothing is computed.
        If cboImię2.Text = vbNullString Then
            txtImię2.Text = Nothing
            If optMetoda1.Checked Then
                txtDusza.Text = Nothing
                txtRealizacja.Text = Nothing
                txtCele.Text = Nothing
                txtMoc.Text = Nothing
            Else
                txtLiczbaDnia.Text = Nothing
                txtLiteraImienia.Text = Nothing
                txtLiczbaImienia.Text = Nothing
                txtŻywioł.Text = Nothing
            End If
        Else
            If optMetoda1.Checked Then
                ObliczŻywioł()
                ObliczZawartość()
            ElseIf optMetoda2.Checked Then
                WyświetlNumer()
                ObliczZawartość()
            End If
        End If

        ' VB And evaluates all three tests. Only when both names and the surname are filled does
        ' the prompt appear and focus jump to the chart button.
        If cboImię1.Text <> vbNullString And cboImię2.Text <> vbNullString And txtNazwiskoM.Text <> vbNullString Then
            txtInfo.Text = "Dobrano imiona - możesz wykreślić kartę numerologiczną"
            cmdWykreślKartęNum.Focus()
        End If

    End Sub
    Private Sub cmdPrzeglądaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrzeglądaj.Click
        ' The comparison is exact and case-sensitive, so an empty box or any text other than a
        ' lower-case k gives seksus = "m"; txtPłećI_Leave lower-cases the box when focus leaves
        ' it.
        If txtPłećI.Text = "k" Then seksus = "k" Else seksus = "m"

        Me.Hide()
        frmEzo.Hide()
        l0 = 8
        ' frmEzo is shown before the list, as in mnuSpisImion_Click: Mono leaves hidden a child shown
        ' again while its parent is hidden.
        frmEzo.Show()
        frmSpisImion.Show()

    End Sub

    Private Sub optOsobaB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOsobaB.CheckedChanged
        Me.cmdWprowadzDane.Text = "Wprowadź Dane B"

    End Sub

    Private Sub optOsobaA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOsobaA.CheckedChanged
        Me.cmdWprowadzDane.Text = "Wprowadź Dane A"

    End Sub

    Private Sub txtNazwiskoM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazwiskoM.GotFocus
        txtInfo.Text = "Wpisz nazwisko dziecka, któremu chcesz nadać imię"

    End Sub

    Private Sub txtNazwiskoM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNazwiskoM.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))

        ' Keys let through unchanged in this first test: backspace (8), Enter (13), space (32), &
        ' (38), hyphen (45), period (46) and digits 48 to 57.
        If keyAscii <> 8 And keyAscii <> 13 And keyAscii <> 32 And keyAscii <> 38 And keyAscii <> 45 And keyAscii <> 46 And (keyAscii <= 47 Or keyAscii >= 58) Then
            ' Next come ASCII letters: A to Z is 65 to 90 and a to z is 97 to 122.
            If (keyAscii <= 64 Or keyAscii >= 91) And (keyAscii <= 96 Or keyAscii >= 123) Then
                ' Any other key passes only if its upper-case form is one of the nine Polish
                ' capitals, so ł passes as Ł. A key such as ! (33) fails all three tests, so it
                ' shows the warning and is discarded through e.Handled.
                If UCase(Chr(keyAscii)) <> "Ą" And UCase(Chr(keyAscii)) <> "Ć" And UCase(Chr(keyAscii)) <> "Ę" And UCase(Chr(keyAscii)) <> "Ł" And UCase(Chr(keyAscii)) <> "Ń" And UCase(Chr(keyAscii)) <> "Ó" And UCase(Chr(keyAscii)) <> "Ś" And UCase(Chr(keyAscii)) <> "Ź" And UCase(Chr(keyAscii)) <> "Ż" Then
                    MsgBox("Użyte zostać mogą jedynie litery, cyfry, myślnik, znak &, kropka i spacja", MsgBoxStyle.Exclamation, "Wprowadzanie nazwiska do formularza danych")
                    keyAscii = 0
                    e.Handled = True
                    Exit Sub
                End If
            End If
        End If


        ' Enter is swallowed, and so is any key except backspace while the box already holds 25
        ' characters. The length is read before the key is inserted, so at most 25 characters can
        ' be typed. In either case focus then goes to cboImię1 if a gender has been entered.
        If keyAscii = 13 Or (Len(txtNazwiskoM.Text) = 25 And Not keyAscii = 8) Then
            keyAscii = 0
            e.Handled = True
            If txtPłećM.Text <> vbNullString Then cboImię1.Focus()
        End If

    End Sub

    Private Sub txtNazwiskoM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazwiskoM.Leave
        ' Leaving the surname box demands first a gender and then a surname, returning focus to
        ' the first empty one; text made only of spaces counts as empty.
        If Trim(txtPłećM.Text) = vbNullString Then
            txtPłećM.Focus()
            Exit Sub
        ElseIf Trim(txtNazwiskoM.Text) = vbNullString Then
            txtNazwiskoM.Focus()
            Exit Sub
        End If

        ' Only in the name-choice mode is the surname turned into a number and the chosen method
        ' run.
        If optWybórImion.Checked Then               'nazwisko na liczby
            Dim i0 As Short

            ' n2 must start at 0 because it accumulates over the loop; the For bound Len(wyraz) is
            ' evaluated once, before the first pass.
            n2 = 0
            wyraz = Trim(txtNazwiskoM.Text)
            lewuj()
            For i0 = 1 To Len(wyraz)
                ' ObliczNumerBis gets the character position and leaves a value in n0, which is
                ' added to the running total; for a five-letter surname this runs for positions 1
                ' to 5.
                ObliczNumerBis(i0)
                n2 = n2 + n0
            Next i0

            ' numereczek takes its input in n1, and its result is read back from n1 and narrowed
            ' to Short in l3.
            n1 = n2
            numereczek()
            l3 = CShort(n1)

            ' The box shows wyraz as it stands after lewuj and the loop, then two spaces and the
            ' number; this assignment raises txtNazwiskoM_TextChanged.
            txtNazwiskoM.Text = wyraz + "  " + l3.ToString
            ' optMetoda2 selects Metoda2; every other state, including no method checked, runs
            ' Metoda1.
            If optMetoda2.Checked Then
                Metoda2()
            Else
                Metoda1()
            End If
        End If
    End Sub

    Private Sub txtPłećM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPłećM.GotFocus
        txtInfo.Text = "Określ płeć (k/m) dziecka, dla którego poszukujesz imion"

    End Sub

    Private Sub txtPłećM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPłećM.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))

        ' An m or k in either case, or Enter, is stored lower-cased in seksus. Enter therefore
        ' stores a carriage return, which is neither m nor k.
        If LCase(Chr(keyAscii)) = "m" Or LCase(Chr(keyAscii)) = "k" Or keyAscii = 13 Then
            seksus = LCase(Chr(keyAscii))
        ElseIf keyAscii <> 8 Then
            MsgBox("W polu tekstowym płci mogą zostać użyte jedynie litery: k, m", MsgBoxStyle.Exclamation, "Użycie znaków w formularzu wprowadzania danych")
            keyAscii = 0
        End If

        ' Writing back Chr(keyAscii) leaves accepted keys as typed, while a rejected key is both
        ' blanked and marked handled, so it never reaches the box.
        e.KeyChar = Chr(keyAscii)
        If keyAscii = 0 Then e.Handled = True

        ' seksus is tested before the key lands in the box, so a valid m or k sends focus to the
        ' date picker at once.
        If seksus = "m" Or seksus = "k" Then DataM.Focus()

    End Sub
    'programowa zmiana wyglądu formularza danych Dusza/Realizacje/Cele lub Data urodzenia kandydata
    Private Sub chkDataUr_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDataUr.CheckedChanged
        ' ustawFormę runs before the controls are toggled, so the enabled states set below are the
        ' ones left after it.
        ustawFormę()
        fraPamięć.Enabled = Not chkDataUr.Checked
        cboNumer.Enabled = Not chkDataUr.Checked
        cboSpisy.Enabled = Not chkDataUr.Checked
        optPrognozaIndywidualna.Enabled = Not chkDataUr.Checked
        optProgramZycia.Enabled = Not chkDataUr.Checked
        optOptimum.Enabled = Not chkDataUr.Checked
        optWybórImion.Enabled = Not chkDataUr.Checked
        optBierzmowanie.Enabled = Not chkDataUr.Checked

        ' SchowajOsobęNum is called only when the box is turned on; turning it off just re-enables
        ' the controls.
        If chkDataUr.Checked Then SchowajOsobęNum()
    End Sub
    'Imię bierzmowania
    Private Sub DataI_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataI.GotFocus
        txtInfo.Text = "Wpisz datę urodzenia osoby dla której poszukujesz imienia bierzmowania"

    End Sub

    Private Sub DataI_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataI.ValueChanged
        ' An empty picker text clears the life path, soul, realisation and goal boxes. Otherwise
        ' d, m and y are filled before ObliczDatę runs, the same order as in DataM_ValueChanged.
        If DataI.Text = vbNullString Then
            txtDrogaŻycia.Text = Nothing
            txtDusza.Text = Nothing
            txtRealizacja.Text = Nothing
            txtCele.Text = Nothing
        Else
            d = DataI.Value.Day
            m = DataI.Value.Month
            y = DataI.Value.Year
            'wyświetlenie Dnia Tygodnia
            DzienTygodniaI.Value = DataI.Value
            ObliczDatę()
        End If

    End Sub

    Private Sub DataM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataM.GotFocus
        txtInfo.Text = "Wpisz datę urodzin dziecka, któremu chcesz nadać imię"

    End Sub
    'kontroluje czy określono płeć i nazwisko dziecka
    Private Sub DataM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataM.Leave

        ' Gender is checked before surname, so with both empty only the gender prompt appears;
        ' both prompts end with the same wyrnum(5) text.
        If txtPłećM.Text = vbNullString Then
            txtInfo.Text = "Określ płeć" + wyrnum(5)
            txtPłećM.Focus()
        ElseIf txtNazwiskoM.Text = vbNullString Then
            txtInfo.Text = "Wpisz nazwisko" + wyrnum(5)
            txtNazwiskoM.Focus()
        End If

    End Sub

    Private Sub txtPłećM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPłećM.TextChanged
        ' The whole text is compared case-insensitively: m or k sets seksus, and anything else,
        ' including a box emptied by backspace, clears it.
        If LCase(txtPłećM.Text) = "m" Or LCase(txtPłećM.Text) = "k" Then
            seksus = LCase(txtPłećM.Text)
        Else
            seksus = Nothing
        End If

    End Sub

    Private Sub DataM_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataM.ValueChanged

        'zapisanie do pamięci daty urodzenia czyli zapamiętanie kandydata
        d = DataM.Value.Day
        m = DataM.Value.Month
        y = DataM.Value.Year

        'wyświetlenie Dnia Tygodnia
        DzienTygodniaM.Value = DataM.Value

        ' ObliczDatę runs before ObliczŻywioł, once d, m and y hold the new date.
        ObliczDatę()
        ObliczŻywioł()
    End Sub
    Private Sub chkUży1M_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUży1M.CheckedChanged
        ' This recomputes only when the box is checked and both names are chosen; unchecking it
        ' does nothing here. chkUży2M_CheckedChanged follows the same rule.
        If chkUży1M.Checked And cboImię1.Text <> vbNullString And cboImię2.Text <> vbNullString Then ObliczZawartość()

    End Sub

    Private Sub chkUży2M_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUży2M.CheckedChanged
        If chkUży2M.Checked And cboImię1.Text <> vbNullString And cboImię2.Text <> vbNullString Then ObliczZawartość()

    End Sub

    Private Sub txtDrogaŻyciaM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDrogaŻyciaM.TextChanged
        'sprowadzanie do liczby droga życia dziecka
        DrogaŻycia = CShort(txtDrogaŻyciaM.Text)
        ' CShort needs the box to hold a whole number within Short range. The value reaches
        ' numereczek through n1, and CByte needs the result left in n1 to be within 0 to 255.
        n1 = DrogaŻycia
        numereczek()
        DrogaŻ = CByte(n1)

    End Sub

    Private Sub txtDrogaŻycia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDrogaŻycia.TextChanged
        'sprowadzanie do liczby droga życia osoby
        If txtDrogaŻycia.Text <> vbNullString Then
            ' An empty box is skipped; otherwise the same CShort, numereczek and CByte steps as
            ' for the child's box store the result in DrogaŻ.
            DrogaŻycia = CShort(txtDrogaŻycia.Text)
            n1 = DrogaŻycia
            numereczek()
            DrogaŻ = CByte(n1)
        End If

    End Sub

    Private Sub cboCele_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCele.GotFocus
        ' The prompt is written only in the matching mode; otherwise the info text stays as it
        ' was.
        If optDobierzBierzmo.Checked Then txtInfo.Text = "Wybierz oczekiwaną Liczbę Duszy, Liczbę Realizacji i Cele Ekspresji osoby"

    End Sub
    Private Sub cboCele_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCele.SelectedIndexChanged
        If optDobierzBierzmo.Checked Then
            ' i is declared outside the loop because its value after Exit For selects the row used
            ' below; with no match the loop ends with i = k + 1.
            Dim i As Short

            cboImię3.Items.Clear()
            ' celle holds two-digit counts, one per value of DrogaŻ. For DrogaŻ = 3, characters 5
            ' and 6 are read, giving k triples to search.
            Dim k As Short = CShort(Mid(celle, 2 * DrogaŻ - 1, 2))

            ' dureacel(DrogaŻ) stores the triples as consecutive characters, and entry i uses
            ' characters 3i-2, 3i-1 and 3i, so i = 2 reads characters 4, 5 and 6. The combo text
            ' must be a space, the first character, four spaces, the second, four spaces and the
            ' third.
            For i = 1 To k
                If cboCele.Text = " " + Mid(dureacel(DrogaŻ), 3 * i - 2, 1) + Space(4) + Mid(dureacel(DrogaŻ), 3 * i - 1, 1) + Space(4) + Mid(dureacel(DrogaŻ), 3 * i, 1) Then Exit For
            Next i

            ' cel(i) gives how many entries row i of doskoewent holds, and the list is rebuilt
            ' from them in order.
            For j As Short = 1 To cel(i)
                cboImię3.Items.Add(doskoewent(i, j))
            Next j
            ' Making the first entry the text needs cel(i) to be at least 1. ObliczZawartość then
            ' runs before ObliczBierzmo, the same order used by the other confirmation-name
            ' handlers.
            cboImię3.Text = cboImię3.Items(0).ToString

            ObliczZawartość()
            ObliczBierzmo()
        End If

    End Sub

    Private Sub cboImię3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboImię3.GotFocus
        If optDobierzBierzmo.Checked Then
            txtInfo.Text = "Dobierz imię bierzmowania osoby z dobranych imion świętych i / lub błogosławionych"
        Else
            txtInfo.Text = "Dobierz imię bierzmowania osoby ze spisu imion świętych i / lub błogosławionych"
        End If

    End Sub

    Private Sub cboImię3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboImię3.SelectedIndexChanged
        ObliczZawartość()
        ObliczBierzmo()

    End Sub

    Private Sub optDobierzBierzmo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDobierzBierzmo.CheckedChanged
        ' The selected option takes system colours and the other turns white on navy; Refresh
        ' repaints both before DobierzBierzmo runs.
        If optDobierzBierzmo.Checked Then
            optDobierzBierzmo.BackColor = SystemColors.Control
            optDobierzBierzmo.ForeColor = SystemColors.ControlText
            optPrzeglądBazy.BackColor = Color.Navy
            optPrzeglądBazy.ForeColor = Color.White
            optDobierzBierzmo.Refresh()
            optPrzeglądBazy.Refresh()
            DobierzBierzmo()
        End If

    End Sub

    Private Sub optPrzeglądBazy_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPrzeglądBazy.CheckedChanged
        ' This mirrors optDobierzBierzmo_CheckedChanged with the roles swapped; PrzeglądBazy runs
        ' before the prompt is written.
        If optPrzeglądBazy.Checked Then
            optPrzeglądBazy.BackColor = SystemColors.Control
            optPrzeglądBazy.ForeColor = SystemColors.ControlText
            optDobierzBierzmo.BackColor = Color.Navy
            optDobierzBierzmo.ForeColor = Color.White
            optDobierzBierzmo.Refresh()
            optPrzeglądBazy.Refresh()
            PrzeglądBazy()
            txtInfo.Text = "Dobierz imię bierzmowania osoby ze spisu imion świętych i / lub błogosławionych"
        End If

    End Sub

    Private Sub chkBłogo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBłogo.CheckedChanged
        ' While either box is checked, the list is rebuilt by the active mode's method. With both
        ' unchecked it is emptied and the totals are recomputed from the empty text.
        ' chkŚwięci_CheckedChanged repeats this logic.
        If chkBłogo.Checked Or chkŚwięci.Checked Then
            If optPrzeglądBazy.Checked Then
                PrzeglądBazy()
            Else
                DobierzBierzmo()
            End If
        Else
            cboImię3.Items.Clear()
            cboImię3.Text = Nothing
            ObliczZawartość()
            ObliczBierzmo()
        End If

    End Sub

    Private Sub chkŚwięci_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkŚwięci.CheckedChanged
        If chkBłogo.Checked Or chkŚwięci.Checked Then
            If optPrzeglądBazy.Checked Then
                PrzeglądBazy()
            Else
                DobierzBierzmo()
            End If
        Else
            cboImię3.Items.Clear()
            cboImię3.Text = Nothing
            ObliczZawartość()
            ObliczBierzmo()
        End If

    End Sub

    Private Sub txtŻywioł_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtŻywioł.TextChanged

    End Sub

    Private Sub txtPłećI_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPłećI.GotFocus
        ' The prompt ending is wyrnum indexed by l0, whereas DataM_Leave always uses wyrnum(5).
        txtInfo.Text = "Określ płeć (k/m)" + wyrnum(l0)

    End Sub

    Private Sub txtPłećI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPłećI.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))

        ' Unlike txtPłećM_KeyPress, an accepted key only moves focus to DataI and sets no shared
        ' field.
        If LCase(Chr(keyAscii)) = "m" Or LCase(Chr(keyAscii)) = "k" Or keyAscii = 13 Then
            DataI.Focus()
        ElseIf keyAscii <> 8 Then
            MsgBox("W polu tekstowym płci mogą zostać użyte jedynie litery: k, m", MsgBoxStyle.Exclamation, "Użycie znaków w formularzu wprowadzania danych")
            keyAscii = 0
        End If

        e.KeyChar = Chr(keyAscii)
        If keyAscii = 0 Then e.Handled = True

    End Sub

    Private Sub txtPłećI_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPłećI.Leave
        txtPłećI.Text = LCase(txtPłećI.Text)

        ' If the browse option is already on, PrzeglądBazy is called directly. Otherwise, checking
        ' the option raises optPrzeglądBazy_CheckedChanged, which calls PrzeglądBazy, so the list
        ' is rebuilt once either way.
        If optPrzeglądBazy.Checked Then PrzeglądBazy() Else optPrzeglądBazy.Checked = True

    End Sub

    Private Sub cboImię3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboImię3.TextChanged
        ' This handler and the five like it share one rule: with l0 = 7 and any of the person's
        ' three fields filled, totals are recomputed; in any other case they are cleared. The test
        ' reads the person's name fields, not cboImię3's own text.
        If l0 = 7 And (txtImię1I.Text <> vbNullString Or txtImię2I.Text <> vbNullString Or txtNazwiskoI.Text <> vbNullString) Then ObliczZawartość() Else WyzerujZawartość()

    End Sub

    Private Sub cboImię1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboImię1.TextChanged

        ' The child's fields use l0 = 5 instead. For example, with l0 = 5 and all three fields
        ' empty, or with l0 = 7, WyzerujZawartość runs.
        If l0 = 5 And (cboImię1.Text <> vbNullString Or cboImię2.Text <> vbNullString Or txtNazwiskoM.Text <> vbNullString) Then ObliczZawartość() Else WyzerujZawartość()
    End Sub

    Private Sub cboImię2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboImię2.TextChanged
        If l0 = 5 And (cboImię1.Text <> vbNullString Or cboImię2.Text <> vbNullString Or txtNazwiskoM.Text <> vbNullString) Then ObliczZawartość() Else WyzerujZawartość()
    End Sub

    Private Sub txtNazwiskoI_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazwiskoI.GotFocus
        txtInfo.Text = "Wpisz nazwisko" + wyrnum(l0)

    End Sub

    Private Sub txtNazwiskoI_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazwiskoI.TextChanged
        If l0 = 7 And (txtImię1I.Text <> vbNullString Or txtImię2I.Text <> vbNullString Or txtNazwiskoI.Text <> vbNullString) Then ObliczZawartość() Else WyzerujZawartość()

    End Sub

    Private Sub txtNazwiskoM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazwiskoM.TextChanged
        If l0 = 5 And (cboImię1.Text <> vbNullString Or cboImię2.Text <> vbNullString Or txtNazwiskoM.Text <> vbNullString) Then ObliczZawartość() Else WyzerujZawartość()

    End Sub

    Private Sub txtImię1I_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImię1I.GotFocus
        txtInfo.Text = "Wpisz pierwsze imię" + wyrnum(l0)

    End Sub

    Private Sub txtImię1I_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImię1I.Leave
        ' Leaving by any route, a mouse click elsewhere included, moves focus to the second name,
        ' and leaving that box moves focus to the surname.
        txtImię2I.Focus()

    End Sub

    Private Sub txtImię1I_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImię1I.TextChanged
        If l0 = 7 And (txtImię1I.Text <> vbNullString Or txtImię2I.Text <> vbNullString Or txtNazwiskoI.Text <> vbNullString) Then ObliczZawartość() Else WyzerujZawartość()

    End Sub

    Private Sub txtImię2I_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImię2I.GotFocus
        txtInfo.Text = "Wpisz drugie imię" + wyrnum(l0)

    End Sub

    Private Sub txtImię2I_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImię2I.Leave
        txtNazwiskoI.Focus()

    End Sub

    Private Sub txtImię2I_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImię2I.TextChanged
        If l0 = 7 And (txtImię1I.Text <> vbNullString Or txtImię2I.Text <> vbNullString Or txtNazwiskoI.Text <> vbNullString) Then ObliczZawartość() Else WyzerujZawartość()

    End Sub
    'opcje umieszczania informacji o imieniu na wydruku karty
    'wyświetlanie na wydruku karty numerologicznej Żywiołu: (...)
    Private Sub chkUży1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUży1.CheckedChanged
        ' Each of the twelve print-option handlers copies its box's state into the matching shared
        ' flag whenever the box changes; none of these flags is read in this file.
        Uzy1 = chkUży1.Checked

    End Sub
    Private Sub chkUży2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUży2.CheckedChanged
        Uzy2 = chkUży2.Checked

    End Sub
    'Symbolu liczby: (...)
    Private Sub chkUży3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUży3.CheckedChanged
        Uzy3 = chkUży3.Checked

    End Sub
    Private Sub chkUży4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUży4.CheckedChanged
        Uzy4 = chkUży4.Checked

    End Sub
    'Cechy: (...)
    Private Sub chkUży5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUży5.CheckedChanged
        Uzy5 = chkUży5.Checked

    End Sub
    Private Sub chkUży6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUży6.CheckedChanged
        Uzy6 = chkUży6.Checked

    End Sub
    'wyliczenie akcentów
    Private Sub chkAkt1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAkt1.CheckedChanged
        Akt1 = chkAkt1.Checked

    End Sub

    Private Sub chkAkt2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAkt2.CheckedChanged
        Akt2 = chkAkt2.Checked

    End Sub
    'wyliczenie fiksacji
    Private Sub chkAkt3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAkt3.CheckedChanged
        Akt3 = chkAkt3.Checked

    End Sub

    Private Sub chkAkt4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAkt4.CheckedChanged
        Akt4 = chkAkt4.Checked

    End Sub
    'wyliczenie obecności
    Private Sub chkAkt5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAkt5.CheckedChanged
        Akt5 = chkAkt5.Checked

    End Sub

    Private Sub chkAkt6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAkt6.CheckedChanged
        Akt6 = chkAkt6.Checked

    End Sub

    Private Sub frmNumer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Only a right-button press on the form's own surface runs pomoc.bat from the program
        ' folder. The doubled quotes wrap the path so folders with spaces work, and the window
        ' opens minimized with focus.
        If e.Button = MouseButtons.Right Then Shell("""" & Application.StartupPath + "\pomoc.bat""", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub optMarsylianski_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMarsylianski.CheckedChanged
        If optMarsylianski.Checked Then
            ' l0 is set before ustawFormę is called, as in the chart modes below. This option also
            ' enables the chart button and takes system colours, leaving the other options'
            ' colours unchanged.
            l0 = 9
            ustawFormę()
            optMarsylianski.BackColor = SystemColors.Control
            optMarsylianski.ForeColor = SystemColors.ControlText
            cmdWykreślKartęNum.Enabled = True
        End If

    End Sub

    Private Sub cmdPodpis_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPodpis.GotFocus
        txtInfo.Text = "Obecny Podpis został utworzony jako Imię i Nazwisko"

    End Sub

    ' The chart modes: each option sets l0 and rebuilds the form through ustawFormę, like
    ' optMarsylianski. The transits start from the current date and time.
    Private Sub optKartaIndywidualna_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optKartaIndywidualna.CheckedChanged
        If optKartaIndywidualna.Checked Then l0 = 1 : ustawFormę()
    End Sub

    Private Sub optKartaPartnerska_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optKartaPartnerska.CheckedChanged
        If optKartaPartnerska.Checked Then l0 = 2 : ustawFormę()
    End Sub

    Private Sub optPrognozaIndywidualna_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPrognozaIndywidualna.CheckedChanged
        ' Checking cmdDataZegarowa runs its handler, which writes Now into both pickers and
        ' releases the button again.
        If optPrognozaIndywidualna.Checked Then l0 = 3 : ustawFormę() : cmdDataZegarowa.Checked = True
    End Sub

    Private Sub optProgramZycia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optProgramZycia.CheckedChanged
        If optProgramZycia.Checked Then l0 = 4 : ustawFormę()
    End Sub

    Private Sub optWybórImion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optWybórImion.CheckedChanged
        If optWybórImion.Checked Then l0 = 5 : ustawFormę()
    End Sub

    Private Sub optOptimum_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOptimum.CheckedChanged
        If optOptimum.Checked Then l0 = 6 : ustawFormę()
    End Sub

    Private Sub optBierzmowanie_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBierzmowanie.CheckedChanged
        If optBierzmowanie.Checked Then l0 = 7 : ustawFormę()
    End Sub

    Private Sub chkZawartość_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkZawartość.CheckedChanged
        ' Index i pairs lblCyfra i with txtWibra i, so both arrays must list nine controls in
        ' matching order for the loop over 0 to 8.
        Dim lblCyfra() As Label = {lblCyfra0, lblCyfra1, lblCyfra2, lblCyfra3, lblCyfra4, lblCyfra5, lblCyfra6, lblCyfra7, lblCyfra8}
        Dim txtWibra() As TextBox = {txtWibra0, txtWibra1, txtWibra2, txtWibra3, txtWibra4, txtWibra5, txtWibra6, txtWibra7, txtWibra8}
        ' The letter content of the child's names is shown only while the box is checked.
        lblWibracje.Visible = chkZawartość.Checked
        lblZawartość.Visible = chkZawartość.Checked
        For i As Short = 0 To 8
            lblCyfra(i).Visible = chkZawartość.Checked
            txtWibra(i).Visible = chkZawartość.Checked
        Next
        ' Values are computed only when the boxes become visible; hiding them leaves their
        ' contents as they were.
        If chkZawartość.Checked Then ObliczZawartość()
    End Sub

    Private Sub cmdDataZegarowa_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDataZegarowa.CheckedChanged
        ' "Data bieżąca" sets the forecast to the clock's date and time. The button is released
        ' again so that it can be pressed once more.
        If cmdDataZegarowa.Checked Then
            ' Each picker raises its own ValueChanged handler when the new value differs, so the
            ' forecast fields are recalculated through them.
            DataUniwersalna.Value = Now
            CzasUniwersalny.Value = Now
            ' Resetting Checked re-enters this handler with Checked False, which does nothing.
            cmdDataZegarowa.Checked = False
        End If
    End Sub

    Private Sub DataUniwersalna_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataUniwersalna.GotFocus
        txtInfo.Text = "Wpisz datę prognozy (dd-mm-rrrr)"
    End Sub

    Private Sub DataUniwersalna_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataUniwersalna.ValueChanged
        ' Universal and personal vibrations of the forecast date. The universal year is the
        ' vibration of the calendar year; the other fields follow from it and from txtRO.
        n1 = DataUniwersalna.Value.Year
        ' The year number goes into numereczek through n1, and txtRU shows whatever numereczek
        ' leaves in n1.
        numereczek()
        txtRU.Text = n1.ToString
        ' The five routines run in this fixed order after txtRU is written; a time change alone
        ' reruns only du, in CzasUniwersalny_ValueChanged.
        mu() : du() : ro() : mo() : dzo()
    End Sub

    Private Sub CzasUniwersalny_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CzasUniwersalny.GotFocus
        txtInfo.Text = "Wpisz czas prognozy (gg:mm)"
    End Sub

    Private Sub CzasUniwersalny_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CzasUniwersalny.Leave
        ' Leaving the time picker moves on to the chart button, the last step of the forecast
        ' input.
        cmdWykreślKartęNum.Focus()
    End Sub

    Private Sub CzasUniwersalny_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CzasUniwersalny.ValueChanged
        ' A time change reruns only du; the year-based fields keep their values.
        du()
    End Sub

End Class
