' Lays out the frmNumer form for the current value of l0 and computes the numbers it shows.
' ustawFormę recolours the option buttons, captions the action button and shows or hides panels
' and fields for l0. WyświetlNumer takes the date and names from the field set that l0 selects and
' fills the number boxes; ObliczBierzmo runs it first and then reads those boxes back.
' PrzeglądBazy and DobierzBierzmo fill cboImię3 from bierz_k or bierz_m, chosen by txtPłećI, and
' DobierzBierzmo also fills cboCele from dureacel. wczytajNumerlLocal copies control geometry into
' the karta arrays once per set of blokuj, and SchowajOsobęNum empties the person fields and moves
' ObecnyRecord past the last record.
Partial Public Class frmNumer
    Inherits System.Windows.Forms.Form

    Sub ustawFormę()

        Dim txtCyfra() As TextBox = {txtWibra0, txtWibra1, txtWibra2, txtWibra3, txtWibra4, txtWibra5, txtWibra6, txtWibra7, txtWibra8}
        Dim lblCyfra() As Label = {lblCyfra0, lblCyfra1, lblCyfra2, lblCyfra3, lblCyfra4, lblCyfra5, lblCyfra6, lblCyfra7, lblCyfra8}

        ' Every call first paints all eight option buttons. The three painted red with white text
        ' (optOptimum, optWybórImion, optBierzmowanie) are the ones whose branches below disable
        ' cmdWykreślKartęNum (l0 = 6, 5, 7).
        optKartaIndywidualna.BackColor = Color.FromArgb(255, 255, 128)
        optOptimum.BackColor = Color.Red
        optKartaPartnerska.BackColor = Color.FromArgb(255, 255, 128)
        optPrognozaIndywidualna.BackColor = Color.FromArgb(128, 255, 128)
        optProgramZycia.BackColor = Color.FromArgb(128, 255, 128)
        optWybórImion.BackColor = Color.Red
        optBierzmowanie.BackColor = Color.Red
        optMarsylianski.BackColor = Color.FromArgb(128, 255, 128)

        optKartaIndywidualna.ForeColor = Color.Black
        optOptimum.ForeColor = Color.White
        optKartaPartnerska.ForeColor = Color.Black
        optPrognozaIndywidualna.ForeColor = Color.Black
        optProgramZycia.ForeColor = Color.Black
        optWybórImion.ForeColor = Color.White
        optBierzmowanie.ForeColor = Color.White
        optMarsylianski.ForeColor = Color.Black

        ' Each branch handles one l0 value (1 to 7, or 9). It sets the button caption, picks the
        ' hint in txtInfo by whether a person is filled in, and gives the matching option default
        ' colours and a check. No branch matches any other value, so then no option is restored or
        ' checked here.
        If l0 = 1 Then
            cmdWykreślKartęNum.Text = "Wykreśl Kartę Numerologiczną"
            If txtImię1.Text <> vbNullString Then
                txtInfo.Text = "Wykreśl Kartę Numerologiczną dla wybranej osoby"
            Else
                txtInfo.Text = "Wybierz osobę z numerologicznego spisu lub przycisk Nowe Dane"
            End If
            optKartaIndywidualna.BackColor = DefaultBackColor
            optKartaIndywidualna.ForeColor = DefaultForeColor
            optKartaIndywidualna.Checked = True
            cmdWykreślKartęNum.Enabled = (LCase(cboSpisy.Text) = "postaci") Or (LCase(cboSpisy.Text) = "demo")
        ElseIf l0 = 2 Then
            cmdWykreślKartęNum.Text = "Wykreśl Kartę Numerologiczną"
            ' The partner card needs both txtOsoba1 and txtOsoba2 filled in before it shows the
            ' ready hint; one empty field gives the "choose a person" hint.
            If txtOsoba1.Text <> vbNullString And txtOsoba2.Text <> vbNullString Then
                txtInfo.Text = "Wykreśl Kartę Numerologiczną dla wybranych osób"
            Else
                txtInfo.Text = "Wybierz osobę z numerologicznego spisu lub przycisk Nowe Dane"
            End If
            optKartaPartnerska.BackColor = DefaultBackColor
            optKartaPartnerska.ForeColor = DefaultForeColor
            optKartaPartnerska.Checked = True
            cmdWykreślKartęNum.Enabled = (LCase(cboSpisy.Text) = "postaci") Or (LCase(cboSpisy.Text) = "demo")
        ElseIf l0 = 3 Then
            cmdWykreślKartęNum.Text = "Sporządź Tranzyty"
            If txtImię1.Text <> vbNullString Then
                txtInfo.Text = "Sporządź Numerologiczne Tranzyty dla wybranej osoby"
            Else
                txtInfo.Text = "Wybierz osobę z numerologicznego spisu lub przycisk Nowe Dane"
            End If
            optPrognozaIndywidualna.BackColor = DefaultBackColor
            optPrognozaIndywidualna.ForeColor = DefaultForeColor
            optPrognozaIndywidualna.Checked = True
            cmdWykreślKartęNum.Enabled = True
        ElseIf l0 = 4 Then
            cmdWykreślKartęNum.Text = "Wykreśl Program Życia"
            If txtImię1.Text <> vbNullString Then
                txtInfo.Text = "Sporządź Program Życia dla wybranej osoby"
            Else
                txtInfo.Text = "Wybierz osobę z numerologicznego spisu lub przycisk Nowe Dane"
            End If
            optProgramZycia.BackColor = DefaultBackColor
            optProgramZycia.ForeColor = DefaultForeColor
            optProgramZycia.Checked = True
            cmdWykreślKartęNum.Enabled = True
        ElseIf l0 = 5 Then
            cmdWykreślKartęNum.Text = "Wykreśl Kartę Numerologiczną"
            If txtImię1.Text <> vbNullString Then
                txtInfo.Text = "Wykreśl Kartę Numerologiczną dla wybranej osoby"
            Else
                txtInfo.Text = "Wybierz osobę z numerologicznego spisu lub przycisk Nowe Dane"
            End If
            optWybórImion.BackColor = DefaultBackColor
            optWybórImion.ForeColor = DefaultForeColor
            optWybórImion.Checked = True
            cmdWykreślKartęNum.Enabled = False
        ElseIf l0 = 6 Then
            cmdWykreślKartęNum.Text = "Dobierz Podpis i Pseudonim"
            If txtImię1.Text <> vbNullString Then
                txtInfo.Text = "Dobierz Podpis i Pseudonim dla wybranej osoby"
            Else
                txtInfo.Text = "Wybierz osobę z numerologicznego spisu lub przycisk Nowe Dane"
            End If
            optOptimum.BackColor = DefaultBackColor
            optOptimum.ForeColor = DefaultForeColor
            optOptimum.Checked = True
            cmdWykreślKartęNum.Enabled = False
        ElseIf l0 = 7 Then
            cmdWykreślKartęNum.Text = "Wykreśl Kartę Numerologiczną"
            If txtImię1.Text <> vbNullString Then
                txtInfo.Text = "Wykreśl Kartę Numerologiczną dla wybranej osoby"
            Else
                txtInfo.Text = "Wybierz osobę z numerologicznego spisu lub przycisk Nowe Dane"
            End If
            optBierzmowanie.BackColor = DefaultBackColor
            optBierzmowanie.ForeColor = DefaultForeColor
            optBierzmowanie.Checked = True
            cmdWykreślKartęNum.Enabled = False
        ElseIf l0 = 9 Then
            cmdWykreślKartęNum.Text = "Wykreśl Trójkąt Marsyliański"
            If txtImię1.Text <> vbNullString Then
                txtInfo.Text = "Wykreśl Trójkat Marsyliański dla wybranej osoby"

            Else
                txtInfo.Text = "Wybierz osobę z numerologicznego spisu lub przycisk Nowe Dane"

            End If
            optMarsylianski.BackColor = DefaultBackColor
            optMarsylianski.ForeColor = DefaultForeColor
            optMarsylianski.Checked = True
            cmdWykreślKartęNum.Enabled = True
        End If

        ' chkDataUr is shown only for l0 below 3 or equal to 9. ksymena is true only when the box
        ' is both shown and checked, so a hidden box that is still checked counts as false.
        chkDataUr.Visible = (l0 < 3) Or (l0 = 9)
        ksymena = chkDataUr.Visible And chkDataUr.Checked

        ' Only the partner card (l0 = 2) with ksymena switches DzienTygodnia to a full date "
        ' dd-MM-yyyy" with up-down arrows. Every other case shows the weekday name (" dddd") with
        ' the drop-down and singular captions. For example, l0 = 1 with the box checked still gets
        ' the weekday format.
        If ksymena And l0 = 2 Then
            lblData.Text = "Daty urodzenia"
            chkDataUr.Text = "Tylko daty urodzenia"
            DzienTygodnia.CustomFormat = " dd-MM-yyyy"
            DzienTygodnia.ShowUpDown = True
        Else
            DzienTygodnia.CustomFormat = " dddd"
            DzienTygodnia.ShowUpDown = False
            lblData.Text = "Data urodzenia"
            chkDataUr.Text = "Tylko data urodzenia"
        End If

        ' The memory frame, the person A/B options and cmdWprowadzDane are disabled for l0 = 6 and
        ' l0 = 8 and enabled for every other value.
        fraPamięć.Enabled = (l0 <> 6) And (l0 <> 8)
        optOsobaA.Enabled = (l0 <> 6) And (l0 <> 8)
        optOsobaB.Enabled = (l0 <> 6) And (l0 <> 8)
        cmdWprowadzDane.Enabled = (l0 <> 6) And (l0 <> 8)

        ' fraMetody shows only for l0 = 5 and fraBierzmowanie only for l0 = 7. fraDaneOsob covers
        ' all remaining values, so exactly one of the three frames is visible.
        fraMetody.Visible = (l0 = 5)
        fraBierzmowanie.Visible = (l0 = 7)
        fraDaneOsob.Visible = (l0 <> 5) And (l0 <> 7)
        ' For l0 = 5, exactly one of fraLiczby and fraLiczbyImion is visible: optMetoda1 checked
        ' gives fraLiczbyImion, otherwise fraLiczby. fraLiczby is also hidden for l0 = 3 and l0 =
        ' 9.
        fraLiczby.Visible = (l0 <> 3) And (l0 <> 9) And Not (l0 = 5 And optMetoda1.Checked)
        fraLiczbyImion.Visible = (l0 = 5 And optMetoda1.Checked)
        fraPrognoza.Visible = (l0 = 3)
        g1 = 0
        ' The chkUży boxes, which decide the parts of txtPodpis below and of osobabior in używane,
        ' are hidden only for l0 = 3.
        chkUży1.Visible = (l0 <> 3)
        chkUży2.Visible = (l0 <> 3)
        chkUży3.Visible = (l0 <> 3)
        chkUży4.Visible = (l0 <> 3)
        chkUży5.Visible = (l0 <> 3)
        chkUży6.Visible = (l0 <> 3)

        ' The chkAkt boxes are hidden for l0 = 4 and l0 = 6.
        chkAkt1.Visible = (l0 <> 4) And (l0 <> 6)
        chkAkt2.Visible = (l0 <> 4) And (l0 <> 6)
        chkAkt3.Visible = (l0 <> 4) And (l0 <> 6)
        chkAkt4.Visible = (l0 <> 4) And (l0 <> 6)
        chkAkt5.Visible = (l0 <> 4) And (l0 <> 6)
        chkAkt6.Visible = (l0 <> 4) And (l0 <> 6)

        fraMetoda.Visible = (l0 = 5 And optMetoda2.Checked)
        ' Each change-date picker and its label follow whether the matching extra surname
        ' (txtNazwisko2 or txtNazwisko3) has text. The chkNazw boxes also need l0 = 4.
        DataZm1.Visible = (txtNazwisko2.Text <> vbNullString)
        lblDataZm1.Visible = (txtNazwisko2.Text <> vbNullString)
        chkNazw1.Visible = (txtNazwisko2.Text <> vbNullString And l0 = 4)
        DataZm2.Visible = (txtNazwisko3.Text <> vbNullString)
        lblDataZm2.Visible = (txtNazwisko3.Text <> vbNullString)
        chkNazw2.Visible = (txtNazwisko3.Text <> vbNullString And l0 = 4)
        ' The soul, realisation and goals fields are hidden for l0 = 4 and for l0 = 5 with
        ' optMetoda1. In that second case the four method-1 fields below take their place.
        lblDusza.Visible = (l0 <> 4) And Not (l0 = 5 And optMetoda1.Checked)
        lblOsobowość.Visible = (l0 <> 4) And Not (l0 = 5 And optMetoda1.Checked)
        lblPrzeznaczenie.Visible = (l0 <> 4) And Not (l0 = 5 And optMetoda1.Checked)
        txtDusza.Visible = (l0 <> 4) And Not (l0 = 5 And optMetoda1.Checked)
        txtRealizacja.Visible = (l0 <> 4) And Not (l0 = 5 And optMetoda1.Checked)
        txtCele.Visible = (l0 <> 4) And Not (l0 = 5 And optMetoda1.Checked)

        ' Power, current signature and future fields are shown only for l0 below 3 or l0 = 6.
        lblMoc.Visible = (l0 < 3) Or (l0 = 6)
        txtMoc.Visible = (l0 < 3) Or (l0 = 6)
        lblObecnyPodpis.Visible = (l0 < 3) Or (l0 = 6)
        txtObecnyPodpis.Visible = (l0 < 3) Or (l0 = 6)
        lblPrzyszłość.Visible = (l0 < 3) Or (l0 = 6)
        txtPrzyszłość.Visible = (l0 < 3) Or (l0 = 6)
        lblLiczbaDnia.Visible = (l0 = 5 And optMetoda1.Checked)
        txtLiczbaDnia.Visible = (l0 = 5 And optMetoda1.Checked)
        lblLiteraImienia.Visible = (l0 = 5 And optMetoda1.Checked)
        txtLiteraImienia.Visible = (l0 = 5 And optMetoda1.Checked)
        lblLiczbaImienia.Visible = (l0 = 5 And optMetoda1.Checked)
        txtLiczbaImienia.Visible = (l0 = 5 And optMetoda1.Checked)
        lblŻywioł.Visible = (l0 = 5 And optMetoda1.Checked)
        txtŻywioł.Visible = (l0 = 5 And optMetoda1.Checked)

        ' The signature is built only when txtPodpis is empty, so text the user typed is kept. The
        ' checked parts are joined with single spaces; if chkUży1 is unchecked the result starts
        ' with a space, and WyświetlNumer trims it before use.
        If txtPodpis.Text = vbNullString Then
            If chkUży1.Checked Then txtPodpis.Text = txtImię1.Text
            If chkUży2.Checked Then txtPodpis.Text = txtPodpis.Text & " " & txtImię2.Text
            If chkUży3.Checked Then txtPodpis.Text = txtPodpis.Text & " " & txtImię3.Text
            If chkUży4.Checked Then txtPodpis.Text = txtPodpis.Text & " " & txtNazwisko.Text
            If chkUży5.Checked Then txtPodpis.Text = txtPodpis.Text & " " & txtNazwisko2.Text
            If chkUży6.Checked Then txtPodpis.Text = txtPodpis.Text & " " & txtNazwisko3.Text
        End If

        chkPseudo1.Visible = (l0 <> 5) And (l0 <> 7)
        chkPseudo2.Visible = (l0 <> 5) And (l0 <> 7)


        ' The title is rebuilt from its fixed prefix on every call, so mode names do not pile up
        ' across calls.
        frmEzo.Text = "EZOTERYK 2.0 DEMO      N U M E R O L O G I A      "
        ' This second pass sets cmdWykreślKartęNum.Enabled again, and its value is the one that
        ' remains. For l0 = 1 or 2 it also trims cboSpisy.Text and accepts the exact,
        ' case-sensitive text "Spisy tematyczne".
        If l0 = 1 Then
            frmEzo.Text = frmEzo.Text & "INDYWIDUALNA KARTA NUMEROLOGICZNA"
            cmdWykreślKartęNum.Enabled = LCase(Trim(cboSpisy.Text)) = "postaci" Or LCase(Trim(cboSpisy.Text)) = "demo" Or Trim(cboSpisy.Text) = "Spisy tematyczne"
        ElseIf l0 = 2 Then
            frmEzo.Text = frmEzo.Text & "PARTNERSKA KARTA NUMEROLOGICZNA"
            cmdWykreślKartęNum.Enabled = LCase(Trim(cboSpisy.Text)) = "postaci" Or LCase(Trim(cboSpisy.Text)) = "demo" Or Trim(cboSpisy.Text) = "Spisy tematyczne"
        ElseIf l0 = 3 Then
            frmEzo.Text = frmEzo.Text & "INDYWIDUALNE TRANZYTY NUMEROLOGICZNE"
            cmdWykreślKartęNum.Enabled = True
        ElseIf l0 = 4 Then
            ' progzyc is reset to 0 each time the form is set for l0 = 4.
            progzyc = 0
            frmEzo.Text = frmEzo.Text & "NUMEROLOGICZNY PROGRAM ŻYCIA"
            cmdWykreślKartęNum.Enabled = True
        ElseIf l0 = 5 Then
            frmEzo.Text = frmEzo.Text & "WYBÓR IMION DZIECKA"
            cmdWykreślKartęNum.Enabled = False
        ElseIf l0 = 6 Then
            frmEzo.Text = frmEzo.Text & "DOBÓR PODPISU I PSEUDONIMU"
            cmdWykreślKartęNum.Enabled = False
        ElseIf l0 = 7 Then
            frmEzo.Text = frmEzo.Text & "WYBÓR IMION BIERZMOWANIA"
            cmdWykreślKartęNum.Enabled = False
        ElseIf l0 = 9 Then
            frmEzo.Text = frmEzo.Text & "TRÓJKĄT   MARSYLIAŃSKI"
            cmdWykreślKartęNum.Enabled = True
        End If

        h = 0
        cboNumer.Focus()
    End Sub
    ''' <summary>
    ''' Tests a(0) through a(8) against fixed ratios of a(0), and on the first failing test sets ok
    ''' to 0 and returns. ok is never set to any other value here, so the caller must set it
    ''' beforehand. Example with a(0) = 10: a(1) must be at least 3, a(2) from 5 to 8 and no more
    ''' than a(4) and above a(3), a(3) from 4 to 7, a(4) from 5 to 8, a(7) nonzero and below 0.5,
    ''' a(6) nonzero and at most 5, and a(8) from 0.5 to 1.
    ''' </summary>
    Sub UwzględnijZawartość()

        If a(1) < 0.3 * a(0) Or (a(1) > 0.6 * a(0) And a(1) < a(8)) Then ok = 0 : Exit Sub
        If a(2) < 0.5 * a(0) Or a(2) > 0.8 * a(0) Or a(2) > a(4) Or a(2) <= a(3) Then ok = 0 : Exit Sub
        If a(3) < 0.4 * a(0) Or a(3) > 0.7 * a(0) Then ok = 0 : Exit Sub
        If a(4) < 0.5 * a(0) Or a(4) > 0.8 * a(0) Then ok = 0 : Exit Sub
        If a(5) = 0 Or a(6) = 0 Or a(7) = 0 Or a(7) >= 0.5 Or a(6) > 0.5 * a(0) Or a(8) < 0.5 Or a(8) > 1 Then ok = 0
    End Sub
    ''' <summary>
    ''' Joins the trimmed name and surname fields whose chkUży boxes are checked into osobabior,
    ''' with one space between parts. Example: only chkUży1 "Anna" and chkUży4 "Nowak" checked gives
    ''' "Anna Nowak". A checked but empty field still adds a space.
    ''' </summary>
    Sub używane()
        osobabior = vbNullString
        If chkUży1.Checked Then osobabior = osobabior & Trim(txtImię1.Text) & " "
        If chkUży2.Checked Then osobabior = osobabior & Trim(txtImię2.Text) & " "
        If chkUży3.Checked Then osobabior = osobabior & Trim(txtImię3.Text) & " "
        If chkUży4.Checked Then osobabior = osobabior & Trim(txtNazwisko.Text) & " "
        If chkUży5.Checked Then osobabior = osobabior & Trim(txtNazwisko2.Text) & " "
        If chkUży6.Checked Then osobabior = osobabior & Trim(txtNazwisko3.Text) & " "
        ' The length test keeps Left from getting -1 when nothing is checked; osobabior then stays
        ' empty.
        If Len(osobabior) > 0 Then osobabior = Strings.Left(osobabior, Len(osobabior) - 1)
    End Sub

    ''' <summary>
    ''' While blokuj is set, records Left, Top, Width, Height and font size of every listed control
    ''' into kartaL, kartaT, kartaW, kartaH and kartaF, then clears blokuj so later calls do
    ''' nothing.
    ''' </summary>
    Private Sub wczytajNumerlLocal()

        Dim ścieżka1() As System.Windows.Forms.Control = {txtOsoba1, txtOsoba2, fraPamięć, cboNumer, cboSpisy, fraDaneOsob, fraLiczby, fraPamięć, txtInfo, cmdWykreślKartęNum, cmdNowaOsoba, cmdZapiszDane, cmdUsuńDane, optKartaIndywidualna, optKartaPartnerska, optPrognozaIndywidualna, optProgramZycia, optOptimum, optWybórImion, optBierzmowanie, optMarsylianski, cmdPrzeglądaj, cmdZamknij, fraBierzmowanie, fraMetody, fraPrognoza, fraLiczbyImion}
        Dim ścieżka2() As System.Windows.Forms.Control = {lblPłeć, txtPłeć, lblUrzędowe, lblUżywane, lblData, Data, DzienTygodnia, lblImię1, chkAkt1, chkUży1, txtImię1, lblImię2, chkAkt2, chkUży2, txtImię2, lblImię3, chkAkt3, chkUży3, txtImię3, lblNazwisko, chkAkt4, chkUży4, txtNazwisko, lblNazwisko2, chkAkt5, chkUży5, lblPseudonim1, txtNazwisko2, chkPseudo1, lblDataZm1, DataZm1, lblNazwisko3, chkAkt6, chkUży6, lblPseudonim2, txtNazwisko3, chkPseudo2, lblDataZm2, DataZm2, lblPodpis, cmdPodpis, txtPodpis}
        Dim ścieżka3() As System.Windows.Forms.Control = {lblDrogaŻycia, txtDrogaŻycia, lblDusza, txtDusza, lblOsobowość, txtRealizacja, lblPrzeznaczenie, txtCele, lblMoc, txtMoc, lblObecnyPodpis, txtObecnyPodpis, lblPrzyszłość, txtPrzyszłość}
        Dim ścieżka4() As System.Windows.Forms.Control = {optOsobaA, optOsobaB, cmdWprowadzDane}
        Dim ścieżka5() As System.Windows.Forms.Control = {lblPłećI, txtPłećI, lblUżywaneI, lblDataI, DataI, DzienTygodniaI, lblImie1I, chkUży1I, txtImię1I, lblImie2I, chkUży2I, txtImię2I, lblBierzmo, chkUży3I, cboImię3, lblNazwiskoI, txtNazwiskoI, fraBierzmo, fraImiona, lblCele, cboCele, txtLiczby, lblWibracjeI, lblCyfra0I, lblCyfra1I, lblCyfra2I, lblCyfra3I, lblCyfra4I, lblCyfra5I, lblCyfra6I, lblCyfra7I, lblCyfra8I, lblZawartośćI, txtWibra0I, txtWibra1I, txtWibra2I, txtWibra3I, txtWibra4I, txtWibra5I, txtWibra6I, txtWibra7I, txtWibra8I}
        Dim ścieżka6() As System.Windows.Forms.Control = {lblPłećM, txtPłećM, lblDataM, DataM, DzienTygodniaM, lblMetoda, optMetoda2, optMetoda1, fraMetoda, lblNazwiskoM, txtNazwiskoM, lblUżyM, chkZawartość, lblImie1, chkUży1M, cboImię1, lblImie2, chkUży2M, cboImię2, lblWibracje, lblCyfra0, lblCyfra1, lblCyfra2, lblCyfra3, lblCyfra4, lblCyfra5, lblCyfra6, lblCyfra7, lblCyfra8, lblZawartość, txtWibra0, txtWibra1, txtWibra2, txtWibra3, txtWibra4, txtWibra5, txtWibra6, txtWibra7, txtWibra8}
        Dim ścieżka7() As System.Windows.Forms.Control = {cmdDataZegarowa, lblPrognozaNum, lblWibracjeUniwersalne, lblWibracjeOsobiste, lblPrognoza, DataUniwersalna, txtPrognoza, txtDU, txtMU, txtRU, txtDO, txtMO, txtRO, lblCzasPrognozy, CzasUniwersalny, lblDU, lblMU, lblRU, lblDO, lblMO, lblRO}
        Dim ścieżka8() As System.Windows.Forms.Control = {lblDrogaŻyciaM, txtDrogaŻyciaM, lblLiczbaDnia, txtLiczbaDnia, lblLiteraImienia, txtLiteraImienia, lblLiczbaImienia, txtLiczbaImienia, lblŻywioł, txtŻywioł}

        ' The eight groups fill consecutive slots starting at 0, 27, 69, 83, 86, 128, 167 and 188,
        ' ending at slot 197. Each loop bound equals its array length minus one. Adding or
        ' removing a control means changing that bound and every later offset.
        If blokuj Then

            For i As Int16 = 0 To 26
                kartaL(i) = ścieżka1(i).Left : kartaT(i) = ścieżka1(i).Top : kartaW(i) = ścieżka1(i).Width : kartaH(i) = ścieżka1(i).Height : kartaF(i) = ścieżka1(i).Font.Size
            Next
            For j As Int16 = 0 To 41
                kartaL(j + 27) = ścieżka2(j).Left : kartaT(j + 27) = ścieżka2(j).Top : kartaW(j + 27) = ścieżka2(j).Width : kartaH(j + 27) = ścieżka2(j).Height : kartaF(j + 27) = ścieżka2(j).Font.Size
            Next
            For k As Int16 = 0 To 13
                kartaL(k + 69) = ścieżka3(k).Left : kartaT(k + 69) = ścieżka3(k).Top : kartaW(k + 69) = ścieżka3(k).Width : kartaH(k + 69) = ścieżka3(k).Height : kartaF(k + 69) = ścieżka3(k).Font.Size
            Next
            For l As Int16 = 0 To 2
                kartaL(l + 83) = ścieżka4(l).Left : kartaT(l + 83) = ścieżka4(l).Top : kartaW(l + 83) = ścieżka4(l).Width : kartaH(l + 83) = ścieżka4(l).Height : kartaF(l + 83) = ścieżka4(l).Font.Size
            Next
            For m As Int16 = 0 To 41
                kartaL(m + 86) = ścieżka5(m).Left : kartaT(m + 86) = ścieżka5(m).Top : kartaW(m + 86) = ścieżka5(m).Width : kartaH(m + 86) = ścieżka5(m).Height : kartaF(m + 86) = ścieżka5(m).Font.Size
            Next
            For n As Int16 = 0 To 38
                kartaL(n + 128) = ścieżka6(n).Left : kartaT(n + 128) = ścieżka6(n).Top : kartaW(n + 128) = ścieżka6(n).Width : kartaH(n + 128) = ścieżka6(n).Height : kartaF(n + 128) = ścieżka6(n).Font.Size
            Next
            For o As Int16 = 0 To 20
                kartaL(o + 167) = ścieżka7(o).Left : kartaT(o + 167) = ścieżka7(o).Top : kartaW(o + 167) = ścieżka7(o).Width : kartaH(o + 167) = ścieżka7(o).Height : kartaF(o + 167) = ścieżka7(o).Font.Size
            Next
            For p As Int16 = 0 To 9
                kartaL(p + 188) = ścieżka8(p).Left : kartaT(p + 188) = ścieżka8(p).Top : kartaW(p + 188) = ścieżka8(p).Width : kartaH(p + 188) = ścieżka8(p).Height : kartaF(p + 188) = ścieżka8(p).Font.Size
            Next
            blokuj = False
        End If

    End Sub

    ''' <summary>
    ''' The person's numbers, worked out as the conversion of the person lists does (frmEzo.Konwersja):
    ''' life path from the birth date, soul number from the vowels, realisation number from the
    ''' consonants and expression goals from all letters of the names and surnames, power number
    ''' from life path and goals, current signature from the signature's letters and destiny from
    ''' life path and signature. Names and date come from the fields of mode l0: the child (5), the
    ''' confirmation (7) or the person (the others).
    ''' </summary>
    Public Sub WyświetlNumer()
        Dim sumsam, sumspg, suma As Integer
        Dim imiona As String
        ' The date is taken from the field set that l0 selects, DataM for 5, DataI for 7 and Data
        ' otherwise. d, m and y must be set before ObliczDatę runs.
        If l0 = 5 Then
            d = DataM.Value.Day : m = DataM.Value.Month : y = DataM.Value.Year
        ElseIf l0 = 7 Then
            d = DataI.Value.Day : m = DataI.Value.Month : y = DataI.Value.Year
        Else
            d = Data.Value.Day : m = Data.Value.Month : y = Data.Value.Year
        End If
        ObliczDatę()
        If l0 = 5 Then
            wyraz = cboImię1.Text : lewuj() : imiona = wyraz
            wyraz = cboImię2.Text : lewuj() : imiona = imiona & wyraz
            wyraz = txtNazwiskoM.Text : lewuj() : imiona = imiona & wyraz
        ElseIf l0 = 7 Then
            imiona = Trim(txtImię1I.Text) & Trim(txtImię2I.Text) & Trim(cboImię3.Text) & Trim(txtNazwiskoI.Text)
        Else
            imiona = Trim(txtImię1.Text) & Trim(txtImię2.Text) & Trim(txtImię3.Text) & Trim(txtNazwisko.Text) & Trim(txtNazwisko2.Text) & Trim(txtNazwisko3.Text)
        End If
        ' With no names at all, the four name-based boxes are cleared and the signature step below
        ' still runs.
        If imiona = vbNullString Then
            txtDusza.Text = Nothing : txtRealizacja.Text = Nothing : txtCele.Text = Nothing : txtMoc.Text = Nothing
        Else
            ' The loop runs over the positions of wyraz, which is set just before it. Each letter
            ' adds to suma and to exactly one of sumsam or sumspg, so suma = sumsam + sumspg.
            wyraz = imiona
            For i As Short = 1 To Len(wyraz)
                ObliczNumerBis(i)
                suma += n0
                ' And binds tighter than Or in VB, so Y counts as a vowel only when iDruk(1) =
                ' "T"; otherwise it goes to sumspg. DobierzBierzmo uses the same test.
                If zn = "A" Or zn = "E" Or zn = "I" Or zn = "O" Or zn = "U" Or zn = "Ą" Or zn = "Ę" Or zn = "Ó" Or zn = "Y" And iDruk(1) = "T" Then
                    sumsam += n0
                Else
                    sumspg += n0
                End If
            Next
            n1 = sumsam : numerek33() : txtDusza.Text = n1.ToString
            n1 = sumspg : numerek33() : txtRealizacja.Text = n1.ToString
            n1 = suma : numerek33() : txtCele.Text = n1.ToString
            ' This line reuses n1 as left by the goals line above, adds DrogaŻycia to it and
            ' passes the result through numereczek, so it must stay after that line.
            n1 = DrogaŻycia + n1 : numereczek() : txtMoc.Text = n1.ToString
        End If
        ' The signature is evaluated only outside l0 = 5 and 7. An empty signature clears
        ' txtObecnyPodpis but leaves txtPrzyszłość as it was.
        If l0 <> 5 And l0 <> 7 Then
            wyraz = Trim(txtPodpis.Text)
            If wyraz = vbNullString Then
                txtObecnyPodpis.Text = Nothing
            Else
                n1 = 0
                For i As Short = 1 To Len(wyraz)
                    ObliczNumerBis(i)
                    n1 += n0
                Next
                numereczek()
                txtObecnyPodpis.Text = n1.ToString
                n1 = DrogaŻycia + n1 : numereczek() : txtPrzyszłość.Text = n1.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the person's, the child's and the confirmation data: the form waits for a new person,
    ''' whom Zapisz Dane adds at the end of the list (ObecnyRecord after the last record).
    ''' </summary>
    Private Sub SchowajOsobęNum()
        txtPłeć.Text = Nothing : txtPodpis.Text = Nothing
        txtImię1.Text = Nothing : txtImię2.Text = Nothing : txtImię3.Text = Nothing
        txtNazwisko.Text = Nothing : txtNazwisko2.Text = Nothing : txtNazwisko3.Text = Nothing
        ' The change-date controls are hidden because the extra surnames are cleared, matching the
        ' rule in ustawFormę that shows them only when those surnames have text.
        DataZm1.Visible = False : lblDataZm1.Visible = False : chkNazw1.Visible = False
        DataZm2.Visible = False : lblDataZm2.Visible = False : chkNazw2.Visible = False
        txtPłećM.Text = Nothing : txtNazwiskoM.Text = Nothing : cboImię1.Text = Nothing : cboImię2.Text = Nothing
        txtPłećI.Text = Nothing : txtImię1I.Text = Nothing : txtImię2I.Text = Nothing : txtNazwiskoI.Text = Nothing : cboImię3.Text = Nothing
        ObecnyRecord = OstatniRecord + 1
    End Sub

    ''' <summary>
    ''' The person's data from which frmPseudonim chooses signature and pseudonym; the rest is kept
    ''' by cmdWykreślKartęNum_Click.
    ''' </summary>
    Private Sub pamietajZmienne()
        ' Plec is stored in lower case; the names are trimmed but keep their case.
        Plec = LCase(txtPłeć.Text)
        Imie1 = Trim(txtImię1.Text) : Imie2 = Trim(txtImię2.Text) : Imie3 = Trim(txtImię3.Text)
        Nazwisko1 = Trim(txtNazwisko.Text) : Nazwisko2 = Trim(txtNazwisko2.Text) : Nazwisko3 = Trim(txtNazwisko3.Text)
    End Sub

    ''' <summary>
    ''' cboImię3 gets the confirmation names of the person's sex: saints (ranga "s") and/or blessed
    ''' (ranga "b"), as chkŚwięci and chkBłogo say.
    ''' </summary>
    Private Sub PrzeglądBazy()
        Dim imiona(,) As String
        Dim ile As Short
        ' Only the exact text "k" selects bierz_k and LastIkb; any other text, "K" included, uses
        ' bierz_m and LastImb. Rows are read from 1 to ile, with column 1 holding the name and
        ' column 3 the rank letters.
        If txtPłećI.Text = "k" Then imiona = bierz_k : ile = LastIkb Else imiona = bierz_m : ile = LastImb
        cboImię3.Items.Clear()
        cboCele.Items.Clear()
        For i As Short = 1 To ile
            ' The test reads as (chkŚwięci and "s") or (chkBłogo and "b"). With both boxes
            ' unchecked no name is added, and a name with both letters is added only once.
            If chkŚwięci.Checked And InStr(imiona(i, 3), "s") > 0 Or chkBłogo.Checked And InStr(imiona(i, 3), "b") > 0 Then cboImię3.Items.Add(imiona(i, 1))
        Next
    End Sub

    ''' <summary>
    ''' Choice of a confirmation name. For the person's life path (DrogaŻ) dureacel gives triples of
    ''' soul number, realisation number and expression goals. The confirmation names of the
    ''' person's sex with which the person's names and surname give triple i go to doskoewent(i, 1
    ''' ... cel(i)); the triples that have names go to cboCele, and choosing the first fills cboImię3.
    ''' </summary>
    Private Sub DobierzBierzmo()
        Dim imiona(,) As String
        Dim ile, k, sam, spg As Short
        If txtPłećI.Text = "k" Then imiona = bierz_k : ile = LastIkb Else imiona = bierz_m : ile = LastImb
        ' celle: the number of dureacel triples for each life path, two digits each
        celle = Nothing
        ' Example: a dureacel(4) of 12 characters holds 4 triples and gives "04" at characters 7
        ' and 8 of celle. Mid(celle, 2 * DrogaŻ - 1, 2) reads that pair back into k.
        For i As Short = 1 To 9
            celle = celle & Format(Len(dureacel(i)) \ 3, "00")
        Next
        cboImię3.Items.Clear()
        cboCele.Items.Clear()
        cboCele.Text = Nothing
        ' DrogaŻ = 0 leaves both lists empty and skips the search.
        If DrogaŻ = 0 Then Exit Sub
        k = CShort(Mid(celle, 2 * DrogaŻ - 1, 2))
        For i As Short = 1 To k
            cel(i) = 0
        Next
        For j As Short = 1 To ile
            If chkŚwięci.Checked And InStr(imiona(j, 3), "s") > 0 Or chkBłogo.Checked And InStr(imiona(j, 3), "b") > 0 Then
                ' Each candidate name is placed in the confirmation slot between the second name
                ' and the surname, with no spaces. Unlike WyświetlNumer, every sum here goes
                ' through numereczek.
                wyraz = Trim(txtImię1I.Text) & Trim(txtImię2I.Text) & imiona(j, 1) & Trim(txtNazwiskoI.Text)
                sam = 0 : spg = 0
                For n As Short = 1 To Len(wyraz)
                    ObliczNumerBis(n)
                    If zn = "A" Or zn = "E" Or zn = "I" Or zn = "O" Or zn = "U" Or zn = "Ą" Or zn = "Ę" Or zn = "Ó" Or zn = "Y" And iDruk(1) = "T" Then
                        sam += n0
                    Else
                        spg += n0
                    End If
                Next
                n1 = sam : numereczek() : sam = n1
                n1 = spg : numereczek() : spg = n1
                n1 = sam + spg : numereczek()
                For i As Short = 1 To k
                    ' A name matches triple i when the three values written one after another
                    ' equal that slice of dureacel(DrogaŻ). For example, sam = 3, spg = 5 and n1 =
                    ' 8 give "358". Each triple stores at most 332 names; further matches are
                    ' dropped.
                    If Mid(dureacel(DrogaŻ), 3 * i - 2, 3) = sam.ToString & spg.ToString & n1.ToString And cel(i) < 332 Then
                        cel(i) += 1
                        doskoewent(i, cel(i)) = imiona(j, 1)
                    End If
                Next
            End If
        Next
        For i As Short = 1 To k
            ' Only triples that found at least one name are listed, with their digits four spaces
            ' apart, e.g. " 3    5    8".
            If cel(i) > 0 Then cboCele.Items.Add(" " + Mid(dureacel(DrogaŻ), 3 * i - 2, 1) + Space(4) + Mid(dureacel(DrogaŻ), 3 * i - 1, 1) + Space(4) + Mid(dureacel(DrogaŻ), 3 * i, 1))
        Next
        ' Setting SelectedIndex raises SelectedIndexChanged for the first listed triple. With no
        ' matches the list stays empty and nothing is selected.
        If cboCele.Items.Count > 0 Then cboCele.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The person's numbers with the chosen confirmation name; txtLiczby shows its triple of soul
    ''' number, realisation number and expression goals written as the items of cboCele are.
    ''' </summary>
    Private Sub ObliczBierzmo()
        ' WyświetlNumer runs first so that txtDusza, txtRealizacja and txtCele reflect the current
        ' cboImię3 before they are read back.
        WyświetlNumer()
        If cboImię3.Text = vbNullString Then
            txtLiczby.Text = Nothing
        Else
            ' Str puts a leading space before a non-negative number. So for values 3, 5 and 8
            ' txtLiczby reads " 3    5    8", the same form as the cboCele items.
            n1 = Val(txtDusza.Text) : numereczek() : wyraz = Str(n1)
            n1 = Val(txtRealizacja.Text) : numereczek() : wyraz = wyraz & Space(4) & n1.ToString
            n1 = Val(txtCele.Text) : numereczek() : txtLiczby.Text = wyraz & Space(4) & n1.ToString
        End If
    End Sub

End Class
