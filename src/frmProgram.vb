''' <summary>
''' Builds a 101-year table of yearly periods for the person chosen in frmNumer and shows it in a
''' grid on an MDI child form. Load calls program, which first turns each selected name into
''' per-letter values (xv) and per-name totals (a). It then walks year by year, adding two grid rows
''' per year split at the date lataPustki leaves in dp and mp, and advancing each name's counter b
''' so that successive years take successive letters. Shared module state (y, d, m, dp, mp, n0, n1,
''' nk, forma and others) carries values between this form and helper routines, so y is put back
''' after each use. Resize rescales controls and fonts from a 990x609 design size, disposing the
''' fonts made by the previous pass.
''' </summary>
Public Class frmProgram

    Public Sub New()
        InitializeComponent()
        ' The parent is set before the window exists: under Mono, setting it in Load makes the
        ' window anew (Load runs twice) and leaves the first one on screen, which still sends
        ' messages after the form is closed. Load's own assignment then changes nothing.
        MdiParent = frmEzo
    End Sub

    ''' <summary>
    ''' Rows are only ever added here, so a second call would append another 202 rows after the
    ''' first 202.
    ''' </summary>
    Sub program()

        ' y steers lataPustki and is overwritten inside the year loop, so the starting year is
        ' kept in yl.
        Dim yl As Integer = y

        Proced.wybierzSkale()

        dgvTabela.RowTemplate.Height = 21

        Me.Cursor = Cursors.WaitCursor

        Proced.menuNie()

        ' Names 1–3 are first names and 4–6 are surnames; a(k) is the sum of letter values of name
        ' k and b(k) the number of years already stepped through it. Both are reset so nothing
        ' carries over from a previous run.
        a(1) = 0 : b(1) = 0

        Dim dz1, mz1, yz1, dz2, mz2, yz2 As Integer
        Dim z As Short

        If frmNumer.chkUży1.Checked Then
            wyraz = UCase(Trim(frmNumer.txtImię1.Text))
            ' ObliczNumerBis leaves the value of letter z of wyraz in n0; each value is kept in xv
            ' because the year loop walks them again.
            For z = 1 To Len(wyraz)
                ObliczNumerBis(z)
                xv(1, z) = n0
                a(1) = a(1) + n0
            Next z
        End If

        a(2) = 0 : b(2) = 0

        If frmNumer.chkUży2.Checked = True Then
            wyraz = UCase(Trim(frmNumer.txtImię2.Text))
            For z = 1 To Len(wyraz)
                ObliczNumerBis(z)
                xv(2, z) = n0
                a(2) = a(2) + n0
            Next z
        End If

        a(3) = 0 : b(3) = 0

        If frmNumer.chkUży3.Checked Then
            wyraz = UCase(Trim(frmNumer.txtImię3.Text))
            For z = 1 To Len(wyraz)
                ObliczNumerBis(z)
                xv(3, z) = n0
                a(3) = a(3) + n0
            Next z
        End If

        a(4) = 0 : b(4) = 0

        If frmNumer.chkUży4.Checked = True Then
            wyraz = UCase(Trim(frmNumer.txtNazwisko.Text))
            For z = 1 To Len(wyraz)
                ObliczNumerBis(z)
                xv(4, z) = n0
                a(4) = a(4) + n0
            Next z
        End If

        a(5) = 0 : b(5) = 0

        If frmNumer.chkUży5.Checked Then
            wyraz = UCase(Trim(frmNumer.txtNazwisko2.Text))
            For z = 1 To Len(wyraz)
                ObliczNumerBis(z)
                xv(5, z) = n0
                a(5) = a(5) + n0
            Next z
        End If

        a(6) = 0 : b(6) = 0

        If frmNumer.chkUży6.Checked Then
            wyraz = UCase(Trim(frmNumer.txtNazwisko3.Text))
            For z = 1 To Len(wyraz)
                ObliczNumerBis(z)
                xv(6, z) = n0
                a(6) = a(6) + n0
            Next z
        End If

        Call frmNumer.używane()

        lblOsoba.Text = osobabior
        Call daty()
        ' daty fills vd and wm, shown with y as the date label; y still equals yl here.
        lblData.Text = vd & "." & wm & "." & y.ToString

        colWydarzenia.ReadOnly = False

        ' x is the year offset from yl, giving 101 years and two rows for each.
        For x As Short = 0 To 100

            Dim dp1, mp1 As Integer
            Dim nak As Integer

            ' lataPustki(2) is run for the next year first, its dp/mp saved as dp1/mp1, then for
            ' year yl+x, whose dp/mp stay current; y is restored for the date checks below.
            y = yl + x + 1

            Call lataPustki(2)

            mp1 = mp
            dp1 = dp
            y = yl + x
            Call lataPustki(2)
            y = yl

            For elem As Short = 1 To 2

                ' When the birthday falls before the split date, both periods end within year
                ' yl+x+1 at most; otherwise the split of the following year (dp1, mp1) is used and
                ' nak marks this.
                If m < mp Or (m = mp And d < dp) Then
                    nak = 0
                    If elem = 1 Then
                        ' Two characters of ng, starting at position 2*n+1, are used as the text
                        ' of day or month n.
                        wyraz0 = Mid(ng, 2 * d + 1, 2) & "." & Mid(ng, 2 * m + 1, 2) & "." & (yl + x).ToString
                        wyraz0 = wyraz0 & " -  " & Mid(ng, 2 * dp + 1, 2) & "." & Mid(ng, 2 * mp + 1, 2) & "." & (yl + x).ToString
                    Else
                        wyraz0 = Mid(ng, 2 * dp + 1, 2) & "." & Mid(ng, 2 * mp + 1, 2) & "." & (yl + x).ToString
                        wyraz0 = wyraz0 & " -  " & Mid(ng, 2 * d + 1, 2) & "." & Mid(ng, 2 * m + 1, 2) & "." & (yl + x + 1).ToString
                    End If
                Else
                    nak = 1
                    If elem = 1 Then
                        wyraz0 = Mid(ng, 2 * d + 1, 2) & "." & Mid(ng, 2 * m + 1, 2) & "." & (yl + x).ToString
                        wyraz0 = wyraz0 & " -  " & Mid(ng, 2 * dp1 + 1, 2) & "." & Mid(ng, 2 * mp1 + 1, 2) & "." & (yl + x + 1).ToString
                    Else
                        wyraz0 = Mid(ng, 2 * dp1 + 1, 2) & "." & Mid(ng, 2 * mp1 + 1, 2) & "." & (yl + x + 1).ToString
                        wyraz0 = wyraz0 & " -  " & Mid(ng, 2 * d + 1, 2) & "." & Mid(ng, 2 * m + 1, 2) & "." & (yl + x + 1).ToString
                    End If
                End If

                wyraz1 = vbNullString : wyraz2 = vbNullString

                If elem = 1 Then
                    If frmNumer.chkUży1.Checked = True Then
                        nk = 0
                        wyraz = UCase(Trim(frmNumer.txtImię1.Text))
                        ' Each letter covers as many years as its value: for "AB" valued 1 and 2
                        ' (a=3), years give A, B, B, then A again. The first letter whose running
                        ' sum exceeds b(k) is taken.
                        For z = 1 To Len(wyraz)
                            nk = nk + xv(1, z)
                            If b(1) < nk Then
                                wyraz2 = wyraz2 & " " & Mid(wyraz, z, 1)
                                b(1) = b(1) + 1
                                ' Str puts a leading space before positive numbers, so
                                ' Right(...,1) gives the last digit; a value of 12 gives "2".
                                wyraz1 = Strings.Right(Str(xv(1, z)), 1) & " "
                                Exit For
                            Else
                                If b(1) = a(1) Then
                                    ' Once b(k) reaches a(k) the name is used up; z=0 makes Next
                                    ' restart at the first letter with the count back at zero.
                                    b(1) = 0 : nk = 0 : z = 0
                                End If
                            End If
                        Next z
                    End If

                    If frmNumer.chkUży2.Checked = True Then
                        nk = 0
                        wyraz = UCase(Trim(frmNumer.txtImię2.Text))
                        For z = 1 To Len(wyraz)
                            nk = nk + xv(2, z)
                            If b(2) < nk Then
                                wyraz2 = wyraz2 & " " & Mid(wyraz, z, 1)
                                b(2) = b(2) + 1
                                wyraz1 = wyraz1 & Strings.Right(Str(xv(2, z)), 1) & " "
                                Exit For
                            Else
                                If b(2) = a(2) Then
                                    b(2) = 0 : nk = 0 : z = 0
                                End If
                            End If
                        Next z
                    End If

                    If frmNumer.chkUży3.Checked = True Then
                        nk = 0
                        wyraz = UCase(Trim(frmNumer.txtImię3.Text))
                        For z = 1 To Len(wyraz)
                            nk = nk + xv(3, z)
                            If b(3) < nk Then
                                ' This name's letter and digit are added without spaces; digits
                                ' are later summed one character at a time and spaces count as
                                ' zero, so only the display differs.
                                wyraz2 = wyraz2 & Mid(wyraz, z, 1)
                                b(3) = b(3) + 1
                                wyraz1 = wyraz1 & Strings.Right(Str(xv(3, z)), 1)
                                Exit For
                            Else
                                If b(3) = a(3) Then
                                    b(3) = 0 : nk = 0 : z = 0
                                End If
                            End If
                        Next z
                    End If

                    ' dz1..yz2 are declared outside the year loop and keep their values between
                    ' years.
                    If frmNumer.chkUży5.Checked = True Then
                        dz1 = frmNumer.DataZm1.Value.Day
                        mz1 = frmNumer.DataZm1.Value.Month
                        yz1 = frmNumer.DataZm1.Value.Year
                    Else
                        dtz1 = False
                    End If

                    If frmNumer.chkUży6.Checked = True Then
                        dz2 = frmNumer.DataZm2.Value.Day
                        mz2 = frmNumer.DataZm2.Value.Month
                        yz2 = frmNumer.DataZm2.Value.Year
                    Else
                        dtz2 = False
                    End If

                    ' And binds tighter than Or, so the first surname is used when there is no
                    ' change date, when chkNazw1 is checked, or when the birthday in year yl+x is
                    ' before DataZm1.
                    If frmNumer.chkUży4.Checked = True And (dtz1 = False Or
                        (dtz1 = True And frmNumer.chkUży5.Checked = True And
                        (frmNumer.chkNazw1.Checked Or
                        frmNumer.chkNazw1.Checked = False And
                        (yl + x < yz1 Or (yl + x = yz1 And (m < mz1 Or
                        (m = mz1 And d < dz1))))))) Then
                        nk = 0
                        wyraz = UCase(Trim(frmNumer.txtNazwisko.Text))
                        For z = 1 To Len(wyraz)
                            nk = nk + xv(4, z)
                            If b(4) < nk Then
                                wyraz2 = wyraz2 & " " & Mid(wyraz, z, 1)
                                b(4) = b(4) + 1
                                wyraz1 = wyraz1 & Strings.Right(Str(xv(4, z)), 1) & " "
                                Exit For
                            Else
                                If b(4) = a(4) Then
                                    b(4) = 0 : nk = 0 : z = 0
                                End If
                            End If
                        Next z
                    End If

                    ' The second surname is used from DataZm1 on, and stops at DataZm2 only when a
                    ' second change date is set and chkNazw2 is not checked.
                    If frmNumer.chkUży5.Checked = True And
                        (((dtz2 = False Or (dtz2 = True And frmNumer.chkUży6.Checked = True And
                        frmNumer.chkNazw2.Checked = True)) And
                        (yz1 < yl + x Or (yz1 = yl + x And (mz1 < m Or
                        (mz1 = m And dz1 <= d))))) Or
                        (dtz2 = True And frmNumer.chkUży6.Checked = True And
                        frmNumer.chkNazw2.Checked = False And
                        (yz1 < yl + x Or (yz1 = yl + x And (mz1 < m Or
                        (mz1 = m And dz1 <= d)))) And
                        (yz2 > yl + x Or (yz2 = yl + x And (mz2 > m Or
                        (mz2 = m And dz2 > d)))))) Then
                        nk = 0
                        wyraz = UCase(Trim(frmNumer.txtNazwisko2.Text))
                        For z = 1 To Len(wyraz)
                            nk = nk + xv(5, z)
                            If b(5) < nk Then
                                wyraz2 = wyraz2 & " " & Mid(wyraz, z, 1)
                                b(5) = b(5) + 1
                                wyraz1 = wyraz1 & Strings.Right(Str(xv(5, z)), 1) & " "
                                Exit For
                            Else
                                If b(5) = a(5) Then
                                    b(5) = 0 : nk = 0 : z = 0
                                End If
                            End If
                        Next z
                    End If

                    ' The third surname is used from DataZm2 on.
                    If frmNumer.chkUży6.Checked = True And dtz2 = True And (yz2 < yl + x Or
                        (yz2 = yl + x And (mz2 < m Or (mz2 = m And dz2 <= d)))) Then
                        nk = 0
                        wyraz = UCase(Trim(frmNumer.txtNazwisko3.Text))
                        For z = 1 To Len(wyraz)
                            nk = nk + xv(6, z)
                            If b(6) < nk Then
                                wyraz2 = wyraz2 & " " & Mid(wyraz, z, 1)
                                b(6) = b(6) + 1
                                wyraz1 = wyraz1 & Strings.Right(Str(xv(6, z)), 1) & " "
                                Exit For
                            Else
                                If b(6) = a(6) Then
                                    b(6) = 0 : nk = 0 : z = 0
                                End If
                            End If
                        Next z
                    End If

                    ' Val of a space is 0, so this adds just the digits collected in wyraz1.
                    nk = 0
                    For z = 1 To Len(wyraz1)
                        nk = nk + Val(Mid(wyraz1, z, 1))
                    Next z

                    ' numereczek works on n1; when it changes n1, the new value and the sum before
                    ' the call are both shown.
                    n1 = nk
                    Call numereczek()
                    If n1 = nk Then
                        wyraz3 = n1.ToString
                    Else
                        wyraz3 = n1.ToString & " / " & nk.ToString
                    End If

                    n2 = 0
                    ' For 15 March of 2024 this is 2042, whose digits give 8.
                    nk = d + m + yl + x
                    For z = 1 To Len(nk.ToString)
                        n2 = n2 + CInt(Mid(nk.ToString, z, 1))
                    Next z
                    nk = n2
                    n1 = n2
                    Call numereczek()
                    If nk <> n1 Then
                        wyraz5 = n1.ToString & " / " & nk.ToString
                    Else
                        wyraz5 = n1.ToString
                    End If

                Else
                    n2 = 0
                    ' nak adds 1 when the split date lies in the following year; with DrogaŻycia
                    ' 7, yl 2024, x 0 and nak 0 this is 2032, giving 7.
                    nk = DrogaŻycia + yl + x + 1 + nak
                    For z = 1 To Len(nk.ToString)
                        n2 = n2 + CInt(Mid(nk.ToString, z, 1))
                    Next z
                    nk = n2
                    n1 = n2
                    Call numereczek()
                    If nk <> n1 Then
                        wyraz4 = n1.ToString & " / " & nk.ToString
                    Else
                        wyraz4 = n1.ToString
                    End If
                End If

                If elem = 1 Then
                    ' Values go in column order: period, year offset, blank, date cycle, letters,
                    ' digits, essence, and a blank events cell.
                    dgvTabela.Rows.Add(wyraz0, x.ToString, " ", wyraz5, wyraz2, wyraz1, wyraz3, " ")
                Else
                    ' The second row of a year carries only its period and the wyraz4 cycle.
                    dgvTabela.Rows.Add(wyraz0, " ", wyraz4, " ", " ", " ", " ", " ")
                End If

            Next elem

        Next x

        Proced.menuTak()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' forma tells Resize and the shared menu code which child form is active.
    ''' </summary>
    Private Sub frmProgram_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Left = 0
        Me.Top = 0
        forma = "Program"
        Proced.menuDrukShow()
        Proced.menuShow()
    End Sub

    Private Sub frmProgram_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' forma is set before program runs so that Resize, checking it, lays out this form.
        Me.MdiParent = frmEzo
        forma = "Program"
        Call program()
    End Sub

    Private Sub frmProgram_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        If forma = "Program" Then

            ' With lupka set, sizes scale from the 990x609 design size; a width of 1485 gives
            ' skalaX 1.5.
            If lupka Then
                skalaX = Me.Width / 990
                skalaY = Me.Height / 609
            Else
                skalaX = 1 : skalaY = 1
            End If

            ' A zero scale would shrink controls and fonts to nothing, so layout is skipped.
            If skalaX = 0 Or skalaY = 0 Then
                Exit Sub
            End If

            dgvTabela.Left = 12 * skalaX
            dgvTabela.Width = 966 * skalaX
            dgvTabela.Top = 36 * skalaY
            dgvTabela.Height = 545 * skalaY
            ' Old fonts stay alive until every control has its new font, as they still serve as
            ' templates below.
            Dim stare As List(Of Font) = czcionki
            czcionki = New List(Of Font)
            dgvTabela.Font = nowaCzcionka(dgvTabela.Font, 9.75 * skalaY)
            ' Column widths add up to 966, the unscaled grid width, with 20 pixels held back from
            ' the last column.
            colOkres.Width = 160 * skalaX
            colLata.Width = 80 * skalaX
            colCyklM.Width = 80 * skalaX
            colCyklLO.Width = 80 * skalaX
            colLitery.Width = 130 * skalaX
            colZawartosc.Width = 130 * skalaX
            colEsencja.Width = 80 * skalaX
            colWydarzenia.Width = 226 * skalaX - 20

            ' The logo is sized and placed by skalaY alone, so it stays square.
            picLogo.Left = 32 * skalaY
            picLogo.Top = 3 * skalaY
            picLogo.Width = 32 * skalaY
            picLogo.Height = 32 * skalaY
            lblProgram.Left = 70 * skalaX
            lblProgram.Top = 6 * skalaY
            lblProgram.Font = nowaCzcionka(lblData.Font, 15.75 * skalaY)

            lblOsoba.Left = 477 * skalaX
            lblOsoba.Top = 10 * skalaY
            lblOsoba.Font = nowaCzcionka(lblData.Font, 12 * skalaY)

            lblGwiazdka.Left = 854 * skalaX
            lblGwiazdka.Top = 15 * skalaY
            lblGwiazdka.Font = nowaCzcionka(lblData.Font, 12 * skalaY)

            lblData.Left = 867 * skalaX
            lblData.Top = 10 * skalaY
            lblData.Font = nowaCzcionka(lblData.Font, 12 * skalaY)

            lblCopy.Left = 12 * skalaX
            lblCopy.Top = 590 * skalaY
            lblCopy.Font = nowaCzcionka(lblData.Font, 9 * skalaY)

            ' Disposed only after the swap, so no control is left holding a disposed font.
            For Each f As Font In stare
                f.Dispose()
            Next

            ' When these differ from the current size, the change raises Resize again and the
            ' layout is redone for it.
            Me.Width = frmEzo.Width - 20
            Me.Height = frmEzo.Height - 70
        End If
    End Sub

    ''' <summary>
    ''' Fonts made by the latest layout pass, disposed by the next one.
    ''' </summary>
    Private czcionki As New List(Of Font)

    ''' <summary>
    ''' Copies name, style and unit of the template with the new size, and records the font so the
    ''' next Resize can dispose it.
    ''' </summary>
    Private Function nowaCzcionka(ByVal wzór As Font, ByVal rozmiar As Single) As Font
        Dim f As New Font(wzór.Name, rozmiar, wzór.Style, wzór.Unit)
        czcionki.Add(f)
        Return f
    End Function

End Class
