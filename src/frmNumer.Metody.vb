' Switches the form between two ways of choosing a child's names and computes the numbers shown
' for a forecast date. Metoda1 and Metoda2 each show one set of controls and hide the other, check
' the child's sex, surname and birth date, and then start their own name search. The mo, mu, ro
' and du routines each put a value into the shared Deklar.n1, pass it through Proced.numereczek
' and display what comes back. Because of this, mo reads txtRO and needs ro to run first, and du
' reads txtMU and needs mu to run first.
Option Strict Off
Option Explicit On

Partial Public Class frmNumer
    Inherits System.Windows.Forms.Form

    Private Sub Metoda1()
        fraMetoda.Visible = False
        fraLiczbyImion.Visible = True
        fraLiczby.Visible = False
        lblDusza.Visible = False
        lblOsobowość.Visible = False
        lblPrzeznaczenie.Visible = False
        txtDusza.Visible = False
        txtRealizacja.Visible = False
        txtCele.Visible = False
        lblŻywioł.Visible = True
        txtŻywioł.Visible = True
        lblLiczbaDnia.Visible = True
        txtLiczbaDnia.Visible = True
        lblLiteraImienia.Visible = True
        txtLiteraImienia.Visible = True
        lblLiczbaImienia.Visible = True
        txtLiczbaImienia.Visible = True

        ' The search runs only when both the surname and the sex are non-blank. Each check below
        ' stops at the first bad value, moves focus to that field and explains the problem in
        ' txtInfo.
        If Not (Trim(txtNazwiskoM.Text) = Nothing Or Trim(txtPłećM.Text) = Nothing) Then
            ToolTip1.SetToolTip(cboImię2, "Suma liczb nazwiska i obu imion musi być równa liczbie Drogi Życia")
            ToolTip1.SetToolTip(cboImię1, "Dzień urodzenia, pierwsza litera imienia oraz liczba imienia muszą być trzema różnymi liczbami tego samego żywiołu")
            ' The sex is accepted as k or m in either case.
            If LCase(txtPłećM.Text) <> "k" And LCase(txtPłećM.Text) <> "m" Then txtInfo.Text = "Określ płeć dziecka, dla którego poszukujesz imion" : txtPłećM.Focus() : Exit Sub
            If txtNazwiskoM.Text = Nothing Then txtInfo.Text = "Wpisz nazwisko dziecka, któremu chcesz wybrać imiona" : txtNazwiskoM.Focus() : Exit Sub
            If DataM.Text = Nothing Then DataM.Focus() : txtInfo.Text = "Wpisz rok urodzenia dziecka, któremu chcesz wybrać imiona" : Exit Sub
            ObliczŻywioł()
            ' Clearing the list first keeps names from an earlier search out of the new results.
            cboImię1.Items.Clear()
            ZnajdźPierwszeImię()
        End If
    End Sub

    Private Sub Metoda2()
        fraMetoda.Visible = True
        fraLiczby.Visible = True
        fraLiczbyImion.Visible = False

        lblDusza.Visible = True
        lblOsobowość.Visible = True
        lblPrzeznaczenie.Visible = True
        txtDusza.Visible = True
        txtRealizacja.Visible = True
        txtCele.Visible = True

        lblŻywioł.Visible = False
        txtŻywioł.Visible = False
        lblLiczbaDnia.Visible = False
        txtLiczbaDnia.Visible = False
        lblLiteraImienia.Visible = False
        txtLiteraImienia.Visible = False
        lblLiczbaImienia.Visible = False
        txtLiczbaImienia.Visible = False

        ' When the two options have the same checked state, optDoskonale is selected so that one
        ' mode is set.
        If optDoskonale.Checked = optEwentualnie.Checked Then optDoskonale.Checked = True
        If Not (Trim(txtNazwiskoM.Text) = Nothing Or Trim(txtPłećM.Text) = Nothing) Then
            ' Removes the rule tooltips that Metoda1 puts on the two name lists.
            ToolTip1.SetToolTip(cboImię2, vbNullString)
            ToolTip1.SetToolTip(cboImię1, vbNullString)
            If LCase(txtPłećM.Text) <> "k" And LCase(txtPłećM.Text) <> "m" Then txtInfo.Text = "Określ płeć dziecka, dla którego poszukujesz imion" : txtPłećM.Focus() : Exit Sub
            If DataM.Text = Nothing Then DataM.Focus() : txtInfo.Text = "Wpisz datę urodzenia dziecka, któremu chcesz wybrać imiona" : Exit Sub
            If txtNazwiskoM.Text = Nothing Then txtInfo.Text = "Wpisz nazwisko dziecka, któremu chcesz wybrać imiona" : txtNazwiskoM.Focus() : Exit Sub
            cboImię1.Items.Clear()
            WczytajImiona()
            DobierzImie()
        End If
    End Sub

    Public Sub mo()
        ' The month and the personal year are joined as text, not added. For example, November
        ' with txtRO "7" gives 117, and an empty txtRO gives 110.
        Deklar.n1 = CShort(CStr(DataUniwersalna.Value.Month) & CStr(Val(txtRO.Text)))
        Proced.numereczek()
        txtMO.Text = Deklar.n1.ToString
    End Sub

    Public Sub mu()
        ' The month is added to the year. For example, March 2024 gives 2027.
        Deklar.n1 = CShort(DataUniwersalna.Value.Month + DataUniwersalna.Value.Year)
        Proced.numereczek()
        txtMU.Text = Deklar.n1.ToString
    End Sub

    ''' <summary>
    ''' Personal year: birth day and month plus the calendar year counted from birthday to
    ''' birthday, so before the birthday in the forecast year the previous year counts.
    ''' </summary>
    Public Sub ro()
        Dim rok As Integer = DataUniwersalna.Value.Year
        ' And binds tighter than Or, so the year goes back one when the birthday is still ahead.
        ' For example, with birth on 15 August and a forecast on 10 August 2024, rok is 2023,
        ' which gives 15 + 8 + 2023 = 2046.
        If DataUniwersalna.Value.Month < Data.Value.Month Or DataUniwersalna.Value.Month = Data.Value.Month And DataUniwersalna.Value.Day < Data.Value.Day Then rok -= 1
        Deklar.n1 = CShort(Data.Value.Day + Data.Value.Month + rok)
        Proced.numereczek()
        txtRO.Text = Deklar.n1.ToString
    End Sub

    ''' <summary>
    ''' Universal day: the forecast day plus the universal month's vibration in txtMU. The forecast
    ''' adds the hour and minute of the forecast time to it.
    ''' </summary>
    Public Sub du()
        Deklar.n1 = CShort(DataUniwersalna.Value.Day + Val(txtMU.Text))
        Proced.numereczek()
        txtDU.Text = Deklar.n1.ToString
        ' The reduced day value is reused here, so 23:59 adds 82 to it.
        Deklar.n1 = CShort(Deklar.n1 + CzasUniwersalny.Value.Hour + CzasUniwersalny.Value.Minute)
        Proced.numereczek()
        txtPrognoza.Text = Deklar.n1.ToString
    End Sub

End Class
