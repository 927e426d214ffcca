' Replays a recorded drawing from a text file onto a Graphics surface. Each record in the file is
' a command word followed by its fields. The remaining routines share state through module-level
' variables. kredka builds the shared pen and brush from a palette index. numereczek, numerek33
' and numerek99 reduce n1 by repeated digit sums. NumerujKarty remaps j, and ObliczNumerBis turns
' one character of wyraz into a value from alf.
Option Explicit On
Imports System.Math
Imports System
Imports System.IO.Directory
Imports Microsoft.VisualBasic.FileSystem
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Partial Module Proced
    Public Sub kopiaFormy(ByVal graph As Graphics)  ' odtwarzanie kopii formy
        Dim s3 As String
        s3 = Nothing
        Dim s1 As String
        Dim x1, y1, x2, y2 As Single
        Dim cr, cg, cb, grub As Byte
        Dim g, z, s2 As String
        s2 = "0"
        ' A positive druknum1 is closed and reused as the handle; otherwise a free file number is
        ' taken, so each call reopens the file from its start.
        If druknum1 > 0 Then FileClose(druknum1) Else druknum1 = FreeFile()
        If drukuj Or kopiaakt = 0 Then
            If drukuj Then
                graph.TranslateTransform(74, 96)
            ElseIf kopiaakt = 0 Then
                ' CType(True, Short) is -1, so the horizontal shift is 5 + 75 = 80 when horoskop
                ' is "numer" and l0 is 4, and 5 otherwise.
                If orient And orientacja <> "V" Then _
                graph.TranslateTransform(5 - 75 * CType((horoskop = "numer" And l0 = 4), Short), 0) _
                Else If horoskop = "runy" Or horoskop = "numer" And l0 = 8 Then graph.TranslateTransform(24, 0) _
                Else graph.TranslateTransform(68, 0)
            End If
            ' Printing, and the kopiaakt 0 case, both read druk0.prn; any other kopiaakt reads its
            ' own numbered file.
            FileOpen(druknum1, Application.StartupPath & "\druk0.prn", OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        Else
            FileOpen(druknum1, Application.StartupPath & "\druk" & CStr(kopiaakt) & ".prn", OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        End If
        ' EOF is tested only after a record is handled, so the first Input runs before any end
        ' check. A command word matched by no Case consumes none of its fields.
        While True
            Input(druknum1, s1)
            Select Case s1
                Case "line"
                    ' Line records give x1, y1, x2, y2, then red, green and blue bytes, then pen
                    ' width.
                    Input(druknum1, x1) : Input(druknum1, y1) : Input(druknum1, x2) : Input(druknum1, y2)
                    Input(druknum1, cr) : Input(druknum1, cg) : Input(druknum1, cb) : Input(druknum1, grub)
                    ' When printing, white strokes (or every stroke when tlo is 0) become black;
                    ' otherwise the stored colour is used. The other shape and text records apply
                    ' the same rule.
                    If drukuj And (Color.FromArgb(cr, cg, cb) = Color.FromArgb(255, 255, 255) Or tlo = 0) Then pisak = New Pen(Color.Black, grub) _
                    Else pisak = New Pen(Color.FromArgb(cr, cg, cb), grub)
                    pisak.DashStyle = Drawing2D.DashStyle.Solid
                    graph.DrawLine(pisak, x1, y1, x2, y2)
                Case "lindot"
                    Input(druknum1, x1) : Input(druknum1, y1) : Input(druknum1, x2) : Input(druknum1, y2)
                    Input(druknum1, cr) : Input(druknum1, cg) : Input(druknum1, cb) : Input(druknum1, grub)
                    If drukuj And (Color.FromArgb(cr, cg, cb) = Color.FromArgb(255, 255, 255) Or tlo = 0) Then pisak = New Pen(Color.Black, grub) _
                    Else pisak = New Pen(Color.FromArgb(cr, cg, cb), grub)
                    pisak.DashStyle = Drawing2D.DashStyle.Dot
                    graph.DrawLine(pisak, x1, y1, x2, y2)
                Case "linprzer"
                    Input(druknum1, x1) : Input(druknum1, y1) : Input(druknum1, x2) : Input(druknum1, y2)
                    Input(druknum1, cr) : Input(druknum1, cg) : Input(druknum1, cb) : Input(druknum1, grub)
                    If drukuj And (Color.FromArgb(cr, cg, cb) = Color.FromArgb(255, 255, 255) Or tlo = 0) Then pisak = New Pen(Color.Black, grub) _
                    Else pisak = New Pen(Color.FromArgb(cr, cg, cb), grub)
                    pisak.DashStyle = Drawing2D.DashStyle.Dash
                    graph.DrawLine(pisak, x1, y1, x2, y2)
                Case "prostokatpelny"
                    Input(druknum1, x1) : Input(druknum1, y1) : Input(druknum1, x2) : Input(druknum1, y2)
                    Input(druknum1, cr) : Input(druknum1, cg) : Input(druknum1, cb)
                    If drukuj And (Color.FromArgb(cr, cg, cb) = Color.FromArgb(255, 255, 255) Or tlo = 0) Then barwa = Color.Black _
                    Else barwa = Color.FromArgb(cr, cg, cb)
                    Using pedzelp As New SolidBrush(barwa)
                        ' The rectangle always starts at x1,y1 with absolute sizes, so x1=10, x2=4
                        ' gives a rectangle from 10 to 16, not from 4 to 10.
                        graph.FillRectangle(pedzelp, New Rectangle(x1, y1, Abs(x2 - x1), Abs(y2 - y1)))
                    End Using
                Case "prostokatpusty"
                    Input(druknum1, x1) : Input(druknum1, y1) : Input(druknum1, x2) : Input(druknum1, y2)
                    Input(druknum1, cr) : Input(druknum1, cg) : Input(druknum1, cb) : Input(druknum1, grub)
                    If drukuj And (Color.FromArgb(cr, cg, cb) = Color.FromArgb(255, 255, 255) Or tlo = 0) Then pisak = New Pen(Color.Black, grub) _
                    Else pisak = New Pen(Color.FromArgb(cr, cg, cb), grub)
                    graph.DrawRectangle(pisak, New Rectangle(x1, y1, Abs(x2 - x1), Abs(y2 - y1)))
                Case "okrag"
                    ' Circle fields come in a different order: the radius is read into x2, the
                    ' width into grub, and a trailing selector into y2.
                    Input(druknum1, x1) : Input(druknum1, y1) : Input(druknum1, x2) : Input(druknum1, cr)
                    Input(druknum1, cg) : Input(druknum1, cb) : Input(druknum1, grub) : Input(druknum1, y2)
                    If drukuj And (Color.FromArgb(cr, cg, cb) = Color.FromArgb(255, 255, 255) Or tlo = 0) Then pisak = New Pen(Color.Black, grub) _
                    Else pisak = New Pen(Color.FromArgb(cr, cg, cb), grub)
                    ' Circles of radius 11 are filled white before the outline is drawn over them.
                    If x2 = 11 Then
                        Dim rectt As Rectangle
                        rectt = New Rectangle(CInt(x1 - 600 * CType((y2 = 3), Short) - x2 * (skalaX - skalaY)), CInt(y1 - 462 * CType((y2 = 2), Short)), 2 * x2, 2 * x2)
                        graph.FillPie(Brushes.White, rectt, 0, 360)
                    End If
                    ' x1,y1 is the bounding box corner, shifted by the selector: y2=3 adds 600 to
                    ' x (True is -1), y2=2 adds 462 to y. With skalaX = skalaY, x1=100, y2=3 and
                    ' x2=10, the box starts at 700 with size 20.
                    graph.DrawEllipse(pisak, CSng(x1 - 600 * CType((y2 = 3), Short) - x2 * (skalaX - skalaY)), CSng(y1 - 462 * CType((y2 = 2), Short)), 2 * x2, 2 * x2)
                Case "obraz"
                    ' Image fields are the horoscope mode at save time, the path or card index,
                    ' the position, and the scale x2.
                    Input(druknum1, kopiaHoro) : Input(druknum1, sciezka) : Input(druknum1, x1)
                    Input(druknum1, y1) : Input(druknum1, x2)
                    If (horoskop = "tarot" Or horoskop = "projekttarot") And Len(sciezka) < 4 And kopiaHoro = horoskop Then
                        ' A short path in the matching tarot mode is a card index into bitmapRo; a
                        ' trailing "o" is dropped before conversion.
                        If Right(sciezka, 1) = "o" Then sciezka = Mid(sciezka, 1, Len(sciezka) - 1)
                        ' Deck "L" divides the size by 2.07 and "Z" by 1.9, so a 414-pixel-wide
                        ' "L" card at x2=1 draws 200 wide. Any other deck draws nothing.
                        If taliaTarota = "L" Then graph.DrawImage(bitmapRo(CInt(sciezka)), x1, y1, CInt(bitmapRo(CInt(sciezka)).Width * x2 / 2.07), CInt(bitmapRo(CInt(sciezka)).Height * x2 / 2.07)) _
                        Else If taliaTarota = "Z" Then graph.DrawImage(bitmapRo(CInt(sciezka)), x1, y1, CInt(bitmapRo(CInt(sciezka)).Width * x2 / 1.9), CInt(bitmapRo(CInt(sciezka)).Height * x2 / 1.9))
                        '################################################################################################################################
                    ElseIf (kopiaHoro = "tarot" Or kopiaHoro = "projekttarot") And horoskop <> kopiaHoro Then
                        ' Exit Sub leaves the remaining records undrawn and the file open; the
                        ' next call closes it at the handle check.
                        MsgBox("Aby wyświetlić kopię obrazu kart Tarota, aktualna opcja programu musi być zgodna z opcją, w której została utworzona kopia", MsgBoxStyle.Exclamation, "Kopia obrazu") : Exit Sub
                    Else
                        Dim bitma As Bitmap
                        ' Any other image record treats sciezka as a file path and scales the
                        ' bitmap by x2.
                        bitma = New Bitmap(sciezka)
                        graph.DrawImage(bitma, x1, y1, bitma.Width * x2, bitma.Height * x2)
                        bitma.Dispose()
                    End If
                Case "rotuj"
                    Input(druknum1, x1)
                    ' Rotation adds to the Graphics transform and affects every later record.
                    graph.RotateTransform(x1)
                    '###########################################################################################################################################
                Case "gumka"
                    Input(druknum1, x1) : Input(druknum1, y1) : Input(druknum1, x2)
                    Input(druknum1, y2) : Input(druknum1, cr) : Input(druknum1, cg) : Input(druknum1, cb)
                    Input(druknum1, grub)
                    ' An erase line is white when printing and uses its stored colour on screen.
                    If drukuj Then pisak = New Pen(Color.White, grub) _
                    Else pisak = New Pen(Color.FromArgb(cr, cg, cb), grub)
                    graph.DrawLine(pisak, x1, y1, x2, y2)
                Case "print"
                    ' Text fields are the string, font name, size, a style code, the colour, and
                    ' the x,y position.
                    Input(druknum1, s3)
                    Input(druknum1, fontName)
                    Input(druknum1, fontSize)
                    Input(druknum1, s2)
                    ' Only codes 0, 1, 2 and 4 set a style; any other code keeps the style of the
                    ' previous text record.
                    If s2 = "0" Then fontStyl = FontStyle.Regular _
                    Else If s2 = "1" Then fontStyl = FontStyle.Bold _
                    Else If s2 = "2" Then fontStyl = FontStyle.Italic _
                    Else If s2 = "4" Then fontStyl = FontStyle.Underline
                    Input(druknum1, cr) : Input(druknum1, cg) : Input(druknum1, cb)
                    Input(druknum1, fnhpos) : Input(druknum1, fnhcsrlin)
                    g = ""
                    For i As Integer = 1 To Len(s3)
                        z = Mid(s3, i, 1)
                        ' A backtick becomes a comma and a tilde becomes a space, restoring
                        ' characters that are stored escaped in the file.
                        If z = "`" Then g = g & "," Else If z = "~" Then g = g & " " Else g = g & z
                    Next i
                    s3 = g
                    If drukuj And (Color.FromArgb(cr, cg, cb) = Color.FromArgb(255, 255, 255) Or tlo = 0) Then barwa = Color.Black _
                    Else barwa = Color.FromArgb(cr, cg, cb)
                    Using fnt As New Font(fontName, fontSize, fontStyl), pedzel As New SolidBrush(barwa)
                        graph.DrawString(s3, fnt, pedzel, New PointF(fnhpos, fnhcsrlin))
                    End Using
            End Select
            If EOF(druknum1) Then Exit While
        End While
    End Sub
    '#####################################################################################################################
    Public Sub kredka(ByVal kolor As Byte)
        ' Indexes 0 to 15 use the QBColor palette when tlo is non-zero; index 11 becomes 1 when
        ' tlo is below 2.
        If kolor < 16 And tlo > 0 Then
            If kolor = 11 And tlo < 2 Then kolor = 1
            Dim kol As Long
            kol = (QBColor(kolor))
            Dim r, g, b As Integer
            ' QBColor packs blue in the high byte, so r holds blue and b holds red. QBColor(4) =
            ' 128 gives b = 128, which becomes red through FromArgb(255, b, g, r).
            r = Int(kol / 65536) : g = Int((kol - r * 65536) / 256) : b = Int(kol - r * 65536 - g * 256)
            If kolor = 14 And tlo < 2 Then barwa = Color.Orange Else barwa = Color.FromArgb(255, b, g, r)
        ElseIf tlo = 0 Then
            barwa = Color.Black
        ElseIf kolor = 16 Then
            barwa = atrament
        End If
        pisak = New Pen(barwa, grubosc)
        mazak = New SolidBrush(barwa)
    End Sub
    Public Sub numereczek()
        Dim s1 As Short
        ' Digit sums repeat until a single digit remains, so 1987 gives 25 and then 7; values of 9
        ' or less are left unchanged.
        While n1 > 9
            n2 = 0
            For s1 = 1 To Len(n1.ToString)
                n2 = n2 + CShort(Mid(n1.ToString, s1, 1))
            Next s1
            n1 = n2
        End While
    End Sub
    '*******************************************************************************************************
    Public Sub numerek33()
        Dim s1 As Short
        wyraz = n1.ToString : byl = 0
        ' The loop also stops at 11, 22 and 33, and wyraz records the chain: 29 gives "29/11" with
        ' byl = 1. A starting value of 11 leaves wyraz "11" and byl 0.
        While n1 > 9 And n1 <> 11 And n1 <> 22 And n1 <> 33
            n2 = 0
            For s1 = 1 To Len(n1.ToString)
                n2 = n2 + CShort(Mid(n1.ToString, s1, 1))
            Next s1
            n1 = n2
            ' Val reads only the leading number of wyraz, so each step is compared with the
            ' starting value.
            If n1 <> Val(wyraz) Then wyraz = wyraz & "/" & n1.ToString : byl = 1
        End While
    End Sub
    '**************************************************************************************************************
    Public Sub numerek99()
        Dim s1 As Short
        wyraz = n1.ToString : byl = 0
        ' Every multiple of 11 up to 99 also stops the loop. Four-digit sums stay under 44, so the
        ' higher stops only hold when n1 already starts at one of them.
        While n1 > 9 And n1 <> 11 And n1 <> 22 And n1 <> 33 And n1 <> 44 And n1 <> 55 And n1 <> 66 And n1 <> 77 And n1 <> 88 And n1 <> 99
            n2 = 0
            For s1 = 1 To Len(n1.ToString)
                n2 = n2 + CShort(Mid(n1.ToString, s1, 1))
            Next s1
            n1 = n2
            If n1 <> Val(wyraz) Then wyraz = wyraz & "/" & n1.ToString : byl = 1
        End While
    End Sub
    '******************************************************************************************************
    Public Sub NumerujKarty()
        ' The bands between 33 and 35 and between 47 and 50 count downward. For example, 33, 34
        ' and 35 give 4, 3 and 2, and 47 to 50 give 14 down to 11.
        Select Case j
            Case Is < 23 : j = j - 1
            Case Is < 33 : j = j - 22
            Case Is < 36 : j = j - (29 + 2 * (j - 33))
            Case Is < 47 : j = j - 26
            Case Is < 51 : j = j - (33 + 2 * (j - 47))
            Case Is < 61 : j = j - 50
            Case Is < 65 : j = j - 55
            Case Is < 75 : j = j - 54
            Case Else : j = j - 59
        End Select
    End Sub
    '*******************************************************************************************
    Public Sub ObliczNumerBis(ByVal i As Short)
        ' Position i is read from wyraz; past its end Mid returns an empty string, and n0 becomes
        ' 0.
        zn = UCase(Mid(wyraz, i, 1))
        If zn = "Ą" Then
            n0 = alf(27)
        ElseIf zn = "Ć" Then
            n0 = alf(28)
        ElseIf zn = "Ę" Then
            n0 = alf(29)
        ElseIf zn = "Ł" Then
            n0 = alf(30)
        ElseIf zn = "Ń" Then
            n0 = alf(31)
        ElseIf zn = "Ó" Then
            n0 = alf(32)
        ElseIf zn = "Ś" Then
            n0 = alf(33)
        ElseIf zn = "Ź" Then
            n0 = alf(34)
        ElseIf zn = "Ż" Then
            n0 = alf(35)
        ElseIf zn = "&" Then
            n0 = alf(36)
        ElseIf zn = "" Then
            n0 = 0
        ElseIf Asc(zn) >= 48 And Asc(zn) <= 57 Then
            ' A digit character is assigned as its own numeric value.
            n0 = zn
        ElseIf Asc(zn) > 64 And Asc(zn) < 91 Then
            ' Letters A to Z map to alf(1) through alf(26), since Asc("A") is 65.
            n0 = alf(Asc(zn) - 64)
        Else
            n0 = 0
        End If
    End Sub
End Module
