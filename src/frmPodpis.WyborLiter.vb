' Lets the user pick one label from a grid of four rows (A to D) by 24 columns, and derives
' numbers from a date and from a count. Each myszDown routine reads the column from the shared
' index field, which must be set before the call. It checks the clicked label's back colour
' against wybraneMiasta and cboSamogłoski.BackColor, and on success paints the label red and
' records the pick in k0 (1-based column), k1 (row 0 to 3), k2 and zn. ObliczDatę passes values
' through numerek99 and numereczek, using the shared n1 field as both input and output, and
' collects the results in a(1) to a(4). ObliczPermutacjeBis leaves its result in zet.
Partial Public Class frmPodpis
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets handler methods of the class bind to these buttons' events through Handles
    ''' clauses.
    ''' </summary>
    Public WithEvents cmdZeruj As System.Windows.Forms.Button
    Public WithEvents cmdAkceptuj1 As System.Windows.Forms.Button
    Public WithEvents cmdAnuluj1 As System.Windows.Forms.Button
    Public WithEvents cmdAkceptuj2 As System.Windows.Forms.Button
    Public WithEvents cmdAnuluj2 As System.Windows.Forms.Button
    Public WithEvents cmdZeruj1 As System.Windows.Forms.Button
    Public WithEvents cmdAkceptuj As Button

    Private Sub myszDownA()
        ' The arrays are rebuilt on each call so that the numbered label fields of every row can
        ' be reached through the shared index, with all four rows using the same column.
        Dim lblPseudo0 = New System.Windows.Forms.Label() {Me.lblPseudoA0, Me.lblPseudoA1, Me.lblPseudoA2, Me.lblPseudoA3, Me.lblPseudoA4, Me.lblPseudoA5, Me.lblPseudoA6, Me.lblPseudoA7, Me.lblPseudoA8, Me.lblPseudoA9, Me.lblPseudoA10, Me.lblPseudoA11, Me.lblPseudoA12, Me.lblPseudoA13, Me.lblPseudoA14, Me.lblPseudoA15, Me.lblPseudoA16, Me.lblPseudoA17, Me.lblPseudoA18, Me.lblPseudoA19, Me.lblPseudoA20, Me.lblPseudoA21, Me.lblPseudoA22, Me.lblPseudoA23}
        Dim lblPseudo1 = New System.Windows.Forms.Label() {Me.lblPseudoB0, Me.lblPseudoB1, Me.lblPseudoB2, Me.lblPseudoB3, Me.lblPseudoB4, Me.lblPseudoB5, Me.lblPseudoB6, Me.lblPseudoB7, Me.lblPseudoB8, Me.lblPseudoB9, Me.lblPseudoB10, Me.lblPseudoB11, Me.lblPseudoB12, Me.lblPseudoB13, Me.lblPseudoB14, Me.lblPseudoB15, Me.lblPseudoB16, Me.lblPseudoB17, Me.lblPseudoB18, Me.lblPseudoB19, Me.lblPseudoB20, Me.lblPseudoB21, Me.lblPseudoB22, Me.lblPseudoB23}
        Dim lblPseudo2 = New System.Windows.Forms.Label() {Me.lblPseudoC0, Me.lblPseudoC1, Me.lblPseudoC2, Me.lblPseudoC3, Me.lblPseudoC4, Me.lblPseudoC5, Me.lblPseudoC6, Me.lblPseudoC7, Me.lblPseudoC8, Me.lblPseudoC9, Me.lblPseudoC10, Me.lblPseudoC11, Me.lblPseudoC12, Me.lblPseudoC13, Me.lblPseudoC14, Me.lblPseudoC15, Me.lblPseudoC16, Me.lblPseudoC17, Me.lblPseudoC18, Me.lblPseudoC19, Me.lblPseudoC20, Me.lblPseudoC21, Me.lblPseudoC22, Me.lblPseudoC23}
        Dim lblPseudo3 = New System.Windows.Forms.Label() {Me.lblPseudoD0, Me.lblPseudoD1, Me.lblPseudoD2, Me.lblPseudoD3, Me.lblPseudoD4, Me.lblPseudoD5, Me.lblPseudoD6, Me.lblPseudoD7, Me.lblPseudoD8, Me.lblPseudoD9, Me.lblPseudoD10, Me.lblPseudoD11, Me.lblPseudoD12, Me.lblPseudoD13, Me.lblPseudoD14, Me.lblPseudoD15, Me.lblPseudoD16, Me.lblPseudoD17, Me.lblPseudoD18, Me.lblPseudoD19, Me.lblPseudoD20, Me.lblPseudoD21, Me.lblPseudoD22, Me.lblPseudoD23}
        ' Row A accepts only a label coloured wybraneMiasta and not the cboSamogłoski colour, so
        ' k2 is always 0 for this row.
        If lblPseudo0(index).BackColor = wybraneMiasta Then
            ' A column may hold only one label in the cboSamogłoski colour; if another row at this
            ' column already has it, the click is refused with a beep and no state changes.
            If lblPseudo1(index).BackColor = cboSamogłoski.BackColor Or lblPseudo2(index).BackColor = cboSamogłoski.BackColor Or lblPseudo3(index).BackColor = cboSamogłoski.BackColor Then
                Beep()
            Else
                ' k0 stores the column as 1-based, so index 5 gives k0 = 6.
                k0 = index + 1
                k1 = 0
                k2 = 0
                ' Red marks the current pick, and the label then no longer matches either accepted
                ' colour, so a second click on it does nothing.
                lblPseudo0(index).BackColor = Color.Red
                lblPseudo0(index).ForeColor = Color.White
                zn = lblPseudo0(index).Text
            End If
        End If

    End Sub


    Private Sub myszDownB()
        Dim lblPseudo1 = New System.Windows.Forms.Label() {Me.lblPseudoB0, Me.lblPseudoB1, Me.lblPseudoB2, Me.lblPseudoB3, Me.lblPseudoB4, Me.lblPseudoB5, Me.lblPseudoB6, Me.lblPseudoB7, Me.lblPseudoB8, Me.lblPseudoB9, Me.lblPseudoB10, Me.lblPseudoB11, Me.lblPseudoB12, Me.lblPseudoB13, Me.lblPseudoB14, Me.lblPseudoB15, Me.lblPseudoB16, Me.lblPseudoB17, Me.lblPseudoB18, Me.lblPseudoB19, Me.lblPseudoB20, Me.lblPseudoB21, Me.lblPseudoB22, Me.lblPseudoB23}
        Dim lblPseudo2 = New System.Windows.Forms.Label() {Me.lblPseudoC0, Me.lblPseudoC1, Me.lblPseudoC2, Me.lblPseudoC3, Me.lblPseudoC4, Me.lblPseudoC5, Me.lblPseudoC6, Me.lblPseudoC7, Me.lblPseudoC8, Me.lblPseudoC9, Me.lblPseudoC10, Me.lblPseudoC11, Me.lblPseudoC12, Me.lblPseudoC13, Me.lblPseudoC14, Me.lblPseudoC15, Me.lblPseudoC16, Me.lblPseudoC17, Me.lblPseudoC18, Me.lblPseudoC19, Me.lblPseudoC20, Me.lblPseudoC21, Me.lblPseudoC22, Me.lblPseudoC23}
        Dim lblPseudo3 = New System.Windows.Forms.Label() {Me.lblPseudoD0, Me.lblPseudoD1, Me.lblPseudoD2, Me.lblPseudoD3, Me.lblPseudoD4, Me.lblPseudoD5, Me.lblPseudoD6, Me.lblPseudoD7, Me.lblPseudoD8, Me.lblPseudoD9, Me.lblPseudoD10, Me.lblPseudoD11, Me.lblPseudoD12, Me.lblPseudoD13, Me.lblPseudoD14, Me.lblPseudoD15, Me.lblPseudoD16, Me.lblPseudoD17, Me.lblPseudoD18, Me.lblPseudoD19, Me.lblPseudoD20, Me.lblPseudoD21, Me.lblPseudoD22, Me.lblPseudoD23}
        ' Row B accepts either colour, and the conflict check covers only rows C and D, so a label
        ' that itself has the cboSamogłoski colour can still be picked.
        If lblPseudo1(index).BackColor = wybraneMiasta Or lblPseudo1(index).BackColor = cboSamogłoski.BackColor Then
            If lblPseudo2(index).BackColor = cboSamogłoski.BackColor Or lblPseudo3(index).BackColor = cboSamogłoski.BackColor Then
                Beep()
            Else
                k0 = index + 1
                k1 = 1
                ' True converts to -1 in Visual Basic, so k2 is 1 when the label had the
                ' cboSamogłoski colour and 0 otherwise; it must be read before the next line
                ' overwrites BackColor.
                k2 = -(lblPseudo1(index).BackColor = cboSamogłoski.BackColor)
                lblPseudo1(index).BackColor = Color.Red
                lblPseudo1(index).ForeColor = Color.White
                zn = lblPseudo1(index).Text
            End If
        End If

    End Sub

    Private Sub myszDownC()
        Dim lblPseudo1 = New System.Windows.Forms.Label() {Me.lblPseudoB0, Me.lblPseudoB1, Me.lblPseudoB2, Me.lblPseudoB3, Me.lblPseudoB4, Me.lblPseudoB5, Me.lblPseudoB6, Me.lblPseudoB7, Me.lblPseudoB8, Me.lblPseudoB9, Me.lblPseudoB10, Me.lblPseudoB11, Me.lblPseudoB12, Me.lblPseudoB13, Me.lblPseudoB14, Me.lblPseudoB15, Me.lblPseudoB16, Me.lblPseudoB17, Me.lblPseudoB18, Me.lblPseudoB19, Me.lblPseudoB20, Me.lblPseudoB21, Me.lblPseudoB22, Me.lblPseudoB23}
        Dim lblPseudo2 = New System.Windows.Forms.Label() {Me.lblPseudoC0, Me.lblPseudoC1, Me.lblPseudoC2, Me.lblPseudoC3, Me.lblPseudoC4, Me.lblPseudoC5, Me.lblPseudoC6, Me.lblPseudoC7, Me.lblPseudoC8, Me.lblPseudoC9, Me.lblPseudoC10, Me.lblPseudoC11, Me.lblPseudoC12, Me.lblPseudoC13, Me.lblPseudoC14, Me.lblPseudoC15, Me.lblPseudoC16, Me.lblPseudoC17, Me.lblPseudoC18, Me.lblPseudoC19, Me.lblPseudoC20, Me.lblPseudoC21, Me.lblPseudoC22, Me.lblPseudoC23}
        Dim lblPseudo3 = New System.Windows.Forms.Label() {Me.lblPseudoD0, Me.lblPseudoD1, Me.lblPseudoD2, Me.lblPseudoD3, Me.lblPseudoD4, Me.lblPseudoD5, Me.lblPseudoD6, Me.lblPseudoD7, Me.lblPseudoD8, Me.lblPseudoD9, Me.lblPseudoD10, Me.lblPseudoD11, Me.lblPseudoD12, Me.lblPseudoD13, Me.lblPseudoD14, Me.lblPseudoD15, Me.lblPseudoD16, Me.lblPseudoD17, Me.lblPseudoD18, Me.lblPseudoD19, Me.lblPseudoD20, Me.lblPseudoD21, Me.lblPseudoD22, Me.lblPseudoD23}
        ' Same rule as row B, with rows B and D as the other rows checked.
        If lblPseudo2(index).BackColor = wybraneMiasta Or lblPseudo2(index).BackColor = cboSamogłoski.BackColor Then
            If lblPseudo1(index).BackColor = cboSamogłoski.BackColor Or lblPseudo3(index).BackColor = cboSamogłoski.BackColor Then
                Beep()
            Else
                k0 = index + 1
                k1 = 2
                ' For example, clicking a cboSamogłoski-coloured label at index 3 in this row
                ' gives k0 = 4, k1 = 2 and k2 = 1.
                k2 = -(lblPseudo2(index).BackColor = cboSamogłoski.BackColor)
                lblPseudo2(index).BackColor = Color.Red
                lblPseudo2(index).ForeColor = Color.White
                zn = lblPseudo2(index).Text
            End If
        End If
    End Sub

    Private Sub myszDownD()
        Dim lblPseudo1 = New System.Windows.Forms.Label() {Me.lblPseudoB0, Me.lblPseudoB1, Me.lblPseudoB2, Me.lblPseudoB3, Me.lblPseudoB4, Me.lblPseudoB5, Me.lblPseudoB6, Me.lblPseudoB7, Me.lblPseudoB8, Me.lblPseudoB9, Me.lblPseudoB10, Me.lblPseudoB11, Me.lblPseudoB12, Me.lblPseudoB13, Me.lblPseudoB14, Me.lblPseudoB15, Me.lblPseudoB16, Me.lblPseudoB17, Me.lblPseudoB18, Me.lblPseudoB19, Me.lblPseudoB20, Me.lblPseudoB21, Me.lblPseudoB22, Me.lblPseudoB23}
        Dim lblPseudo2 = New System.Windows.Forms.Label() {Me.lblPseudoC0, Me.lblPseudoC1, Me.lblPseudoC2, Me.lblPseudoC3, Me.lblPseudoC4, Me.lblPseudoC5, Me.lblPseudoC6, Me.lblPseudoC7, Me.lblPseudoC8, Me.lblPseudoC9, Me.lblPseudoC10, Me.lblPseudoC11, Me.lblPseudoC12, Me.lblPseudoC13, Me.lblPseudoC14, Me.lblPseudoC15, Me.lblPseudoC16, Me.lblPseudoC17, Me.lblPseudoC18, Me.lblPseudoC19, Me.lblPseudoC20, Me.lblPseudoC21, Me.lblPseudoC22, Me.lblPseudoC23}
        Dim lblPseudo3 = New System.Windows.Forms.Label() {Me.lblPseudoD0, Me.lblPseudoD1, Me.lblPseudoD2, Me.lblPseudoD3, Me.lblPseudoD4, Me.lblPseudoD5, Me.lblPseudoD6, Me.lblPseudoD7, Me.lblPseudoD8, Me.lblPseudoD9, Me.lblPseudoD10, Me.lblPseudoD11, Me.lblPseudoD12, Me.lblPseudoD13, Me.lblPseudoD14, Me.lblPseudoD15, Me.lblPseudoD16, Me.lblPseudoD17, Me.lblPseudoD18, Me.lblPseudoD19, Me.lblPseudoD20, Me.lblPseudoD21, Me.lblPseudoD22, Me.lblPseudoD23}
        ' Row D also requires the label to carry text, so an empty cell in this row cannot be
        ' picked even when it has an accepted colour.
        If (lblPseudo3(index).BackColor = wybraneMiasta Or lblPseudo3(index).BackColor = cboSamogłoski.BackColor) And lblPseudo3(index).Text <> vbNullString Then
            If lblPseudo1(index).BackColor = cboSamogłoski.BackColor Or lblPseudo2(index).BackColor = cboSamogłoski.BackColor Then
                Beep()
            Else
                k0 = index + 1
                k1 = 3
                k2 = -(lblPseudo3(index).BackColor = cboSamogłoski.BackColor)
                lblPseudo3(index).BackColor = Color.Red
                lblPseudo3(index).ForeColor = Color.White
                zn = lblPseudo3(index).Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' The mode letter in iDruk(2) chooses the calculation: W, H or R runs only that branch, while
    ''' S runs all three plus a fourth and then chooses among them. Each branch stores its result in
    ''' a fixed slot of a.
    ''' </summary>
    Private Sub ObliczDatę()
        If iDruk(2) = "W" Or iDruk(2) = "S" Then
            ' For example, 5 November 1990 gives 5 + 11 + 1990 = 2006 before numerek99 acts on n1.
            n1 = Data.Value.Day + Data.Value.Month + Data.Value.Year
            numerek99()
            a(1) = n1
        End If
        If iDruk(2) = "H" Or iDruk(2) = "S" Then
            ' The parts are joined as text without zero padding, so 5 November 1990 becomes
            ' "5111990", which CInt turns back into the number 5111990.
            wyraz = CStr(Data.Value.Day) + CStr(Data.Value.Month) + CStr(Data.Value.Year)
            n1 = CInt(wyraz)
            numerek99()
            a(2) = n1
        End If
        If iDruk(2) = "R" Or iDruk(2) = "S" Then
            ' Day, month and year each pass through numereczek separately. l accumulates the first
            ' two and must not be overwritten until n1 = l + n1 adds the year's result.
            n1 = Data.Value.Day
            numereczek()
            l = n1
            n1 = Data.Value.Month
            numereczek()
            l = l + n1
            n1 = Data.Value.Year
            numereczek()
            n1 = l + n1
            numerek99()
            a(3) = n1
        End If

        If iDruk(2) = "S" Then
            ' Here the day and month are added unchanged; only the year passes through numerek99,
            ' and then the sum passes through it again.
            l = Data.Value.Day + Data.Value.Month
            n1 = Data.Value.Year
            numerek99()
            n1 = n1 + l
            numerek99()
            a(4) = n1
            ' The first of a(1) to a(4) equal to 11, 22, … or 99 replaces n1 and ends the scan. If
            ' none matches, n1 keeps the a(4) value just computed.
            For i As Short = 1 To 4
                If a(i) = 11 Or a(i) = 22 Or a(i) = 33 Or a(i) = 44 Or a(i) = 55 Or a(i) = 66 Or a(i) = 77 Or a(i) = 88 Or a(i) = 99 Then
                    n1 = a(i)
                    Exit For
                End If
            Next
        End If
        ' The displayed text comes from DrogaŻycia, not from n1 or the a array.
        txtDrogaŻycia.Text = Trim(DrogaŻycia.ToString)
    End Sub

    ''' <summary>
    ''' Reads h from the class and leaves its result in zet.
    ''' </summary>
    Public Sub ObliczPermutacjeBis(ByVal lk1 As Short)
        ' Wzór ogólny na liczbę wariacji bez powtórzeń z n+k wyrazów k-tej klasy to: (n+k)!/n!
        zet = 1
        ' The first loop multiplies lk1 + 1 through h, giving h!/lk1!, and the second forms (h −
        ' lk1)!, so zet ends as h!/(lk1!·(h − lk1)!). For example, h = 5 and lk1 = 2 give 3·4·5 =
        ' 60, divided by 1·2·3 = 6, so zet = 10.
        For ii As Integer = lk1 + 1 To h
            zet = zet * ii
        Next
        zet0 = 1
        ' When lk1 is h or larger, both loops are empty, so zet0 stays 1 and zet ends as 1.
        For ii As Short = 1 To h - lk1
            zet0 = zet0 * ii
        Next
        ' / is floating-point division in Visual Basic, but the quotient is a whole number because
        ' h!/lk1! is divisible by (h − lk1)!.
        zet = zet / zet0
    End Sub

End Class
