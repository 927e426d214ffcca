' Draws text and rectangles onto a Graphics surface using module-level state: font settings, the
' colour barwa, the text cursor fnhpos/fnhcsrlin, the scales skalaX/skalaY and the form selector
' AktForm. Each drawn item is also written as a comma-separated line to file number druknum1 when
' that number is positive and drukuj, lupka and horoskop = "pomoc" are all off. hprint behaves
' like a text cursor: it draws at the current position, then moves right or to a new line and
' updates kolumna and wiersz from the result. The rectangle routines instead shift the caller's
' coordinates into the current form's area before drawing.
Partial Module Proced


    ''' <summary>
    ''' Draws tekst at (fnhpos, fnhcsrlin) and advances the cursor. An empty string starts a new
    ''' line: y grows by 15*skalaY, or 13*skalaY for font sizes of 8 or less, and x goes back to 7.
    ''' </summary>
    Sub hprint(ByVal tekst As String, ByVal graph As Graphics)

        Dim tt As String
        Dim p As Short

        tt = tekst
        Dim fontopisu As New Font(fontName, fontSize, fontStyl, GraphicsUnit.Point)
        Dim pedzel As New SolidBrush(barwa)

        ' Fonts whose names begin with "Astrolog" are handled one character at a time, and only
        ' the first character is kept.
        If Len(tekst) > 0 And Left(fontName, 8) = "Astrolog" Then
            If Len(tekst) > 1 Then
                tekst = Left(tekst, 1)
                If System.Diagnostics.Debugger.IsAttached Then System.Diagnostics.Debugger.Break()
            End If
            For p = 1 To CByte(Len(tekst))
                tt = Mid(tekst, p, 1)
                If tt = "" Or tt = vbCr Or tt = vbCrLf Then
                    graph.DrawString(vbCrLf, fontopisu, pedzel, New PointF(fnhpos, fnhcsrlin))
                    If fontSize > 8 Then
                        fnhcsrlin += 15 * skalaY
                    Else
                        fnhcsrlin += 13 * skalaY
                    End If
                    fnhpos = 7
                Else
                    graph.DrawString(tt, fontopisu, pedzel, New PointF(fnhpos, fnhcsrlin))
                    Dim rozmiar As SizeF = graph.MeasureString(tekst, fontopisu)
                    Dim gg As String
                    ' Commas, quotes and spaces are renamed to "pr", "cu" and "sp" so the recorded
                    ' character cannot break the comma-separated record line.
                    If tt = "," Then
                        gg = "pr"
                    ElseIf tt = """" Then
                        gg = "cu"
                    ElseIf tt = " " Then
                        gg = "sp"
                    Else
                        gg = tt
                    End If

                    ' The record holds the character, font name, size, style, RGB colour and the
                    ' position, with x and y shifted by bmtx and bmty according to the przesun,
                    ' orient and drukuj flags.
                    If druknum1 > 0 And Not (drukuj) And Not (horoskop = "pomoc" Or lupka) Then
                        Print(druknum1, "print," + gg + "," + fontName + "," + Str(fontSize) + "," + Str(fontStyl) + "," + Str(barwa.R) + "," + Str(barwa.G) + "," + Str(barwa.B) + "," + Str(fnhpos - bmtx * (przesun Or (orient And Not (drukuj)))) + "," + Str(fnhcsrlin - bmty * (przesun Or (orient And Not (drukuj)))) + vbCrLf)
                    End If
                    fnhpos += rozmiar.Width
                End If
            Next p

        ElseIf Len(tekst) = 0 Then
            graph.DrawString(vbCrLf, fontopisu, pedzel, New PointF(fnhpos, fnhcsrlin))
            If fontSize > 8 Then
                fnhcsrlin = fnhcsrlin + 15 * skalaY
            Else
                fnhcsrlin = fnhcsrlin + 13 * skalaY
            End If
            fnhpos = 7
        Else
            ' For ordinary fonts the whole string is drawn in one call. The loop below only builds
            ' the record text, one record per line.
            graph.DrawString(tekst, fontopisu, pedzel, New PointF(fnhpos, fnhcsrlin))
            Dim gg As String = ""
            For p = 1 To Len(tekst)
                tt = Mid(tekst, p, 1)
                ' A comma becomes "`" and a space becomes "~" to keep the record parseable. A line
                ' feed is dropped, and a carriage return flushes the pending record and moves the
                ' cursor to the next line.
                If tt = "," Then
                    gg = gg + "`"
                ElseIf tt = " " Then
                    gg = gg + "~"
                ElseIf tt = Chr(10) Then
                ElseIf tt = vbCr Or tt = vbCrLf Then

                    If druknum1 > 0 And Not (drukuj) And Not (horoskop = "pomoc" Or lupka) Then
                        Print(druknum1, "print," + gg + "," + fontName + "," + Str(fontSize) + "," + Str(fontStyl) + "," + Str(barwa.R) + "," + Str(barwa.G) + "," + Str(barwa.B) + "," + Str(fnhpos - bmtx * (przesun Or (orient And Not (drukuj)))) + "," + Str(fnhcsrlin - bmty * (przesun Or (orient And Not (drukuj)))) + vbCrLf)
                    End If
                    If fontSize > 8 Then
                        fnhcsrlin += 15 * skalaY
                    Else
                        fnhcsrlin += 13 * skalaY
                    End If
                    fnhpos = 7
                    gg = ""
                Else
                    gg = gg + tt
                End If
            Next
            ' This writes any text left after the last line break. Unlike the records above, it is
            ' also skipped when lupa is set.
            If druknum1 > 0 And Not (drukuj) And Not (lupa) And Not (horoskop = "pomoc" Or lupka) And Len(gg) > 0 Then
                Print(druknum1, "print," + gg + "," + fontName + "," + Str(fontSize) + "," + Str(fontStyl) + "," + Str(barwa.R) + "," + Str(barwa.G) + "," + Str(barwa.B) + "," + Str(fnhpos - bmtx * (przesun Or (orient And Not (drukuj)) Or przesun)) + "," + Str(fnhcsrlin - bmty * (przesun Or (orient And Not (drukuj)))) + vbCrLf)
            End If
            ' The width is measured for the whole tekst, so x advances past every line of a
            ' multi-line string.
            Dim rozmiar As SizeF = graph.MeasureString(tekst, fontopisu)
            fnhpos = fnhpos + rozmiar.Width
        End If

        ' This converts pixels to text cells. For example, fnhpos = 70 with skalaX = 1 gives
        ' kolumna 10, and fnhcsrlin = 55 with skalaY = 1 gives wiersz 9.
        kolumna = fnhpos / 7 / skalaX
        wiersz = fnhcsrlin / 5.5 / skalaY - 1
        If AktForm = 2 Then wiersz -= 84
        pedzel.Dispose()
        fontopisu.Dispose()
    End Sub


    ''' <summary>
    ''' Fills a rectangle whose corners are given in form-relative units. If enabled, it records the
    ''' corners and colour.
    ''' </summary>
    Sub hprostokatpelny(ByVal m1 As Single, ByVal n1 As Single, ByVal m2 As Single, ByVal n2 As Single, ByVal graph As Graphics)

        ' A True comparison converts to -1, so for AktForm > 2 this adds 607. For example, m1 = 10
        ' becomes 617, while for other forms it becomes 17.
        m1 = m1 + 7 - (600 * (AktForm > 2))
        m2 = m2 + 7 - (600 * (AktForm > 2))
        If AktForm = 1 Then
            n1 += 11
            n2 += 11
        ElseIf AktForm = 2 Then
            n1 = n1 + 462.5 + 11
            n2 = n2 + 462.5 + 11
        End If
        ' Scaling is applied after the form offsets, so it multiplies the offsets as well.
        If lupka Then
            m1 = m1 * skalaX
            m2 = m2 * skalaX
            n1 = n1 * skalaY
            n2 = n2 * skalaY
        End If
        mazak = New SolidBrush(barwa)
        ' The size is the absolute difference between the corners, but the origin is always (m1,
        ' n1). The Single values are converted to integers here.
        Dim prostokat As New Rectangle(m1, n1, Math.Abs(m2 - m1), Math.Abs(n2 - n1))
        graph.FillRectangle(mazak, prostokat)

        ' The rectangle record shifts coordinates by bmtx and bmty using orient and drukuj only.
        ' Unlike hprint, it does not use przesun.
        If druknum1 > 0 And Not (drukuj) And Not (horoskop = "pomoc" Or lupka) Then
            Print(druknum1, "prostokatpelny," + Str(m1 - bmtx * (orient And Not (drukuj))) + "," + Str(n1 - bmty * (orient And Not (drukuj))) + "," + Str(m2 - bmtx * (orient And Not (drukuj))) + "," + Str(n2 - bmty * (orient And Not (drukuj))) + "," + Str(barwa.R) + "," + Str(barwa.G) + "," + Str(barwa.B) + vbCrLf)
        End If
    End Sub


    ''' <summary>
    ''' Draws the outline of a rectangle with a pen of width grubosc. It uses the same coordinate
    ''' shifting and scaling as hprostokatpelny.
    ''' </summary>
    Sub hprostokatpusty(ByVal m1 As Single, ByVal n1 As Single, ByVal m2 As Single, ByVal n2 As Single, ByVal graph As Graphics)
        m1 = m1 + 7 - (600 * (AktForm > 2))
        m2 = m2 + 7 - (600 * (AktForm > 2))
        If AktForm = 1 Then
            n1 += 11
            n2 += 11
        ElseIf AktForm = 2 Then
            n1 = n1 + 462.5 + 11
            n2 = n2 + 462.5 + 11
        End If
        If lupka Then
            m1 = m1 * skalaX
            m2 = m2 * skalaX
            n1 = n1 * skalaY
            n2 = n2 * skalaY
        End If
        pisak = New Pen(barwa, grubosc)
        Dim prostokat As New Rectangle(m1, n1, Math.Abs(m2 - m1), Math.Abs(n2 - n1))
        graph.DrawRectangle(pisak, prostokat)

        If druknum1 > 0 And Not (drukuj) And Not (horoskop = "pomoc" Or lupka) Then
            ' This record ends with the pen width, so it has one more field than the
            ' filled-rectangle record.
            Print(druknum1, "prostokatpusty," + Str(m1 - bmtx * (orient And Not (drukuj))) + "," + Str(n1 - bmty * (orient And Not (drukuj))) + "," + Str(m2 - bmtx * (orient And Not (drukuj))) + "," + Str(n2 - bmty * (orient And Not (drukuj))) + "," + Str(barwa.R) + "," + Str(barwa.G) + "," + Str(barwa.B) + "," + Str(grubosc) + vbCrLf)
        End If
    End Sub

End Module
