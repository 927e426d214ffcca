Partial Public Class frmNumer
    Inherits System.Windows.Forms.Form

    ' Numer strony, na której człony mają informacje



    Public Sub DobierzImie()

        If cboImię1.Text <> vbNullString Then
            ' Runs only when the first name ends in a digit 1 to 9 (Asc 49 to 57; "0" is rejected)
            ' and seksus is "m" or "k". Otherwise the method returns before the list or the
            ' message is touched.
            If Not (Asc(Microsoft.VisualBasic.Right(cboImię1.Text, 1)) > 48 And Asc(Microsoft.VisualBasic.Right(cboImię1.Text, 1)) < 58 And (seksus = "m" Or seksus = "k")) Then Exit Sub
            num1 = 0

            'Końcówkę imienia trzeba wyczyścić,
            'żeby każde nowe imię nie dopisywało się do poprzedniego
            cboImię2.Items.Clear()

            CurrentRecord = 1

            ' Loop bound. If LastRecord is 0 the loop never runs, ik stays 0 and the message
            ' reports "Dobrano 0".
            k = LastRecord

            ' Mianowniki do porównania z wyrazem1,
            ' Obie osoby czyli rodzic i dziecko mają imię w tym samym mianowniku
            ' W Polsce narazie mogą mieć ten sam kraj pochodzenia, czyli ten sam alfabet w tym samym języku
            wyraz = cboImię1.Text

            ' Imię bez pierwszej małej litery - mianownik
            lewuj()

            ' wyraz1 keeps the first name after lewuj() for comparison with each record. wyraz4
            ' keeps the same text for the final message, because wyraz is overwritten inside the
            ' loop.
            wyraz1 = wyraz

            wyraz4 = wyraz


            ij = 0  'Pierwszy element listy porównywalny z ima == ij jest liczony od 1
            ik = 0  ' ik liczba doskonałych GlownaLiczbaŻycia osób

            For rekord As Short = 1 To k

                'Sprawdź, czy znaleziono już taką kombinację
                If seksus = "m" Then
                    FileGet(Imiona_mNum, objYM, rekord)

                    Imiona_m = objYM

                    'Zastępuję polem rekordu Imiona dla płci "m"
                    wyraz = Trim((CType(Imiona_m, ImionaInfo)).imie) + "  " + Trim((CType(Imiona_m, ImionaInfo)).liczba)

                ElseIf seksus = "k" Then
                    FileGet(Imiona_kNum, objYK, rekord)

                    Imiona_k = objYK

                    'Zastępuję polem rekordu Imiona dla płci "k"
                    wyraz = Trim((CType(Imiona_k, ImionaInfo)).imie) + "  " + Trim((CType(Imiona_k, ImionaInfo)).liczba)
                End If

                ' The raw record text is kept before lewuj() changes wyraz. This is the text added
                ' to the list and compared with cboImię1.Text.
                wyraz0 = wyraz

                lewuj()

                ' A record that matches the first name after lewuj() is not offered as the second
                ' name.
                If wyraz <> wyraz1 Then

                    'Sąsiadujący mianownik - wyraz jedno- lub kilkusłowny
                    wyraz2 = wyraz

                    ' wyraz3 is assigned only here. It holds the processed surname for the final
                    ' message only if at least one record differed from the first name.
                    wyraz = txtNazwiskoM.Text

                    lewuj()

                    wyraz3 = wyraz

                    ' łączę wyraz1 + wyraz2 + wyraz3
                    wyraz = wyraz1 + wyraz2 + wyraz3 ' Imię1 +Imię2 + Nazwisko, By Command1_Click

                    ' The sums restart for every candidate so one name's letters never count
                    ' toward the next.
                    l1 = 0 : l2 = 0 ' By Command1_Click

                    ' Each pass reads zn and n0 as left by ObliczNumerBis(d).
                    For d As Short = 1 To CShort(Len(wyraz))

                        ObliczNumerBis(d)

                        'Ilość samogłosek i spółgłosek z tablicy iDruk(d)
                        'Po przecinku mogą być małe litery
                        If zn = "A" Or zn = "E" Or zn = "I" Or zn = "O" Or zn = "U" Or _
                        zn = "Ą" Or zn = "Ę" Or zn = "Ó" Or zn = "Y" And iDruk(1) = "T" Then
                            l1 += n0
                        Else
                            l2 += n0
                        End If

                    Next d

                    ' n1 carries the value into and out of numereczek().
                    n1 = l1 : numereczek() : l1 = n1 ' l1 - druk (suma samogłosek)

                    n1 = l2 : numereczek() : l2 = n1 ' l2 - druk (suma spółgłosek)

                    ' Beta triangle
                    zn = Microsoft.VisualBasic.Right(Str(l1), 1) + Microsoft.VisualBasic.Right(Str(l2), 1)

                    ' ok restarts for every candidate. A DrogaŻycia value not listed below leaves
                    ' ok at 0, so no name is accepted.
                    ok = 0
                    If DrogaŻycia = 1 Or DrogaŻycia = 55 Then
                        If optDoskonale.Checked = True And (zn = "73" Or zn = "29" Or zn = "83" Or _
                        zn = "21" Or zn = "43" Or zn = "79" Or zn = "71" Or zn = "81" Or zn = "72" Or zn = "63" _
                            ) Then ok = 1
                        If optEwentualnie.Checked = True And (zn = "84" Or zn = "48" Or zn = "89" Or _
                        zn = "27") Then ok = 1
                    ElseIf DrogaŻycia = 2 Or DrogaŻycia = 11 Then
                        If optDoskonale.Checked = True And (zn = "19" Or zn = "91" Or zn = "12" Or _
                        zn = "13") Then ok = 1
                        If optEwentualnie.Checked = True And (zn = "37" Or zn = "92" Or zn = "38" Or _
                        zn = "39" Or zn = "93" Or zn = "31" Or zn = "97" Or _
                        zn = "17" Or zn = "98" Or zn = "18" Or zn = "99") Then ok = 1
                    ElseIf DrogaŻycia = 3 Or DrogaŻycia = 66 Then
                        If optDoskonale.Checked = True And (zn = "29" Or zn = "83" Or zn = "21" Or _
                        zn = "73" Or zn = "81" Or zn = "72") Then ok = 1
                        If optEwentualnie.Checked = True And (zn = "71" Or zn = "66" Or zn = "43" Or _
                        zn = "79" Or zn = "88" Or zn = "89" Or zn = "27") Then ok = 1
                    ElseIf DrogaŻycia = 4 Or DrogaŻycia = 22 Then
                        If optDoskonale.Checked = True And (zn = "19" Or zn = "63" Or zn = "12" Or _
                        zn = "13") Then ok = 1
                        If optEwentualnie.Checked = True And (zn = "91" Or zn = "92" Or zn = "21" Or _
                        zn = "39" Or zn = "93" Or zn = "31" Or zn = "18" Or zn = "36" Or _
                        zn = "99") Then ok = 1
                    ElseIf DrogaŻycia = 5 Or DrogaŻycia = 77 Then
                        If optDoskonale.Checked = True And (zn = "73" Or zn = "29" Or zn = "21" Or _
                        zn = "43" Or zn = "79" Or zn = "71" Or zn = "72") Then ok = 1
                        If optEwentualnie.Checked = True And (zn = "63" Or zn = "83" Or zn = "89" Or _
                        zn = "81" Or zn = "27") Then ok = 1
                    ElseIf DrogaŻycia = 6 Or DrogaŻycia = 33 Then
                        If optDoskonale.Checked = True And (zn = "19" Or zn = "12") Then ok = 1
                        If optEwentualnie.Checked = True And (zn = "91" Or zn = "92" Or zn = "13" Or _
                        zn = "98" Or zn = "18" Or zn = "36" Or zn = "99") Then ok = 1
                    ElseIf DrogaŻycia = 7 Or DrogaŻycia = 88 Then
                        If optDoskonale.Checked = True And (zn = "19" Or zn = "12" Or zn = "93" Or _
                        zn = "13") Then ok = 1
                        If optEwentualnie.Checked = True And (zn = "91" Or zn = "37" Or zn = "92" Or _
                        zn = "39" Or zn = "31" Or zn = "97" Or zn = "17" Or zn = "18" Or _
                        zn = "72" Or zn = "99") Then ok = 1
                    ElseIf DrogaŻycia = 8 Or DrogaŻycia = 44 Then
                        If optDoskonale.Checked = True And (zn = "19" Or zn = "13" Or zn = "18") Then ok = 1
                        If optEwentualnie.Checked = True And (zn = "91" Or zn = "92" Or zn = "12" Or _
                        zn = "31" Or zn = "17" Or zn = "36" Or zn = "99") Then ok = 1
                    ElseIf DrogaŻycia = 9 Or DrogaŻycia = 99 Then
                        If optDoskonale.Checked = True And (zn = "73" Or zn = "29" Or zn = "83" Or _
                        zn = "21" Or zn = "71" Or zn = "72") Then ok = 1
                        If optEwentualnie.Checked = True And (zn = "63" Or zn = "48" Or zn = "43" Or _
                        zn = "79" Or zn = "81" Or zn = "27") Then ok = 1
                    End If

                    ' The raw record text must also differ from what is typed in the first name
                    ' box.
                    If ok = 1 And wyraz0 <> cboImię1.Text Then

                        ' Both options add 1, so ik counts accepted names whichever option is
                        ' checked.
                        If optDoskonale.Checked = True Then ' Imiona doskonale
                            ik += 1
                        ElseIf optEwentualnie.Checked = True Then
                            ik += 1
                        End If
                        ' ij keeps the first accepted record number and is tested only to choose
                        ' Items(0) below.
                        If ij = 0 Then ij = rekord
                        cboImię2.Items.Add(wyraz0)

                    End If

                End If

            Next

            'Imię drugie = pierwsze na liście:
            If ij > 0 Then cboImię2.Text = cboImię2.Items(0).ToString

            ObliczZawartość()

            ' The message is rebuilt from scratch on every call.
            txtInfo.Text = "Dobrano " + ik.ToString()
            If ik = 1 Then
                If optEwentualnie.Checked = True Then
                    txtInfo.Text += " ewentualne"
                Else
                    txtInfo.Text += " doskonałe"
                End If
                txtInfo.Text += " drugie imię"
            ElseIf Microsoft.VisualBasic.Right(Str(ik), 1) = "2" Or Microsoft.VisualBasic.Right(Str(ik), 1) = "3" Or Microsoft.VisualBasic.Right(Str(ik), 1) = "4" Then
                If optEwentualnie.Checked = True Then
                    txtInfo.Text += " ewentualne"
                Else
                    txtInfo.Text += " doskonałe"
                End If
                txtInfo.Text += " drugie imiona"
            Else
                If optEwentualnie.Checked = True Then
                    txtInfo.Text += " ewentualnych"
                Else
                    txtInfo.Text += " doskonałych"
                End If
                txtInfo.Text += " drugich imion"
            End If

            txtInfo.Text += " do imienia " + wyraz4 + " i nazwiska " + wyraz3

        End If

    End Sub

    ''' <summary>
    ''' The life path of the date in d, m, y by the method chosen in the settings (iDruk(2)), as
    ''' ObliczDatę in frmPodpis does it. The result goes to DrogaŻycia, to DrogaŻ (reduced to one
    ''' digit) and to the life path fields of the person and of the child.
    ''' </summary>
    Private Sub ObliczDatę()
        Dim a(4) As Integer
        Dim suma As Integer
        If iDruk(2) = "W" Or iDruk(2) = "S" Then
            n1 = d + m + y
            numerek99()
            a(1) = n1
        End If
        If iDruk(2) = "H" Or iDruk(2) = "S" Then
            ' The digits of day, month and year written side by side are summed here, which is
            ' numerek99's own first step, so n1 never has to hold the whole seven-digit number.
            wyraz = CStr(d) + CStr(m) + CStr(y)
            n1 = 0
            For i As Short = 1 To Len(wyraz)
                n1 += CShort(Mid(wyraz, i, 1))
            Next
            numerek99()
            a(2) = n1
        End If
        If iDruk(2) = "R" Or iDruk(2) = "S" Then
            n1 = d
            numereczek()
            suma = n1
            n1 = m
            numereczek()
            suma = suma + n1
            n1 = y
            numereczek()
            n1 = suma + n1
            numerek99()
            a(3) = n1
        End If
        If iDruk(2) = "S" Then
            suma = d + m
            n1 = y
            numerek99()
            n1 = n1 + suma
            numerek99()
            a(4) = n1
            For i As Short = 1 To 4
                If a(i) = 11 Or a(i) = 22 Or a(i) = 33 Or a(i) = 44 Or a(i) = 55 Or a(i) = 66 Or a(i) = 77 Or a(i) = 88 Or a(i) = 99 Then
                    n1 = a(i)
                    Exit For
                End If
            Next
        End If
        DrogaŻycia = n1
        numereczek()
        DrogaŻ = n1
        txtDrogaŻycia.Text = DrogaŻycia.ToString
        txtDrogaŻyciaM.Text = DrogaŻycia.ToString
    End Sub

    ''' <summary>
    ''' Letter content of the names: how many letters carry each vibration 1 to 9. For the
    ''' confirmation name (l0 = 7) the names ticked as used and the surname count; for the child's
    ''' names the names ticked as used and the surname, without the numbers written after them.
    ''' </summary>
    Private Sub ObliczZawartość()
        Dim ile(9) As Short
        Dim txtWibra() As TextBox
        Dim imiona As String = Nothing
        If l0 = 7 Then
            txtWibra = New TextBox() {txtWibra0I, txtWibra1I, txtWibra2I, txtWibra3I, txtWibra4I, txtWibra5I, txtWibra6I, txtWibra7I, txtWibra8I}
            If chkUży1I.Checked Then imiona = imiona & Trim(txtImię1I.Text)
            If chkUży2I.Checked Then imiona = imiona & Trim(txtImię2I.Text)
            If chkUży3I.Checked Then imiona = imiona & Trim(cboImię3.Text)
            imiona = imiona & Trim(txtNazwiskoI.Text)
        Else
            txtWibra = New TextBox() {txtWibra0, txtWibra1, txtWibra2, txtWibra3, txtWibra4, txtWibra5, txtWibra6, txtWibra7, txtWibra8}
            wyraz = cboImię1.Text : lewuj()
            If chkUży1M.Checked Then imiona = imiona & wyraz
            wyraz = cboImię2.Text : lewuj()
            If chkUży2M.Checked Then imiona = imiona & wyraz
            wyraz = txtNazwiskoM.Text : lewuj()
            imiona = imiona & wyraz
        End If
        wyraz = imiona
        For i As Short = 1 To Len(wyraz)
            ObliczNumerBis(i)
            ' Characters outside the alphabet (hyphen, full stop) have vibration 0 and are not counted.
            If n0 > 0 Then ile(n0) += 1
        Next
        For i As Short = 1 To 9
            txtWibra(i - 1).Text = ile(i).ToString
        Next
    End Sub

    Private Sub WyzerujZawartość()
        Dim txtWibra() As TextBox = {txtWibra0, txtWibra1, txtWibra2, txtWibra3, txtWibra4, txtWibra5, txtWibra6, txtWibra7, txtWibra8, _
                                     txtWibra0I, txtWibra1I, txtWibra2I, txtWibra3I, txtWibra4I, txtWibra5I, txtWibra6I, txtWibra7I, txtWibra8I}
        For i As Short = 0 To 17
            txtWibra(i).Text = "0"
        Next
    End Sub

    ''' <summary>
    ''' On the way back from the child's chart the numbers are worked out again from the form.
    ''' </summary>
    Public Sub ObliczLiczby()
        WyświetlNumer()
    End Sub

    ''' <summary>
    ''' Triangle method: the number of the child's birth day and its element, and the vibration of
    ''' the first letter and the number of the name chosen in cboImię1. An element is a column of
    ''' the square of the numbers 1-9, in the order of the elements in the numerology list: 1, 4, 7
    ''' water, 2, 5, 8 fire, 3, 6, 9 air.
    ''' </summary>
    Public Sub ObliczŻywioł()
        n1 = DataM.Value.Day
        numereczek()
        txtLiczbaDnia.Text = n1.ToString
        Żywioł = (n1 - 1) Mod 3 + 1
        txtŻywioł.Text = Choose(Żywioł, "woda", "ogień", "powietrze")
        wyraz = cboImię1.Text : lewuj()
        If wyraz = vbNullString Then
            txtLiteraImienia.Text = Nothing
            txtLiczbaImienia.Text = Nothing
        Else
            ObliczNumerBis(1)
            txtLiteraImienia.Text = n0.ToString
            n1 = 0
            For i As Short = 1 To Len(wyraz)
                ObliczNumerBis(i)
                n1 += n0
            Next
            numereczek()
            txtLiczbaImienia.Text = n1.ToString
        End If
    End Sub

    ''' <summary>
    ''' Triangle method: cboImię1 gets the names of the child's sex whose first letter and name
    ''' number are, with the birth day's number, three different numbers of the same element.
    ''' </summary>
    Private Sub ZnajdźPierwszeImię()
        Dim imiona(,) As String
        Dim ile, lit, dzien As Short
        If seksus = "k" Then imiona = imie_k : ile = LastIk Else imiona = imie_m : ile = LastIm
        dzien = CShort(Val(txtLiczbaDnia.Text))
        For i As Short = 1 To ile
            wyraz = imiona(i, 1)
            ObliczNumerBis(1)
            lit = n0
            n1 = 0
            For j As Short = 1 To Len(wyraz)
                ObliczNumerBis(j)
                n1 += n0
            Next
            numereczek()
            If lit <> dzien And n1 <> dzien And lit <> n1 And (lit - 1) Mod 3 = (dzien - 1) Mod 3 And (n1 - 1) Mod 3 = (dzien - 1) Mod 3 Then
                cboImię1.Items.Add(imiona(i, 1) & "  " & imiona(i, 2))
            End If
        Next
        txtInfo.Text = "Dobrano pierwsze imiona dziecka: " & cboImię1.Items.Count.ToString & " (żywioł " & txtŻywioł.Text & ")"
    End Sub

    ''' <summary>
    ''' Triangle method: cboImię2 gets the names for which the surname's number (l3) and the numbers
    ''' of both first names add up to the child's life path.
    ''' </summary>
    Private Sub ZnajdźDrugieImię()
        Dim imiona(,) As String
        Dim ile, suma As Short
        If seksus = "k" Then imiona = imie_k : ile = LastIk Else imiona = imie_m : ile = LastIm
        cboImię2.Items.Clear()
        wyraz = cboImię1.Text : lewuj()
        wyraz1 = wyraz
        suma = 0
        For j As Short = 1 To Len(wyraz)
            ObliczNumerBis(j)
            suma += n0
        Next
        For i As Short = 1 To ile
            wyraz = imiona(i, 1)
            If wyraz <> wyraz1 Then
                n1 = l3 + suma
                For j As Short = 1 To Len(wyraz)
                    ObliczNumerBis(j)
                    n1 += n0
                Next
                numereczek()
                If n1 = DrogaŻ Then cboImię2.Items.Add(imiona(i, 1) & "  " & imiona(i, 2))
            End If
        Next
        txtInfo.Text = "Dobrano drugie imiona do imienia " & wyraz1 & ": " & cboImię2.Items.Count.ToString
    End Sub

    ''' <summary>
    ''' Fills cboImię1 with the names of the child's sex (seksus), or outside the child's names of
    ''' the sex in txtPłeć, written "name  number" as DobierzImie expects them.
    ''' </summary>
    Private Sub WczytajImiona()
        Dim płeć As String = LCase(txtPłeć.Text)
        If l0 = 5 Then płeć = seksus
        If płeć = "k" Then
            For i As Short = 1 To LastIk
                cboImię1.Items.Add(imie_k(i, 1) & "  " & imie_k(i, 2))
            Next
        ElseIf płeć = "m" Then
            For i As Short = 1 To LastIm
                cboImię1.Items.Add(imie_m(i, 1) & "  " & imie_m(i, 2))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Before the child's chart is drawn its data go to the person's fields, without the numbers
    ''' written after the names and the surname: the chart and its description read those fields.
    ''' </summary>
    Private Sub czyścik()
        wyraz = cboImię1.Text : lewuj() : txtImię1.Text = wyraz
        wyraz = cboImię2.Text : lewuj() : txtImię2.Text = wyraz
        wyraz = txtNazwiskoM.Text : lewuj() : txtNazwisko.Text = wyraz
        txtImię3.Text = Nothing : txtNazwisko2.Text = Nothing : txtNazwisko3.Text = Nothing
        txtPłeć.Text = LCase(txtPłećM.Text)
        chkUży1.Checked = chkUży1M.Checked
        chkUży2.Checked = chkUży2M.Checked
        Data.Value = DataM.Value
    End Sub

End Class
