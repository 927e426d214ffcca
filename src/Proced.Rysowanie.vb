' Drawing helpers that turn text-grid and layout coordinates into pixels, then draw lines, points,
' images and rotations on a Graphics surface using the shared pen (pisak), colour (barwa) and
' width (grubosc). The colour and width setters only rebuild that shared state, so they must run
' before the drawing calls that use it. Each drawing call applies the offset for the active form
' (AktForm) and, when lupka is set, the skalaX/skalaY scaling. When druknum1 is open and no
' printing or magnifier mode is active, it also appends a comma-separated command line to that
' file.
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Partial Module Proced
    Sub hcolor(ByVal parametr As Byte)
        Dim x As Long
        Dim r, g, b As Integer
        If parametr = 0 Or parametr = 3 Then
            x = QBColor(parametr)
            ' QBColor packs the colour as b*65536 + g*256 + r, so this splits it into bytes; e.g.
            ' x = 65535 gives b = 0, g = 255, r = 255.
            b = Int(x / 65536) : g = Int((x - (b * 65536)) / 256) : r = Int(x - (b * 65536) - g * 256)
            barwa = Color.FromArgb(255, r, g, b)
        ElseIf parametr = 1 Then
            ' The Boolean And is True only when tlo = 5, and True is -1, so this asks for
            ' QBColor(15); otherwise it asks for QBColor(0). For any parametr other than 0, 1 or
            ' 3, barwa keeps its old value but kolorek is still set.
            x = QBColor(-15 * ((tlo <> 3) And tlo = 5))
            b = Int(x / 65536) : g = Int((x - (b * 65536)) / 256) : r = Int(x - (b * 65536) - g * 256)
            barwa = Color.FromArgb(255, r, g, b)
        End If

        kolorek = parametr
    End Sub

    Sub hDraw(ByVal param As Byte)
        grubosc = param
        ' The pen is rebuilt so that it uses the current barwa together with the new width.
        pisak = New Pen(barwa, grubosc)
    End Sub

    Sub hgruba(ByVal param As Byte)
        grubosc = param
        pisak = New Pen(barwa, grubosc)
    End Sub

    Sub hcls(graph As Graphics)

        graph.Clear(frm1.BackColor)
    End Sub

    Sub hForeColor(param1 As Byte)

        Dim x As Long
        Dim r, g, b As Integer
        x = QBColor(param1)

        b = Int(x / 65536) : g = Int((x - (b * 65536)) / 256) : r = Int(x - (b * 65536) - g * 256)
        ' Only the pen gets the new colour; barwa is left unchanged, so the line helpers that
        ' rebuild pisak from barwa do not use it.
        pisak = New Pen(Color.FromArgb(255, r, g, b), grubosc)

        kredka(param1)
    End Sub

    Sub hlocate(y0 As Single, x0 As Single)

        If AktForm = 1 Then
            ' Each column is 7 pixels and each row 5.5, plus one row of top margin; form 2 starts
            ' 84 rows lower.
            fnhpos = x0 * 7 : fnhcsrlin = y0 * 5.5 + 5.5
        ElseIf AktForm = 2 Then
            fnhpos = x0 * 7 : fnhcsrlin = (y0 + 84) * 5.5 + 5.5
        End If
        ' kolumna and wiersz convert back before scaling. For AktForm = 2 with y0 = 2, fnhcsrlin =
        ' 478.5, so wiersz = 87 - 1 - 84 = 2. For AktForm > 2 the True (-1) subtracts 600/7
        ' columns.
        kolumna = fnhpos / 7 + (600 / 7) * (AktForm > 2)
        wiersz = fnhcsrlin / 5.5 - 1 + (84 * (AktForm = 2))
        If lupka Then fnhpos = fnhpos * skalaX : fnhcsrlin = fnhcsrlin * skalaY
    End Sub

    Sub hName(param As String)
        fontName = param
    End Sub

    Sub hpset(par1 As Single, par2 As Single, graph As Graphics)
        ' Two quarter-unit diagonal strokes mark the point. Because they go through hline, they
        ' get the same offsets, scaling and recording.
        hline(par1, par2, par1 + 1 / 4, par2 + 1 / 4, graph)
        hline(par1, par2, par1 - 1 / 4, par2 - 1 / 4, graph)
    End Sub

    Sub hRotujObraz(par1 As Integer, par2 As Integer, par3 As Integer, graph As Graphics)

        graph.TranslateTransform(par1, par2)
        ' bmtx and bmty add up every translation so that recorded coordinates can later be
        ' adjusted for it. Transforms also stack on graph until it is reset.
        bmtx = bmtx + par1 : bmty = bmty + par2
        graph.RotateTransform(par3)

        ' Only the angle is recorded, not the translation.
        If druknum1 > 0 And drukuj = False And lupa = False And (horoskop = "pomoc" Or lupka) = False Then _
        Print(druknum1, "rotuj," & Str(par3) & vbCrLf)

    End Sub
    Sub hSize(param As Single)
        If lupka Then
            fontSize = param * skalaF
        Else
            fontSize = param
        End If
    End Sub
    Sub hTransparent(param As Boolean)

        If param Then
            frm1.ForeColor = Color.Transparent
        Else
            frm1.ForeColor = atrament
        End If

    End Sub
    Sub hUnder(param As Boolean)

        If param Then
            ' The whole style is replaced, so any other style set earlier is lost.
            fontStyl = FontStyle.Underline
        Else
            fontStyl = FontStyle.Regular
        End If

    End Sub

    Sub hlinprzer(m1 As Single, n1 As Single, m2 As Single, n2 As Single, graph As Graphics)

        ' Unlike hline, a nonzero kolor leaves barwa as it was instead of resetting it to
        ' atrament.
        If kolor = 0 Then barwa = Color.Black
        m1 = m1 + 7 - 600 * (AktForm > 2)
        m2 = m2 + 7 - 600 * (AktForm > 2)
        If AktForm = 1 Then
            n1 = n1 + 11
            n2 = n2 + 11
        ElseIf AktForm = 2 Then
            n1 = n1 + (925 / 2) + 11
            n2 = n2 + (925 / 2) + 11
        End If

        If lupka Then
            m1 = m1 * skalaX : m2 = m2 * skalaX
            n1 = n1 * skalaY : n2 = n2 * skalaY
        End If

        pisak = New Pen(barwa, grubosc)
        pisak.DashStyle = Drawing2D.DashStyle.Dash
        graph.DrawLine(pisak, CInt(m1), CInt(n1), CInt(m2), CInt(n2))

        ' Recording is skipped when lupka is set, so the written coordinates are never scaled.
        ' They are adjusted by bmtx/bmty according to orient.
        If druknum1 > 0 And drukuj = False And (horoskop = "pomoc" Or lupka) = False Then _
            Print(druknum1, "linprzer," & Str(m1 - bmtx * (orient And Not drukuj)) & "," & Str(n1 - bmty * (orient And Not drukuj)) & "," & _
        Str(m2 - bmtx * (orient And Not drukuj)) & "," & Str(n2 - bmty * (orient And Not drukuj)) & "," & _
        Str(barwa.R) & "," & Str(barwa.G) & "," & Str(barwa.B) & "," & Str(grubosc) & vbCrLf)

    End Sub

    Sub hlindot(m1 As Single, n1 As Single, m2 As Single, n2 As Single, graph As Graphics)

        If kolor = 0 Then barwa = Color.Black
        m1 = m1 + 7 - 600 * (AktForm > 2)
        m2 = m2 + 7 - 600 * (AktForm > 2)
        If AktForm = 1 Then
            n1 = n1 + 11
            n2 = n2 + 11
        ElseIf AktForm = 2 Then
            n1 = n1 + (925 / 2) + 11
            n2 = n2 + (925 / 2) + 11
        End If
        If lupka Then
            m1 = m1 * skalaX : m2 = m2 * skalaX
            n1 = n1 * skalaY : n2 = n2 * skalaY
        End If
        pisak = New Pen(barwa, grubosc)
        pisak.DashStyle = Drawing2D.DashStyle.Dot
        graph.DrawLine(pisak, CInt(m1), CInt(n1), CInt(m2), CInt(n2))

        If druknum1 > 0 And drukuj = False And (horoskop = "pomoc" Or lupka) = False Then _
        Print(druknum1, "lindot," & Str(m1 - bmtx * (orient And Not drukuj)) & "," & Str(n1 - bmty * (orient And Not drukuj)) & "," & _
        Str(m2 - bmtx * (orient And Not drukuj)) & "," & Str(n2 - bmty * (orient And Not drukuj)) & "," & _
        Str(barwa.R) & "," & Str(barwa.G) & "," & Str(barwa.B) & "," & Str(grubosc) & vbCrLf)
    End Sub

    Sub hline(m1 As Single, n1 As Single, m2 As Single, n2 As Single, graph As Graphics)

        ' A nonzero kolor resets barwa to atrament, which discards any colour set through hcolor.
        If kolor = 0 Then
            barwa = Color.Black
        Else
            barwa = Deklar.atrament
        End If

        m1 = m1 + 7 - 600 * (AktForm > 2) : m2 = m2 + 7 - 600 * (AktForm > 2)
        n1 = n1 + 11 - (925 / 2) * (AktForm = 2) : n2 = n2 + 11 - (925 / 2) * (AktForm = 2)
        If lupka Then
            m1 = m1 * skalaX : m2 = m2 * skalaX : n1 = n1 * skalaY : n2 = n2 * skalaY
        End If
        ' The width is forced to skalaF, which overrides any width set by hDraw or hgruba.
        grubosc = skalaF
        pisak = New Pen(barwa, grubosc)
        graph.DrawLine(pisak, CInt(m1), CInt(n1), CInt(m2), CInt(n2))
        ' In addition to the other line helpers' conditions, recording here also needs the form to
        ' be visible and lupa to be off.
        If druknum1 > 0 And frm1.Visible And lupa = False And drukuj = False And _
        (horoskop = "pomoc" Or lupka) = False Then _
        Print(druknum1, "line," & Str(m1 - bmtx * (orient And Not drukuj)) & "," & Str(n1 - bmty * (orient And Not drukuj)) & "," & _
        Str(m2 - bmtx * (orient And Not drukuj)) & "," & Str(n2 - bmty * (orient And Not drukuj)) & "," & _
       Str(barwa.R) & "," & Str(barwa.G) & "," & Str(barwa.B) & "," & Str(grubosc) & vbCrLf)

    End Sub


    Sub hObraz(sciezka As String, y0 As Single, x0 As Single, z0 As Single, graph As Graphics)

        If AktForm = 1 Then
            ' This is the same grid-to-pixel mapping as hlocate, shifted 3 pixels right.
            fnhpos = x0 * 7 + 3 : fnhcsrlin = y0 * 5.5 + 5.5
        ElseIf AktForm = 2 Then
            fnhpos = x0 * 7 + 3 : fnhcsrlin = (y0 + 84) * 5.5 + 5.5
        End If

        Dim zz As Single
        ' In this single-line If, all three statements belong to the Then part. The image scale is
        ' 0.75 of z0, so z0 = 1 draws a 200-pixel-wide picture 150 pixels wide.
        If lupka Then fnhpos = fnhpos * skalaX : fnhcsrlin = fnhcsrlin * skalaY : zz = 0.75 * z0 * skalaX Else zz = 0.75 * z0

        ' Tarot decks L and Z draw from the preloaded bitmapRo/bitmapR collections instead of
        ' loading a file. Deck P and the application icon take the file path.
        If (horoskop = "tarot" Or horoskop = "projekttarot") And taliaTarota <> "P" And
            sciezka <> Application.StartupPath & "/Ezoteryk.ico" Then

            If taliaTarota = "L" Then
                ' A trailing "o" is stripped, and the remaining text is used as a numeric index
                ' into bitmapRo.
                If Right(sciezka, 1) = "o" Then
                    sciezka = Mid(sciezka, 1, Len(sciezka) - 1)
                    ' Each deck has its own size divisor: 2.07 for L, 1.9 for Z.
                    graph.DrawImage(bitmapRo(CInt(sciezka)), fnhpos, fnhcsrlin,
                            CInt(bitmapRo(CInt(sciezka)).Width * zz / 2.07),
                            CInt(bitmapRo(CInt(sciezka)).Height * zz / 2.07))
                Else
                    graph.DrawImage(bitmapR(sciezka), fnhpos, fnhcsrlin,
                        CInt(bitmapRo(sciezka).Width * zz / 2.07), CInt(bitmapRo(sciezka).Height * zz / 2.07))
                End If
            ElseIf taliaTarota = "Z" Then
                If Right(sciezka, 1) = "o" Then
                    sciezka = Mid(sciezka, 1, Len(sciezka) - 1)
                    graph.DrawImage(bitmapRo(CInt(sciezka)), fnhpos, fnhcsrlin,
                      CInt(bitmapRo(CInt(sciezka)).Width * zz / 1.9), CInt(bitmapRo(CInt(sciezka)).Height * zz / 1.9))
                Else
                    graph.DrawImage(bitmapR(sciezka), fnhpos, fnhcsrlin,
                        CInt(bitmapRo(sciezka).Width * zz / 1.9), CInt(bitmapRo(sciezka).Height * zz / 1.9))
                End If
            End If
        Else
            ' The file is loaded fresh on every call, and Using disposes the bitmap once it is
            ' drawn.
            Using bm As New Bitmap(sciezka)
                graph.DrawImage(bm, fnhpos, fnhcsrlin, bm.Width * zz, bm.Height * zz)
            End Using
        End If

        ' The recorded offset also applies bmtx/bmty when rotuj is set, so that rotated images
        ' replay at their translated position.
        If druknum1 > 0 And drukuj = False And lupa = False And (horoskop = "pomoc" Or lupka) = False Then _
            Print(druknum1, "obraz," & horoskop & "," & sciezka & "," & Str(fnhpos - bmtx * (rotuj Or orient And Not drukuj)) & "," & _
        Str(fnhcsrlin - bmty * (rotuj Or orient And Not drukuj)) & "," & Str(zz) & vbCrLf)

    End Sub

End Module
