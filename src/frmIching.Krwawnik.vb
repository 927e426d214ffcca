' Runs a yarrow-stalk casting as a step machine: each call to Krwawnik advances the shared counter
' i by one, unless a check fails. The question's character codes seed the random generator. The
' generator builds a 50-character string of "i" and "j" in wyraz, which stands for the stalks.
' wyraz1 and wyraz2 hold the upper and lower heaps shown in txtLodygi1 and txtLodygi2, and k1, k2
' and lk hold their counts. Within one pass i walks through discard, split, take one and two
' count-by-four steps; ij counts the passes per line and li the six lines. When aw is "kl" the
' code does each step itself and relabels cmdOK; otherwise the user edits the boxes and each edit
' is checked against ik1 and ik2 before i moves on.
Imports Ezoteryk.Deklar
Partial Public Class frmIching
    Inherits Form

    ''' <summary>
    ''' Every Exit Sub skips the closing i += 1, so a rejected step is offered again on the next
    ''' call; every other path ends by advancing i.
    ''' </summary>
    Public Sub Krwawnik()


        ' The opening branch runs only while the button shows its first caption and is visible.
        ' Afterwards cmdOK is relabelled or hidden, so later calls fall through to the dispatch on
        ' i.
        If cmdOK.Text = "Zatwierdź pytanie" And cmdOK.Visible = True Then
            ' The test compares the untrimmed text with an empty string, so only a truly empty box
            ' stops here, and Exit Sub leaves i unchanged.
            If txtPytanie.Text = "" Then
                MsgBox("Zadaj pytanie, na które oczekujesz odpowiedzi", MsgBoxStyle.Exclamation, "Nie zadano pytania")
                txtPytanie.Focus()
                Exit Sub
            End If
            panLodygi.Visible = True
            panWynik.Visible = True
            txtLodygi1.Visible = True
            txtLodygi2.Visible = True
            txtLodygi1.Enabled = True
            txtLodygi2.Enabled = True
            txtLodygi1.ReadOnly = True
            txtLodygi2.ReadOnly = True
            txtLodygi1.Text = vbNullString
            txtLodygi2.Text = vbNullString
            pytanko = Trim$(txtPytanie.Text)
            lblPytanie.Visible = False
            txtPytanie.Visible = False

            ' zet1 becomes the integer mean of the question's character codes. For "ab": 97 + 98 =
            ' 195, 195 / 2 = 97.5, and Int gives 97. A zero length keeps the multiplier at 1.
            zet0 = 0
            zet1 = Len(txtPytanie.Text)
            If zet1 = 0 Then
                zet1 = 1
            Else
                For j As Integer = 1 To zet1
                    zet0 = zet0 + Asc(Mid$(txtPytanie.Text, j, 1))
                Next
                zet1 = Int(zet0 / zet1)
            End If

            ' Each pass reseeds from the current millisecond times zet1. Int(Rnd() + 0.5) gives 0
            ' for draws below 0.5 and 1 otherwise, which appends "i" or "j". The finished string
            ' stays in wyraz and is the source for every later heap.
            For j As Byte = 1 To 50
                Randomize(DateTime.Now.Millisecond * zet1)
                l = Int(Rnd() + 0.5)
                If l = 0 Then txtLodygi1.Text = txtLodygi1.Text & "i" Else txtLodygi1.Text = txtLodygi1.Text & "j"
            Next

            wyraz = txtLodygi1.Text
            wyraz1 = wyraz
            wyraz2 = Nothing
            ' lk counts the stalks in play. It drops by one on the discard step and by the
            ' set-aside total after each pass.
            lk = 50
            wej = True
            ' In "kl" mode the button is moved and resized: the unscaled 427 and 349 go into
            ' kartaL(2) and kartaW(2), and the shown values are multiplied by skalaX. The button
            ' is then disabled and Timer2 started. In the other mode the button is hidden and
            ' txtInfo guides the user, with only the upper box editable.
            If aw = "kl" Then
                kartaL(2) = 427
                cmdOK.Left = 427 * skalaX
                kartaW(2) = 349
                cmdOK.Width = 349 * skalaX
                cmdOK.Text = "Odrzuć jedną pałeczkę"
                cmdOK.Enabled = False
                fraLiczenie.Visible = True
                fraWynik1.Visible = True
                fraWynik2.Visible = True
                fraWynik3.Visible = True
                fraWynik4.Visible = True
                fraWynik5.Visible = True
                fraWynik6.Visible = True
                fraLiczenie.Focus()
                Timer2.Start()
            Else
                fraLiczenie.Visible = True
                fraWynik1.Visible = True
                fraWynik2.Visible = True
                fraWynik3.Visible = True
                fraWynik4.Visible = True
                fraWynik5.Visible = True
                fraWynik6.Visible = True
                cmdOK.Visible = False
                cmdOK.SendToBack()
                txtInfo.Visible = True
                txtLodygi1.ReadOnly = False
                txtLodygi2.ReadOnly = True
                txtInfo.Text = "Odrzuć jedną pałeczkę, zaznaczając ją i usuwając myszą lub przy pomocy klawisza ""Del"""
            End If


        Else

            ' Step 1 discards one stalk.
            If i = 1 Then
                If aw = "kl" Then
                    ' The upper heap is cut to the first lk characters of wyraz, so 50 stalks
                    ' become 49.
                    lk -= 1
                    txtLodygi1.Text = Mid$(wyraz, 1, lk)
                    wyraz1 = txtLodygi1.Text
                    cmdOK.Text = "Rozdziel pałeczki na dwie kupki"
                    cmdOK.Focus()
                Else
                    ' A manual discard is accepted only when ik1 is one below lk and ik2 is zero.
                    ' Otherwise the upper box is refilled from wyraz and i stays at 1 for a retry.
                    If ik1 = lk - 1 And ik2 = 0 Then
                        lk -= 1
                        wyraz1 = txtLodygi1.Text
                        wyraz2 = ""
                        txtInfo.Text = "Rozdziel pałeczki na dwie kupki, zaznaczając pałeczki myszą, wycinając je z górnej kupki i wklejając do dolnej"
                        txtLodygi2.ReadOnly = False
                        txtLodygi1.ReadOnly = False
                    Else
                        MsgBox("Powtórz odrzucenie jednej pałeczki", MsgBoxStyle.Exclamation, "Błąd zliczania pałeczek krwawnika")
                        txtLodygi1.Text = Mid$(wyraz, 1, lk)
                        txtLodygi2.ReadOnly = True
                        txtLodygi1.ReadOnly = False
                        Exit Sub
                    End If
                End If

            ElseIf i = 2 Then
                ' Step 2 splits the heap. Str puts a leading space before positive numbers, so the
                ' caption reads "Liczenie 1" when ij is 0.
                fraLiczenie.Text = "Liczenie" & Str(ij + 1)
                txtBox1.Text = vbNullString
                txtBox2.Text = vbNullString
                txtBox3.Text = vbNullString
                txtSuma0.Text = vbNullString

                If aw = "kl" Then
                    txtLodygi1.Visible = False
                    txtLodygi1.Text = vbNullString
                    Randomize(DateTime.Now.Millisecond)
                    ' In VB True is -1, so (ij > 0) shifts the range. On the first pass with lk =
                    ' 49, k1 = Int(32 * Rnd()) + 9, which gives 9 to 40 and leaves k2 at 9 to 40.
                    ' On later passes k1 = Int((lk - 16) * Rnd()) + 8, which gives 8 to lk - 9.
                    ' Each heap therefore starts with at least 8 stalks.
                    k1 = Int((lk - 17 - (ij > 0)) * Rnd()) + 9 + (ij > 0)
                    k2 = lk - k1
                    txtLodygi1.Text = Mid$(wyraz1, 1, k1)
                    wyraz1 = txtLodygi1.Text
                    ' The lower heap takes k2 characters of wyraz from position k1 + 1, so
                    ' together the two heaps are the first lk characters.
                    txtLodygi2.Text = Mid$(wyraz, k1 + 1, k2)
                    wyraz2 = txtLodygi2.Text
                    cmdOK.Text = "Zabierz jedną pałeczkę z dolnej kupki"
                    txtLodygi1.Visible = True

                Else
                    ' A manual split needs ik1 above zero and below lk, and a lower box holding
                    ' exactly the rest. For example, lk = 49 and ik1 = 20 need 29 characters
                    ' below. A mismatch restores the last accepted heaps and keeps i at 2.
                    If ik1 > 0 And ik1 < lk Then
                        If Len(txtLodygi2.Text) <> lk - ik1 Then
                            MsgBox("Powtórz rozdzielenie pałeczek", MsgBoxStyle.Exclamation, "Błąd rozdzielenia pałeczek krwawnika")
                            txtLodygi2.Text = ""
                            txtLodygi1.Text = Mid$(wyraz, 1, lk)
                            txtLodygi2.ReadOnly = False
                            txtLodygi1.ReadOnly = False
                            txtLodygi1.Text = wyraz1
                            txtLodygi2.Text = wyraz2
                            Exit Sub
                        End If
                        k1 = ik1
                        k2 = lk - k1
                        wyraz1 = txtLodygi1.Text
                        wyraz2 = txtLodygi2.Text
                        txtInfo.Text = "Zabierz jedną pałeczkę z dolnej kupki, zaznaczając ją i usuwając myszą lub przy pomocy klawisza ""Del"""
                    Else
                        MsgBox("Powtórz rozdzielenie pałeczek", MsgBoxStyle.Exclamation, "Błąd rozdzielenia pałeczek krwawnika")
                        txtLodygi2.ReadOnly = False
                        txtLodygi1.ReadOnly = False
                        txtLodygi1.Text = wyraz1
                        txtLodygi2.Text = wyraz2
                        Exit Sub
                    End If
                End If

                txtLodygi2.Visible = True
                ' In this single-line If, both ReadOnly assignments belong to Else, so in manual
                ' mode only the lower box is editable for the next step.
                If aw = "kl" Then cmdOK.Focus() Else txtLodygi1.ReadOnly = True : txtLodygi2.ReadOnly = False

            ElseIf i = 3 Then
                ' Step 3 takes one stalk from the lower heap, and txtBox1 shows it as "I".
                txtBox2.Text = vbNullString
                txtBox3.Text = vbNullString
                txtSuma0.Text = vbNullString
                If aw = "kl" Then
                    k2 -= 1
                    txtLodygi2.Text = Mid$(wyraz2, 1, k2)
                    wyraz2 = txtLodygi2.Text
                    fraLiczenie.Text = "Liczenie" & Str(ij + 1)
                    txtBox1.Text = "I"
                    cmdOK.Text = "Odejmij cztery pałeczki z górnej kupki"
                    cmdOK.Focus()
                Else
                    ' The manual removal is accepted only when ik2 is exactly one below k2.
                    ' Otherwise the lower box is restored and i stays at 3.
                    If ik2 = k2 - 1 Then
                        k2 -= 1
                        wyraz2 = txtLodygi2.Text
                        fraLiczenie.Text = "Liczenie" & Str(ij + 1)
                        txtBox1.Text = "I"
                        txtInfo.Text = "Odejmij cztery pałeczki z górnej kupki, zaznaczając je i usuwając myszą lub przy pomocy klawisza ""Del"""
                        txtLodygi2.ReadOnly = True
                        txtLodygi1.ReadOnly = False
                    Else
                        MsgBox("Powtórz zabranie pałeczki z dolnej kupki", MsgBoxStyle.Exclamation, "Błąd zliczania pałeczek krwawnika")
                        txtLodygi2.Text = wyraz2
                        txtLodygi1.ReadOnly = True
                        txtLodygi2.ReadOnly = False
                        Exit Sub
                    End If
                End If

                ' lp starts the set-aside tally with that single stalk.
                lp = 1

            ElseIf i = 4 Then
                ' Step 4 counts the upper heap off by fours, one group per call. The i -= 1 below
                ' cancels the closing increment, so the step repeats while k1 is above 4. Because
                ' subtraction happens only while k1 > 4, the remainder is always 1 to 4: 21 ends
                ' at 1 and 20 ends at 4.
                If k1 > 4 Then
                    If aw = "kl" Then
                        txtLodygi1.Text = vbNullString
                        k1 -= 4 : wyraz1 = Mid$(wyraz1, 1, k1)
                        txtLodygi1.Text = wyraz1
                    Else
                        If ik1 = k1 - 4 Then
                            k1 -= 4
                            wyraz1 = txtLodygi1.Text
                        Else
                            MsgBox("Powtórz odjęcie czterech pałeczek z górnej kupki", MsgBoxStyle.Exclamation, "Błąd zliczania pałeczek krwawnika")
                            txtLodygi1.Text = wyraz1
                            txtLodygi1.ReadOnly = False
                            txtLodygi2.ReadOnly = True
                            Exit Sub
                        End If
                    End If
                    i -= 1
                    If k1 <= 4 Then
                        ' The remainder is added to lp as soon as it appears, and the prompt
                        ' switches to placing it between the fingers.
                        lp += k1
                        If k1 = 1 Then
                            If aw = "kl" Then
                                cmdOK.Text = "Włóż pozostałą pałeczkę między palce lewej ręki"
                                cmdOK.Focus()
                            Else
                                txtInfo.Text = "Włóż pozostałą pałeczkę między palce lewej ręki, zaznaczając ją i usuwając myszą lub przy pomocy klawisza ""Del"""
                                txtLodygi1.ReadOnly = False
                                txtLodygi2.ReadOnly = True
                                wyraz1 = txtLodygi1.Text
                            End If
                        Else
                            If aw = "kl" Then
                                cmdOK.Text = "Włóż pozostałe pałeczki między palce lewej ręki"
                                cmdOK.Focus()
                            Else
                                txtInfo.Text = "Włóż pozostałe pałeczki między palce lewej ręki, zaznaczając je i usuwając myszą lub przy pomocy klawisza ""Del"""
                                txtLodygi1.ReadOnly = False
                                txtLodygi2.ReadOnly = True
                                wyraz1 = txtLodygi1.Text
                            End If
                        End If
                    End If
                Else
                    ' A call that finds k1 already at 4 or less moves the remainder aside. Manual
                    ' mode requires ik1 to be zero; otherwise the upper heap is restored and i
                    ' stays at 4.
                    If aw = "kl" Then
                        cmdOK.Text = "Odejmij cztery pałeczki z dolnej kupki"
                        cmdOK.Focus()
                    Else
                        If ik1 = 0 Then
                            txtInfo.Text = "Odejmij cztery pałeczki z dolnej kupki, zaznaczając je i usuwając myszą lub przy pomocy klawisza ""Del"""
                        Else
                            If k1 = 1 Then
                                MsgBox("Powtórz włożenie pałeczki między palce lewej ręki", MsgBoxStyle.Exclamation, "Błąd wkładania pałeczki krwawnika")
                            Else
                                MsgBox("Powtórz włożenie pałeczek między palce lewej ręki", MsgBoxStyle.Exclamation, "Błąd wkładania pałeczek krwawnika")
                            End If
                            txtLodygi1.Text = wyraz1
                            txtLodygi2.ReadOnly = True
                            txtLodygi1.ReadOnly = False
                            Exit Sub
                        End If
                    End If
                    ' lp equal to 1 means the remainder has not been counted yet; the test keeps
                    ' it from being added twice.
                    If lp = 1 Then lp += k1
                    txtLodygi1.Text = vbNullString
                    wyraz1 = ""
                    txtBox2.Text = ""
                    ' txtBox2 shows one "I" per stalk of the upper remainder.
                    For j As Byte = 1 To k1
                        txtBox2.Text = txtBox2.Text & "I"
                    Next
                    If aw = "kl" Then
                        cmdOK.Focus()
                    Else
                        txtLodygi1.ReadOnly = True
                        txtLodygi2.ReadOnly = False
                    End If

                End If

            ElseIf i = 5 Then

                ' Step 5 repeats the count by fours on the lower heap with k2. It again holds the
                ' step through i -= 1 until a remainder of 1 to 4 is reached and added to lp.
                If k2 > 4 Then

                    If aw = "kl" Then
                        k2 -= 4 : txtLodygi2.Text = Mid$(wyraz2, 1, k2)
                        wyraz2 = txtLodygi2.Text
                    Else
                        If ik2 = k2 - 4 Then
                            k2 -= 4
                            wyraz2 = txtLodygi2.Text
                        Else
                            MsgBox("Powtórz odjęcie czterech pałeczek z dolnej kupki", MsgBoxStyle.Exclamation, "Błąd zliczania pałeczek krwawnika")
                            txtLodygi2.Text = wyraz2
                            txtLodygi1.ReadOnly = True
                            txtLodygi2.ReadOnly = False
                            Exit Sub
                        End If
                    End If
                    i -= 1
                    If k2 <= 4 Then
                        lp += k2
                        If k2 = 1 Then
                            If aw = "kl" Then
                                cmdOK.Text = "Włóż pozostałą pałeczkę między palce lewej ręki"
                                cmdOK.Focus()
                            Else
                                txtInfo.Text = "Włóż pozostałą pałeczkę między palce lewej ręki, zaznaczając ją i usuwając myszą lub przy pomocy klawisza ""Del"""
                                txtLodygi1.ReadOnly = True
                                txtLodygi2.ReadOnly = False
                            End If
                        Else
                            If aw = "kl" Then
                                cmdOK.Text = "Włóż pozostałe pałeczki między palce lewej ręki"
                                cmdOK.Focus()
                            Else
                                txtInfo.Text = "Włóż pozostałe pałeczki między palce lewej ręki, zaznaczając je i usuwając myszą lub przy pomocy klawisza ""Del"""
                                txtLodygi1.ReadOnly = True
                                txtLodygi2.ReadOnly = False
                            End If
                        End If
                        wyraz2 = txtLodygi2.Text
                    End If
                Else
                    ' For aw "tl", a call after the remainder prompt must find ik2 at zero.
                    ' Otherwise the lower heap is cut back to k2 characters and i stays at 5.
                    If aw = "tl" And ik2 > 0 Then
                        If k2 = 1 Then
                            MsgBox("Powtórz włożenie pałeczki między palce lewej ręki", MsgBoxStyle.Exclamation, "Błąd wkładania pałeczki krwawnika")
                        Else
                            MsgBox("Powtórz włożenie pałeczek między palce lewej ręki", MsgBoxStyle.Exclamation, "Błąd wkładania pałeczek krwawnika")
                        End If
                        txtLodygi2.Text = Mid$(wyraz2, 1, k2)
                        txtLodygi1.ReadOnly = True
                        txtLodygi2.ReadOnly = False
                        Exit Sub
                    End If

                    ' Passes 0 to 2 close their count here. When ij is 3, the call only shows the
                    ' totals before the next line starts.
                    If ij < 3 Then
                        txtLodygi2.Text = vbNullString
                        wyraz2 = Nothing
                        txtBox3.Text = vbNullString
                        For j As Byte = 1 To k2
                            txtBox3.Text = txtBox3.Text & "I"
                        Next
                        ' lp still equal to 1 + k1 means the lower remainder is missing, so it is
                        ' added only then.
                        If lp = 1 + k1 Then lp += k2
                        ' The set-aside stalks leave play. From 49, the first pass sets aside 5 or
                        ' 9; later passes set aside 4 or 8. Adding (ij = 0), which is -1 on the
                        ' first pass, brings both cases to 4 or 8. Then 2 - (lp = 4) maps 4 to 3
                        ' and 8 to 2. Example: remainders 1 and 3 give lp = 5, lk goes from 49 to
                        ' 44, and lp goes 5 → 4 → 3.
                        lk -= lp
                        lp += (ij = 0)
                        lp = 2 - (lp = 4)
                    End If

                    ' txtSuma0 shows the stalks set aside in this pass, for example 1 + 1 + 3 = 5.
                    txtSuma0.Text = Trim(CStr(1 + k1 + k2))

                    ' The value 2 or 3 goes into the grid cell txt(3 * li + ij), so li = 2 and ij
                    ' = 1 give txt7. It is also stored in a, b or c at index li + 1, and lj sums
                    ' the three values.
                    If ij = 0 Then
                        If li = 0 Then
                            txt0.Text = Trim(lp.ToString)
                        ElseIf li = 1 Then
                            txt3.Text = Trim(lp.ToString)
                        ElseIf li = 2 Then
                            txt6.Text = Trim(lp.ToString)
                        ElseIf li = 3 Then
                            txt9.Text = Trim(lp.ToString)
                        ElseIf li = 4 Then
                            txt12.Text = Trim(lp.ToString)
                        ElseIf li = 5 Then
                            txt15.Text = Trim(lp.ToString)
                        End If
                        a(li + 1) = lp : lj = lp

                    ElseIf ij = 1 Then
                        If li = 0 Then
                            txt1.Text = Trim(lp.ToString)
                        ElseIf li = 1 Then
                            txt4.Text = Trim(lp.ToString)
                        ElseIf li = 2 Then
                            txt7.Text = Trim(lp.ToString)
                        ElseIf li = 3 Then
                            txt10.Text = Trim(lp.ToString)
                        ElseIf li = 4 Then
                            txt13.Text = Trim(lp.ToString)
                        ElseIf li = 5 Then
                            txt16.Text = Trim(lp.ToString)
                        End If
                        b(li + 1) = lp : lj += lp

                    ElseIf ij = 2 Then
                        If li = 0 Then
                            txt2.Text = Trim(lp.ToString)
                        ElseIf li = 1 Then
                            txt5.Text = Trim(lp.ToString)
                        ElseIf li = 2 Then
                            txt8.Text = Trim(lp.ToString)
                        ElseIf li = 3 Then
                            txt11.Text = Trim(lp.ToString)
                        ElseIf li = 4 Then
                            txt14.Text = Trim(lp.ToString)
                        ElseIf li = 5 Then
                            txt17.Text = Trim(lp.ToString)
                        End If
                        c(li + 1) = lp : lj += lp

                        ' After the third pass the line's total of a, b and c is shown in
                        ' txtSuma(li + 1).
                        If li = 0 Then
                            txtSuma1.Text = Trim(CStr(a(li + 1) + b(li + 1) + c(li + 1)))
                        ElseIf li = 1 Then
                            txtSuma2.Text = Trim(CStr(a(li + 1) + b(li + 1) + c(li + 1)))
                        ElseIf li = 2 Then
                            txtSuma3.Text = Trim(CStr(a(li + 1) + b(li + 1) + c(li + 1)))
                        ElseIf li = 3 Then
                            txtSuma4.Text = Trim(CStr(a(li + 1) + b(li + 1) + c(li + 1)))
                        ElseIf li = 4 Then
                            txtSuma5.Text = Trim(CStr(a(li + 1) + b(li + 1) + c(li + 1)))
                        ElseIf li = 5 Then
                            txtSuma6.Text = Trim(CStr(a(li + 1) + b(li + 1) + c(li + 1)))
                        End If

                        ' d is the sum of three values of 2 or 3, so it lies between 6 and 9. dic
                        ' flags 6 and 8. dz turns 6 into 7 and 9 into 8 and keeps 7 and 8; diz
                        ' flags the changed line's 6 or 8. hprzed and hpo keep the values before
                        ' and after the change, indexed from 1.
                        d(li) = a(li + 1) + b(li + 1) + c(li + 1)
                        hprzed(li + 1) = d(li)
                        dic(li) = (d(li) = 6 Or d(li) = 8)
                        dz(li) = IIf(d(li) = 6, 7, IIf(d(li) = 9, 8, d(li)))
                        hpo(li + 1) = dz(li)
                        diz(li) = (dz(li) = 6 Or dz(li) = 8)

                        If li < 5 Then
                            If aw = "kl" Then
                                cmdOK.Visible = True
                                cmdOK.BringToFront()
                                txtInfo.Visible = False
                                cmdOK.Text = "Rozpocznij kolejne odliczanie łodyg krwawnika"
                                cmdOK.Focus()
                            Else
                                txtLodygi2.Text = vbNullString
                                wyraz2 = Nothing
                                txtBox3.Text = vbNullString
                                For j As Byte = 1 To k2
                                    txtBox3.Text = txtBox3.Text & "I"
                                Next
                                txtSuma0.Text = Trim(CStr(1 + k1 + k2))
                                ij = 3
                                Refresh()
                            End If

                        Else
                            txtLodygi1.Text = vbNullString
                            txtLodygi2.Text = vbNullString
                            wyraz1 = Nothing : wyraz2 = Nothing
                            txtBox1.Text = vbNullString
                            txtBox2.Text = vbNullString
                            txtBox3.Text = vbNullString
                            txtSuma0.Text = vbNullString

                            td = -4 * CShort(dic(0)) - 2 * CShort(dic(1)) - CShort(dic(2))
                            tdz = -4 * CShort(diz(0)) - 2 * CShort(diz(1)) - CShort(diz(2))

                            tg = -4 * CShort(dic(3)) - 2 * CShort(dic(4)) - CShort(dic(5))
                            tgz = -4 * CShort(diz(3)) - 2 * CShort(diz(4)) - CShort(diz(5))

                            tdr = -4 * CShort(dic(2)) - 2 * CShort(dic(3)) - CShort(dic(4))
                            tgr = -4 * CShort(dic(3)) - 2 * CShort(dic(4)) - CShort(dic(5))
                            tdzr = -4 * CShort(diz(2)) - 2 * CShort(diz(3)) - CShort(diz(4))
                            tgzr = -4 * CShort(diz(3)) - 2 * CShort(diz(4)) - CShort(diz(5))

                            ' ob1 and ob2 keep the heks values for the original and the changed
                            ' pair of trigram codes.
                            ob1 = heks(tg, td)
                            ob2 = heks(tgz, tdz)

                            ' This call runs before liniezmienne is read in the loop below.
                            Call obliczLinieZmienne()

                            ' opisic(0) is the hexagram number followed by "0", padded to three
                            ' characters: 7 gives "070" and 23 gives "230".
                            opisic(0) = heks(tg, td).ToString + "0"
                            If heks(tg, td) < 10 Then opisic(0) = "0" + opisic(0)
                            For l As Short = 1 To 6
                                opisic(l) = vbNullString
                                For j As Short = 1 To Len(liniezmienne) / 2
                                    If l = CByte(Mid$(liniezmienne, 2 * j - 1, 2)) Then opisic(l) = Strings.Left(opisic(0), 2) + Strings.Right(Str(l), 1) : Exit For
                                    '   Identyfikator linii
                                Next
                            Next
                            ' opisic(7) holds the changed hexagram's code, in the same format,
                            ' only when it differs from the first.
                            If heks(tgz, tdz) <> heks(tg, td) Then
                                opisic(7) = heks(tgz, tdz).ToString + "0"
                                If heks(tgz, tdz) < 10 Then opisic(7) = "0" + opisic(7)
                            Else
                                opisic(7) = vbNullString
                            End If

                            lblHexPrzed.Visible = True
                            lblHexPo.Visible = True
                            lblHexPrzed.Text = "HEX." & heks(tg, td).ToString
                            lblHexPo.Text = "HEX." & heks(tgz, tdz).ToString

                            txtLodygi1.ReadOnly = True
                            txtLodygi2.ReadOnly = True
                            cmdOK.Visible = False
                            cmdOK.SendToBack()

                            lblPytanie.Visible = True
                            txtPytanie.Visible = True
                            fraLiczenie.Visible = False
                            lblHex.Visible = True
                            lblHex.Text = "Heksagram " & Trim(heks(tg, td).ToString) & " " & hexa(heks(tg, td))
                            lblHeksagram.Text = hexapl(heks(tg, td))

                            ' i is increased here because the Exit Sub below skips the closing
                            ' increment.
                            If CStr(aw) = "kl" Then Timer2.Stop()
                            i += 1
                            menuIcing()
                            ' The analysis menus are enabled, and mnuInterpretuj follows
                            ' opisicing.
                            frmEzo.mnuAnaliza.Enabled = True
                            frmEzo.mnuWykresl.Enabled = True
                            frmEzo.mnuInterpretuj.Enabled = opisicing
                            frmEzo.mnuObraz.Enabled = True
                            frmEzo.mnuObraz.Visible = True
                            Exit Sub

                        End If
                    End If

                    ' ij = 4 ends the line: counters are reset, lk goes back to 50, li advances
                    ' and a new discard is prompted. When ij is 1 or 2, i jumps to 1, so after the
                    ' closing increment the next call is the split step and skips the discard.
                    ' When ij is 3, i steps back from 5 to 4, so the next call re-enters step 5
                    ' and its totals-only branch.
                    ij += 1 'ile razy rysować łodygę
                    If ij = 4 Then
                        i = 0 : ij = 0
                        lj = 0 : lk = 50
                        li += 1 'ile razy rysowano trzy łodygi
                        If li < 6 Then
                            If aw = "kl" Then
                                fraLiczenie.Text = "Liczenie 1"
                                txtBox1.Text = vbNullString
                                txtBox2.Text = vbNullString
                                txtBox3.Text = vbNullString
                                txtSuma0.Text = vbNullString
                                cmdOK.Text = "Odrzuć jedną pałeczkę"
                                cmdOK.Focus()
                            Else
                                txtInfo.Text = "Rozpocznij kolejne odliczanie łodyg krwawnika. Odrzuć jedną pałeczkę, zaznaczając ją i usuwając myszą lub przy pomocy klawisza ""Del"""
                                txtLodygi1.ReadOnly = False
                                txtLodygi2.ReadOnly = True
                                txtLodygi1.Focus()
                            End If
                        End If
                    ElseIf ij < 3 Then
                        i = 1
                        If aw = "kl" Then
                            cmdOK.Text = "Rozdziel pałeczki na dwie kupki"
                            cmdOK.Focus()
                        Else
                            txtInfo.Text = "Rozdziel pałeczki na dwie kupki, zaznaczając pałeczki myszą, wycinając je z górnej kupki i wklejając do dolnej"
                            txtLodygi1.ReadOnly = False
                            txtLodygi2.ReadOnly = False
                        End If
                    ElseIf i > 0 Then
                        i -= 1 : End If


                    ' The upper heap is refilled with the first lk characters of wyraz for the
                    ' next pass. This is skipped when ij is 3, because that call only shows
                    ' totals.
                    If li < 6 Then
                        txtLodygi1.Text = vbNullString
                        txtLodygi2.Text = vbNullString
                        wyraz1 = Nothing
                        wyraz2 = Nothing
                        If ij <> 3 Then txtLodygi1.Text = Mid$(wyraz, 1, lk) : wyraz1 = txtLodygi1.Text
                    End If
                End If

            Else
                ' Any other value of i, such as after the hexagram is finished, only rereads the
                ' trimmed question.
                pytanko = Trim$(txtPytanie.Text)
            End If


        End If
        ' The shared step counter advances, so the next call performs the next step.
        i += 1
    End Sub

End Class
