' Works out, from the date held in the shared y, m and d, a position from 1 to 60 in a repeating
' count. It maps that position to a month range, an hour range and a two-year period that recurs
' every 12 years, and writes them as text to shared fields. It then walks a Julian day forward one
' step at a time until the converted date falls in a seasonal window, giving either the start and
' end dates of the nearest period or a single date kept in yp, mp and dp. Because the search
' overwrites y, m and d, the routine saves them first and restores them at the end. lewuj cuts
' wyraz down to its first word, and losujClick and losujKartyClick each draw one not-yet-drawn
' card per call from the shared deck arrays, record it, hide its picture and redo the layout.
Partial Module Proced
    ''' <summary>
    ''' par selects the branch: 1 fills wyraz, wyraz0, wyraz1, wyraz2, miesPustki and godzPustki
    ''' from the birth date, and 2 only searches the year chosen below and leaves the found date in
    ''' yp, mp and dp. Any other value skips the cycle block and runs the search loop with no
    ''' possible match, so nothing is written.
    ''' </summary>
    Public Sub lataPustki(ByVal par As Byte)
        'par=1 'efs' par='d' 'pustki'
        'par=2 'Plan Karmiczny' par='p' 'planety'
        '('efs' albo 'pustki')
        Dim k As Single, jdy As Double, t As Double
        Dim f As Double, m1 As Double, ms As Double, n As Double, om As Double
        Dim d1 As Double, d2 As Double, d3 As Double, d4 As Double, d5 As Double, d6 As Double, d7 As Double
        Dim d8 As Double, d9 As Double, d10 As Double, d11 As Double, d12 As Double, d13 As Double, d14 As Double
        Dim pustkax As Integer, rokMin As Integer

        ' wyraz is cleared so it holds the birth-in-period text only when one of the checks below
        ' sets it.
        wyraz = Nothing
        Dim i As Integer
        i = 0
        ' The cycle checks compare against these saved copies, and the last line restores y, m and
        ' d from them.
        ypam = y : mpam = m : dpam = d

        '(PustkiClick)
        'wyznaczam następny rok
        If par = 2 Then
            'Bieżący rok z ewentualną przerwą
            If l0 = 4 Then
                yp = y
            Else
                yp = Now.Year
            End If
            y = yp
        Else
            yp = y
            ' albo urodzenie
            If par = 1 Then
                If m = 1 Then
                    ' Each year moves the 60-day count by 5 (365 = 6 * 60 + 5), plus one every
                    ' four years for leap days. Example: m = 1, yp = 1950 gives 7 + 25 + 1 = 33.
                    ' January and February count from 1945 and the other months from 1944.
                    pustkax = (7) + ((yp - (1945)) * (5)) + Int((yp - (1945)) / (4))
                ElseIf m = 2 Then
                    pustkax = (38) + ((yp - (1945)) * (5)) + Int((yp - (1945)) / (4))
                ElseIf m = 3 Then
                    pustkax = (1) + ((yp - (1944)) * (5)) + Int((yp - (1944)) / (4))
                ElseIf m = 4 Then
                    pustkax = (32) + ((yp - (1944)) * (5)) + Int((yp - (1944)) / (4))
                ElseIf m = 5 Then
                    pustkax = (2) + ((yp - (1944)) * (5)) + Int((yp - (1944)) / (4))
                ElseIf m = 6 Then
                    pustkax = (33) + ((yp - (1944)) * (5)) + Int((yp - (1944)) / (4))
                ElseIf m = 7 Then
                    pustkax = (3) + ((yp - (1944)) * (5)) + Int((yp - (1944)) / (4))
                ElseIf m = 8 Then
                    pustkax = (34) + ((yp - (1944)) * (5)) + Int((yp - (1944)) / (4))
                ElseIf m = 9 Then
                    pustkax = (5) + ((yp - (1944)) * (5)) + Int((yp - (1944)) / (4))
                ElseIf m = 10 Then
                    pustkax = (35) + ((yp - (1944)) * (5)) + Int((yp - (1944)) / (4))
                ElseIf m = 11 Then
                    pustkax = (6) + ((yp - (1944)) * (5)) + Int((yp - (1944)) / (4))
                ElseIf m = 12 Then
                    pustkax = (36) + ((yp - (1944)) * (5)) + Int((yp - (1944)) / (4))
                End If

                'liczba dni od 1.I
                pustkax = pustkax + d - 1

                'do przeciecia 60-letniego cyklu
                pustkax = pustkax - 60 * Int(pustkax / 60)

                'zerowanie 60yr_cyklu
                pustkax = pustkax - 60 * (pustkax = 0)

                'minimalny rok od rocznika
                If pustkax <= 10 Then
                    ' Each band of ten positions moves the month text back two months, the hours
                    ' back four and rokMin back two years; 47 falls in the 41 to 50 band and gives
                    ' rokMin 2010.
                    miesPustki = "padziernik - listopad" : godzPustki = "19 - 23" : rokMin = 2018 '2008 2038 minimalny rok
                ElseIf pustkax <= 20 Then
                    miesPustki = "sierpień - wrzesień" : godzPustki = "15 - 19" : rokMin = 2016 '2006 2036
                ElseIf pustkax <= 30 Then
                    miesPustki = "czerwiec - lipiec" : godzPustki = "11 - 15" : rokMin = 2014 '2004 2034
                ElseIf pustkax <= 40 Then
                    miesPustki = "kwiecień - maj" : godzPustki = "07 - 11" : rokMin = 2012 '2002 2032
                ElseIf pustkax <= 50 Then
                    miesPustki = "luty - marzec" : godzPustki = "03 - 07" : rokMin = 2010 '2000 2030
                Else
                    miesPustki = "grudzień - styczeń" : godzPustki = "23 - 03" : rokMin = 2008 '1998 2028 najmniejszy dozwolony
                End If

                ' The loop below puts the first four periods in wyraz1 and the other five in
                ' wyraz2.
                wyraz1 = "Lata Pustki: "
                wyraz2 = Nothing

                'Wyznaczam najbliższe pustki
                yp = rokMin - (12 * Int((rokMin - Now.Year) / (12)))
                ' The same shift against the birth year puts rokMin from ypam to ypam + 11; rokMin
                ' 2010 with ypam 1950 gives 2010 - 12 * 5 = 1950.
                rokMin = rokMin - (12 * Int((rokMin - ypam) / (12)))
                'czy w obecnym roku
                If (rokMin - ypam = 0 And mpam > 2) Or (rokMin - ypam = 11) Then
                    wyraz = "Urodzenie w Czasie Pustki"
                ElseIf (rokMin - ypam = 0) And (mpam < 3) Then
                    ' With offset 0 and a birth before March, the birth counts only if it is on or
                    ' after the date read from y, m and d after sprawdzPustke, and only when that
                    ' date is in the birth year.
                    sprawdzPustke(ypam)
                    If y = ypam Then
                        If m < mpam Or (m = mpam And d <= dpam) Then
                            wyraz = "Urodzenie w Czasie Pustki"
                        End If
                    End If
                ElseIf (rokMin - ypam = 10) And (mpam < 3) Then
                    ' With offset 10, the previous pair ended the year before the birth, so a
                    ' birth before March counts only if it is on or before that date.
                    sprawdzPustke(ypam)
                    If y = ypam Then
                        If m > mpam Or (m = mpam And d >= dpam) Then
                            wyraz = "Urodzenie w Czasie Pustki"
                        End If
                    End If
                End If

                ' Lists nine periods 12 years apart; from rokMin 1950 they run from "1950 - 1951"
                ' to "2046 - 2047".
                For j As Short = 1 To 9
                    'Znajdź odpowiedzni lata
                    If j < 5 Then
                        wyraz1 = wyraz1 & rokMin.ToString & " - " & (rokMin + 1).ToString & "  "
                    Else
                        wyraz2 = wyraz2 & rokMin.ToString & " - " & (rokMin + 1).ToString & "  "
                    End If
                    rokMin = rokMin + 12
                Next
                'Sprawdzenie czy rok następny
                If (yp - Now.Year) = 11 Then
                    ' An offset of 11 means the current year is the second year of the nearest
                    ' pair, so the search moves back to that pair's first year.
                    yp = yp - 12
                ElseIf (yp - Now.Year) = 10 And Now.Month < 3 Then
                    ' With offset 10 before March, the earlier pair is still the nearest one if
                    ' today is on or before the date found.
                    sprawdzPustke(Now.Year)
                    If y = Now.Year Then
                        If m > Now.Month Or (m = Now.Month And d >= Now.Day) Then
                            yp = yp - 12
                        End If
                    End If
                End If
                y = yp
            End If
        End If
lab:
        ' Because True is -1, par = 2 starts the search at m = 9, d = 5, and any other par starts
        ' at m = 1, d = 1.
        m = 1 - ((par = 2) * 8)
        d = 1 - ((par = 2) * 4)
        ' y = 2010, m = 1 gives (10 + 0.5 / 12) * 12.3685 ≈ 124.20.
        k = (y - 2000 + (m - 0.5) / 12) * 12.3685
        ' Int drops the fraction so the search starts on a whole step; for y above 5503 the true
        ' comparison adds -1, one step back.
        k = Int(k) + (y > 5503)

        '-----------------------------------
        '(wyznaczPustki)
        While y <= yp
            t = (k / (1236.85))
            ' Each unit of k adds about 29.53 days, so k = k + 1 below moves jdy forward by that
            ' much per pass.
            jdy = 2451550.09765 + (29.530588853 * k) + (0.0001337 * t ^ 2) - (0.00000015 * t ^ 3) + (0.00000000073 * t ^ 4)
            f = 1 - (0.002516 * t) - (0.0000074 * t ^ 2)
            m1 = 160.7108 + 390.67050274 * k - 0.0016341 * t ^ 2 - 0.00000227 * t ^ 3 + 0.000000011 * t ^ 4
            ' Each angle is reduced to 0 to 360 with a floor, in the same way as pustkax above.
            m1 = m1 - (360 * Int(m1 / 360))
            ms = (2.5534 + (29.10535669 * k) - (0.0000218 * t ^ 2) - (0.00000011 * t ^ 3))
            ms = ms - (360 * Int(ms / 360))
            n = (201.5643 + (385.81693528 * k) + (0.0107438 * t ^ 2) + (0.00001239 * t ^ 3) - (0.000000058 * t ^ 4))
            n = n - (360 * Int(n / 360))
            om = (124.7746 + (-1.5637558 * k) + (0.0020691 * t ^ 2) + (0.00000215 * t ^ 3))
            om = om - (360 * Int(om / 360))
            d1 = 299.77 + 0.107408 * k - 0.009173 * t ^ 2
            d2 = 251.88 + 0.016321 * k
            d3 = 251.83 + 26.651886 * k
            d4 = 349.42 + 36.412478 * k
            d5 = 84.66 + 18.206239 * k
            d6 = 141.74 + 53.303771 * k
            d7 = 207.14 + 2.453732 * k
            d8 = 154.84 + 7.30686 * k
            d9 = 34.52 + 27.261239 * k
            d10 = 207.19 + 0.121824 * k
            d11 = 291.34 + 1.844379 * k
            d12 = 161.72 + 24.198154 * k
            d13 = 239.56 + 25.513099 * k
            d14 = 331.55 + 3.592518 * k
            ' k starts from Int and only grows by 1, so it stays whole and this series is added on
            ' every pass.
            If k = Int(k) Then
                jdy = jdy - (0.4072 * Math.Sin(n * q)) + (0.17241 * f * Math.Sin(ms * q)) + (0.01608 * Math.Sin(2 * n * q)) + (0.01039 * Math.Sin(2 * m1 * q)) +
                    (0.00739 * f * Math.Sin((n - ms) * q)) - (0.00514 * f * Math.Sin((n + ms) * q)) +
                    (0.00208 * f * f * Math.Sin(2 * ms * q)) - (0.00111 * Math.Sin((n - (2 * m1)) * q)) - (0.00057 * Math.Sin((n + (2 * m1)) * q)) + (0.00056 * f * Math.Sin(((2 * n) + ms) * q)) - (0.00042 * Math.Sin((3 * n) * q)) +
                    (0.00042 * f * Math.Sin((ms + (2 * m1)) * q)) + (0.00038 * f * Math.Sin((ms - (2 * m1)) * q)) - (0.00024 * f * Math.Sin(((2 * n) - ms) * q)) -
                    (0.00017 * Math.Sin(om * q)) - (0.00007 * Math.Sin((n + (2 * ms)) * q)) + (0.00004 * Math.Sin(2 * (n - m1) * q)) + (0.00004 * Math.Sin((3 * ms) * q)) + (0.00003 * Math.Sin(((n + ms) - (2 * m1)) * q)) + (0.00003 * Math.Sin(2 * (n + m1) * q)) -
                    (0.00003 * Math.Sin(((n + ms) + (2 * m1)) * q)) + (0.00003 * Math.Sin(((n - ms) + (2 * m1)) * q)) - (0.00002 * Math.Sin(((n - ms) - (2 * m1)) * q)) - (0.00002 * Math.Sin(((3 * n) + ms) * q)) +
                    (0.00002 * Math.Sin((4 * n) * q))
            End If
            ' The terms from d1 to d14 are added on every pass, whatever k is.
            jdy = jdy + 0.000325 * Math.Sin(d1 * q) + 0.000165 * Math.Sin(d2 * q) +
                0.000164 * Math.Sin(d3 * q) + 0.000126 * Math.Sin(d4 * q) +
                0.00011 * Math.Sin(d5 * q) + 0.000062 * Math.Sin(d6 * q) +
                0.00006 * Math.Sin(d7 * q) + 0.000056 * Math.Sin(d8 * q) +
                0.000047 * Math.Sin(d9 * q) + 0.000042 * Math.Sin(d10 * q) +
                0.00004 * Math.Sin(d11 * q) + 0.000037 * Math.Sin(d12 * q) +
                0.000035 * Math.Sin(d13 * q) + 0.000023 * Math.Sin(d14 * q)
            ' The window test below reads y, m and d after dete, datakal, badg and badd have run
            ' on this jd.
            jd = jdy

            dete()
            datakal()
            badg()
            badd()

            ' And binds tighter than Or, so the year test is y = yp, or y = yp - 1 for par 1. par
            ' 1 accepts 21 January to 20 February, par 2 accepts 5 September through October, and
            ' the first passing step ends the loop.
            If (y = yp Or y = yp - 1 And par = 1) And (par = 1 And (m = 1 And d > 20 Or m = 2 And d < 21) Or par = 2 And (d > 4 And m = 9 Or m = 10)) Then
                i = i + 1
                If par = 1 Then
                    ' The first match for par 1 starts wyraz0; the second, found after the restart
                    ' below, adds the end date with " GMT".
                    datybiez()
                    If i = 1 Then
                        wyraz0 = "Najbliższe lata pustki: " & databiez
                    Else
                        wyraz0 = wyraz0 & " - " & databiez & " GMT"
                    End If
                Else
                    datybiez()
                    ' If no step passes, the loop ends once y goes past yp, and yp, mp and dp keep
                    ' their earlier values.
                    yp = y : mp = m : dp = d
                End If
                Exit While
            End If
            k = k + 1
        End While

        '-----------------------------

        If i = 1 And par = 1 Then
            ' The restart searches from 1 January two years later for the closing date; once that
            ' match sets i to 2, this jump is not taken again.
            yp = yp + 2
            y = yp
            GoTo lab
        End If

        ' The search moved y, m and d through many dates, so the date passed in is put back here.
        y = ypam : m = mpam : d = dpam

    End Sub

    ''' <summary>
    ''' Trims wyraz and keeps the text up to its first space in both zn and wyraz; an empty wyraz
    ''' gives an empty string.
    ''' </summary>
    Public Sub lewuj()

        zn = ""
        wyraz = Trim(wyraz)
        For w As Byte = 1 To Len(wyraz)

            If Mid(wyraz, w, 1) = " " Then Exit For
            zn = zn + Mid(wyraz, w, 1)
        Next

        wyraz = zn

    End Sub

    ''' <summary>
    ''' Picks a random position k from 1 to lt - lz that tasup has not marked, copies tar(k) into
    ''' tas(j) and hides the matching picture. i, j and k are not declared here, so the limit check
    ''' and the slot written use their current shared values.
    ''' </summary>
    Public Sub losujClick(ByVal graph As System.Drawing.Graphics)
        Dim maksi As Short 'w tarocie 2*3(wylosowane)+1 (w razie potrzeby)
        Dim imgCard() As PictureBox
        'dla frmCiagnij
        imgCard = {frmCiagnij.imgTasuj0, frmCiagnij.imgTasuj1, frmCiagnij.imgTasuj2, frmCiagnij.imgTasuj3, frmCiagnij.imgTasuj4,
        frmCiagnij.imgTasuj5, frmCiagnij.imgTasuj6, frmCiagnij.imgTasuj7, frmCiagnij.imgTasuj8, frmCiagnij.imgTasuj9, frmCiagnij.imgTasuj10,
        frmCiagnij.imgTasuj11, frmCiagnij.imgTasuj12, frmCiagnij.imgTasuj13, frmCiagnij.imgTasuj14, frmCiagnij.imgTasuj15, frmCiagnij.imgTasuj16,
        frmCiagnij.imgTasuj17, frmCiagnij.imgTasuj18, frmCiagnij.imgTasuj19, frmCiagnij.imgTasuj20, frmCiagnij.imgTasuj21, frmCiagnij.imgTasuj22,
        frmCiagnij.imgTasuj23, frmCiagnij.imgTasuj24, frmCiagnij.imgTasuj25, frmCiagnij.imgTasuj26, frmCiagnij.imgTasuj27, frmCiagnij.imgTasuj28,
        frmCiagnij.imgTasuj29, frmCiagnij.imgTasuj30, frmCiagnij.imgTasuj31, frmCiagnij.imgTasuj32, frmCiagnij.imgTasuj33, frmCiagnij.imgTasuj34,
        frmCiagnij.imgtasuj35, frmCiagnij.imgTasuj36, frmCiagnij.imgTasuj37, frmCiagnij.imgTasuj38, frmCiagnij.imgTasuj39, frmCiagnij.imgTasuj40,
        frmCiagnij.imgTasuj41, frmCiagnij.imgTasuj42, frmCiagnij.imgTasuj43, frmCiagnij.imgTasuj44, frmCiagnij.imgTasuj45, frmCiagnij.imgTasuj46,
        frmCiagnij.imgTasuj47, frmCiagnij.imgTasuj48, frmCiagnij.imgTasuj49, frmCiagnij.imgTasuj50, frmCiagnij.imgTasuj51, frmCiagnij.imgTasuj52,
        frmCiagnij.imgTasuj53, frmCiagnij.imgTasuj54, frmCiagnij.imgTasuj55, frmCiagnij.imgTasuj56, frmCiagnij.imgTasuj57, frmCiagnij.imgTasuj58,
        frmCiagnij.imgTasuj59, frmCiagnij.imgTasuj60, frmCiagnij.imgTasuj61, frmCiagnij.imgTasuj62, frmCiagnij.imgTasuj63, frmCiagnij.imgTasuj64,
        frmCiagnij.imgTasuj65, frmCiagnij.imgTasuj66, frmCiagnij.imgTasuj67, frmCiagnij.imgTasuj68, frmCiagnij.imgTasuj69, frmCiagnij.imgTasuj70,
        frmCiagnij.imgTasuj71, frmCiagnij.imgTasuj72, frmCiagnij.imgTasuj73, frmCiagnij.imgTasuj74, frmCiagnij.imgTasuj75, frmCiagnij.imgTasuj76,
        frmCiagnij.imgTasuj77}

        wyrazTarot = "losuj"
        los = "L" '(kontrola by po przerwaniu losowania nie wylosowal od nowa jesli robiny)

        If horoskop = "tarot" Then
            ' For tarot, the limit is the number in the first ls + 2 characters of ku(lj, li), and
            ' for a project it is lp. For any other horoskop, maksi stays 0, so only i <= 0 lets a
            ' card be drawn.
            maksi = CType(Left(ku(lj, li), ls + 2), Short)
        ElseIf horoskop = "projekttarot" Then
            maksi = lp
        End If

        'tasowanie i tak:
        If i <= maksi Then
            Do
                Randomize(System.DateTime.Now.Millisecond)
                ' This gives a value from 1 to lt - lz; the loop repeats until an unmarked
                ' position comes up, so it needs at least one unmarked entry to end.
                k = Int((lt - lz) * Rnd()) + 1
            Loop Until tasup(k) = 0
            ' The mark stops later calls from drawing the same card.
            tasup(k) = 1 ' CAŁE = ustawienie wylosowanej karty
            tas(j) = tar(k)
            ' Each value is padded on the left to three characters, so 7 adds "  7" and 42 adds "
            ' 42".
            kartki = (kartki & Space(3 - Len(tas(j).ToString)) & tas(j).ToString)
            ' Pictures are indexed from the other end: if lt - lz is 78, k = 1 hides imgCard(77)
            ' and k = 78 hides imgCard(0).
            imgCard(lt - lz - (k)).Visible = False

            If horoskop = "tarot" Then
                RozłóżKarty()
            ElseIf horoskop = "projekttarot" Then
                RozłóżProjekt()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Makes the same single draw as losujClick over the 52 pictures of frmCiagnijKarty. The limit
    ''' comes from kau(lj) for karty or lp for projektkarty, and the layout call is RozłóżCassino or
    ''' RozłóżProjekt.
    ''' </summary>
    Public Sub losujKartyClick(ByVal graph As System.Drawing.Graphics)
        Dim maksi As Short 'w tarocie 2*3(wylosowane)+1 (w razie potrzeby)
        Dim imgCard() As PictureBox
        'dla karty
        imgCard = {frmCiagnijKarty.imgTasuj0, frmCiagnijKarty.imgTasuj1, frmCiagnijKarty.imgTasuj2, frmCiagnijKarty.imgTasuj3, frmCiagnijKarty.imgTasuj4,
        frmCiagnijKarty.imgTasuj5, frmCiagnijKarty.imgTasuj6, frmCiagnijKarty.imgTasuj7, frmCiagnijKarty.imgTasuj8, frmCiagnijKarty.imgTasuj9, frmCiagnijKarty.imgTasuj10,
        frmCiagnijKarty.imgTasuj11, frmCiagnijKarty.imgTasuj12, frmCiagnijKarty.imgTasuj13, frmCiagnijKarty.imgTasuj14, frmCiagnijKarty.imgTasuj15, frmCiagnijKarty.imgTasuj16,
        frmCiagnijKarty.imgTasuj17, frmCiagnijKarty.imgTasuj18, frmCiagnijKarty.imgTasuj19, frmCiagnijKarty.imgTasuj20, frmCiagnijKarty.imgTasuj21, frmCiagnijKarty.imgTasuj22,
        frmCiagnijKarty.imgTasuj23, frmCiagnijKarty.imgTasuj24, frmCiagnijKarty.imgTasuj25, frmCiagnijKarty.imgTasuj26, frmCiagnijKarty.imgTasuj27, frmCiagnijKarty.imgTasuj28,
        frmCiagnijKarty.imgTasuj29, frmCiagnijKarty.imgTasuj30, frmCiagnijKarty.imgTasuj31, frmCiagnijKarty.imgTasuj32, frmCiagnijKarty.imgtasuj33, frmCiagnijKarty.imgTasuj34,
        frmCiagnijKarty.imgTasuj35, frmCiagnijKarty.imgTasuj36, frmCiagnijKarty.imgTasuj37, frmCiagnijKarty.imgTasuj38, frmCiagnijKarty.imgTasuj39, frmCiagnijKarty.imgTasuj40,
        frmCiagnijKarty.imgTasuj41, frmCiagnijKarty.imgTasuj42, frmCiagnijKarty.imgTasuj43, frmCiagnijKarty.imgTasuj44, frmCiagnijKarty.imgTasuj45, frmCiagnijKarty.imgTasuj46,
        frmCiagnijKarty.imgTasuj47, frmCiagnijKarty.imgTasuj48, frmCiagnijKarty.imgTasuj49, frmCiagnijKarty.imgTasuj50, frmCiagnijKarty.imgTasuj51}

        wyrazTarot = "losuj"
        los = "L" '(kontrola by po przerwaniu losowania nie wylosowal od nowa jesli robiny)

        If horoskop = "karty" Then
            maksi = CType(Left(kau(lj), ls + 2), Short)
        ElseIf horoskop = "projektkarty" Then
            maksi = lp
        End If

        'tasowanie i tak:
        If i <= maksi Then
            Do
                Randomize(System.DateTime.Now.Millisecond)
                k = Int((lt - lz) * Rnd()) + 1
            Loop Until tasup(k) = 0
            tasup(k) = 1 ' CAŁE = ustawienie wylosowanej karty
            tas(j) = tar(k)

            kartki = (kartki & Space(3 - Len(tas(j).ToString)) & tas(j).ToString)
            ' imgCard holds entries 0 to 51 here, so lt - lz - k must stay in that range; with lt
            ' - lz at 52, k = 1 hides imgCard(51).
            imgCard(lt - lz - (k)).Visible = False
            If horoskop = "karty" Then
                RozłóżCassino()
            ElseIf horoskop = "projektkarty" Then
                RozłóżProjekt()
            End If
        End If
    End Sub
End Module
