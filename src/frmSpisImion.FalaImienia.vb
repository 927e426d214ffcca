' Builds the "fala imienia" for the name imie(l). Each character is looked up in alfabet, and its
' digit from litera becomes its value; the values are summed into suma and joined into fala. When
' ksiazka is 0, the result is drawn with hlocate, hprint and hline onto the given Graphics as a
' numbered grid, a grid of repeated letters and a text description. When ksiazka is 1, the same
' content is written as strings into ksiega(4) to ksiega(6). Shared fields (wiersz, przesun,
' orient, drukuj, partra) steer the layout and carry state between calls, while colorek separately
' tints three controls by the chosen option.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text


Partial Public Class frmSpisImion
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdOK As System.Windows.Forms.Button

    '*************************************
    Private Sub colorek()
        ' Light blue when optAnalizaM is selected and light pink otherwise; the same three
        ' controls are tinted in both branches.
        If optAnalizaM.Checked = True Then
            txtRecord.BackColor = Color.FromArgb(192, 192, 255)
            txtWibracja.BackColor = Color.FromArgb(192, 192, 255)
            cboImiona.BackColor = Color.FromArgb(192, 192, 255)
        Else
            txtRecord.BackColor = Color.FromArgb(255, 192, 192)
            txtWibracja.BackColor = Color.FromArgb(255, 192, 192)
            cboImiona.BackColor = Color.FromArgb(255, 192, 192)
        End If
    End Sub

    ''' <summary>
    ''' Order matters: suma and fala from the first pass feed the grid, the letter fill and the
    ''' merge step, and przesun is recomputed after the letter fill so the description prints below
    ''' the grid.
    ''' </summary>
    Public Sub falka(graph As Graphics)
        'szczegó³owy wykres fali imienia, ksiazka=0 - wydruk tabelé na kartki, 1 - wydruk zapis do ksiêgi
        If ksiazka = 0 Then
            'wydruk tabelki na kartkach
            hlocate(wiersz + 2, 2.5)
            fontStyl = FontStyle.Bold : hprint("Fala imienia:", graph)      'wyra¿enie wyliczaj¹ce tabelkê
            fontStyl = FontStyle.Regular
            ' Converts the text row into drawing units at 5.5 units per row, shifted up by 5.
            przesun = wiersz * 5.5 - 5 'przesuniêcie wydruku od lewego brzegu
            hSize(12)
        End If
        suma = 0 : fala = ""   'suma wartoœci kolejnych liter imienia, fala liter imienia
        If ksiazka = 1 Then    'wyliczenie fali liter imienia
            ksiega(4) = "" : ksiega(5) = ""   'zerowanie miejsca na fale 
        End If
        ' Characters not among the first 35 of alfabet add nothing to suma or fala.
        For i As Short = 1 To Len(imie(l)) : wyraz = Mid$(imie(l), i, 1)
            For j As Short = 1 To 35
                If wyraz = Mid$(alfabet, j, 1) Then
                    liczba = Mid$(litera, j, 1) : suma = suma + liczba
                    fala = fala & liczba.ToString  'fala - laczny zapis do porownywania
                    Exit For
                End If
            Next j
        Next i
        ' CInt(True) is -1 in VB, so the row width is 25 normally, 43 when orient is set without
        ' drukuj on the page, and 20 for the book. cykl is the fractional row count, e.g. suma 30
        ' at width 25 gives 1.2.
        cykl = suma / (25 - 18 * CInt(orient And Not drukuj And ksiazka = 0) + 5 * CInt(ksiazka = 1))
        ij = 0
        Do
            'rysowanie tabelki
            If cykl > 1 Then
                ' Full rows use the whole width, and the last row takes a remainder in 1..width:
                ' suma 30 gives 30 - 25*Int(29/25) = 5, and the (suma-1) makes suma 50 give 25,
                ' not 0.
                sumka = 25 - 18 * CInt(orient And Not drukuj And ksiazka = 0) + 5 * CInt(ksiazka = 1)
            ElseIf orient And Not drukuj And ksiazka = 0 Then
                sumka = suma - 43 * Int((suma - 1) / 43)   '= suma - 25 * int(suma/25)
            ElseIf ksiazka = 0 Then
                sumka = suma - 25 * Int((suma - 1) / 25)
            Else : sumka = suma - 20 * Int((suma - 1) / 20)
            End If
            If ksiazka = 0 Then
                ' Each row is a strip 80 units tall with lines at 20, 53 and 87, and cells 28.15
                ' wide from x 10.
                hline(10, 20 + 80 * ij + przesun, 10 + 28.15 * sumka, 20 + 80 * ij + przesun, graph)
                hline(10, 53 + 80 * ij + przesun, 10 + 28.15 * sumka, 53 + 80 * ij + przesun, graph)
                hline(10, 87 + 80 * ij + przesun, 10 + 28.15 * sumka, 87 + 80 * ij + przesun, graph)
                hline(10, 20 + 80 * ij + przesun, 10, 87 + 80 * ij + przesun, graph)
            End If

            For X1 As Short = 1 To sumka
                If ksiazka = 1 Then
                    ' Str puts a leading space before positive numbers, so Right(...,2) yields a
                    ' two-character column number; from 100 on, only the last two digits remain.
                    ksiega(4) = ksiega(4) & Strings.Right(Str(20 * ij + X1), 2) & " "
                Else
                    hlocate((33 + 80 * ij + przesun) / 5.5, 4.015 * X1 - 1)   'cyferki liczb
                    ' Numbering runs on across rows: row ij, column X1 shows width*ij + X1.
                    hprint(Strings.Right(Str(((25 - 18 * CInt(orient And Not drukuj)) * ij + X1)), 2), graph)
                    hline(10 + 28.15 * X1, 20 + 80 * ij + przesun, 10 + 28.15 * X1, 87 + 80 * ij + przesun, graph)
                End If
            Next
            ij = ij + 1
            cykl = cykl - 1
        Loop Until cykl <= 0

        If ksiazka = 0 Then
            'wypelnienie tabelki literami
            ox = 0 : oy = 12 + przesun / 5.5  '5.5-przelicznik wymiaru: góra-dó³
        End If
        ij = 0
        ' Each letter is repeated as many times as its value, so the filled cells total suma and
        ' match the drawn grid.
        For h As Short = 1 To Len(imie(l)) : wyraz = Mid$(imie(l), h, 1)
            For i As Short = 1 To 35
                If wyraz = Mid$(alfabet, i, 1) Then
                    liczba = Mid$(litera, i, 1)
                    For m As Short = 1 To liczba
                        If ksiazka = 1 Then
                            ksiega(5) = ksiega(5) & " " & wyraz & " "
                        Else : ow = ox + 4.015 : ox = ow : ok = oy
                            hlocate(ok, ow - 0.5)   'litery
                            hprint(wyraz, graph)
                        End If

                        ij = ij + 1
                        ' ij now counts columns; at the row width the cursor returns left and
                        ' drops 14.5 text units, one 80-unit row (80/5.5), which the
                        ' exact-multiple correction after the loop takes back.
                        If ij = 25 - 18 * CInt(orient And Not drukuj And ksiazka = 0) + 5 * CInt(ksiazka = 1) Then
                            ij = 0 : ox = 0 : oy = oy + 14.5
                        End If
                    Next
                    Exit For
                End If
            Next i
        Next h

        'obliczanie fali
        If ksiazka = 0 Then przesun = oy + 7 + 80 * CInt(Int(suma / (25 - 18 * CInt(orient And Not drukuj))) = suma / (25 - 18 * CInt(orient And Not drukuj))) / 5.5
        ' Equal neighbouring digits of fala merge into one group: falla keeps each group's sum as
        ' two characters, wela one digit per group, and fi the group's letters. For example, fala
        ' "2213" gives falla " 40103" (Str adds the space) and wela "213". Nothing in the body
        ' changes X1, so the Do loop makes one pass.
        X1 = 0 : x3 = -1 : wela = fala       'zerowanie wskaŸnika fali pozorowej, boków fali
        Do Until x3 = X1
            x3 = X1
            falla = "0" & Strings.Left(fala, 1)
            wela = Strings.Left(fala, 1) : ij = 1 : fi(1) = Strings.Left(imie(l), 1)
            For i As Short = 2 To Len(fala)                   'sklejamy liczby fali
                If Mid(fala, i, 1) = Mid(fala, i - 1, 1) Then
                    falla = Strings.Left(falla, Len(falla) - 2) & Strings.Right(Str(Val(Strings.Right(falla, 2)) + Val(Mid(fala, i, 1))), 2)

                    ' A letter joins the group only if it differs from the group's last one, so a
                    ' doubled letter is listed once.
                    If Strings.Right(fi(ij), 1) <> Mid(imie(l), i, 1) Then
                        fi(ij) = fi(ij) & ", " & Mid(imie(l), i, 1)  'dodanie ¿ ¿: dobra, Gra¿yna, Staœ
                    End If
                Else
                    falla = falla & "0" & Mid(fala, i, 1)
                    wela = wela & Mid(fala, i, 1) : ij = ij + 1
                    fi(ij) = Mid(imie(l), i, 1)
                End If
            Next
        Loop
        wyraz = Nothing : X2 = 0
        For i As Short = 1 To Len(wela)
            ' falla and wela stay aligned at two and one characters per group, so j is the group's
            ' summed value and k its digit.
            j = CInt(Mid(falla, 2 * i - 1, 2))
            k = CInt(Mid(wela, i, 1))
            lata(j) : kolej(i)          'procedury mniej, starsza lub kolejna
            ' For a single-letter group after lata and kolej, a trailing "rok " becomes a relative
            ' clause. The X2 adverb is added unless i mod 5 is 2 or 3, except on the last group.
            If i > 1 And Len(fi(i)) = 1 And wyraz2 = "rok " Then
                wyraz2 = Strings.Left(wyraz2, Len(wyraz2) - 1) & ", który "
                If X2 = 2 And ((i - 5 * Int(i / 5) <> 2 And i - 5 * Int(i / 5) <> 3) Or i = Len(wela)) Then
                    wyraz1 = wyraz1 + "powtórnie "
                ElseIf X2 = 3 And ((i - 5 * Int(i / 5) <> 2 And i - 5 * Int(i / 5) <> 3) Or i = Len(wela)) Then
                    wyraz1 = wyraz1 + "ponownie "
                ElseIf X2 = 4 And ((i - 5 * Int(i / 5) <> 2 And i - 5 * Int(i / 5) <> 3) Or i = Len(wela)) Then
                    wyraz1 = wyraz1 + "znowu "
                End If
            ElseIf i > 1 And Len(fi(i)) > 1 And (Strings.Left(fi(i), 1) = "A" Or Strings.Left(fi(i), 1) = "J" Or Strings.Left(fi(i), 1) = "S" Or Strings.Left(fi(i), 1) = "Ą") Then
                wyraz2 = Strings.Left(wyraz2, Len(wyraz2) - 1) & ", które "
            ElseIf i > 1 And Len(fi(i)) > 1 And (Strings.Left(fi(i), 1) = "C" Or Strings.Left(fi(i), 1) = "L" Or Strings.Left(fi(i), 1) = "U" Or Strings.Left(fi(i), 1) = "Ę") And (wyraz1 = "następują " Or wyraz1 = "następnie ") Then
                wyraz2 = Strings.Left(wyraz2, Len(wyraz2) - 1) & ", które "
            ElseIf i > 1 And Len(fi(i)) > 1 And (Strings.Left(fi(i), 1) = "D" Or Strings.Left(fi(i), 1) = "M" Or Strings.Left(fi(i), 1) = "V" Or Strings.Left(fi(i), 1) = "Ł") And (wyraz1 = "następują " Or wyraz1 = "następnie ") Then
                wyraz2 = Strings.Left(wyraz2, Len(wyraz2) - 1) & ", które "
            End If
            If ksiazka = 0 Then
                ' And binds tighter than Or, so the index is k + 10 when j is 2–4 or 21–24 (j 3, k
                ' 3 selects 13) and k otherwise.
                wyraz = wyraz & wyraz1 & wyraz2 & fal(k - 10 * CInt(j > 1 And j < 5 Or j > 20 And j < 25)) & " ( " & fi(i) & " )"
            Else
                wyraz = wyraz & wyraz1 & wyraz2 & falword(k - 10 * CInt(j > 1 And j < 5 Or j > 20 And j < 25)) & " ( " & fi(i) & " )"
            End If
            ' The last two groups both end with a period and earlier ones with a comma; the page
            ' text breaks the line after each.
            If i = Len(wela) Or i = Len(wela) - 1 Then
                If ksiazka = 1 Then
                    wyraz = wyraz & ". "
                Else
                    wyraz = wyraz & "." & vbCrLf
                End If
            ElseIf ksiazka = 1 Then
                wyraz = wyraz & ", "
            Else
                wyraz = wyraz & ", " & vbCrLf
            End If
            ' On the page with orient set, once wiersz plus two rows per group passes 84, the text
            ' so far is kept in wyraz0 and later groups collect in a fresh wyraz; partra makes
            ' this happen once.
            If orient And Not drukuj And wiersz + 2 * i > 84 And partra <> "powtórka0" Then
                wyraz0 = wyraz : wyraz = Nothing : partra = "powtórka0"
            End If
        Next
        If ksiazka = 0 Then
            hlocate(przesun, 2.5) : hSize(9)
        End If

        'wydruk cykli fali imienia
        If suma > 20 And (Strings.Right(Str(suma), 1) = "2" Or Strings.Right(Str(suma), 1) = "3" Or Strings.Right(Str(suma), 1) = "4") Then
            If ksiazka = 1 Then
                ksiega(6) = "Cykl fali imienia trwa" & Str(suma) & " lata" & vbCrLf
            Else
                hprint("Cykl fali imienia trwa" & Str(suma) & " lata", graph)
            End If
        Else
            If ksiazka = 1 Then
                ksiega(6) = "Cykl fali imienia trwa" & Str(suma) & " lat" & vbCrLf
            Else
                hprint("Cykl fali imienia trwa" & Str(suma) & " lat", graph)
            End If
        End If

        If ksiazka = 0 Then hprint("", graph)         'jeden wiersz przerwy

        'wydruk
        If ksiazka = 0 Then
            hlocate(wiersz, 2.5)
            ' When the text was split, only the part saved in wyraz0 is printed.
            If partra = "powtórka0" Then   'drugi wydruk przy zapêtleniu
                hprint(wyraz0, graph)       'wyliczenia wibracji imienia powtórzonego
            Else : hprint(wyraz, graph)       'pierwsze wyliczenie
            End If
            hlocate(wiersz + 1, 2.5)
            ' Here copy is printed in small type at row 101 and frmEzo's continuation menu is
            ' shown; partra becomes "powtórka" unless the split already set "powtórka0".
            If orient And Not drukuj Then
                hSize(6.5) : hlocate(101, 2.5) : hprint(copy, graph)
                frmEzo.mnuKontynuacja.Visible = True
                If partra <> "powtórka0" Then partra = "powtórka"
            End If
        End If
    End Sub
End Class
