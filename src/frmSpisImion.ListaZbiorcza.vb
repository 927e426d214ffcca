' Builds one name's numerological breakdown for the summary list, either drawn onto a Graphics
' page or collected as text in ksiega. imionka reads imie(l) and maps each letter through alfabet
' and litera to a digit. It splits the digits into vowel and consonant sums, reduces those and
' their total by digit sums, and files two-digit intermediates into three lists. It works through
' form-level state shared with hlocate, hprint, hline, zamiana, wib, wibword and wibim, and leaves
' its results in fields such as wyraz0, wyraz1 to wyraz5, j and ksiega. ksiazka 0 draws and 1
' writes text, where chkTabele chooses packed table lines or spaced lines with "=" chains.
Partial Public Class frmSpisImion
    Inherits System.Windows.Forms.Form

#Region "druk listy zbiorczej w książce"
    ''' <summary>
    ''' Everything depends on l, imie, ksiazka, iDruk and the lookup strings being set by the
    ''' caller; results go to graph, ksiega or shared fields rather than a return value.
    ''' </summary>
    Sub imionka(ByVal graph As Graphics) 'druk danych w zbiorczej liście
        Dim i, k, n, m As Short
        Dim sam, spg As Integer
        ' ij, the name length, drives the letter loop and every later column offset and grid
        ' width.
        ij = Len(imie(l))
        ' Only drawn output gets the Arial 12 heading with the logo and a bold "index.  name"; in
        ' book mode ksiega(2) carries the letters instead.
        If ksiazka = 0 Then
            hName("Arial")
            hSize(12) ' rozmiar czcionki drukarki
            hlocate(1, 9)
            wstawLogo(graph)
            fontStyl = FontStyle.Bold
            hprint(Str(l) + ".  " + imie(l), graph)
            fontStyl = FontStyle.Regular
        End If
        ' Sums are reset per name, but kod is only appended to, so matched vowels keep
        ' accumulating in it across calls.
        sumsam = 0
        sumspg = 0
        liczba = 0
        wyraz1 = ""
        wyraz2 = ""
        ' A drawn letter goes in row 14.5, column 4*i-0.5, so the third letter lands at 11.5; book
        ' mode appends it to ksiega(2), packed when chkTabele is checked and space-separated
        ' otherwise.
        For i = 1 To ij
            wyraz = Mid(imie(l), i, 1)
            If ksiazka = 1 Then
                If chkTabele.Checked = True Then
                    ksiega(2) = ksiega(2) & wyraz
                Else
                    ksiega(2) = ksiega(2) & " " & wyraz
                End If
            Else
                hlocate(14.5, 4 * i - 0.5)
                hprint(wyraz, graph)
            End If
            ' Only the first 35 characters of alfabet are searched; a character not found there is
            ' still shown but adds no digit to any sum. A found letter's value is the digit at the
            ' same position in litera.
            For k = 1 To 35
                If wyraz = Mid(alfabet, k, 1) Then
                    liczba = Mid(litera, k, 1)
                    ' VB's True is -1, so the bound is 9 when iDruk(1) is "T" and 8 otherwise,
                    ' letting one more character of samogloska count as a vowel. With no match n
                    ' ends one past the bound (9 or 10), which is what the later tests key on.
                    For n = 1 To 8 - (iDruk(1) = "T")
                        If wyraz = Mid(samogloska, n, 1) Then
                            kod = kod & wyraz
                            Exit For
                        End If
                    Next n
                    If ksiazka = 0 Then
                        ' With the same -1 rule a vowel gives 20.5 + 12*(-1) = 8.5, the row above
                        ' the letters, and a consonant stays at 20.5 below them; only the last
                        ' character of Str(liczba) is drawn.
                        hlocate(20.5 + 12 * (n < (9 - (iDruk(1) = "T"))), 4 * i - 0.5)
                        hprint(Strings.Right(Str(liczba), 1), graph)
                    End If
                    ' Vowel digits go to sumsam and consonant digits to sumspg; in book mode the
                    ' digit goes into ksiega(1) or ksiega(3) and the other line gets padding of
                    ' equal width, so both digit rows stay aligned under ksiega(2).
                    If n < (9 - (iDruk(1) = "T")) Then
                        sumsam = sumsam + liczba
                        If ksiazka = 1 Then
                            If chkTabele.Checked = True Then
                                ksiega(1) = ksiega(1) & liczba.ToString
                                ksiega(3) = ksiega(3) & " "
                            Else
                                ksiega(1) = ksiega(1) & " " & liczba.ToString
                                ksiega(3) = ksiega(3) & "  "
                            End If
                        End If
                    Else
                        sumspg = sumspg + liczba
                        If ksiazka = 1 Then
                            If chkTabele.Checked = True Then
                                ksiega(3) = ksiega(3) & liczba.ToString
                                ksiega(1) = ksiega(1) & " "
                            Else
                                ksiega(3) = ksiega(3) & " " & liczba.ToString
                                ksiega(1) = ksiega(1) & "  "
                            End If
                        End If
                    End If
                    ' suma is assigned only here, so after the loop it equals sumsam + sumspg, and
                    ' with no matched letter it keeps its previous value.
                    suma = sumsam + sumspg
                    Exit For
                End If
            Next k
        Next i
        ' In spaced book mode each line gets its "=" column before the reduced totals are
        ' appended.
        If ksiazka = 1 And chkTabele.Checked = False Then
            ksiega(1) = ksiega(1) & " = "
            ksiega(2) = ksiega(2) & "   "
            ksiega(3) = ksiega(3) & " = "
        End If
        ' sumsam is reduced by adding its first and last digits, and sam becomes a step count: 0
        ' for one digit, 1 for one step, 2 for two. E.g. 29 gives 2+9 = 11, then 1+1 = 2, so
        ' wyraz3 = " 29 = 11 = 2" and sam = 2; 23 gives " 23 = 5" and sam = 1.
        If sumsam < 10 Then
            sam = 0
            wyraz3 = Str(sumsam)
            If ksiazka = 1 And chkTabele.Checked = False Then
                ksiega(1) = ksiega(1) & sumsam.ToString
            End If
        Else
            sam = CInt(Strings.Left(sumsam.ToString, 1)) + CInt(Strings.Right(sumsam.ToString, 1))
            wyraz3 = Str(sumsam) & " = " & sam.ToString
            If ksiazka = 1 And chkTabele.Checked = False Then
                ' Right(Str(sumsam), 2) drops the leading space Str puts before a positive number.
                ksiega(1) = ksiega(1) & Strings.Right(Str(sumsam), 2) & " = " & sam.ToString
            End If
            If Len(sam.ToString) = 1 Then
                sam = 1
            Else
                sam = CInt(Strings.Left(sam.ToString, 1)) + CInt(Strings.Right(sam.ToString, 1))
                wyraz3 = wyraz3 & " = " & sam.ToString
                sam = 2 ' kiedy sam - 10 
                If ksiazka = 1 And chkTabele.Checked = False Then
                    ' The last character of wyraz3 is the second-step digit just appended.
                    ksiega(1) = ksiega(1) & " = " & Strings.Right(wyraz3, 1)
                End If
            End If
        End If
        ' The consonant sum gets the same reduction, leaving the chain in wyraz4 and the 0 to 2
        ' step count in spg.
        If sumspg < 10 Then
            spg = 0
            wyraz4 = Str(sumspg)
            If ksiazka = 1 And chkTabele.Checked = False Then
                ksiega(3) = ksiega(3) & sumspg.ToString
            End If
        Else
            spg = CInt(Strings.Left(sumspg.ToString, 1)) + CInt(Strings.Right(sumspg.ToString, 1))
            wyraz4 = Str(sumspg) & " = " & spg.ToString
            If ksiazka = 1 And chkTabele.Checked = False Then
                ksiega(3) = ksiega(3) & sumspg.ToString & " = " & spg.ToString
            End If
            If Len(spg.ToString) = 1 Then
                spg = 1
            Else
                spg = CInt(Strings.Left(spg.ToString, 1)) + CInt(Strings.Right(spg.ToString, 1))
                wyraz4 = wyraz4 & " = " & spg.ToString
                spg = 2
                If ksiazka = 1 And chkTabele.Checked = False Then
                    ksiega(3) = ksiega(3) & " = " & Strings.Right(wyraz4, 1)
                End If
            End If
        End If
        ' The total gets the same reduction; wyraz5 keeps the chain and the shared field j the
        ' step count, both read later for the drawn total and the grid width.
        If suma < 10 Then
            j = 0
            wyraz5 = Str(suma)
            If ksiazka = 1 And chkTabele.Checked = False Then
                ksiega(2) = ksiega(2) & Space(2) & " = " & suma.ToString
            End If
        Else
            j = CInt(Strings.Left(suma.ToString, 1)) + CInt(Strings.Right(suma.ToString, 1))
            wyraz5 = Str(suma) & " = " & j.ToString
            If ksiazka = 1 And chkTabele.Checked = False Then
                ksiega(2) = ksiega(2) & Space(2) & " = " & suma.ToString & " = " & j.ToString
            End If
            If Len(j.ToString) = 1 Then
                j = 1
            Else
                j = CInt(Strings.Left(j.ToString, 1)) + CInt(Strings.Right(j.ToString, 1))
                wyraz5 = wyraz5 & " = " & j.ToString
                j = 2
                If ksiazka = 1 And chkTabele.Checked = False Then
                    ksiega(2) = ksiega(2) & " = " & Strings.Right(wyraz5, 1)
                End If
            End If
        End If
        ' Rows 8.5 and 20.5 get "=" in the column after the last letter and the chain one column
        ' further. In the column formula True = -1: a chain longer than 10 characters moves 0.5
        ' left, two single-digit sums move 2.4 right, and the row with fewer steps moves 2.4 right
        ' per step of difference, e.g. sam = 0, spg = 2 shifts wyraz3 by 4.8.
        If ksiazka = 0 Then
            hlocate(8.5, 4 * (ij + 1) - 0.5)
            hprint("=", graph)
            hlocate(8.5, 4 * (ij + 2) - 1.5 + 0.5 * (Len(wyraz3) > 10) - 2.4 * ((sam = 0 And spg = 0)) - 2.4 * (spg > sam) * (spg - sam))
            hprint(wyraz3, graph)
            hlocate(20.5, 4 * (ij + 1) - 0.5)
            hprint("=", graph)
            hlocate(20.5, 4 * (ij + 2) - 1.5 + 0.5 * (Len(wyraz4) > 10) - 2.4 * ((sam = 0 And spg = 0)) - 2.4 * (sam > spg) * (sam - spg))
            hprint(wyraz4, graph)
        End If


        ' From here wyraz3 and wyraz4 are reused as vibration lists, so the sum chains must be
        ' drawn before this reset; wyraz5 is kept for the total drawn later.
        wyraz1 = Nothing
        wyraz2 = Nothing
        wyraz3 = Nothing 'oblicza wartość wibracji imion i nazwisk
        wyraz = sumspg.ToString
        ' Filing rule: 13, 14, 16, 19 and 26 go to wyraz1, a two-digit repdigit such as 11 or 22
        ' to wyraz2, and 17, 27, 40 and 41 to wyraz3; the first matching test wins. For the
        ' consonant sum the lists are assigned, not appended.
        If sumspg = 13 Or sumspg = 14 Or sumspg = 16 Or sumspg = 19 Or sumspg = 26 Then ' odkładanie wibracji karmicznych i mistrzowskich
            wyraz1 = wyraz
        ElseIf Len(sumspg.ToString) = 2 And Strings.Left(sumspg.ToString, 1) = Strings.Right(sumspg.ToString, 1) Then
            wyraz2 = wyraz
        ElseIf sumspg = 17 Or sumspg = 27 Or sumspg = 40 Or sumspg = 41 Then
            wyraz3 = wyraz
        End If

        ' pobieram liczby do sumy spgł
        Do Until Val(wyraz) <= 9
            ' Each pass replaces the value by its full digit sum until one digit remains, filing
            ' each two-digit intermediate by the same rule; e.g. 49 gives 13, filed in wyraz1,
            ' then 4.
            liczba = 0
            For n = 1 To Len(wyraz)
                liczba = liczba + CInt(Mid(wyraz, n, 1))
            Next
            wyraz = liczba.ToString


            If liczba > 9 Then
                If liczba = 13 Or liczba = 14 Or liczba = 16 Or liczba = 19 Or liczba = 26 Then 'odkładanie wibracji karmicznych
                    wyraz1 = wyraz
                ElseIf Len(liczba.ToString) = 2 And Strings.Left(liczba.ToString, 1) = Strings.Right(liczba.ToString, 1) Then
                    wyraz2 = wyraz
                ElseIf liczba = 17 Or liczba = 27 Or liczba = 40 Or liczba = 41 Then  'odkładanie wibracji mistrzowskich
                    wyraz3 = wyraz
                End If
            End If
        Loop

        wyraz = sumsam.ToString
        ' Vowel-sum values are appended, but the check compares against the whole list string, so
        ' it only skips a list holding exactly this one value.
        If Not (wyraz = wyraz1) And (sumsam = 13 Or sumsam = 14 Or sumsam = 16 Or sumsam = 19 Or sumsam = 26) Then 'odkładanie wibracji karmicznych
            wyraz1 = wyraz1 & wyraz
        ElseIf Not (wyraz = wyraz2) And Len(sumsam.ToString) = 2 And Strings.Left(sumsam.ToString, 1) = Strings.Right(sumsam.ToString, 1) Then
            wyraz2 = wyraz2 & wyraz
        ElseIf (Not (wyraz = wyraz3) And (sumsam = 17 Or sumsam = 27 Or sumsam = 40 Or sumsam = 41)) Then 'odkładanie wibracji mistrzowskich
            wyraz3 = wyraz3 & wyraz
        End If

        ' pobieram liczby do sumy samogł
        Do Until Val(wyraz) <= 9
            ' The vowel sum is reduced the same way, appending each filed intermediate.
            liczba = 0
            For n = 1 To Len(wyraz)
                liczba = liczba + CInt(Mid(wyraz, n, 1))
            Next
            wyraz = liczba.ToString
            If liczba > 9 Then
                If Not (wyraz = wyraz1) And (liczba = 13 Or liczba = 14 Or liczba = 16 Or liczba = 19 Or liczba = 26) Then 'odkładanie wibracji karmicznych
                    wyraz1 = wyraz1 & wyraz
                ElseIf Not (wyraz = wyraz2) And Len(liczba.ToString) = 2 And Strings.Left(liczba.ToString, 1) = Strings.Right(liczba.ToString, 1) Then
                    wyraz2 = wyraz2 & wyraz
                ElseIf Not (wyraz = wyraz3) And (liczba = 17 Or liczba = 27 Or liczba = 40 Or liczba = 41) Then 'odkładanie wibracji mistrzowskich
                    wyraz3 = wyraz3 & wyraz
                End If
            End If
        Loop

        wyraz = suma.ToString
        ' For the total a value is skipped when it equals the first or last two characters of a
        ' list, that is its first or latest entry.
        If Not (wyraz = Strings.Left(wyraz1, 2)) And Not (wyraz = Strings.Right(wyraz1, 2)) And (suma = 13 Or suma = 14 Or suma = 16 Or suma = 19 Or suma = 26) Then 'odkładanie wibracji karmicznych
            wyraz1 = wyraz1 & wyraz
        ElseIf Not (wyraz = Strings.Left(wyraz2, 2)) And Not (wyraz = Strings.Right(wyraz2, 2)) And Len(suma.ToString) = 2 And Strings.Left(suma.ToString, 1) = Strings.Right(suma.ToString, 1) Then
            wyraz2 = wyraz2 & wyraz
        ElseIf Not (wyraz = Strings.Left(wyraz3, 2)) And Not (wyraz = Strings.Right(wyraz3, 2)) And (suma = 17 Or suma = 27 Or suma = 40 Or suma = 41) Then 'odkładanie wibracji mistrzowskich
            wyraz3 = wyraz3 & wyraz
        End If

        ' pobiera liczby do sumy imienia
        Do While Val(wyraz) > 9
            ' The single digit this loop leaves in wyraz is the name's vibration value, kept in
            ' wyraz0.
            liczba = 0
            For n = 1 To Len(wyraz)
                liczba = liczba + CInt(Mid(wyraz, n, 1))
            Next
            wyraz = liczba.ToString
            If liczba > 9 Then
                If Not (wyraz = Strings.Left(wyraz1, 2)) And Not (wyraz = Strings.Right(wyraz1, 2)) And (liczba = 13 Or liczba = 14 Or liczba = 16 Or liczba = 19 Or liczba = 26) Then 'odkładanie wibracji karmicznych
                    wyraz1 = wyraz1 & wyraz
                ElseIf Not (wyraz = Strings.Left(wyraz2, 2)) And Not (wyraz = Strings.Right(wyraz2, 2)) And Len(liczba.ToString) = 2 And Strings.Left(liczba.ToString, 1) = Strings.Right(liczba.ToString, 1) Then
                    wyraz2 = wyraz2 & wyraz
                ElseIf Not (wyraz = Strings.Left(wyraz3, 2)) And Not (wyraz = Strings.Right(wyraz3, 2)) And (liczba = 17 Or liczba = 27 Or liczba = 40 Or liczba = 41) Then  'odkładanie wibracji mistrzowskich
                    wyraz3 = wyraz3 & wyraz
                End If
            End If
        Loop

        wyraz0 = wyraz  'wartość wibracji imienia
        ' The code reads zamiana's result back from wyraz1 after passing a list in wyraz, so the
        ' karmic list is saved in wyraz4 first. A list is passed only when it holds more than one
        ' two-digit code; otherwise wyraz1 is restored from wyraz4.
        wyraz4 = wyraz1
        If Len(Trim(wyraz2)) > 2 Then
            wyraz = wyraz2 ' zamiana miejscami wibr. karm. z mistrzowskimi 
            zamiana()
            wyraz2 = wyraz1
        End If
        If Len(Trim(wyraz3)) > 2 Then
            wyraz = wyraz3 ' zamiana miejscami wibr. karm. z szczególnymi 
            zamiana()
            wyraz3 = wyraz1
        End If
        If Len(Trim(wyraz4)) > 2 Then
            wyraz = wyraz4 ' zamiana miejscami wartości wibr. imienia
            zamiana()
        Else
            wyraz1 = wyraz4
        End If
        ' wyraz is set back to the vibration value used by the texts below.
        wyraz = wyraz0
        If ksiazka = 0 Then
            ' The "=" and total chain go in the name row, 4 units further right when either sum
            ' took two steps and 2.4 further when the total is a single digit.
            hlocate(14.5, 4 * (ij + 4) - 4 * ((spg > 1 Or sam > 1)) - 0.5)
            hprint("=", graph)
            hlocate(14.5, (4 * (ij + 5) - 1 - 4 * ((spg > 1 Or sam > 1)) - 0.5) + 0.5 * (Len(wyraz5) > 10) - 2.4 * (j = 0))
            hprint(wyraz5, graph)

            ' Horizontal rules at 33, 67, 100 and 133 bound the three rows; their length is ij+6
            ' columns of 28.15, plus one column each when the total or a sum took two steps. E.g.
            ' a 5-letter name with one-step chains spans 11 columns, 309.65 wide.
            hline(10, 33, 10 + 28.15 * (ij + 6 - (j > 1) - ((spg > 1 Or sam > 1))), 33, graph)
            hline(10, 67, 10 + 28.15 * (ij + 6 - (j > 1) - ((spg > 1 Or sam > 1))), 67, graph)
            hline(10, 100, 10 + 28.15 * (ij + 6 - (j > 1) - ((spg > 1 Or sam > 1))), 100, graph)
            hline(10, 133, 10 + 28.15 * (ij + 6 - (j > 1) - ((spg > 1 Or sam > 1))), 133, graph)
            ' Vertical rules mark each letter boundary, 0 to ij; after the loop m is ij+1, so the
            ' next rules close the "=" column and the sum and total columns, each moved one column
            ' when a two-step chain widens the layout.
            For m = 0 To ij
                hline(10 + 28.15 * (m), 33, 10 + 28.15 * (m), 133, graph)
            Next m
            hline(10 + 28.15 * m, 33, 10 + 28.15 * m, 133, graph)
            hline(10 + 28.15 * (m + 2 - ((spg > 1 Or sam > 1))), 33, 10 + 28.15 * (m + 2 - ((spg > 1 Or sam > 1))), 133, graph)
            hline(10 + 28.15 * (m + 3 - ((spg > 1 Or sam > 1))), 33, 10 + 28.15 * (m + 3 - ((spg > 1 Or sam > 1))), 133, graph)
            hline(10 + 28.15 * (m + 5 - (j > 1) - ((spg > 1 Or sam > 1))), 33, 10 + 28.15 * (m + 5 - (j > 1) - ((spg > 1 Or sam > 1))), 133, graph)

            ' Below the grid come the bold value heading and wibim's text; each later line is
            ' placed at the shared field wiersz.
            hSize(9)
            hlocate(27.5, 2.5)
            fontStyl = FontStyle.Bold
            hprint("Wartość wibracji imienia: " & wyraz.ToString & vbNewLine, graph)
            fontStyl = FontStyle.Regular
            hlocate(wiersz, 2.5)
            hprint(wibim(wyraz) & vbNewLine, graph)
        ElseIf ksiazka = 1 Then
            ' Book mode starts ksiega(0) fresh with wibword's text, while ksiega(1) to (3) were
            ' only appended to and carry whatever the caller left in them.
            ksiega(0) = wibword(wyraz) & vbNewLine
        End If
        ' A list reset to Nothing compares equal to "" in VB, so an unfilled list prints no
        ' heading. Every filed value has two digits, so the list is read in Len/2 slices of two
        ' characters, each followed by wibword's text in book mode or wib's when drawing.
        If Not wyraz2 = "" Then
            If ksiazka = 1 Then
                ksiega(0) = ksiega(0) & "Imię zawiera wibracje mistrzowskie:" & vbLf
            Else
                hlocate(wiersz, 2.5)
                hprint("Imię zawiera wibracje mistrzowskie:" & vbNewLine, graph)
            End If
            For m = 1 To (Len(wyraz2) / 2)
                If ksiazka = 1 Then
                    ksiega(0) = ksiega(0) & Mid(wyraz2, 2 * m - 1, 2) & wibword(Mid(wyraz2, 2 * m - 1, 2)) & vbNewLine
                Else
                    hlocate(wiersz, 2.5)
                    hprint(Mid(wyraz2, 2 * m - 1, 2) & wib(Mid(wyraz2, 2 * m - 1, 2)) & vbNewLine, graph)
                End If
            Next m
        End If
        ' The karmic list is printed as it stands in wyraz1 after the zamiana step.
        If Not wyraz1 = "" Then
            If ksiazka = 1 Then
                ksiega(0) = ksiega(0) & "Imię zawiera wibracje karmiczne:" & vbLf
            Else
                hlocate(wiersz, 2.5)
                hprint("Imię zawiera wibracje karmiczne:" & vbNewLine, graph)
            End If
            For m = 1 To (Len(wyraz1) / 2)
                If ksiazka = 1 Then
                    ksiega(0) = ksiega(0) & Mid(wyraz1, 2 * m - 1, 2) & wibword(Mid(wyraz1, 2 * m - 1, 2)) & vbNewLine
                Else
                    hlocate(wiersz, 2.5)
                    hprint(Mid(wyraz1, 2 * m - 1, 2) & wib(Mid(wyraz1, 2 * m - 1, 2)) & vbNewLine, graph)
                End If
            Next m
        End If
        ' wyraz3, filed from 17, 27, 40 and 41, is printed the same way.
        If Not wyraz3 = "" Then
            If ksiazka = 1 Then
                ksiega(0) = ksiega(0) & "Imię zawiera wibracje szczególne:" & vbLf
            Else
                hlocate(wiersz, 2.5)
                hprint("Imię zawiera wibracje szczególne:" & vbNewLine, graph)
            End If
            For m = 1 To (Len(wyraz3) / 2)
                If ksiazka = 1 Then
                    ksiega(0) = ksiega(0) & Mid(wyraz3, 2 * m - 1, 2) & wibword(Mid(wyraz3, 2 * m - 1, 2)) & vbNewLine
                Else
                    hlocate(wiersz, 2.5)
                    hprint(Mid(wyraz3, 2 * m - 1, 2) & wib(Mid(wyraz3, 2 * m - 1, 2)) & vbNewLine, graph)
                End If
            Next m
        End If
    End Sub

#End Region
End Class
