' Validates the numerology form for whichever chart option is checked, stores the chart kind in l0
' and the names, dates and numbers the chart needs in shared variables, and then switches windows
' so the chart can be drawn. numer, prognoza and Marsylianski draw onto a Graphics from what the
' click handler left behind: l0, wyraz, d/m/y, the d1bior…y2bior dates and the form's text boxes.
' Each drawing method runs the same opening of scale, print menu, Arial font, logo and spaced
' title, places its own lines with hlocate and hprint, and ends with stopka. Dates are written as
' two-character slices of ng for day and month, joined with the year.
Partial Public Class frmNumer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each branch sets l0 first, then checks its own fields and exits on the first gap, usually
    ''' giving that field the focus. Control reaches the window switching after the If chain only
    ''' when the branch passes. If none of the listed options is checked, l0 keeps its previous
    ''' value and no check runs.
    ''' </summary>
    Private Sub cmdWykreślKartęNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWykreślKartęNum.Click
        Dim txtVb() As TextBox
        txtVb = New TextBox() {txtWibra0, txtWibra1, txtWibra2, txtWibra3, txtWibra4, txtWibra5, txtWibra6, txtWibra7, txtWibra8}
        Dim wyrazDaty As String = Nothing
        Dim j As Byte
        If optKartaIndywidualna.Checked Then
            l0 = 1
            'sprawdzenie czy wszystkie dane są wprowadzone
            If Not ksymena And (txtPłeć.Text = Nothing Or txtImię1.Text = Nothing Or txtNazwisko.Text = Nothing Or txtPodpis.Text = Nothing Or Data.Text = Nothing) Then 'tryb zwykły 
                MsgBox("Uzupełnij dane" & wyrnum(l0), 48, "Wprowadzanie danych numerologicznych z formularza danych")
                If txtPłeć.Text = Nothing Then txtPłeć.Focus() : Exit Sub
                If txtImię1.Text = Nothing Then txtImię1.Focus() : Exit Sub
                If txtNazwisko.Text = Nothing Then txtNazwisko.Focus() : Exit Sub
                If txtPodpis.Text = Nothing Then txtPodpis.Focus() : Exit Sub
                If Data.Text = Nothing Then Data.Focus()
                Exit Sub
            Else
                ' For the individual chart, dbior, mbior and ybior hold the birth date.
                dbior = Data.Value.Day : mbior = Data.Value.Month : ybior = Data.Value.Year
                ' Day and month each take two characters of ng starting at 2 × value + 1: day 5
                ' reads Mid(ng, 11, 2) and month 12 reads Mid(ng, 25, 2). The year follows as its
                ' decimal digits.
                wyrazDaty = Mid(ng, 2 * dbior + 1, 2) & Mid(ng, 2 * mbior + 1, 2) & ybior.ToString
                'sprawdzanie czy wyrazDaty jest pozycją w datawzor()
                For j = 0 To 17
                    If wyrazDaty = datawzor(j) Then Exit For
                Next j
                ' The For loop leaves j at 18 only when it ran past datawzor(17) without Exit For,
                ' that is, when no entry matched. j is a Byte, so 18 fits.
                If j = 18 Then
                    MsgBox("Wersja demonstracyjna dopuszcza wykreślenie karty numerologicznej jedynie dla osób ze spisu Demo i Postaci", 48, "Wprowadzanie danych numerologicznych z formularza danych") : Exit Sub
                End If
                ' opisnum is True only for these two exact sex, first name, second name and
                ' surname sets; any other input makes it False.
                opisnum = (txtPłeć.Text = "m" And txtImię1.Text = "Klaudiusz" And txtImię2.Text = "Arkadiusz" And txtNazwisko.Text = "Kowalski") Or (txtPłeć.Text = "k" And txtImię1.Text = "Marcelina" And txtImię2.Text = "Klaudia" And txtNazwisko.Text = "Malinowska")
            End If

        ElseIf optKartaPartnerska.Checked Then
            l0 = 2
            ' In normal mode both person fields must be filled. The checks run in order, so only
            ' the first missing person is reported.
            If Not ksymena And (txtOsoba1.Text = Nothing Or txtOsoba2.Text = Nothing) Then 'tryb zwykły 
                If txtOsoba1.Text = Nothing Then MsgBox("Wprowadź dane pierwszej osoby, dla których chcesz sporzadzić numer. kartę partnerską", 48, "Wprowadzanie danych numerologicznych z formularza danych") : Exit Sub
                If txtOsoba2.Text = Nothing Then MsgBox("Wprowadź dane drugiej osoby, dla których chcesz sporzadzić numer. kartę partnerską", 48, "Wprowadzanie danych numerologicznych z formularza danych") : Exit Sub
                Exit Sub
            Else
                ' With ksymena, the two birth dates come from the Data and DzienTygodnia pickers.
                ' Otherwise d1bior…y2bior are used as they already stand. Both dates must pass the
                ' same datawzor match for the chart to go on.
                If ksymena = True Then d1bior = Data.Value.Day : m1bior = Data.Value.Month : y1bior = Data.Value.Year : d2bior = DzienTygodnia.Value.Day : m2bior = DzienTygodnia.Value.Month : y2bior = DzienTygodnia.Value.Year
                wyrazDaty = Mid(ng, 2 * d1bior + 1, 2) & Mid(ng, 2 * m1bior + 1, 2) & y1bior.ToString
                For j = 0 To 17
                    If wyrazDaty = datawzor(j) Then Exit For
                Next j
                If j = 18 Then MsgBox("Wersja demonstracyjna dopuszcza wykreślenie karty numerologicznej jedynie dla osób ze spisu Demo i Postaci", 48, "Wprowadzanie danych numerologicznych z formularza danych") : Exit Sub
                wyrazDaty = Mid(ng, 2 * d2bior + 1, 2) & Mid(ng, 2 * m2bior + 1, 2) & y2bior.ToString
                For j = 0 To 17
                    If wyrazDaty = datawzor(j) Then Exit For
                Next j
                If j = 18 Then MsgBox("Wersja demonstracyjna dopuszcza wykreślenie karty numerologicznej jedynie dla osób ze spisu Demo i Postaci", 48, "Wprowadzanie danych numerologicznych z formularza danych") : Exit Sub
            End If

        ElseIf optPrognozaIndywidualna.Checked Then
            l0 = 3
            ' The check order decides which field gets the focus. A missing sex only moves the
            ' focus and shows no message.
            If DataUniwersalna.Text = Nothing Then MsgBox("Uzupełnij datę, dla której chcesz sporządzić tranzyty numerologiczne", 48, "Wprowadzanie danych numerologicznych z formularza danych") : DataUniwersalna.Focus() : Exit Sub
            If txtPłeć.Text = Nothing Then txtPłeć.Focus() : Exit Sub
            If txtImię1.Text = Nothing Then MsgBox("Uzupełnij Imię", 48, "Wprowadzanie danych numerologicznych z formularza danych") : txtImię1.Focus() : Exit Sub
            If txtNazwisko.Text = Nothing Then MsgBox("Uzupełnij Nazwisko", 48, "Wprowadzanie danych numerologicznych z formularza danych") : txtNazwisko.Focus() : Exit Sub
            If Data.Text = Nothing Then MsgBox("Wprowadź datę urodzenia" & wyrnum(3), 48, "Wprowadzanie danych numerologicznych z formularza danych") : Data.Focus() : Exit Sub
            ' All six vibration fields of the forecast frame must hold text before transits can be
            ' drawn.
            If txtRU.Text = Nothing Or txtMU.Text = Nothing Or txtDU.Text = Nothing Or _
                    txtRO.Text = Nothing Or txtMO.Text = Nothing Or txtDO.Text = Nothing Then
                MsgBox("Uzupełnij dane potrzebne do obliczenia tranzytów", 48, "Wprowadzanie danych numerologicznych z formularza danych") : Exit Sub
            End If
            If txtNazwisko2.Text <> Nothing And DataZm1.Text = Nothing Then MsgBox("Wprowadź datę pierwszej zmiany nazwiska", 48, "Wprowadzanie danych numerologicznych z formularza danych") : Exit Sub
            If txtNazwisko3.Text <> Nothing And DataZm2.Text = Nothing Then MsgBox("Wprowadź datę drugiej zmiany nazwiska", 48, "Wprowadzanie danych numerologicznych z formularza danych") : Exit Sub
            ' And binds tighter than Or, so this compares year, then month, then day, and rejects
            ' a second change earlier than the first. For example, 2010-05-03 against 2010-05-10:
            ' years equal, months equal, 3 < 10, so it is rejected. It applies only when both
            ' extra surnames are filled.
            If txtNazwisko2.Text <> Nothing And txtNazwisko3.Text <> Nothing And (DataZm2.Value.Year < DataZm1.Value.Year Or DataZm2.Value.Year = DataZm1.Value.Year And DataZm2.Value.Month < DataZm1.Value.Month Or DataZm2.Value.Year = DataZm1.Value.Year And DataZm2.Value.Month = DataZm1.Value.Month And DataZm2.Value.Day < DataZm1.Value.Day) Then MsgBox("Data drugiej zmiany nazwiska nie może być wcześniejsza od daty pierwszej zmiany", 48, "Wprowadzanie danych numerologicznych z formularza danych") : Exit Sub
            ' The same year, month, day comparison keeps the first surname change from falling
            ' before the birth date.
            If txtNazwisko2.Text <> Nothing And (DataZm1.Value.Year < Data.Value.Year Or DataZm1.Value.Year = Data.Value.Year And DataZm1.Value.Month < Data.Value.Month Or DataZm1.Value.Year = Data.Value.Year And DataZm1.Value.Month = Data.Value.Month And DataZm1.Value.Day < Data.Value.Day) Then MsgBox("Data zmiany nazwiska nie może być wcześniejsza od daty urodzenia", 48, "Wprowadzanie danych numerologicznych z formularza danych") : Exit Sub
            ' For transits, dbior, mbior and ybior hold the forecast date, not the birth date as
            ' in l0 = 1.
            dbior = DataUniwersalna.Value.Day : mbior = DataUniwersalna.Value.Month : ybior = DataUniwersalna.Value.Year

        ElseIf optProgramZycia.Checked Then
            l0 = 4
            ' The visibility of both change-date pickers is recorded before any check, so it is
            ' updated even when validation then exits.
            dtz1 = DataZm1.Visible : dtz2 = DataZm2.Visible
            If txtImię1.Text = Nothing Then MsgBox("Uzupełnij Imię", 48, "Wprowadzanie danych numerologicznych z formularza danych") : txtImię1.Focus() : Exit Sub
            If txtNazwisko.Text = Nothing Then MsgBox("Uzupełnij Nazwisko", 48, "Wprowadzanie danych numerologicznych z formularza danych") : txtNazwisko.Focus() : Exit Sub
            If txtNazwisko2.Text <> Nothing And DataZm1.Text = Nothing Then MsgBox("Wprowadź datę pierwszej zmiany nazwiska", 48, "Wprowadzanie danych numerologicznych z formularza danych") : Exit Sub
            If txtNazwisko3.Text <> Nothing And DataZm2.Text = Nothing Then MsgBox("Wprowadź datę drugiej zmiany nazwiska", 48, "Wprowadzanie danych numerologicznych z formularza danych") : Exit Sub
            If txtNazwisko2.Text <> Nothing And txtNazwisko3.Text <> Nothing And (DataZm2.Value.Year < DataZm1.Value.Year Or DataZm2.Value.Year = DataZm1.Value.Year And DataZm2.Value.Month < DataZm1.Value.Month Or DataZm2.Value.Year = DataZm1.Value.Year And DataZm2.Value.Month = DataZm1.Value.Month And DataZm2.Value.Day < DataZm1.Value.Day) Then MsgBox("Data drugiej zmiany nazwiska nie może być wcześniejsza od daty pierwszej zmiany", 48, "Wprowadzanie danych numerologicznych z formularza danych") : Exit Sub
            If txtNazwisko2.Text <> Nothing And (DataZm1.Value.Year < Data.Value.Year Or DataZm1.Value.Year = Data.Value.Year And DataZm1.Value.Month < Data.Value.Month Or DataZm1.Value.Year = Data.Value.Year And DataZm1.Value.Month = Data.Value.Month And DataZm1.Value.Day < Data.Value.Day) Then MsgBox("Data zmiany nazwiska nie może być wcześniejsza od daty urodzenia", 48, "Wprowadzanie danych numerologicznych z formularza danych") : Exit Sub

        ElseIf optWybórImion.Checked Then
            l0 = 5
            If txtPłećM.Text = Nothing Then MsgBox("Określ płeć" & wyrnum(5), 48, "Wprowadzanie danych numerologicznych z formularza danych") : txtPłećM.Focus() : Exit Sub
            If DataM.Text = Nothing Then MsgBox("Wpisz datę urodzenia" & wyrnum(5), 48, "Wprowadzanie danych numerologicznych z formularza danych") : DataM.Focus() : Exit Sub
            If txtNazwiskoM.Text = Nothing Then MsgBox("Wpisz nazwisko" & wyrnum(5), 48, "Wprowadzanie danych numerologicznych z formularza danych") : txtNazwiskoM.Focus() : Exit Sub
            ' d, m and y take the birth date from this frame's own picker DataM, not from Data.
            d = DataM.Value.Day : m = DataM.Value.Month : y = DataM.Value.Year
            czyścik()

        ElseIf optOptimum.Checked Then
            l0 = 6
            ' The life path box is trimmed, so blanks count as empty. Its gap sends the focus to
            ' the Data picker, the same as a missing date.
            If txtImię1.Text = Nothing Or txtNazwisko.Text = Nothing Or Data.Text = Nothing Or txtPodpis.Text = Nothing Or Trim(txtDrogaŻycia.Text) = Nothing Then
                MsgBox("Uzupełnij dane" & wyrnum(l0), 48, "Wprowadzanie danych numerologicznych z formularza danych")
                If txtImię1.Text = Nothing Then txtImię1.Focus() : Exit Sub
                If txtNazwisko.Text = Nothing Then txtNazwisko.Focus() : Exit Sub
                If Data.Text = Nothing Or Trim(txtDrogaŻycia.Text) = Nothing Then Data.Focus() : Exit Sub
                If txtPodpis.Text = Nothing Then txtPodpis.Focus()
                Exit Sub
            End If
            ' If the derived signature or destiny fields are empty, only the focus moves back to
            ' the signature field; no message is shown.
            If Trim(txtObecnyPodpis.Text) = Nothing Or Trim(txtPrzyszłość.Text) = Nothing Then txtPodpis.Focus() : Exit Sub
            If Trim(txtDusza.Text) = Nothing Or Trim(txtRealizacja.Text) = Nothing Or Trim(txtCele.Text) = Nothing Then txtImię1.Focus() : Exit Sub
            Dim txtPse(), txtZawP() As TextBox, i As Int16
            txtPse = New TextBox() {frmPseudonim.txtZawPseudo0, frmPseudonim.txtZawPseudo1, frmPseudonim.txtZawPseudo2, frmPseudonim.txtZawPseudo3, frmPseudonim.txtZawPseudo4, frmPseudonim.txtZawPseudo5, frmPseudonim.txtZawPseudo6, frmPseudonim.txtZawPseudo7, frmPseudonim.txtZawPseudo8}
            txtZawP = New TextBox() {frmPseudonim.txtZawCałko0, frmPseudonim.txtZawCałko1, frmPseudonim.txtZawCałko2, frmPseudonim.txtZawCałko3, frmPseudonim.txtZawCałko4, frmPseudonim.txtZawCałko5, frmPseudonim.txtZawCałko6, frmPseudonim.txtZawCałko7, frmPseudonim.txtZawCałko8}
            ' frmPseudonim's lists, labels and the nine pairs of result boxes are cleared and
            ' refreshed, so a new run does not show the results of the previous one.
            frmPseudonim.lblPseudonim.Text = "Sugerowany pseudonim" : frmPseudonim.cboPseudonim.Items.Clear() : frmPseudonim.cboPseudonim.Text = Nothing : frmPseudonim.cboPseudonim.Refresh() : frmPseudonim.cboCele.Items.Clear() : frmPseudonim.cboCele.Text = Nothing : frmPseudonim.cboCele.Refresh()
            For i = 0 To 8
                txtPse(i).Text = Nothing : txtPse(i).Refresh() : txtZawP(i).Text = Nothing : txtZawP(i).Refresh()
            Next i
            frmPseudonim.txtLiczby.Text = Nothing
            d = Data.Value.Day : m = Data.Value.Month : y = Data.Value.Year
            ' The change dates are copied whether or not any surname change was entered.
            y1bior = DataZm1.Value.Year : y2bior = DataZm2.Value.Year : m1bior = DataZm1.Value.Month : m2bior = DataZm2.Value.Month : d1bior = DataZm1.Value.Day : d2bior = DataZm2.Value.Day
            ' The form's numbers are copied into shared variables, with podpisik starting as the
            ' current signature, for frmPseudonim to work from.
            Podpis = Trim(txtPodpis.Text) : ObecnyPodpis = txtObecnyPodpis.Text : podpisik = ObecnyPodpis : DrogaŻycia = txtDrogaŻycia.Text : Przeznaczenie = txtPrzyszłość.Text : LiczbaDuszy = txtDusza.Text : LiczbaRealizacji = txtRealizacja.Text : Cele = txtCele.Text
            frmPseudonim.cboPodpis.Items.Clear() : frmPseudonim.cboPrzeznaczenie.Items.Clear() : frmPseudonim.txtJakość.Text = Nothing
            Pse1 = chkPseudo1.Checked : Pse2 = chkPseudo2.Checked
            ' With both pseudonym boxes ticked and both extra surnames filled, the next line
            ' overwrites chkUży6's caption with "Drugi Pseudonim".
            If chkPseudo1.Checked And txtNazwisko2.Text <> Nothing Then frmPseudonim.chkUży5.Text = "Pseudonim" : frmPseudonim.chkUży6.Text = "Drugie Nazwisko"
            If chkPseudo2.Checked And txtNazwisko3.Text <> Nothing Then frmPseudonim.chkUży6.Text = "Drugi Pseudonim"

        ElseIf optBierzmowanie.Checked Then
            l0 = 7
            If txtImię1I.Text = Nothing Or cboImię3.Text = Nothing Or txtNazwiskoI.Text = Nothing Or DataI.Text = Nothing Then
                MsgBox("Uzupełnij dane" & wyrnum(l0), 48, "Wprowadzanie danych numerologicznych z formularza danych")
                If txtImię1I.Text = Nothing Then txtImię1I.Focus() : Exit Sub
                If txtNazwiskoI.Text = Nothing Then txtNazwiskoI.Focus() : Exit Sub
                If cboImię3.Text = Nothing Then cboImię3.Focus() : Exit Sub
                If DataI.Text = Nothing Then DataI.Focus()
                Exit Sub
            Else
                ' d, m and y come from the DataI picker of this frame.
                d = DataI.Value.Day : m = DataI.Value.Month : y = DataI.Value.Year

            End If
        ElseIf optMarsylianski.Checked Then
            l0 = 9
            If Not ksymena And (txtImię1.Text = Nothing Or txtNazwisko.Text = Nothing) Then
                MsgBox("Wprowadź osobę, dla której chcesz sporzadzić Trójkąt Marsyliański", 48, "Wprowadzanie danych numerologicznych z formularza danych") : Exit Sub
            Else
                If ksymena Then
                    ' With ksymena, the triangle is built from the birth date written the same way
                    ' as in the demo check.
                    wyraz = Mid(ng, 2 * Data.Value.Day + 1, 2) & Mid(ng, 2 * Data.Value.Month + 1, 2) & Data.Value.Year.ToString
                Else
                    wyraz = UCase(Trim(txtImię1.Text & txtNazwisko.Text))
                    ' Up to nine characters are kept, because the triangle array has nine columns
                    ' in its bottom row. Example: "ANNA" & "NOWAK" gives nine letters, which are
                    ' kept. "EWA" & "KOT" gives six, so with second name "MARIA" it becomes
                    ' "EWAMARIAKOT", cut to "EWAMARIAK".
                    If Len(wyraz) > 8 Then wyraz = Strings.Left(wyraz, 9) Else If txtImię2.Text <> Nothing Then wyraz = UCase(Trim(txtImię1.Text & txtImię2.Text & txtNazwisko.Text)) : wyraz = Strings.Left(wyraz, 9)
                End If
            End If
        End If

        ' This is reached only after the chosen branch passed; every failed check exited earlier,
        ' leaving the windows as they were.
        odkryj = "numer"
        Me.Hide()
        ' Archiwum, left in the menu by a Yi Jing chart before Menu, is hidden: it has no branch for
        ' numerology, and chosen from the chart it hid frmEzo and the chart, leaving no window.
        frmEzo.mnuArch.Visible = False
        ' The surname for the individual chart is picked by priority: the third if chkAkt6 is
        ' ticked and it is filled, then the second, then the first. If none applies, NazwiskoC
        ' keeps its previous value.
        If optKartaIndywidualna.Checked And ksymena = False Then
            Imie1 = Trim(txtImię1.Text)
            If chkAkt6.Checked And txtNazwisko3.Text <> Nothing Then
                NazwiskoC = Trim(txtNazwisko3.Text)
            ElseIf chkAkt5.Checked And txtNazwisko2.Text <> Nothing Then
                NazwiskoC = Trim(txtNazwisko2.Text)
            ElseIf chkAkt4.Checked And txtNazwisko.Text <> Nothing Then
                NazwiskoC = Trim(txtNazwisko.Text)
            End If
        ElseIf optProgramZycia.Checked Then
            ' The life programme and the optimum choice open their own forms and exit, so frm1 is
            ' not shown for them.
            progzyc = 0
            frmEzo.Hide()
            frmProgram.Show()
            frmEzo.Show()
            Exit Sub
        ElseIf optOptimum.Checked Then
            pamietajZmienne()
            frmEzo.Hide()
            frmPseudonim.Show()
            frmPseudonim.cmdTwórzPodpis.Focus()
            frmEzo.Show()
            Exit Sub
        ElseIf optBierzmowanie.Checked Then
            ' The confirmation frame's names and ticks are copied into the main fields, so numer
            ' draws them through the same code as l0 = 1. The surname changes are cleared so they
            ' do not enter the printed names.
            chkUży1.Checked = chkUży1I.Checked : chkUży2.Checked = chkUży2I.Checked : chkUży3.Checked = chkUży3I.Checked
            txtImię1.Text = txtImię1I.Text : txtImię2.Text = txtImię2I.Text : txtImię3.Text = cboImię3.Text : txtNazwisko.Text = txtNazwiskoI.Text
            txtNazwisko2.Text = Nothing : DataZm1.Text = Nothing : txtNazwisko3.Text = Nothing : DataZm2.Text = Nothing
        End If

        'schowanie formularza danych i powołanie formularza mogącego wstawić obliczenia do odpowiednich kratek
        frmEzo.Hide()
        ' wloz and aktywna are set around frm1.Show, with frmEzo hidden before and shown again
        ' after.
        ' The parent is set before frm1's window is made: under Mono, frm1's Load setting it makes
        ' the window anew and leaves the first one on screen after frm1 is closed.
        If frm1.MdiParent Is Nothing Then frm1.MdiParent = frmEzo
        wloz = True : frm1.Show() : aktywna = True
        'pokazanie formularza danych
        frmEzo.Show()
        ' Under Mono frm1, once hidden (Powrót), stays hidden when shown while frmEzo is hidden: it
        ' is shown again now, as in frmSpisImion.
        frm1.Show()
    End Sub

    ''' <summary>
    ''' The numerology chart drawn by glowka (frm1, print, PDF): the person with birth date and the
    ''' numbers of the form's fields (l0 = 1, 5, 7), or the two persons of the partner chart (l0 = 2)
    ''' with their life paths, the common life path and the agreement from the tabzgo table.
    ''' </summary>
    Public Sub numer(ByVal graph As Graphics)
        ' numer, prognoza and Marsylianski all open with this sequence; stopka closes each one.
        wybierzSkale()
        menuDrukShow()
        hName("Arial")
        hSize(14)
        poziomLogo = 0.5!
        hlocate(1, 7)
        wstawLogo(graph)
        ' Only l0 = 2 gets the partner layout; every other value prints the individual chart.
        If l0 = 2 Then
            hprint("P A R T N E R S K A   K A R T A   N U M E R O L O G I C Z N A", graph)
            hSize(11)
            ' The life paths of both persons from their birth dates, reduced to one digit
            n1 = d1bior + m1bior + y1bior : numereczek() : DrogaŻycia1 = n1
            ' numereczek works in place on the shared n1, so each sum is written to n1 before the
            ' call and read back after it. For 5.3.1990, n1 = 1998 is passed.
            n1 = d2bior + m2bior + y2bior : numereczek() : DrogaŻycia2 = n1
            ' The common path reduces the sum of the two already-reduced paths. For example, paths
            ' 7 and 8 pass 15.
            n1 = DrogaŻycia1 + DrogaŻycia2 : numereczek() : WDŻ = n1
            wyraz = Mid(ng, 2 * d1bior + 1, 2) & "." & Mid(ng, 2 * m1bior + 1, 2) & "." & y1bior.ToString
            ' Names are prefixed only in normal mode; with ksymena, only the dates are shown.
            If Not ksymena Then wyraz = Deklar.osoba1bior & ",  " & wyraz
            hlocate(8, 7) : hprint("Osoba A:  " & wyraz & "      Droga Życia: " & DrogaŻycia1.ToString, graph)
            wyraz = Mid(ng, 2 * d2bior + 1, 2) & "." & Mid(ng, 2 * m2bior + 1, 2) & "." & y2bior.ToString
            If Not ksymena Then wyraz = Deklar.osoba2bior & ",  " & wyraz
            hlocate(11, 7) : hprint("Osoba B:  " & wyraz & "      Droga Życia: " & DrogaŻycia2.ToString, graph)
            hlocate(16, 7) : hprint("Wspólna Droga Życia:  " & WDŻ.ToString, graph)
            ' tabzgo is looked up with the two reduced life paths as its indices.
            hlocate(19, 7) : hprint("Zgodność Dróg Życia:  " & tabzgo(DrogaŻycia1, DrogaŻycia2), graph)
        Else
            hprint("K A R T A   N U M E R O L O G I C Z N A", graph)
            hSize(11)
            WyświetlNumer()
            ' The inner Trims drop the gaps left by empty fields. "Jan", "" and "" give "Jan", not
            ' "Jan  ". The surname part is built the same way and then joined with one space.
            inn = Trim(Trim(txtImię1.Text) & " " & Trim(txtImię2.Text) & " " & Trim(txtImię3.Text)) & " " & Trim(Trim(txtNazwisko.Text) & " " & Trim(txtNazwisko2.Text) & " " & Trim(txtNazwisko3.Text))
            If Not ksymena Then
                hlocate(8, 7) : hprint("Imiona i nazwiska:  " & inn, graph)
                If Trim(txtPodpis.Text) <> vbNullString Then hlocate(11, 7) : hprint("Obecny podpis:  " & Trim(txtPodpis.Text), graph)
            End If
            ' The birth date is read from the shared d, m and y, not from a picker, because the
            ' click handler fills them from DataM or DataI depending on the frame.
            hlocate(14, 7) : hprint("Data urodzenia:  " & Mid(ng, 2 * d + 1, 2) & "." & Mid(ng, 2 * m + 1, 2) & "." & y.ToString, graph)
            hlocate(19, 7) : hprint("Droga Życia:  " & txtDrogaŻycia.Text, graph)
            If Not ksymena Then
                hlocate(22, 7) : hprint("Liczba Duszy:  " & txtDusza.Text, graph)
                hlocate(25, 7) : hprint("Liczba Realizacji:  " & txtRealizacja.Text, graph)
                hlocate(28, 7) : hprint("Cele Ekspresji:  " & txtCele.Text, graph)
                hlocate(31, 7) : hprint("Liczba Mocy:  " & txtMoc.Text, graph)
                ' The current signature and destiny lines are printed only when the current
                ' signature box holds text.
                If txtObecnyPodpis.Text <> vbNullString Then
                    hlocate(34, 7) : hprint("Obecny Podpis:  " & txtObecnyPodpis.Text, graph)
                    hlocate(37, 7) : hprint("Przeznaczenie:  " & txtPrzyszłość.Text, graph)
                End If
            End If
        End If
        stopka(graph)
    End Sub

    ''' <summary>
    ''' Numerology transits (l0 = 3): the person, the forecast's date and time, and the universal and
    ''' personal vibrations of the forecast frame's fields.
    ''' </summary>
    Public Sub prognoza(ByVal graph As Graphics)
        wybierzSkale()
        menuDrukShow()
        hName("Arial")
        hSize(14)
        poziomLogo = 0.5!
        hlocate(1, 7)
        wstawLogo(graph)
        hprint("T R A N Z Y T Y   N U M E R O L O G I C Z N E", graph)
        hSize(11)
        ' Only the first surname is printed; the surname changes are left out of the transits.
        inn = Trim(Trim(txtImię1.Text) & " " & Trim(txtImię2.Text) & " " & Trim(txtImię3.Text)) & " " & Trim(txtNazwisko.Text)
        wyraz = Mid(ng, 2 * DataUniwersalna.Value.Day + 1, 2) & "." & Mid(ng, 2 * DataUniwersalna.Value.Month + 1, 2) & "." & DataUniwersalna.Value.Year.ToString
        ' wyrazObraz joins the person and the forecast date with "_", for example "Jan Nowak_"
        ' followed by the date string.
        wyrazObraz = inn & "_" & wyraz
        hlocate(8, 7) : hprint("Osoba:  " & inn, graph)
        ' Unlike numer, the birth date is read straight from the Data picker.
        hlocate(11, 7) : hprint("Data urodzenia:  " & Mid(ng, 2 * Data.Value.Day + 1, 2) & "." & Mid(ng, 2 * Data.Value.Month + 1, 2) & "." & Data.Value.Year.ToString & "      Droga Życia:  " & txtDrogaŻycia.Text, graph)
        ' "HH:mm" gives the forecast time in 24-hour form.
        hlocate(14, 7) : hprint("Data i czas prognozy:  " & wyraz & "  " & Format(CzasUniwersalny.Value, "HH:mm"), graph)
        hlocate(19, 7) : hprint("Wibracje uniwersalne:   roku " & txtRU.Text & "    miesiąca " & txtMU.Text & "    dnia " & txtDU.Text, graph)
        hlocate(22, 7) : hprint("Wibracje osobiste:   roku " & txtRO.Text & "    miesiąca " & txtMO.Text & "    dnia " & txtDO.Text, graph)
        hlocate(25, 7) : hprint("Prognoza numerologiczna:  " & txtPrognoza.Text, graph)
        stopka(graph)
    End Sub

    ''' <summary>
    ''' Marseille triangle (l0 = 9) of the wyraz made in cmdWykreślKartęNum_Click (up to nine letters
    ''' of first name and surname, or the digits of the birth date): the bottom row holds the
    ''' characters' vibrations, each row above the sums of neighbours below reduced to one digit, up
    ''' to the apex.
    ''' </summary>
    Public Sub Marsylianski(ByVal graph As Graphics)
        ' rz holds rows 0 to 8 and columns 0 to 9. Column 0 is unused because the indices start at
        ' 1, so a word of at most nine characters fills the bottom row.
        Dim rz(8, 9) As Short
        Dim ile As Short
        wybierzSkale()
        menuDrukShow()
        hName("Arial")
        hSize(14)
        poziomLogo = 0.5!
        hlocate(1, 7)
        wstawLogo(graph)
        hprint("T R Ó J K Ą T   M A R S Y L I A Ń S K I", graph)
        wyrazObraz = wyraz
        ' ile is the word length and sets both the bottom-row width and the number of rows.
        ile = CShort(Len(wyraz))
        For i As Short = 1 To ile
            ' ObliczNumerBis is called with the character position, and its result is read back
            ' from the shared n0.
            ObliczNumerBis(i)
            rz(0, i) = n0
        Next
        ' Row j has ile − j entries, each made from the two entries below it. Bottom values 3, 5,
        ' 7 pass 8 and 12 to numereczek for row 1, and then the sum of those two results is
        ' reduced for the apex.
        For j As Short = 1 To ile - 1
            For i As Short = 1 To ile - j
                n1 = rz(j - 1, i) + rz(j - 1, i + 1)
                numereczek()
                rz(j, i) = n1
            Next
        Next
        hSize(16)
        ' With ile = 9 there are nine rows, and row 8 holds the single apex value.
        For j As Short = 0 To ile - 1
            ' the apex is bold
            If j = ile - 1 Then fontStyl = FontStyle.Bold
            For i As Short = 1 To ile - j
                ' Each row moves up by 6 and right by 4, half the column step of 8, so a value
                ' sits between its two sources. With ile = 9, the bottom row spans 28 to 92 at
                ' height 60, and the apex is at height 12, position 60.
                hlocate(60 - 6 * j, 20 + 8 * i + 4 * j)
                hprint(rz(j, i).ToString, graph)
            Next
        Next
        ' The font style is reset so the letters and stopka are not drawn in bold.
        fontStyl = FontStyle.Regular
        ' Letters are written under the bottom row only in normal mode; with ksymena, wyraz holds
        ' the date characters.
        If Not ksymena Then
            For i As Short = 1 To ile
                hlocate(66, 20 + 8 * i)
                hprint(Mid(wyrazObraz, i, 1), graph)
            Next
        End If
        stopka(graph)
    End Sub

End Class
