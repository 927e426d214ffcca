' Draws rune printouts onto a Graphics surface and provides a few helpers around them. RunyDruk
' picks one of three page layouts from forma. It places text through hlocate, hSize and hprint and
' images through hObraz. Each TranslateTransform it applies is mirrored in bmtx and bmty, and the
' transform is cleared at the end. RysujKółko draws a spoked ring, stopka prints a footer, and
' sprawdzMiejsce and SprawdzMikasz update selection state shared with forms. sprawdzPustke steps
' an index k through a periodic series and passes each value to dete, datakal, badg and badd until
' a date between 21 January and 20 February is reached.
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Graphics
Imports System.Math

Partial Module Proced
    ''' <summary>
    ''' Lays out one page for forma "Runy0" (a 24-rune chart), any other "Runy…" value (spread j) or
    ''' "Projekt" (lp runes at stored positions), then the copy line. Throughout, bmtx and bmty hold
    ''' the total translation in unscaled units: each translate pair ends back at a fixed offset,
    ''' and the transform is reset afterwards.
    ''' </summary>
    Sub RunyDruk(graph As Graphics)
        Dim xn, y1, x2 As Single
        Dim i2, i3, i4 As Short
        i4 = 0
        wybierzSkale()
        zet = frmEzo.MenuForm.Height

        If drukujPoziom Then
            If Not pdf Then
                ' The page border is drawn only when drukujPoziom is set, with a larger rectangle
                ' for pdf output.
                graph.DrawRectangle(Pens.Black, 1, 1, 1066, 756)
            Else
                graph.DrawRectangle(Pens.Black, 1, 1, 1162, 824)
            End If
        End If
        ' AktForm is set before menuDrukShow so the menu is built for this form.
        AktForm = 1
        menuDrukShow()
        hName("Arial")
        hSize(14)
        poziomLogo = 0.5!

        If forma = "Runy0" Then
            bmty = 0
            hlocate(1, 7)
            wstawLogo(graph)
            hprint("F U T H A R K   S T A R S Z Y", graph)
            hSize(12)
            ' The 6 by 4 loop numbers the runes 4*(i2-1)+i3, giving 1 to 24, so i3 advances within
            ' a band of four.
            For i2 = 1 To 6
                For i3 = 1 To 4
                    ' Str puts a leading space before non-negative numbers, so rune 5 gives "Runa
                    ' 5w.jpg" and rune 12 gives "Runa12w.jpg".
                    sciezka = Application.StartupPath & "/Runy/Runa" & Right(Str(4 * (i2 - 1) + i3), 2) & "w.jpg"
                    hObraz(sciezka, 25 * i2 - 15, 20 * i3 - 5, 0.4!, graph)
                    ' The label column moves left by the name's length, so a 6-letter name at i3=2
                    ' starts at column 35.
                    hlocate(25 * i2 + 5, 20 * i3 - Len(runa(4 * (i2 - 1) + i3)) + 1)
                    If lupka Then fnhcsrlin = fnhcsrlin - 102.4 * (skalaY - skalaX) + 2 * skalaY
                    hprint((4 * (i2 - 1) + i3).ToString & ". " & runa(4 * (i2 - 1) + i3), graph)
                Next
                If orient And Not drukuj And i2 = 3 Then
                    graph.TranslateTransform(560 * skalaX, -412 * skalaY) : bmtx = 560 : bmty = -412
                End If
            Next
            If orient And Not drukuj Then graph.TranslateTransform(-560 * skalaX, 52 * skalaY) : bmtx = 0 : bmty = -360
        ElseIf Left(forma, 4) = "Runy" Then

            ' Image scale x2 and the number offsets xn and y1 shrink as spreads with more runes
            ' (higher j) are drawn.
            If j < 5 Then
                xn = 37 : y1 = 11 : x2 = 0.75!
            ElseIf j < 10 Then
                xn = 25 : y1 = 7 : x2 = 0.5!
            Else
                xn = 12 : y1 = 3 : x2 = 0.25!
            End If
            hName("Arial")
            hlocate(1, 7)
            poziomLogo = 0.5!
            wstawLogo(graph)

            If (los = "W") Or (archiwum And losik = "własne") Then
                hprint(UCase(układ) & " - RUNY WŁASNE", graph)
            Else
                hprint(UCase(układ), graph)
            End If

            hSize(9)

            If Not (j = 17) And Not (j = 19) Then
                hlocate(5.5!, 1)
                ' In VB string comparison Nothing equals "", so an empty question is also replaced
                ' by the default text.
                If pytanko = Nothing Then pytanko = "nie zadano"
                hprint("Pytanie: " & pytanko, graph)
            End If

            ' CShort(True) is -1, so with orient set and not printing the date goes to column
            ' 74+84=158, otherwise to 74.
            hlocate(1, 74 - 84 * CShort(orient And Not drukuj))
            hprint("Data: " & datadew, graph)
            If orient And Not drukuj Then
                ' Example: j=3 gives an x shift of -40+20=-20, and j=6 gives a y shift of -20.
                ' bmtx and bmty record the same unscaled amounts.
                graph.TranslateTransform((-40 - 20 * CShort(j > 1 And j < 5)) * skalaX, 20 * CShort(j = 6 Or j = 8 Or j = 10 Or j = 15) * skalaY)
                bmtx = -40 - 20 * CShort(j > 1 And j < 5) : bmty = 20 * CShort(j = 6 Or j = 8 Or j = 10 Or j = 15)

            ElseIf Not orient And (j > 5 And j < 17 Or j = 18) Then
                ' Portrait spreads 6 to 16 move up 20, and j=18 moves up 40.
                graph.TranslateTransform(0, (-20 + 20 * CShort(j = 18)) * skalaY)
                bmtx = 0 : bmty = -20 + 20 * CShort(j = 18)
            End If

            If j = 9 Then
                hlocate(10, 35) : hprint("mężczyzna", graph)
                hlocate(10, 61) : hprint("kobieta", graph)
            End If

            os = 90
            For i2 = 0 To 0 - 2 * CShort(j > 1) - CShort(j > 4) - CShort(j > 6) - CShort(j > 8) - CShort(j > 12) - 2 * CShort(j > 15) - 3 * CShort(j > 17)
                sciezka = Mid(runka(i2), 1, Len(runka(i2)) - 4) & "w.jpg"
                ' For j=17 the first two runes are shifted 3 units up.
                hObraz(sciezka, yObr(i2) + 3 * CShort(j = 17 And i2 < 2), xObr(i2), x2, graph)
                hlocate(yObr(i2) + xn * skalaX / skalaY + 3 * CShort(j = 17 And i2 < 2), xObr(i2) + y1)
                hprint((i2 + 1).ToString, graph)

                ' After the rune that ends the picture for this spread, os takes wiersz+5, so the
                ' description starts below it; otherwise os stays 90.
                If ((j > 10 And j < 14) Or j = 16 Or j = 17) And (i2 = 0) Or (j = 9 And i2 = 1) Or
                    ((j = 6) Or (j = 19)) And (i2 = 2) Or
                    ((j = 7 Or j = 8 Or j = 10 Or j = 14 Or j = 18) And (i2 = 3)) Then os = (wiersz + 5)
            Next

            If orient And Not drukuj Then
                os = 90
                graph.TranslateTransform((640 + 20 * CShort(j > 1 And j < 5)) * skalaX, (-472 - 20 * CShort(j = 6 Or j = 8 Or j = 10 Or j = 15)) * skalaY)
                bmtx = -20 * CShort(j > 1 And j < 5) + (600 + 20 * CShort(j > 1 And j < 5))
                bmty = 20 * CShort(j = 6 Or j = 8 Or j = 10 Or j = 15) + (-472 - 20 * CShort(j = 6 Or j = 8 Or j = 10 Or j = 15))
            ElseIf j < 6 Or j = 15 Then
                os = (wiersz + 5)
            End If

            i4 = 0 : ok = 0
            ' Spreads 17 and 19 skipped the question at the top and print it here, just above the
            ' descriptions.
            If j = 17 Or j = 19 Then
                hlocate(os - 3, 1)
                If pytanko = Nothing Then pytanko = "nie zadano"
                hprint("Pytanie: " & pytanko, graph)
            End If
            For i2 = 1 To 1 - 2 * CShort(j > 1) - CShort(j > 4) - CShort(j > 6) - CShort(j > 8) - CShort(j > 12) - 2 * CShort(j > 15) - 3 * CShort(j > 17)
                hlocate(os + 6 * i2 - 5, 1)
                ' runukł(j,i2) is the position label. A run of unlabelled positions is merged into
                ' one heading such as "2, 3, 4 - label", ending at the next labelled position i4.
                ' ok is 2 on the first line of a run, 1 inside it and 0 outside. Rows within a run
                ' move up 3 so the group prints closer together. Example: if 2 and 3 are
                ' unlabelled and 4 is labelled, positions 3 and 4 print with os reduced by 3 each
                ' time, and ok returns to 0 at i2=4.
                If runukł(j, i2) <> Nothing And ok = 0 Then
                    wyraz1 = i2.ToString & " - " & runukł(j, i2)
                    wyraz1 &= vbNewLine

                ElseIf ok = 0 Then
                    wyraz1 = i2.ToString : ok = 2
                    For i4 = i2 + 1 To k
                        If runukł(j, i4) = Nothing Then
                            wyraz1 &= ", " & i4.ToString
                        Else
                            wyraz1 &= ", " & i4.ToString & " - " & runukł(j, i4) & vbNewLine : Exit For
                        End If
                    Next
                End If
                ' A positive tar value means an upright rune and uses runa0a. A negative value
                ' marks it "(odwr.)" and uses runa0b at the absolute index.
                If tar(i2) > 0 Then
                    wyraz1 &= "   " & runa0(tar(i2)) & " - " & runa0a(tar(i2))
                Else
                    wyraz1 &= "   " & runa0(Abs(tar(i2))) & " (odwr.) - " & runa0b(Abs(tar(i2)))
                End If
                hprint(wyraz1, graph)
                If ok > 0 Then
                    wyraz1 = Nothing
                    If ok = 1 Then os -= 3
                    ok = 1 : If i2 = i4 Then ok = 0
                End If
            Next

            If orient And Not drukuj Then
                ' This returns the combined offset from (600, -472) to (0, -360).
                graph.TranslateTransform(-600 * skalaX, 112 * skalaY) : bmtx = 0 : bmty = -360
            ElseIf Not orient And (j > 5 And j < 17 Or j = 18) Then
                graph.TranslateTransform(0, (20 - 20 * CShort(j = 18)) * skalaY)
                bmtx = 0 : bmty = 0
            End If

        ElseIf forma = "Projekt" Then
            hSize(9)
            hlocate(1, 8)
            If pytanko = Nothing Then pytanko = "nie zadano"
            hprint("Pytanie: " & pytanko, graph)
            hlocate(1, 73 - 83 * CShort(orient And Not drukuj))
            hprint("Data: " & datadew, graph)
            hSize(14)
            ' The title is centred on its length. "W" adds a suffix, so it moves 7 columns left: a
            ' 10-letter title starts at column 35, or 28 with "W".
            hlocate(5, 40 - Len(układ) / 2 + 7 * CShort(los = "W"))
            wstawLogo(graph)
            If los = "W" Then
                hprint(UCase(układ) & " - Rozkład własny", graph)
            Else
                hprint(UCase(układ), graph)
            End If
            ' The four hlines frame the layout area from 0 to 640 wide and 66 to 452 high in raw
            ' coordinates.
            hline(0, 66, 640, 66, graph) : hline(0, 452, 640, 452, graph)
            hline(0, 66, 0, 452, graph) : hline(640, 66, 640, 452, graph)
            x1 = 0.672
            x2 = x1 * rozmiarY / 272 'x1 0.672(skala faktyczna)
            hSize(9)
            For i2 = 1 To lp
                ' Stored positions are scaled by x1 and divided by 5.5 vertically and 7
                ' horizontally to match the units of hObraz and hlocate.
                hObraz(sciezkaTarot(i2), (x1 * yObr(i2) + 66 - 5.5) / 5.5, (x1 * xObr(i2) - 5) / 7, x2, graph)
            Next
            For i2 = 1 To lp
                hlocate((x1 * (yObr(i2) + rozmiarY) + 58) / 5.5, (x1 * (xObr(i2) + rozmiarX / 2) - 11) / 7)
                If lupka Then fnhcsrlin = fnhcsrlin - 256 * x2 * (skalaY - skalaX) + 2 * skalaY
                hprint(i2.ToString, graph)
            Next
            If orient And Not drukuj Then graph.TranslateTransform(655 * skalaX, -447 * skalaY) : bmtx = 655 : bmty = -447
            ' With orient set and not printing, the separator is 644-60=584 long.
            hline(0, 513, 644 + 60 * CShort(orient And Not drukuj), 513, graph)
            hlocate(95, 1)
            For i2 = 1 To lp
                wyraz1 = toolcik(i2) & vbNewLine
                If tar(i2) < 0 Then
                    wyraz1 &= "   " & runa0(Abs(tar(i2))) & " (odwr.) - " & runa0b(Abs(tar(i2)))
                Else
                    wyraz1 &= "   " & runa0(tar(i2)) & " - " & runa0a(tar(i2))
                End If
                hprint(wyraz1, graph)
                ' An empty hprint leaves a blank line between entries.
                hprint("", graph)
            Next
            If orient And Not drukuj Then graph.TranslateTransform(-655 * skalaX, -11 * skalaY) : bmtx = 0 : bmty = -458
        End If

        hlocate(167, 1)
        hSize(6.5!)
        hprint(copy, graph)
        ' Clearing the transform and bmtx/bmty together keeps them in step for the next drawing.
        graph.ResetTransform() : bmtx = 0 : bmty = 0
        If lupka Then orient = lupOrient
    End Sub

    ''' <summary>
    ''' Draws two concentric circles centred at (x3, x4) and 12 spokes between them every 30
    ''' degrees, using fnx and fny for the offsets. atrament is saved in barwa and restored at the
    ''' end, so the caller's colour survives.
    ''' </summary>
    Sub RysujKółko(graph As Graphics)
        Dim x3, x4 As Single
        Dim xw1, yw1, xw2, yw2 As Single
        Dim r1, r2 As Single
        Dim i2 As Short
        x3 = 488 : x4 = 292
        r1 = 200 : r2 = 40
        barwa = atrament

        If frm1.Visible Then
            ' With frm1 visible the centre is scaled to (315.2, 261.8) and drawn in black, with
            ' the inner radius 26 and the outer 130.
            x3 = 0.65 * x3 - 2 : x4 = 0.65 * x4 + 72 : r2 = 130
            r1 = 26 : atrament = Color.Black
        Else
            atrament = Color.White
        End If
        okrag(x3, x4, r1, atrament, graph)
        okrag(x3, x4, r2, atrament, graph)
        For i2 = 30 To 360 Step 30
            xw1 = x3 + fnx(r1, i2)
            yw1 = x4 + fny(r1, i2)
            xw2 = x3 + fnx(r2, i2)
            yw2 = x4 + fny(r2, i2)
            hline(xw1, yw1, xw2, yw2, graph)
        Next
        atrament = barwa
    End Sub

    ''' <summary>
    ''' Selects the first of the 24 slots whose tarwla flag is False and moves vscTalia to it. If
    ''' every slot is taken, the For counter ends at 25 and the rune image and label are cleared.
    ''' </summary>
    Sub sprawdzMiejsce()
        Dim i2 As Short
        For i2 = 1 To 24
            If Not tarwla(i2) Then
                liczbaPaska = i2 : sprawdzPasek = True
                frmWłasnyRuny.vscTalia.Value = i2 : Exit For
            End If
        Next
        If i2 = 25 Then
            frmWłasnyRuny.imgRuna.Image = Nothing : frmWłasnyRuny.lblRuna.Text = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Sets jest to 1, 2 or 3 when l3 belongs to one of three fixed groups, or leaves it 0. It
    ''' appends l3 to that group's string unless it is already there. Every listed value has two
    ''' digits, so each string is read in 2-character chunks. Example: with mistr "1133", l3=33 is
    ''' found at chunk 2 and nothing changes.
    ''' </summary>
    Sub SprawdzMikasz(l3 As Integer)
        Dim i3 As Short
        jest = 0
        If l3 = 11 Or l3 = 22 Or l3 = 33 Or l3 = 44 Or l3 = 55 Or l3 = 66 Or l3 = 77 Or l3 = 88 Or l3 = 99 Then
            jest = 1
            If mistr = Nothing Then
                mistr = l3.ToString : Exit Sub
            End If
            For i3 = 1 To Len(mistr) / 2
                If l3.ToString = Mid(mistr, 2 * i3 - 1, 2) Then Exit Sub
            Next
            mistr &= l3.ToString : Exit Sub
        End If
        If l3 = 13 Or l3 = 14 Or l3 = 16 Or l3 = 19 Or l3 = 26 Then
            jest = 2
            If karmi = Nothing Then
                karmi = l3.ToString : Exit Sub
            End If
            For i3 = 1 To Len(karmi) / 2
                If l3.ToString = Mid(karmi, 2 * i3 - 1, 2) Then Exit Sub
            Next
            karmi &= l3.ToString : Exit Sub
        End If
        If l3 = 17 Or l3 = 27 Or l3 = 40 Or l3 = 41 Then
            jest = 3
            If szcze = Nothing Then
                szcze = l3.ToString : Exit Sub
            End If
            For i3 = 1 To Len(szcze) / 2
                If l3.ToString = Mid(szcze, 2 * i3 - 1, 2) Then Exit Sub
            Next
            szcze &= l3.ToString
        End If
    End Sub

    Private Sub sprawdzPustke(yp As Integer)

        ' The search starts at 1 January of year yp by setting the shared m, d and y.
        m = 1 : d = 1 : y = yp
        Dim k As Single
        ' Example: yp=2024 gives (24+0.5/12)*12.3685 ≈ 297.36, so k starts at 297. Years after
        ' 5503 start one lower because CShort(True) is -1.
        k = ((y - 2000) + ((m - 0.5) / 12)) * 12.3685
        k = Int(k) + CShort(y > 5503)

        Do While y <= yp
            Dim t, t1, e0, mm, mn, us, od, t2, x, d2, e, f, m1, n, m3, p, p2, p5, m2, m5, m9 As Double
            t = k / 1236.85

            t1 = 2451550.09765 + 29.530588853 * k + 0.0001337 * t ^ 2 - 0.00000015 * t ^ 3 + 0.00000000073 * t ^ 4
            e0 = 1 - 0.002516 * t - 0.0000074 * t ^ 2
            mm = 160.7108 + 390.67050274 * k - 0.0016341 * t ^ 2 - 0.00000227 * t ^ 3 + 0.000000011 * t ^ 4
            ' x - 360*Int(x/360) brings an angle into the range 0 to 360, also for negatives,
            ' because Int rounds down. Angles are multiplied by q before Math.Sin, which works in
            ' radians.
            mm = mm - 360 * Int(mm / 360)
            mn = 2.5534 + 29.10535669 * k - 0.0000218 * t ^ 2 - 0.00000011 * t ^ 3
            mn = mn - 360 * Int(mn / 360)
            us = 201.5643 + 385.81693528 * k + 0.0107438 * t ^ 2 + 0.00001239 * t ^ 3 - 0.000000058 * t ^ 4
            us = us - 360 * Int(us / 360)
            od = 124.7746 - 1.5637558 * k + 0.0020691 * t ^ 2 + 0.00000215 * t ^ 3
            od = od - 360 * Int(od / 360)

            t2 = 299.77 + 0.107408 * k - 0.009173 * t ^ 2
            x = 251.88 + 0.016321 * k
            d2 = 251.83 + 26.651886 * k
            e = 349.42 + 36.412478 * k
            f = 84.66 + 18.206239 * k
            m1 = 141.74 + 53.303771 * k
            n = 207.14 + 2.453732 * k
            m3 = 154.84 + 7.30686 * k
            p = 34.52 + 27.261239 * k
            p2 = 207.19 + 0.121824 * k
            p5 = 291.34 + 1.844379 * k
            m2 = 161.72 + 24.198154 * k
            m5 = 239.56 + 25.513099 * k
            m9 = 331.55 + 3.592518 * k

            If k = Int(k) Then
                t1 = t1 - 0.4072 * Sin(us * q) + 0.17241 * e0 * Sin(mn * q) +
                    0.01608 * Sin(2 * us * q) + 0.01039 * Sin(2 * mm * q) +
                    0.00739 * e0 * Sin((us - mn) * q) -
                    0.00514 * e0 * Sin((us + mn) * q) +
                    0.00208 * e0 * e0 * Sin(2 * mn * q) -
                    0.00111 * Sin((us - 2 * mm) * q) -
                    0.00057 * Sin((us + 2 * mm) * q) +
                    0.00056 * e0 * Sin((2 * us + mn) * q) -
                    0.00042 * Sin(3 * us * q) +
                    0.00042 * e0 * Sin((mn + 2 * mm) * q) +
                    0.00038 * e0 * Sin((mn - 2 * mm) * q) -
                    0.00024 * e0 * Sin((2 * us - mn) * q) -
                    0.00017 * Sin(od * q) - 0.00007 * Sin((us + 2 * mn) * q) +
                    0.00004 * Sin(2 * (us - mm) * q) +
                    0.00004 * Sin(3 * mn * q) +
                    0.00003 * Sin((us + mn - 2 * mm) * q) +
                    0.00003 * Sin(2 * (us + mm) * q) -
                    0.00003 * Sin((us + mn + 2 * mm) * q) +
                    0.00003 * Sin((us - mn + 2 * mm) * q) -
                    0.00002 * Sin((us - mn - 2 * mm) * q) -
                    0.00002 * Sin((3 * us + mn) * q) +
                    0.00002 * Sin(4 * us * q)
            End If

            t1 = t1 + 0.000325 * Sin(t2 * q) + 0.000165 * Sin(x * q) + 0.000164 * Sin(d2 * q) + 0.000126 * Sin(e * q) + 0.00011 * Sin(f * q) + 0.000062 * Sin(m1 * q) + 0.00006 * Sin(n * q) + 0.000056 * Sin(m3 * q) + 0.000047 * Sin(p * q) + 0.000042 * Sin(p2 * q) + 0.00004 * Sin(p5 * q) + 0.000037 * Sin(m2 * q) + 0.000035 * Sin(m5 * q) + 0.000023 * Sin(m9 * q)

            ' jd receives the corrected value before the four calls. m, d and y are read after
            ' them.
            jd = t1
            dete()
            datakal()
            badg()
            badd()
            ' The loop ends once the result falls between 21 January and 20 February of yp or the
            ' year before; datybiez is called only then.
            If (y = yp Or y = yp - 1) And ((m = 1 And d > 20) Or (m = 2 And d < 21)) Then
                datybiez() : Exit Sub
            End If
            k += 1
        Loop
    End Sub

    ''' <summary>
    ''' A nonzero fal shows the message and End stops the whole program before anything is drawn.
    ''' </summary>
    Sub stopka(graph As Graphics)
        If fal <> 0 Then
            MsgBox("Program działa nieprawidłowo, uruchom go ponownie lub ponownie zainstaluj")
            End
        End If
        Dim xczas, yczas As Single
        xczas = 2 : yczas = -3
        kredka(16)
        AktForm = 2
        hName("Arial")
        hSize(7.5!)
        ' With xczas=2 and yczas=-3, the four lines go to rows 55, 57.2, 59.4 and 61.6 at column
        ' 70.
        hlocate(57 - xczas, 67 - yczas)
        hprint(nazwisko, graph)
        hlocate(59.2 - xczas, 67 - yczas)
        hprint(miejsc, graph)
        hlocate(61.4 - xczas, 67 - yczas)
        hprint(adres, graph)
        hlocate(63.6 - xczas, 67 - yczas)
        hprint("dnia " & Format(Now, "dd.MM.yyyy  HH:mm"), graph)
        hlocate(83, 1)
        hSize(6.5!)
        hprint(copy, graph)
    End Sub

    ''' <summary>
    ''' These swap helpers take both arguments ByRef, so the caller's own variables trade values.
    ''' </summary>
    Sub swapInt(ByRef par1 As Integer, ByRef par2 As Integer)
        Dim temp As Integer
        temp = par1
        par1 = par2
        par2 = temp
    End Sub

    Sub swapShort(ByRef par1 As Short, ByRef par2 As Short)
        Dim temp As Short
        temp = par1
        par1 = par2
        par2 = temp
    End Sub

    Sub swapstring(ByRef par3 As String, ByRef par4 As String)
        Dim temp As String
        temp = par3
        par3 = par4
        par4 = temp
    End Sub
End Module
