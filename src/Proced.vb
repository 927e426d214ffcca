' Date and time arithmetic and helpers that work on shared module-level fields. datajul turns the
' calendar fields y, m and d into a Julian day in jd. datakal turns jd, minus the dte offset that
' dete derives from jd, back into y, m, d, hours g and minutes f. The carry routines badf, badg
' and badd then run in that order, so a minute overflow can become an hour carry, then a day
' carry, then a month or year carry. The remaining routines format the fields as text, map a code
' to a description, give polar offsets, recover from errors and capture the current form as a
' bitmap.
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices


Partial Module Proced
    ''' <summary>
    ''' Raster-operation code that makes BitBlt copy source pixels unchanged onto the destination.
    ''' </summary>
    Public Const SRCCOPY As Integer = &HCC0020

    <DllImport("gdi32.dll", EntryPoint:="BitBlt", SetLastError:=True,
     CharSet:=CharSet.Auto)>
    Public Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer,
        ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer,
        ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer,
        ByVal dwRop As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Gives a device context for the whole window, including its title bar and borders, so the
    ''' capture includes the form's frame.
    ''' </summary>
    <DllImport("user32", EntryPoint:="GetWindowDC", SetLastError:=True, CharSet:=CharSet.Auto)>
    Public Function GetWindowDC(ByVal hwnd As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' Each DC from GetWindowDC is given back through this call, using the same window handle.
    ''' </summary>
    <DllImport("user32", EntryPoint:="ReleaseDC", SetLastError:=True)>
    Private Function ReleaseDC(ByVal hwnd As IntPtr, ByVal hdc As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' Brings d into 1..wd by moving whole months, rolling y when m passes 12 or 1; it loops, so
    ''' several months of overflow are absorbed. verdat runs again after every month change, before
    ''' wd is read for the next test.
    ''' </summary>
    Public Sub badd()
        Call verdat()
baaa:
        If d > wd Then
            d = d - wd
            m = m + 1
            ' Month 13 wraps to January of the following year; below, month 0 wraps to December of
            ' the previous year.
            If m = 13 Then
                m = 1
                y = y + 1
            End If
            Call verdat()
            GoTo baaa
        End If
        If d < 1 Then
            m = m - 1
            If m = 0 Then
                m = 12
                y = y - 1
            End If
            ' verdat must run before wd is added, so the borrowed days come from the state left
            ' for the month just stepped back to. For example, d=0, m=1, y=2000 becomes m=12,
            ' y=1999, d=wd.
            Call verdat()
            d = wd + d
            GoTo baaa
        End If
    End Sub

    ''' <summary>
    ''' Keeps f in 0..59 and carries whole hours into g. For example, f=-5, g=3 becomes f=55, g=2,
    ''' and f=60 (from minute rounding in datakal) becomes f=0 with one more hour.
    ''' </summary>
    Public Sub badf()
bafa:
        If f >= 60 Then
            f = f - 60
            g = g + 1
            GoTo bafa
        End If
        If f < 0 Then
            f = f + 60
            g = g - 1
            GoTo bafa
        End If

    End Sub

    ''' <summary>
    ''' Keeps g in 0..23 and carries whole days into d, which badd then normalises.
    ''' </summary>
    Public Sub badg()
bagg:
        If g >= 24 Then
            g = g - 24
            d = d + 1
            GoTo bagg
        End If
        If g < 0 Then
            d = d - 1
            g = g + 24
            GoTo bagg
        End If

    End Sub

    ''' <summary>
    ''' Error handler: it reports the error, closes any file numbers still open and resets them to 0
    ''' so later checks treat them as closed, then shows frm1 again and reloads the menu.
    ''' </summary>
    Public Sub błąd()
        If Err.Number = 50003 Then
            VB.MsgBox("Nie zainstalowała się właściwa biblioteka do obsługi edytora tekstu. Należy wejść do katalogu Windows/System i uruchomić plik Riched32.exe. Jest to samorozpakowująca się skompresowana biblioteka. Po uruchomieniu na kilka razy pojawiające się pytania wstawić z klawiatury Y (Yes) i zatwierdzić klawiszem Enter. Jeśli nie zostanie zasygnalizowany błąd, to po ponownym uruchomieniu Windowsa, interpretacje powinny działać poprawnie. Gdyby tak się nie stało, uruchomić komputer w trybie MS DOS i powtórzyć tą operację.")
        Else
            VB.MsgBox("Błąd nr " & CStr(Err.Number) & "   " & Err.Description)
        End If

        If spisnum > 0 Then
            FileClose(spisnum)
            spisnum = 0
        End If
        If spisnum1 > 0 Then
            FileClose(spisnum1)
            spisnum1 = 0
        End If
        If spisnum2 > 0 Then
            FileClose(spisnum2)
            spisnum2 = 0
        End If
        If FileNum > 0 Then
            FileClose(FileNum)
            FileNum = 0
        End If
        ' An MDI child before it is shown, as under Mono one made in its Load leaves a stray window.
        frm1.MdiParent = frmEzo
        frm1.Show()
        ' With aktywna set, GetDecoratedFormImage captures frm1 whatever forma holds.
        aktywna = True
        Call wczytajMenu()

    End Sub

    ''' <summary>
    ''' Computes jd from y, m and d only, ignoring g and f, so the result is at 0h of that day. It
    ''' uses the Gregorian correction b after 1582-10-14 and none before 1582-10-05.
    ''' </summary>
    Public Sub datajul()

        Dim A As Integer, b As Integer
        ' The days skipped by the calendar reform are redirected: the 5th jumps forward to the
        ' 15th and the 14th falls back to the 4th.
        If y = 1582 And m = 10 And d = 5 Then
            d = 15
        ElseIf y = 1582 And m = 10 And d = 14 Then
            d = 4
        End If
        If (y > 1582 Or (y = 1582 And m > 10) Or (y = 1582 And m = 10 And d > 14)) Then
            ' CInt(True) is -1, so January and February become months 13 and 14 of the previous
            ' year.
            y = y + CInt(m < 3)
            m = m - 12 * CInt(m < 3)
            A = VB.Int(y / 100)
            b = 2 - A + VB.Int(A / 4)
        ElseIf (y < 1582 Or (y = 1582 And m < 10) Or (y = 1582 And m = 10 And d < 5)) Then
            y = y + CInt(m < 3)
            m = m - 12 * CInt(m < 3)
            b = 0
        End If
        ' Example for 2000-01-01: y=1999, m=13, A=19, b=-13, giving 2452653 + 428 + 1 - 13 -
        ' 1524.5 = 2451544.5.
        jd = VB.Int(365.25 * (y + 4716)) + VB.Int(30.6001 * (m + 1)) + d + b - 1524.5
        ' Undoes the month shift, so callers see their original y and m again.
        y = y - CInt(m > 12)
        m = m + 12 * CInt(m > 12)
    End Sub


    ''' <summary>
    ''' Turns jd minus dte into calendar date and time. Adding 0.5 moves the day boundary from noon
    ''' to midnight, so the fraction left in i is the time of day.
    ''' </summary>
    Public Sub datakal()

        Dim i As Double, wa As Double
        wa = jd - dte
        i = wa + 0.5
        wa = VB.Int(i)
        i = i - wa
        Dim a As Integer
        ' 2299161 is the first day of the Gregorian calendar; only from that day on is the century
        ' correction a applied.
        If wa >= 2299161 Then
            a = VB.Int(3 * VB.Int((wa + 68569) / 36524.25) / 4) - 38
        Else
            a = 0
        End If
        Dim c As Integer
        Dim b As Integer
        ' Example with jd - dte = 2451544.5: wa=2451545, a=13, c=9811839, b=1532, giving d=1, m=1,
        ' y=2000.
        c = 4 * (wa + a + 1401) + 3
        b = 5 * VB.Int((c - 1461 * VB.Int(c / 1461)) / 4) + 2
        d = VB.Int((b - 153 * VB.Int(b / 153)) / 5) + 1
        m = VB.Int(b / 153) + 2
        m = m - 12 * VB.Int(m / 12) + 1
        y = VB.Int(c / 1461) - 4716 + VB.Int((14 - m) / 12)
        Dim wb As Double
        wb = i * 24
        g = Int(wb)
        ' Minutes are rounded, so the result can reach 60; badf corrects this.
        f = Int(60 * (wb - g) + 0.5)
        ' The order matters: each routine's carry is handled by the next one.
        Call badf()
        Call badg()
        Call badd()
    End Sub

    ''' <summary>
    ''' Each value n takes the two characters of ng that start at position 2n+1. Hours and minutes
    ''' may be 0, so they are tested with &gt;= 0. A field whose test fails keeps its earlier text.
    ''' </summary>
    Public Sub daty()
        If d > 0 Then vd = Mid(ng, 2 * d + 1, 2)
        If m > 0 Then wm = Mid(ng, 2 * m + 1, 2)
        If g >= 0 Then xg = Mid(ng, 2 * g + 1, 2)
        If f >= 0 Then fm = Mid(ng, 2 * f + 1, 2)
    End Sub

    Public Sub datybiez()
        Call daty()
        Dim rok As String
        If y > 0 Then
            rok = y.ToString()
        Else
            ' Year 0 prints as 1 and year -1 as 2, followed by the era suffix, matching the lack
            ' of a year zero.
            rok = (Math.Abs(y - 1)).ToString & " p.n.e."
        End If
        dzienbiez = vd & "." & wm & "." & rok
        databiez = dzienbiez & "  " & xg & ":" & fm
    End Sub

    ''' <summary>
    ''' Derives dte for jd from piecewise polynomials in the decimal year. The local m and y shadow
    ''' the module fields, so the shared date is not disturbed.
    ''' </summary>
    Public Sub dete()                        'Wyznaczenie DT
        Dim j As Integer, a As Double
        Dim wb As Double
        Dim wc As Integer
        Dim b As Integer, wa As Integer
        Dim m As Integer, y As Integer
        If jd >= 2299161 Then
            wc = VB.Int(3 * VB.Int((jd + 68569) / 36524.25) / 4) - 38
        Else
            wc = 0
        End If
        wa = 4 * (jd + wc + 1401) + 3
        b = 5 * VB.Int((wa - 1461 * VB.Int(wa / 1461)) / 4) + 2
        j = VB.Int((b - 153 * VB.Int(b / 153)) / 5) + 1
        m = VB.Int(b / 153) + 2
        m = m - 12 * VB.Int(m / 12) + 1
        y = VB.Int(wa / 1461) - 4716 + VB.Int((14 - m) / 12)
        ' Uses mid-month as the decimal year. For example, January 2000 gives wb of about
        ' 2000.042, which falls in the y<2005 branch with dte of about 63.87.
        wb = y + (m - 0.5) / 12
        ' Branches are chosen by the integer year y, while the polynomials use wb.
        If y < -500 Then
            a = (wb - 1820) / 100
            dte = -20 + 32 * a ^ 2
        ElseIf y < 500 Then
            a = wb / 100
            dte = 10583.6 - 1014.41 * a + 33.78311 * a ^ 2 - 5.952053 * a ^ 3 - 0.1798452 * a ^ 4 + 0.022174192 * a ^ 5 + 0.0090316521 * a ^ 6
        ElseIf y < 1600 Then
            a = (wb - 1000) / 100
            dte = 1574.2 - 556.01 * a + 71.23472 * a ^ 2 + 0.319781 * a ^ 3 - 0.8503463 * a ^ 4 - 0.005050998 * a ^ 5 + 0.0083572073 * a ^ 6
        ElseIf y < 1700 Then
            Dim q As Double
            q = wb - 1600
            dte = 120 - 0.9808 * q - 0.01532 * q ^ 2 + q ^ 3 / 7129
        ElseIf y < 1800 Then
            Dim q As Double
            q = wb - 1700
            dte = 8.83 + 0.1603 * q - 0.0059285 * q ^ 2 + 0.00013336 * q ^ 3 - q ^ 4 / 1174000
        ElseIf y < 1860 Then
            Dim q As Double
            q = wb - 1800
            dte = 13.72 - 0.332447 * q + 0.0068612 * q ^ 2 + 0.0041116 * q ^ 3 - 0.00037436 * q ^ 4 + 0.0000121272 * q ^ 5 - 0.0000001699 * q ^ 6 + 0.000000000875 * q ^ 7
        ElseIf y < 1900 Then
            Dim q As Double
            q = wb - 1860
            dte = 7.62 + 0.5737 * q - 0.251754 * q ^ 2 + 0.01680668 * q ^ 3 - 0.0004473624 * q ^ 4 + q ^ 5 / 233174
        ElseIf y < 1920 Then
            Dim q As Double
            q = wb - 1900
            dte = -2.79 + 1.494119 * q - 0.0598939 * q ^ 2 + 0.0061966 * q ^ 3 - 0.000197 * q ^ 4
        ElseIf y < 1941 Then
            Dim q As Double
            q = wb - 1920
            dte = 21.2 + 0.84493 * q - 0.0761 * q ^ 2 + 0.0020936 * q ^ 3
        ElseIf y < 1961 Then
            Dim q As Double
            q = wb - 1950
            dte = 29.07 + 0.407 * q - q ^ 2 / 233 + q ^ 3 / 2547
        ElseIf y < 1986 Then
            Dim q As Double
            q = wb - 1975
            dte = 45.45 + 1.067 * q - q ^ 2 / 260 - q ^ 3 / 718
        ElseIf y < 2005 Then
            Dim q As Double
            q = wb - 2000
            dte = 63.86 + 0.3345 * q - 0.060374 * q ^ 2 + 0.0017275 * q ^ 3 + 0.000651814 * q ^ 4 + 0.00002373599 * q ^ 5
        ElseIf y < 2050 Then
            Dim q As Double
            q = wb - 2000
            dte = 62.92 + 0.32217 * q + 0.005589 * q ^ 2
        ElseIf y < 2150 Then
            a = (wb - 1820) / 100
            ' At wb=2150 the correction term vanishes, so this branch meets the formula of the
            ' last branch.
            dte = -20 + 32 * a ^ 2 - 0.5628 * (2150 - wb)
        Else
            a = (wb - 1820) / 100
            dte = -20 + 32 * a ^ 2
        End If
        ' Converts seconds to days, the unit in which datakal subtracts dte from jd.
        dte = dte / 86400#
    End Sub

    ''' <summary>
    ''' Sets dewinacja from the code aw; an unknown code leaves dewinacja unchanged.
    ''' </summary>
    Public Sub dewinacje()
        If aw = "zg" Then
            dewinacja = "zegar - czas komputerowy"
        ElseIf aw = "kl" Then
            dewinacja = "krwawnik - liczenie komputerowe"
        ElseIf aw = "tl" Then
            dewinacja = "krwawnik - liczenie własne"
        ElseIf aw = "km" Then
            dewinacja = "monety - rzuty komputerowe"
        ElseIf aw = "im" Then
            dewinacja = "monety - rzuty komputerowe inicjowane"
        ElseIf aw = "tm" Then
            dewinacja = "monety - rzuty własne"
        End If
    End Sub

    ''' <summary>
    ''' x offset of a point at distance o and angle w*q; with fny, angle 0 gives (0, -o) and a
    ''' quarter turn gives (o, 0).
    ''' </summary>
    Function fnx(ByVal o As Single, ByVal w As Single) As Double
        Dim fn As Double
        fn = o * Math.Sin(w * q)
        Return fn
    End Function

    Function fny(ByVal o As Single, ByVal w As Single) As Double
        Dim fn As Double
        fn = -o * Math.Cos(w * q)
        Return fn
    End Function


    ''' <summary>
    ''' Chooses the form to capture: frm1 while aktywna is set, otherwise by forma, with unmatched
    ''' names falling back to frm1. Both "Kart4" and "Kart7" select frmKarty4.
    ''' </summary>
    Function GetDecoratedFormImage() As Bitmap
        Dim frm As Form = Nothing

        If aktywna = True Then
            frm = frm1
        ElseIf forma = "Numer" Then : frm = frmNumer
        ElseIf forma = "Karty" Then : frm = frmKarty
        ElseIf forma = "Tarot" Then : frm = frmTarot
        ElseIf forma = "Runy" Then : frm = frmRuny
        ElseIf forma = "Spisimion" Then : frm = frmSpisImion

        ElseIf forma = "Karty0" Then : frm = frmKarty0
        ElseIf forma = "Karty1" Then : frm = frmKarty1
        ElseIf forma = "Karty2" Then : frm = frmKarty2
        ElseIf forma = "Karty3" Then : frm = frmKarty3
        ElseIf forma = "Kart4" Then : frm = frmKarty4
        ElseIf forma = "Kart7" Then : frm = frmKarty4

        ElseIf forma = "Runy0" Then : frm = frmRuny0
        ElseIf forma = "Runy1" Then : frm = frmRuny1
        ElseIf forma = "Runy2" Then : frm = frmRuny2
        ElseIf forma = "Runy3" Then : frm = frmRuny3

        ElseIf forma = "Sygni0a" Then : frm = frmSygni0a
        ElseIf forma = "Sygni1" Then : frm = frmSygni1

        ElseIf forma = "Uklad1" Then : frm = FrmUklad1
        ElseIf forma = "Uklad2" Then : frm = FrmUklad2
        ElseIf forma = "Uklad3" Then : frm = FrmUklad3
        ElseIf forma = "Uklad4" Then : frm = FrmUklad4

        ElseIf forma = "Iching" Then : frm = frmIching
        ElseIf forma = "Icing" Then : frm = frmIcing
        ElseIf forma = "Chi" Then : frm = frmChi

        ElseIf forma = "Arch_Numer" Then : frm = frmArch_Numer
        ElseIf forma = "Arch_Karty" Then : frm = frmArch_Karty
        ElseIf forma = "Arch_Tarot" Then : frm = frmArch_Tarot
        ElseIf forma = "Arch_Runy" Then : frm = frmArch_Runy
        ElseIf forma = "Arch_YiJing" Then : frm = frmArch_YiJing
        ElseIf forma = "Arch_Projekt" Then : frm = frmArch_Projekt


        ElseIf forma = "Projekt" Then : frm = frmProjekt
        ElseIf forma = "Program" Then : frm = frmProgram

        Else : frm = frm1
        End If


        Dim frmGraphics As Graphics = frm.CreateGraphics()
        ' The bitmap is sized to the outer window size and created from the form's Graphics to
        ' match its resolution.
        Dim bmp As New Bitmap(frm.Width, frm.Height, frmGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(bmp)
        ' The bitmap's HDC stays locked until ReleaseHdc. It is released before memoryGraphics is
        ' disposed and the bitmap is returned, and the bitmap then belongs to the caller.
        Dim dc1 As IntPtr = memoryGraphics.GetHdc()
        Dim dc2 As IntPtr = GetWindowDC(frm.Handle)
        BitBlt(dc1, 0, 0, frm.Width, frm.Height, dc2, 0, 0, SRCCOPY)
        memoryGraphics.ReleaseHdc(dc1)
        ReleaseDC(frm.Handle, dc2)
        memoryGraphics.Dispose()
        frmGraphics.Dispose()
        Return bmp
    End Function

End Module
