' Produces the mantic-square part of a name reading, either drawn on a Graphics page through
' hprint, hlocate and hline or, when ksiazka is 1, written as text into ksiega(7). numerek maps
' each letter of imie(l) to a digit cell through alfabet and litera, counts letters per cell in S
' and collects them in z1, then groups digits by count in max to print line summaries, the
' most-filled digits and the descending "Zasila" chain. When the page row wiersz passes a limit it
' prints the footer, shows the continuation menu, stores a resume tag in partra and returns; a
' later call whose parametr names that tag resumes at the matching label. kolej and lata build
' Polish ordinal and year phrases in wyraz1 and wyraz2, and kolej reads wyraz2 so its words agree
' with it. samogłoski turns the vowels of a string into descriptive lists held in four shared
' fields.
Partial Public Class frmSpisImion
    Inherits Form

    ''' <summary>
    ''' Horizontal hlocate position reused by numerek, first for each cell label and then for each
    ''' letter placed in a cell.
    ''' </summary>
    Dim ox As Single

    ''' <summary>
    ''' Picks the lead-in word for item i of a sequence into wyraz1, choosing the singular or plural
    ''' form from whether wyraz2 ends in "rok " or "lat ", so wyraz2 must already be set for item i.
    ''' </summary>
    Sub kolej(i As Short)
        ' The first item and the last item (i equal to Len(wela)) are tested before the cycle, so
        ' they always get their own words.
        If i = 1 Then
            If Strings.Right(wyraz2, 4) = "rok " Then
                wyraz1 = "Pierwszy "
            Else
                wyraz1 = "Pierwsze "
            End If
        ElseIf i = Len(wela) Then
            If Strings.Right(wyraz2, 4) = "rok " Or Strings.Right(wyraz2, 4) = "lat " Then
                wyraz1 = "Falę imienia kończy "
            Else
                wyraz1 = "Falę imienia kończą "
            End If
        ElseIf i - 5 * Int(i / 5) = 2 Then
            If Strings.Right(wyraz2, 4) = "rok " Then
                wyraz1 = "kolejny "
            Else
                wyraz1 = "kolejne "
            End If
        ElseIf i - 5 * Int(i / 5) = 3 Then
            If Strings.Right(wyraz2, 4) = "rok " Then
                wyraz1 = "następny "
            Else
                wyraz1 = "następne "
            End If
        ElseIf i - 5 * Int(i / 5) = 4 Then
            wyraz1 = "potem "
        ElseIf i - 5 * Int(i / 5) = 0 Then
            wyraz1 = "następnie "
        ElseIf i - 5 * Int(i / 5) = 1 Then
            If Strings.Right(wyraz2, 4) = "rok " Or Strings.Right(wyraz2, 4) = "lat " Then
                wyraz1 = "po nich następuje "
            Else
                wyraz1 = "po nich następują "
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets wyraz2 to the Polish phrase for j years, using "lata" for 2 to 4 and 22 to 24 and "lat"
    ''' otherwise; any j outside 1 to 27 leaves wyraz2 unchanged.
    ''' </summary>
    Sub lata(j As Integer)
        If j = 1 Then
            wyraz2 = "rok "
            ' Only the single-year case also increments the shared counter X2.
            X2 += 1
        ElseIf j = 2 Then
            wyraz2 = "dwa lata "
        ElseIf j = 3 Then
            wyraz2 = "trzy lata "
        ElseIf j = 4 Then
            wyraz2 = "cztery lata "
        ElseIf j = 5 Then
            wyraz2 = "pięć lat "
        ElseIf j = 6 Then
            wyraz2 = "sześć lat "
        ElseIf j = 7 Then
            wyraz2 = "siedem lat "
        ElseIf j = 8 Then
            wyraz2 = "osiem lat "
        ElseIf j = 9 Then
            wyraz2 = "dziewięć lat "
        ElseIf j = 10 Then
            wyraz2 = "dziesięć lat "
        ElseIf j = 11 Then
            wyraz2 = "jedenaście lat "
        ElseIf j = 12 Then
            wyraz2 = "dwanaście lat "
        ElseIf j = 13 Then
            wyraz2 = "trzynaście lat "
        ElseIf j = 14 Then
            wyraz2 = "czternaście lat "
        ElseIf j = 15 Then
            wyraz2 = "piętnaście lat "
        ElseIf j = 16 Then
            wyraz2 = "szesnaście lat "
        ElseIf j = 17 Then
            wyraz2 = "siedemnaście lat "
        ElseIf j = 18 Then
            wyraz2 = "osiemnaście lat "
        ElseIf j = 19 Then
            wyraz2 = "dziewiętnaście lat "
        ElseIf j = 20 Then
            wyraz2 = "dwadzieścia lat "
        ElseIf j = 21 Then
            wyraz2 = "dwadzieścia jeden lat "
        ElseIf j = 22 Then
            wyraz2 = "dwadzieścia dwa lata "
        ElseIf j = 23 Then
            wyraz2 = "dwadzieścia trzy lata "
        ElseIf j = 24 Then
            wyraz2 = "dwadzieścia cztery lata "
        ElseIf j = 25 Then
            wyraz2 = "dwadzieścia pięć lat "
        ElseIf j = 26 Then
            wyraz2 = "dwadzieścia sześć lat "
        ElseIf j = 27 Then
            wyraz2 = "dwadzieścia siedem lat "
        End If
    End Sub
    Sub samogłoski(para As String)
        wyrazsam = Nothing : wyrazkod = Nothing : wyrazkolor = Nothing : wyrazAnioł = Nothing
        Dim wyraz4 As String = Nothing
        Dim wyraz5 As String = Nothing
        ' The counters are Byte, so para must be at most 255 characters or the Len assignments
        ' overflow.
        Dim byt1, byt2, byt3, byt4, i, i2 As Byte
        byt2 = Len(para)
        ' The first pass keeps repeats: every vowel in order adds its word, the first character
        ' seeding wyrazkod and each later one appending " + word".
        For i = 1 To byt2
            wyraz4 = Mid(para, i, 1)
            If i = 1 Then
                If wyraz4 = "A" Then wyrazkod = "miłość"
                If wyraz4 = "E" Then wyrazkod = "komunikacja"
                If wyraz4 = "U" Then wyrazkod = "działanie"
                If wyraz4 = "O" Then wyrazkod = "rozum"
                If wyraz4 = "I" Then wyrazkod = "intuicja"
            Else
                If wyraz4 = "A" Then wyrazkod = wyrazkod & " + miłość"
                If wyraz4 = "E" Then wyrazkod = wyrazkod & " + komunikacja"
                If wyraz4 = "U" Then wyrazkod = wyrazkod & " + działanie"
                If wyraz4 = "O" Then wyrazkod = wyrazkod & " + rozum"
                If wyraz4 = "I" Then wyrazkod = wyrazkod & " + intuicja"
            End If
        Next
        ' Removes duplicate characters while keeping first occurrences; for example "AEAI" becomes
        ' "AEI".
        wyraz5 = Strings.Left(para, 1)
        byt1 = Len(para)
        For i2 = 2 To byt1
            byt3 = Len(wyraz5)
            ' If the inner loop finishes without Exit For, i ends at Len(wyraz5) + 1, which is the
            ' test for a character not yet seen.
            For i = 1 To byt3
                If Mid(wyraz5, i, 1) = Mid(para, i2, 1) Then Exit For
            Next
            If i = Len(wyraz5) + 1 Then wyraz5 = wyraz5 & Mid(para, i2, 1)
        Next
        para = wyraz5
        byt4 = Len(para)
        ' The second pass uses the deduplicated letters, so each vowel contributes its chakra,
        ' colour and angel text at most once.
        For i = 1 To byt4
            wyraz4 = Mid(para, i, 1)
            If i = 1 Then
                If wyraz4 = "A" Then wyrazsam = "serca" : wyrazkolor = "różowym, zielonym od groszkowej zieleni po dojrzały dębowy odcień i ecru do odcienia waniliowego" : wyrazAnioł = "Archanioł Rafał, Archanioł Chamue i Archaii Dobroczynności"
                If wyraz4 = "E" Then wyrazsam = "gardła" : wyrazkolor = "niebieskich od lazuru i błękitu przez kobalt po granat" : wyrazAnioł = "Archanioł Michał i Archanioł Gabriel"
                If wyraz4 = "U" Then wyrazsam = "podstawy korzenia" : wyrazkolor = "czerwonych od maliny przez truskawkę po ognisty płomień" : wyrazAnioł = "Archanioł Uriel, Archaii Aurora i Archaii Grazia"
                If wyraz4 = "O" Then wyrazsam = "splotu słonecznego" : wyrazkolor = "żółtych od cytryny przez bananowy po odcienie słonecznikowe" : wyrazAnioł = "Archanioł Jofiel i Archai Christine"
                If wyraz4 = "I" Then wyrazsam = "trzeciego oka" : wyrazkolor = "fioletu od ametystowej głębi po fiołkowe nasycenie" : wyrazAnioł = "Archaii Przemiany i Archanioł Zadkiel"
            Else
                ' Middle letters join with ", ", while the last letter joins with " i ", and
                ' wyrazsam alone gets a closing period.
                If i < Len(para) Then
                    If wyraz4 = "A" Then wyrazsam = wyrazsam & ", serca" : wyrazkolor = wyrazkolor & ", różowym, zielonym od groszkowej zieleni po dojrzały dębowy odcień oraz ecru do odcienia waniliowego" : wyrazAnioł = wyrazAnioł & ", Archanioł Rafał, Archanioł Chamue i Archaii Dobroczynności"
                    If wyraz4 = "E" Then wyrazsam = wyrazsam & ", gardła" : wyrazkolor = wyrazkolor & ", niebieskich od lazuru i błękitu przez kobalt po granat" : wyrazAnioł = wyrazAnioł & ", Archanioł Michał i Archanioł Gabriel"
                    If wyraz4 = "U" Then wyrazsam = wyrazsam & ", podstawy korzenia" : wyrazkolor = wyrazkolor & ", czerwonych od maliny przez truskawkę po ognisty płomień" : wyrazAnioł = wyrazAnioł & ", Archanioł Uriel, Archaii Aurora i Archaii Grazia"
                    If wyraz4 = "O" Then wyrazsam = wyrazsam & ", splotu słonecznego" : wyrazkolor = wyrazkolor & ", żółtych od cytryny przez bananowy po odcienie słonecznikowe" : wyrazAnioł = wyrazAnioł & ", Archanioł Jofiel i Archai Christine"
                    If wyraz4 = "I" Then wyrazsam = wyrazsam & ", trzeciego oka" : wyrazkolor = wyrazkolor & ", fioletu od ametystowej głębi po fiołkowe nasycenie" : wyrazAnioł = wyrazAnioł & ", Archaii Przemiany i Archanioł Zadkiel"
                Else
                    If wyraz4 = "A" Then wyrazsam = wyrazsam & " i serca." : wyrazkolor = wyrazkolor & " i różowym, zielonym od groszkowej zieleni po dojrzały dębowy odcień oraz ecru do odcienia waniliowego" : wyrazAnioł = wyrazAnioł & ", Archanioł Rafał, Archanioł Chamue i Archaii Dobroczynności"
                    If wyraz4 = "E" Then wyrazsam = wyrazsam & " i gardła." : wyrazkolor = wyrazkolor & " i niebieskich od lazuru i błękitu przez kobalt po granat" : wyrazAnioł = wyrazAnioł & ", Archanioł Michał i Archanioł Gabriel"
                    If wyraz4 = "U" Then wyrazsam = wyrazsam & " i podstawy korzenia." : wyrazkolor = wyrazkolor & " i czerwonych od maliny przez truskawkę po ognisty płomień" : wyrazAnioł = wyrazAnioł & ", Archanioł Uriel, Archaii Aurora i Archaii Grazia"
                    If wyraz4 = "O" Then wyrazsam = wyrazsam & " i splotu słonecznego." : wyrazkolor = wyrazkolor & " i żółtych od cytryny przez bananowy po odcienie słonecznikowe" : wyrazAnioł = wyrazAnioł & ", Archanioł Jofiel i Archai Christine"
                    If wyraz4 = "I" Then wyrazsam = wyrazsam & " i trzeciego oka." : wyrazkolor = wyrazkolor & " i fioletu od ametystowej głębi po fiołkowe nasycenie" : wyrazAnioł = wyrazAnioł & ", Archaii Przemiany i Archanioł Zadkiel"
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Draws or writes the mantic square for imie(l). It runs from the top, or from a powt label
    ''' when parametr is a matching "powtórka" tag, and it jumps only in screen mode (ksiazka = 0).
    ''' </summary>
    Sub numerek(parametr As String, graph As Graphics)
        Dim i, j As Short
        If ksiazka = 0 Then
            hSize(9)
            If parametr = "powtórka0" Then
                ' "powtórka0" first prints the pending wyraz and moves down one row, then
                ' continues with a normal full draw.
                hprint(wyraz, graph) : hlocate(wiersz + 1, 2.5)
            ElseIf parametr = "powtórka1" Then
                GoTo powt1
            ElseIf parametr = "powtórka2" Then
                GoTo powt2
            ElseIf parametr = "powtórka3" Then
                GoTo powt3
            ElseIf parametr = "powtórka4" Then
                GoTo powt4
            End If
            ' Anchors the grid to the current row; the same factor 5.5 is used below to turn these
            ' drawing offsets back into hlocate rows.
            przesun = ((wiersz * 5.5) - 18)
            fontStyl = FontStyle.Bold
            hprint("Kwadrat mantyczny:", graph) : fontStyl = FontStyle.Regular
            ' Four horizontal lines at 33, 67, 100 and 133 and four vertical lines at 10, 140, 270
            ' and 400 form the 3 by 3 grid.
            hline(10, 33 + przesun, 400, 33 + przesun, graph) : hline(10, 67 + przesun, 400, 67 + przesun, graph)
            hline(10, 100 + przesun, 400, 100 + przesun, graph) : hline(10, 133 + przesun, 400, 133 + przesun, graph)
            hline(10, 33 + przesun, 10, 133 + przesun, graph) : hline(140, 33 + przesun, 140, 133 + przesun, graph)
            hline(270, 33 + przesun, 270, 133 + przesun, graph) : hline(400, 33 + przesun, 400, 133 + przesun, graph)
            hSize(12)
        End If
        For i = 1 To 9
            ' Columns come from (i - 1) \ 3: digits 1 to 3 sit at 3.2, 4 to 6 at 21.8 and 7 to 9
            ' at 40.4.
            ox = 3.2 + 18.6 * Int((i - 1) / 3)
            ' The row within a column is 1 to 3 counted from the bottom; digit 1 gives (107 +
            ' przesun) / 5.5 + 1 and digit 3 gives (41 + przesun) / 5.5 + 1, so 1 is bottom-left
            ' and 9 is top-right.
            oy = (140 - 33 * (i - 3 * Int((i - 1) / 3)) + przesun) / 5.5 + 1
            X(i) = ox + 2
            Y(i) = oy
            ' Clears the per-cell count S and letter string z1 on every call, so the totals
            ' reflect only the current name.
            S(i) = 0 : z1(i) = ""
            If ksiazka = 0 Then
                hlocate(oy, ox)
                ' Str puts a leading space before positive numbers, so Right(..., 1) keeps just
                ' the digit.
                hprint(Strings.Right(Str(i), 1) & " =", graph)
            End If
        Next
        For i = 1 To Len(imie(l))
            wyraz = Mid(imie(l), i, 1)
            ' Only characters found among the first 35 of alfabet are placed; litera holds the
            ' cell digit at the same position.
            For j = 1 To 35
                If wyraz = Mid(alfabet, j, 1) Then
                    liczba = Mid(litera, j, 1)
                    oy = Y(liczba)
                    ' True converts to -1, so the first letter in a cell lands at X + 1.5 and
                    ' later ones at X + 2; for cell 1, X starts at 5.2, giving letters at 6.7,
                    ' then 8.7.
                    ox = X(liczba) + 2 + 0.5 * (S(liczba) = 0)
                    X(liczba) = ox : S(liczba) += 1
                    z1(liczba) = z1(liczba) & wyraz
                    If ksiazka = 0 Then
                        hlocate(oy, ox)
                        hprint(wyraz, graph)
                    End If
                End If
            Next
        Next
        ' k becomes the highest count in any cell.
        k = 0
        For i = 1 To 9
            If S(i) > k Then k = S(i)
        Next
        For i = 1 To k
            max(i) = ""
        Next
        ' max(j) lists, in ascending digit order, the cells holding exactly j letters; for example
        ' S(1) = 2, S(5) = 2 and S(3) = 1 give max(2) = "15" and max(1) = "3".
        For i = 1 To 9
            For j = 1 To k
                If S(i) = j Then max(j) = max(j) & Strings.Right(Str(i), 1)
            Next
            ' Empty cells get "0" so that later readers of z1 see a value.
            If z1(i) = "" Then z1(i) = "0"
        Next
        If ksiazka = 0 Then
            hSize(9)
            hlocate(przesun / 5.5 + 27, 2.5)
        End If

        ObliczLinie()
        ' Page-full check: the footer is printed, continuation is offered, and partra records
        ' where the next call must resume.
        If wiersz > 156 And ksiazka = 0 Then
            hlocate(167, 0) : hprint(copy, graph)
            frmEzo.mnuKontynuacja.Visible = True
            partra = "powtórka1"
            Exit Sub
        End If
powt1:
        ' The counters X1, X2 and x3 decide which line summaries appear; in book mode the first
        ' assignment starts ksiega(7) afresh and later ones append to it.
        If X1 > 0 Then
            If ksiazka = 1 Then
                ksiega(7) = "Linie pełne: " & wyraz1 & vbCrLf
            Else
                hprint("Linie pełne: " & wyraz1 & vbCrLf, graph)
            End If
        Else
            If ksiazka = 1 Then
                ksiega(7) = "Linie pełne: " & "brak" & vbCrLf
            Else
                hprint("Linie pełne:  " & "brak" & vbCrLf, graph)
            End If
        End If
        If X2 > 0 Then
            If ksiazka = 1 Then
                ksiega(7) = ksiega(7) & "Linie częściowe: " & wyraz2 & vbCrLf
            Else
                hlocate(wiersz, 2.5)
                hprint("Linie częściowe: " & wyraz2 & vbCrLf, graph)
            End If
        End If
        If x3 > 0 Then
            If ksiazka = 1 Then
                ksiega(7) = ksiega(7) & "Brak linii: " & wyraz3 & vbCrLf
            Else
                hlocate(wiersz, 2.5)
                hprint("Brak linii: " & wyraz3 & vbCrLf, graph)
            End If
        End If
        If ksiazka = 0 Then hlocate(wiersz, 2.5)
        wyraz = "" : ik1 = 0
        ' Lists the digits with the highest count. ik1 sums ilekum for each digit, and once it
        ' reaches 95 the text breaks onto a new line indented 36 spaces on screen.
        For i = 1 To Len(max(k)) 'Kumulacja energii
            ik1 += ilekum(Mid(max(k), i, 1))
            If ik1 < 95 Then
                wyraz = wyraz & Mid(max(k), i, 1) & " - " & kum(Mid(max(k), i, 1))
                ' Separators follow Polish listing: " i " before the last item, "." after it and
                ' ", " elsewhere.
                If i = Len(max(k)) - 1 Then
                    wyraz = wyraz & " i "
                ElseIf i = Len(max(k)) Then
                    wyraz = wyraz & "."
                Else
                    wyraz = wyraz & ", "
                End If
            Else
                If ksiazka = 0 Then
                    wyraz = wyraz & vbCrLf & Space(36)
                    wyraz = wyraz & Mid(max(k), i, 1) & " - " & kum(Mid(max(k), i, 1))
                Else
                    wyraz = wyraz & Mid(max(k), i, 1) & " - " & kum(Mid(max(k), i, 1))
                End If
                If i = Len(max(k)) - 1 Then
                    wyraz = wyraz & " i "
                ElseIf i = Len(max(k)) Then
                    wyraz = wyraz & "."
                Else
                    wyraz = wyraz & ", "
                End If
                ' After a wrap the running total restarts at the digit's own value plus 21.
                ik1 = ilekum(Mid(max(k), i, 1)) + 21
            End If
        Next
        If wiersz > 156 And ksiazka = 0 Then
            hlocate(167, 0) : hprint(copy, graph)
            frmEzo.mnuKontynuacja.Visible = True
            partra = "powtórka2"
            Exit Sub
        End If
powt2:
        If ksiazka = 1 Then
            ksiega(7) = ksiega(7) & "Kumulacja energii w: " & wyraz & vbCrLf
        Else
            ' o1 and o2 record rows so the later spacing can tell how many lines were printed.
            hlocate(wiersz, 2.5) : o2 = wiersz
            hprint("Kumulacja energii w: " & wyraz, graph)
            hprint("", graph)
        End If
        If wiersz > 158 And ksiazka = 0 Then
            hlocate(167, 0) : hprint(copy, graph)
            frmEzo.mnuKontynuacja.Visible = True
            partra = "powtórka3"
            Exit Sub
        End If
powt3:
        If ksiazka = 0 Then hlocate(wiersz, 2.5)
        ij = 0 : wyraz = "" : ik2 = 0 : o1 = wiersz
        ' Walks the counts downward from k - 1 to 1. Each non-empty group gets the next lead word
        ' by its order ij, and groups after the fifth get none.
        For i = k - 1 To 1 Step -1
            If Len(max(i)) > 0 Then
                If ij = 0 Then
                    wyraz1 = "Zasila: "
                ElseIf ij = 1 Then
                    wyraz1 = "potem "
                ElseIf ij = 2 Then
                    wyraz1 = "następnie "
                ElseIf ij = 3 Then
                    wyraz1 = "kolejno "
                ElseIf ij = 4 Then
                    wyraz1 = "w końcu "
                Else
                    wyraz1 = ""
                End If
                wyraz = wyraz & wyraz1
                For j = 1 To Len(max(i))
                    ik2 = ik2 + ilezas(Mid(max(i), j, 1))
                    ' The limit here is 105, with a 12-space indent and a reset to ilezas plus 12
                    ' after a wrap, and the break is inserted in both modes.
                    If ik2 < 105 Then
                        wyraz = wyraz & Mid(max(i), j, 1) & " - " & zas(Mid(max(i), j, 1))
                        If j = Len(max(i)) - 1 Then
                            wyraz = wyraz & " i "
                        ElseIf j = Len(max(i)) And i = 1 Then
                            wyraz = wyraz & "."
                        Else
                            wyraz = wyraz & ", "
                        End If
                    Else
                        wyraz = wyraz & vbCrLf & Space(12)
                        If ksiazka = 0 Then
                            wyraz = wyraz & Mid(max(i), j, 1) & " - " & zas(Mid(max(i), j, 1))
                        Else
                            wyraz = wyraz & Mid(max(i), j, 1) & " - " & zas(Mid(max(i), j, 1))
                        End If
                        If j = Len(max(i)) - 1 Then
                            wyraz = wyraz & " i "
                        ElseIf j = Len(max(i)) And i = 1 Then
                            wyraz = wyraz & "."
                        Else
                            wyraz = wyraz & ", "
                        End If
                        ik2 = ilezas(Mid(max(i), j, 1)) + 12
                    End If
                Next
                ij += 1
                ' In book mode each group is flushed to ksiega(7) immediately, while on screen the
                ' whole chain builds up and is printed once below.
                If ksiazka = 1 Then
                    ksiega(7) = ksiega(7) & wyraz
                    wyraz = ""
                End If
            End If
        Next
        If wyraz <> "" And ksiazka = 0 Then
            hprint(wyraz, graph) : hprint("", graph) : wyraz = ""
        End If
        If wiersz > 162 And ksiazka = 0 Then
            hlocate(167, 0) : hprint(copy, graph)
            frmEzo.mnuKontynuacja.Visible = True
            partra = "powtórka4"
            Exit Sub
        End If
powt4:
        If ksiazka = 1 Then
            ' In book mode the text gains a leading and a trailing line break, and then the
            ' closing advice sentence.
            ksiega(7) = vbCrLf & ksiega(7) & vbCrLf & "Nazwisko i drugie imię powinny uzupełnić braki w wibracjach: dodając przynajmniej po jednej wibracji, tak aby utworzyć pełny kwadrat liter aktywizujący przepływ energii w kwadracie mantycznym."
        Else
            ' When fewer than 3 rows were printed since o1, the comparison is -1 and the row moves
            ' down by 0.28; for example wiersz = o1 + 2 gives wiersz + 0.28.
            hlocate(wiersz - 0.28 * (wiersz - o1 < 3), 2.5)
            hprint("Nazwisko i drugie imię powinny uzupełnić braki w wibracjach: dodając przynajmniej po jednej wibracji, tak aby utworzyć pełny", graph)
            hprint("", graph)
            hlocate(wiersz, 2.5)
            hprint("kwadrat liter aktywizujący przepływ energii w kwadracie mantycznym.", graph)
        End If
        If ksiazka = 0 Then
            hSize(6.5)
            ' The footer row depends on orientation and whether printing is active: row 101 for
            ' orient without Drukuj, otherwise 167.
            If orient And Not Drukuj Then hlocate(101, 2.5) Else hlocate(167, 0)
            hprint(copy, graph)
            ' Clearing partra marks the square as finished, so no resume is pending.
            partra = ""
            menuShow()
            frmEzo.mnuNastepny.Visible = True
            menuDrukShow()
        End If
        ' odkryj is set in both modes, recording that the number section has been produced.
        odkryj = "numer"
    End Sub
End Class
