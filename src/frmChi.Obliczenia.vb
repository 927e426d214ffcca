Option Strict On

Partial Public Class frmChi
    Inherits Form

#Region "Obliczenia Chińskie"
    ''' <summary>
    ''' Computes the Chinese year, month and house numbers from yb, mb and db, or from y, m and d
    ''' when Deklar.tranzyty is set. It fills grids 1–4 and, for transits, grids 5–8, then shows the
    ''' house picture, the labels and the descriptions. The month correction expects mb and m in
    ''' 1..12; any other month skips it.
    ''' </summary>
    Private Sub obliczChi()
        'liczba chińska roku
        chi = CShort((10001 - yb) Mod 9)

        'odcinek roku urodzin
        Dim rok1 As Boolean = (yb = 1941) Or (yb = 1945) Or ((yb Mod 4 = 1) And (yb >= 1977) And (yb <= 2005)) Or ((yb Mod 4 = 2) And (yb >= 2010)) Or (yb = 2011) Or (yb = 2015)
        ' rok1 and rok3 are explicit sets of years, and rok2 is every other year, so exactly one
        ' of the three is true. A birth in January or on 1 or 2 February always counts to the
        ' previous year. The new year starts on 3, 4 or 5 February when the year is in rok1, rok2
        ' or rok3 respectively, the same day that starts the February month in the correction
        ' below.
        Dim rok2 As Boolean
        ' rok3 holds years divisible by 4 up to 1940 plus four listed years. rok1 never accepts a
        ' year divisible by 4, so the two sets cannot overlap. The worked trace used below is yb =
        ' 1990, mb = 2, db = 3. 10001 - 1990 = 8011, and 8011 Mod 9 = 1, so chi starts at 1. 1990
        ' Mod 4 = 2, but 1990 is below 2010, so rok1 is False, and rok3 is False as well.
        Dim rok3 As Boolean = ((yb Mod 4 = 0) And (yb <= 1940)) Or (yb = 1943) Or (yb = 1976) Or (yb = 1980)
        ' For 1990 rok2 becomes True. Day 3 of February then meets db < 4 with rok2, the condition
        ' is True, and chi goes from 1 to 2. A birth on 4 February 1990 would leave chi at 1. The
        ' three flags are reassigned in the month correction and in the transit part, so their
        ' values here serve only the year boundary.
        rok2 = Not (rok1 Or rok3)

        'odcinek miesiąca i dnia urodzin
        chi -= CShort((mb = 1) Or ((mb = 2) And ((db < 2) Or ((db < 3) And rok1) Or ((db < 4) And rok2) Or ((db < 5) And rok3))))

        ' CShort(True) is -1 in Visual Basic. So "chi -= CShort(condition)" above adds 1 when the
        ' condition holds, "- 9 * CShort(chi < 1)" adds 9, and "+ 9 * CShort(chi > 9)" subtracts
        ' 9. A remainder of 0 from the Mod therefore becomes 9.
        chi = CShort(chi - 9 * CShort(chi < 1) + 9 * CShort(chi > 9))

        'zmiana na styl chiński
        If (txtPłeć.Text = "K") Then
            ' For "K" the value is mirrored within 1..9: 1↔5, 2↔4, 6↔9, 7↔8, and 3 stays 3.
            ' Example: 2 becomes 4, 9 becomes 6. Any other text in txtPłeć, including an empty
            ' box, leaves the number unchanged.
            If (chi < 6) Then
                ' 6 - chi keeps the low half 1..5 inside itself, so no wrap is needed afterwards.
                ' The month number derived below reads only this mirrored value.
                chi = CShort(6 - chi)
            Else
                ' 15 - chi maps 6..9 onto itself: 15 - 6 = 9 and 15 - 9 = 6. The wrap above has
                ' already put chi into 1..9 before this test.
                chi = CShort(15 - chi)
            End If
        End If

        'wyznaczenie liczby miesiąca urodzin
        lblRokUrodzenia.Text = yb.ToString()
        ' The label shows the calendar month as entered, while chiMU holds the derived month
        ' number, and the two usually differ. In the trace the label shows 2, but chiMU ends at 3.
        lblMiesiacUrodzenia.Text = mb.ToString()
        ' The month number is derived from the year number after the "K" conversion above, so
        ' reordering these steps changes the result. Years 1, 4, 7 start from 10, years 2, 5, 8
        ' from 4, and years 3, 6, 9 from 7, each minus the month.
        If (chi = 1) Or (chi = 4) Or (chi = 7) Then
            ' In this group January gives 10 - 1 = 9, the largest value any branch can produce.
            ' December gives 10 - 12 = -2, which the wrap below turns into 7.
            chiMU = CShort(10 - mb)
        ElseIf (chi = 2) Or (chi = 5) Or (chi = 8) Then
            ' Trace: chi = 2 and mb = 2 give chiMU = 4 - 2 = 2 before the day correction. In this
            ' group only January to March stay positive (3, 2, 1). April gives 0, which becomes 9.
            chiMU = CShort(4 - mb)
        Else
            ' Here January gives 6 and July gives 0, which becomes 9. Every chi that is not 1, 2,
            ' 4, 5, 7 or 8 takes this branch, which is 3, 6 or 9 for values in range.
            chiMU = CShort(7 - mb)
        End If
        ' Only negative results can occur here, because the largest value is 10 - 1 = 9. Example:
        ' 4 - 12 = -8 becomes 1.
        chiMU = CShort(chiMU - 9 * CShort(chiMU < 1))

        'korekta
        If (mb = 2) Then
            ' February uses the same year groups as the year boundary above. Every month defines
            ' its own sets, so a set from one branch cannot be reused in another.
            rok1 = (yb = 1941) Or (yb = 1945) Or ((yb Mod 4 = 1) And (yb >= 1977) And (yb <= 2005)) Or ((yb Mod 4 = 2) And (yb >= 2010)) Or (yb = 2011) Or (yb = 2015)
            ' rok3 in February is the same set as at the year boundary, so a February birth uses
            ' the same day limit for both the year number and the month number. Trace: 1990 is
            ' again rok2, day 3 is below 4, and chiMU goes from 2 to 3.
            rok3 = ((yb Mod 4 = 0) And (yb <= 1940)) Or (yb = 1943) Or (yb = 1976) Or (yb = 1980)
            rok2 = Not (rok1 Or rok3)
            ' The same Boolean trick adds 1 to the month number when the day falls before that
            ' month's boundary. Days below the smallest limit always count to the previous month.
            ' The year group selects a later limit.
            chiMU -= CShort((db < 2) Or ((db < 3) And rok1) Or ((db < 4) And rok2) Or ((db < 5) And rok3))
        ElseIf (mb = 3) Then
            ' In March the new month number starts on day 4 for rok1, day 5 for rok2 and day 6 for
            ' rok3. Days 1 and 2 meet db < 3 and are corrected in every year. rok1 here is only
            ' 2012.
            rok1 = (yb = 2012)
            rok3 = (((yb <= 1975) Or ((yb >= 1983) And (yb <= 2007))) And (yb Mod 4 = 3)) Or (((yb <= 1933) Or (yb = 1977) Or (yb = 1981)) And (yb Mod 4 = 1)) Or ((((yb >= 1930) And (yb <= 1942)) Or ((yb >= 1950) And (yb <= 1974))) And (yb Mod 4 = 2)) Or (yb = 1944) Or (yb = 2010) Or (yb = 2014)
            rok2 = Not (rok1 Or rok3)
            ' Example: 15 March never changes chiMU. 5 March adds 1 only in a rok3 year such as
            ' 1951, because 1951 Mod 4 = 3 and 1951 <= 1975. In a rok2 year 5 < 5 is False, so
            ' nothing is added.
            chiMU -= CShort((db < 3) Or ((db < 4) And rok1) Or ((db < 5) And rok2) Or ((db < 6) And rok3))
        ElseIf (mb = 4) Then
            ' April uses the March limits (4, 5, 6) with its own sets. rok1 holds years divisible
            ' by 4 in 1940..1968 and from 1976 on, plus some years with Mod 4 = 1 or 2. rok3 is
            ' only 1939 and 1943.
            rok1 = ((((yb >= 1940) And (yb <= 1968)) Or (yb >= 1976)) And (yb Mod 4 = 0)) Or ((((yb >= 1973) And (yb <= 2001)) Or (yb >= 2013)) And (yb Mod 4 = 1)) Or ((yb >= 2006) And (yb Mod 4 = 2)) Or (yb = 2007)
            rok3 = (yb = 1939) Or (yb = 1943)
            rok2 = Not (rok1 Or rok3)
            ' Example: 4 April 2000 is rok1 because 2000 Mod 4 = 0, and 4 < 4 is False, so there
            ' is no correction. 4 April 2003 is rok2, and 4 < 5 adds 1.
            chiMU -= CShort((db < 3) Or ((db < 4) And rok1) Or ((db < 5) And rok2) Or ((db < 6) And rok3))
        ElseIf (mb = 5) Then
            rok1 = (yb = 2004)
            ' May also starts the new number on day 4, 5 or 6. rok1 is only 2004. rok3 takes every
            ' year with Mod 4 = 3 outside 1968..1974, older years with Mod 4 = 1 or 2, and the
            ' listed years.
            rok3 = (((yb <= 1967) Or (yb >= 1975)) And (yb Mod 4 = 3)) Or ((yb <= 1933) And (yb Mod 4 = 1)) Or ((yb <= 1934) And (yb Mod 4 = 2)) Or (yb = 1935) Or (yb = 1936) Or (yb = 1940) Or (yb = 1945) Or (yb = 1969) Or (yb = 2002)
            rok2 = Not (rok1 Or rok3)
            chiMU -= CShort((db < 3) Or ((db < 4) And rok1) Or ((db < 5) And rok2) Or ((db < 6) And rok3))
        ElseIf (mb = 6) Then
            rok1 = (yb = 1931)
            rok3 = ((((yb >= 1935) And (yb <= 1987)) Or ((yb >= 1995) And (yb <= 2019))) And (yb Mod 4 = 3)) Or ((yb >= 1934) And (yb <= 1964) And (yb Mod 4 = 2)) Or ((yb >= 1937) And (yb <= 1957) And (yb Mod 4 = 1)) Or (yb <= 1930) Or (yb = 1993) Or (yb = 2022)
            ' June boundaries are day 5 for rok2, day 6 for rok3 and day 7 for rok1, which is only
            ' 1931. Days 1 to 3 are corrected in every year. Every year up to 1930 is in rok3, so
            ' such a birth needs day 6 or later to avoid the correction.
            rok2 = Not (rok1 Or rok3)
            ' In June the limits run rok2, rok3, rok1. Here rok1 has the latest boundary, unlike
            ' in most other months.
            chiMU -= CShort((db < 4) Or ((db < 5) And rok2) Or ((db < 6) And rok3) Or ((db < 7) And rok1))
        ElseIf (mb = 7) Then
            ' July rok1 holds years divisible by 4 in 1984..2012 plus several listed years. rok3
            ' holds years with Mod 4 = 3 in 1927..1947 plus a few listed years. Every other year
            ' is rok2.
            rok1 = ((yb >= 1984) And (yb <= 2012) And (yb Mod 4 = 0)) Or (yb = 1952) Or (yb = 1975) Or (yb = 1985) Or (yb = 2014) Or (yb = 2017) Or (yb = 2018) Or (yb = 2020) Or (yb = 2021)
            rok3 = ((yb >= 1927) And (yb <= 1947) And (yb Mod 4 = 3)) Or (yb = 1925) Or (yb = 1954) Or (yb = 1983)
            rok2 = Not (rok1 Or rok3)
            ' July boundaries are day 6 for rok1, day 7 for rok2 and day 8 for rok3, and days 1 to
            ' 4 are always corrected. Example: 6 July 1990 is rok2, and 6 < 7 adds 1.
            chiMU -= CShort((db < 5) Or ((db < 6) And rok1) Or ((db < 7) And rok2) Or ((db < 8) And rok3))
        ElseIf (mb = 8) Then
            ' In August rok1 is the broad set: years with Mod 4 = 3 up to 2003, older years with
            ' Mod 4 = 2 or 1, and listed years. rok3 is only 2004 and 2008.
            rok1 = ((yb <= 2003) And (yb Mod 4 = 3)) Or (((yb <= 1938) Or ((yb >= 1946) And (yb <= 1970))) And (yb Mod 4 = 2)) Or ((yb <= 1937) And (yb Mod 4 = 1)) Or (yb = 1940) Or (yb = 1944) Or (yb = 1973) Or (yb = 2006)
            rok3 = (yb = 2004) Or (yb = 2008)
            ' August boundaries are therefore day 6 for rok3, day 7 for rok2 and day 8 for rok1.
            ' Example: 7 August 1999 is rok1 (1999 Mod 4 = 3 and 1999 <= 2003). Only the last
            ' clause, 7 < 8 with rok1, is True, so 1 is added.
            rok2 = Not (rok1 Or rok3)
            ' In August the limits run rok3, rok2, rok1, which is again a different order. Check
            ' each branch on its own before changing the sets.
            chiMU -= CShort((db < 5) Or ((db < 6) And rok3) Or ((db < 7) And rok2) Or ((db < 8) And rok1))
        ElseIf (mb = 9) Then
            ' September rok1 holds years divisible by 4 except 1956, years with Mod 4 = 1 from
            ' 1953 on except 1985, years with Mod 4 = 2 in 1986..2018, and listed years. rok3 is
            ' only 1927 and 1930.
            rok1 = (((yb <= 1952) Or (yb >= 1960)) And (yb Mod 4 = 0)) Or ((((yb >= 1953) And (yb <= 1981)) Or (yb >= 1989)) And (yb Mod 4 = 1)) Or ((yb >= 1986) And (yb <= 2018) And (yb Mod 4 = 2)) Or (yb = 1925) Or (yb = 1954) Or (yb = 1987) Or (yb = 2023)
            rok3 = (yb = 1927) Or (yb = 1930)
            rok2 = Not (rok1 Or rok3)
            ' September boundaries are day 7, 8 and 9 for rok1, rok2 and rok3, and days 1 to 5 are
            ' always corrected. Example: 8 September 1990 is rok1 (Mod 4 = 2, inside 1986..2018).
            ' Every clause is False, so there is no correction.
            chiMU -= CShort((db < 6) Or ((db < 7) And rok1) Or ((db < 8) And rok2) Or ((db < 9) And rok3))
        ElseIf (mb = 10) Then
            ' October keeps the September limits (7, 8, 9) with its own sets. rok1 covers years
            ' divisible by 4 from 2008 on, years with Mod 4 = 1 in 2005..2013, and 1972.
            rok1 = ((yb >= 2008) And (yb Mod 4 = 0)) Or ((yb >= 2005) And (yb <= 2013) And (yb Mod 4 = 1)) Or (yb = 1972)
            rok3 = ((yb <= 1938) And (yb Mod 4 = 2)) Or (((yb <= 1935) Or ((yb >= 1947) And (yb <= 1967))) And (yb Mod 4 = 3)) Or (yb = 1941) Or (yb = 1974) Or (yb = 2007) Or (yb = 2015)
            rok2 = Not (rok1 Or rok3)
            ' Example: in 1990 neither the rok1 nor the rok3 test matches, because Mod 4 = 2
            ' counts only up to 1938. So 1990 is rok2, and 7 October gives 7 < 8, which adds 1.
            chiMU -= CShort((db < 6) Or ((db < 7) And rok1) Or ((db < 8) And rok2) Or ((db < 9) And rok3))
        ElseIf (mb = 11) Then
            ' November rok1 is only 1988. rok3 holds years with Mod 4 = 3 up to 1951 and in
            ' 1963..1987, years with Mod 4 = 2 up to 1950, and three listed years.
            rok1 = (yb = 1988)
            rok3 = (((yb <= 1951) Or ((yb >= 1963) And (yb <= 1987))) And (yb Mod 4 = 3)) Or ((yb <= 1950) And (yb Mod 4 = 2)) Or (yb = 1924) Or (yb = 1957) Or (yb = 1990)
            rok2 = Not (rok1 Or rok3)
            ' November boundaries are day 6 for rok1, day 7 for rok2 and day 8 for rok3. Days 1 to
            ' 4 always count to the previous month number.
            chiMU -= CShort((db < 5) Or ((db < 6) And rok1) Or ((db < 7) And rok2) Or ((db < 8) And rok3))
        ElseIf (mb = 12) Then
            ' December rok1 holds years divisible by 4 from 1984 on plus three listed years. rok3
            ' holds years with Mod 4 = 3 up to 1935 plus several listed years.
            rok1 = ((yb >= 1984) And (yb Mod 4 = 0)) Or (yb = 1981) Or (yb = 1985) Or (yb = 2022)
            rok3 = ((yb <= 1935) And (yb Mod 4 = 3)) Or (yb = 1934) Or (yb = 1943) Or (yb = 1947) Or (yb = 1950) Or (yb = 1983)
            rok2 = Not (rok1 Or rok3)
            ' December uses the November limits. Example: 7 December 2000 is rok1, and 7 < 6 is
            ' False, so there is no correction. In 1983, which is rok3, 7 < 8 adds 1.
            chiMU -= CShort((db < 5) Or ((db < 6) And rok1) Or ((db < 7) And rok2) Or ((db < 8) And rok3))
        ElseIf (mb = 1) Then
            ' A January birth has already had 1 added to the year number, because every January
            ' counts to the previous year. This correction is a separate step on chiMU, with
            ' boundaries of day 4 for rok1, day 5 for rok2 and day 6 for rok3.
            rok1 = (yb = 2012) Or (yb = 2016) Or (yb = 2017)
            ' January is the one month where rok2 is listed explicitly and rok3 is the remainder.
            ' Swapping this back to the usual pattern would change which January days are
            ' corrected.
            rok2 = (((yb <= 1940) Or ((yb >= 1948) And (yb <= 2008))) And (yb Mod 4 = 0)) Or ((((yb >= 1945) And (yb <= 1973)) Or ((yb >= 1985) And (yb <= 2013))) And (yb Mod 4 = 1)) Or ((yb >= 1978) And (yb <= 2006) And (yb Mod 4 = 2)) Or ((yb >= 2011) And (yb Mod 4 = 3)) Or (yb = 1942) Or (yb = 1946) Or (yb = 1975) Or (yb = 1979) Or (yb = 1987) Or (yb >= 2020)
            ' Example: 4 January 2012 is rok1 and gets no correction. 4 January 1990 is rok2 (Mod
            ' 4 = 2 within 1978..2006) and gets 1. 5 January 2018 matches neither list, so it is
            ' rok3, and 5 < 6 adds 1.
            rok3 = Not (rok1 Or rok2)
            chiMU -= CShort((db < 3) Or ((db < 4) And rok1) Or ((db < 5) And rok2) Or ((db < 6) And rok3))
        End If

        ' The correction can push 9 up to 10, which becomes 1.
        chiMU = CShort(chiMU - 9 * CShort(chiMU < 1) + 9 * CShort(chiMU > 9)) 'zabezpieczenie dla 1 i 9

        'zmiana na styl chiński
        If (txtPłeć.Text = "K") Then
            ' The month number gets the same mirror independently of the year. The year was
            ' already mirrored before the month was derived from it.
            If (chiMU < 6) Then
                ' The mirror runs after the wrap, so it always sees 1..9. Example: a month number
                ' of 2 becomes 4 and 8 becomes 7, while 3 stays 3, as in the trace. The year
                ' number is not touched here.
                chiMU = CShort(6 - chiMU)
            Else
                chiMU = CShort(15 - chiMU)
            End If
        End If
        ' After this line chiMU is final. Grids 3 and 4, the birth house number and the birth
        ' labels all read this value.
        chiMU = CShort(chiMU - 9 * CShort(chiMU < 1) + 9 * CShort(chiMU > 9)) 'zabezpieczenie dla 1 i 9

        'kolorowanie
        txt11.BackColor = Color.White
        ' All nine cells of grid 1 go back to white before one is marked, so the marker from an
        ' earlier call does not remain. This method changes only the colours of txt11 to txt19,
        ' never their text.
        txt12.BackColor = Color.White
        txt13.BackColor = Color.White
        txt14.BackColor = Color.White
        txt15.BackColor = Color.White
        txt16.BackColor = Color.White
        txt17.BackColor = Color.White
        txt18.BackColor = Color.White
        txt19.BackColor = Color.White

        ' The foreground is reset together with the background because a marked cell gets white
        ' text. Without this step a formerly marked cell would show white text on white.
        txt11.ForeColor = Color.Black
        txt12.ForeColor = Color.Black
        txt13.ForeColor = Color.Black
        txt14.ForeColor = Color.Black
        txt15.ForeColor = Color.Black
        txt16.ForeColor = Color.Black
        txt17.ForeColor = Color.Black
        txt18.ForeColor = Color.Black
        txt19.ForeColor = Color.Black

        ' Reading txt11 to txt19 in order gives the fixed layout 4 9 2 / 3 5 7 / 8 1 6. The red
        ' cell is where the year number sits in that layout, not the cell holding that number in
        ' grid 2.
        If (chi = 1) Then
            ' Year number 1 sits in the bottom middle of the fixed layout, so txt18 is marked. In
            ' the trace chi = 2 marks txt13, the top right cell.
            txt18.BackColor = Color.FromArgb(192, 0, 0)
            txt18.ForeColor = Color.White
        ElseIf (chi = 2) Then
            txt13.BackColor = Color.FromArgb(192, 0, 0)
            txt13.ForeColor = Color.White
        ElseIf (chi = 3) Then
            txt14.BackColor = Color.FromArgb(192, 0, 0)
            txt14.ForeColor = Color.White
        ElseIf (chi = 4) Then
            txt11.BackColor = Color.FromArgb(192, 0, 0)
            txt11.ForeColor = Color.White
        ElseIf (chi = 5) Then
            txt15.BackColor = Color.FromArgb(192, 0, 0)
            txt15.ForeColor = Color.White
        ElseIf (chi = 6) Then
            txt19.BackColor = Color.FromArgb(192, 0, 0)
            txt19.ForeColor = Color.White
        ElseIf (chi = 7) Then
            txt16.BackColor = Color.FromArgb(192, 0, 0)
            txt16.ForeColor = Color.White
        ElseIf (chi = 8) Then
            txt17.BackColor = Color.FromArgb(192, 0, 0)
            txt17.ForeColor = Color.White
        ElseIf (chi = 9) Then
            txt12.BackColor = Color.FromArgb(192, 0, 0)
            txt12.ForeColor = Color.White
        End If

        ' For a centre n, each cell equals its value in the 5-centred square minus (5 - n),
        ' wrapped into 1..9. Example: for n = 1, txt21 is 4 - 4 = 0, which becomes 9, and txt23 is
        ' 2 - 4 = -2, which becomes 7. The centre cell is written after the branches.
        If (chi = 1) Then
            txt21.Text = "9"
            txt22.Text = "5"
            txt23.Text = "7"
            txt24.Text = "8"
            txt26.Text = "3"
            txt27.Text = "4"
            txt28.Text = "6"
            txt29.Text = "2"
        ElseIf (chi = 2) Then
            ' Trace: chi = 2 means a shift of 5 - 2 = 3. So txt21 = 4 - 3 = 1, txt22 = 9 - 3 = 6,
            ' and txt23 = 2 - 3 = -1, which wraps to 8.
            txt21.Text = "1"
            txt22.Text = "6"
            txt23.Text = "8"
            txt24.Text = "9"
            txt26.Text = "4"
            txt27.Text = "5"
            txt28.Text = "7"
            txt29.Text = "3"
        ElseIf (chi = 3) Then
            txt21.Text = "2"
            txt22.Text = "7"
            txt23.Text = "9"
            txt24.Text = "1"
            txt26.Text = "5"
            txt27.Text = "6"
            txt28.Text = "8"
            txt29.Text = "4"
        ElseIf (chi = 4) Then
            txt21.Text = "3"
            txt22.Text = "8"
            txt23.Text = "1"
            txt24.Text = "2"
            txt26.Text = "6"
            txt27.Text = "7"
            txt28.Text = "9"
            txt29.Text = "5"
        ElseIf (chi = 5) Then
            ' With a year number of 5 the shift is zero, so grid 2 repeats the fixed layout of
            ' grid 1 exactly.
            txt21.Text = "4"
            txt22.Text = "9"
            txt23.Text = "2"
            txt24.Text = "3"
            txt26.Text = "7"
            txt27.Text = "8"
            txt28.Text = "1"
            txt29.Text = "6"
        ElseIf (chi = 6) Then
            txt21.Text = "5"
            txt22.Text = "1"
            txt23.Text = "3"
            txt24.Text = "4"
            txt26.Text = "8"
            txt27.Text = "9"
            txt28.Text = "2"
            txt29.Text = "7"
        ElseIf (chi = 7) Then
            txt21.Text = "6"
            txt22.Text = "2"
            txt23.Text = "4"
            txt24.Text = "5"
            txt26.Text = "9"
            txt27.Text = "1"
            txt28.Text = "3"
            txt29.Text = "8"
        ElseIf (chi = 8) Then
            txt21.Text = "7"
            txt22.Text = "3"
            txt23.Text = "5"
            txt24.Text = "6"
            txt26.Text = "1"
            txt27.Text = "2"
            txt28.Text = "4"
            txt29.Text = "9"
        ElseIf (chi = 9) Then
            txt21.Text = "8"
            txt22.Text = "4"
            txt23.Text = "6"
            txt24.Text = "7"
            txt26.Text = "2"
            txt27.Text = "3"
            txt28.Text = "5"
            txt29.Text = "1"
        End If
        ' Earlier steps keep the year number in 1..9, so exactly one branch above runs before this
        ' centre is filled.
        txt25.Text = Trim(chi.ToString())

        'kolorowanie
        txt31.BackColor = Color.White
        ' Grid 3 is reset the same way as grid 1. As there, only colours change, and its cell
        ' texts are not written by this method.
        txt32.BackColor = Color.White
        txt33.BackColor = Color.White
        txt34.BackColor = Color.White
        txt35.BackColor = Color.White
        txt36.BackColor = Color.White
        txt37.BackColor = Color.White
        txt38.BackColor = Color.White
        txt39.BackColor = Color.White

        txt31.ForeColor = Color.Black
        txt32.ForeColor = Color.Black
        txt33.ForeColor = Color.Black
        txt34.ForeColor = Color.Black
        txt35.ForeColor = Color.Black
        txt36.ForeColor = Color.Black
        txt37.ForeColor = Color.Black
        txt38.ForeColor = Color.Black
        txt39.ForeColor = Color.Black

        ' The month marker follows the same layout positions as the year marker in grid 1. Trace:
        ' chiMU = 3 marks txt34, the middle left cell.
        If (chiMU = 1) Then
            txt38.BackColor = Color.FromArgb(192, 0, 0)
            txt38.ForeColor = Color.White
        ElseIf (chiMU = 2) Then
            txt33.BackColor = Color.FromArgb(192, 0, 0)
            txt33.ForeColor = Color.White
        ElseIf (chiMU = 3) Then
            txt34.BackColor = Color.FromArgb(192, 0, 0)
            txt34.ForeColor = Color.White
        ElseIf (chiMU = 4) Then
            txt31.BackColor = Color.FromArgb(192, 0, 0)
            txt31.ForeColor = Color.White
        ElseIf (chiMU = 5) Then
            txt35.BackColor = Color.FromArgb(192, 0, 0)
            txt35.ForeColor = Color.White
        ElseIf (chiMU = 6) Then
            txt39.BackColor = Color.FromArgb(192, 0, 0)
            txt39.ForeColor = Color.White
        ElseIf (chiMU = 7) Then
            txt36.BackColor = Color.FromArgb(192, 0, 0)
            txt36.ForeColor = Color.White
        ElseIf (chiMU = 8) Then
            txt37.BackColor = Color.FromArgb(192, 0, 0)
            txt37.ForeColor = Color.White
        ElseIf (chiMU = 9) Then
            txt32.BackColor = Color.FromArgb(192, 0, 0)
            txt32.ForeColor = Color.White
        End If

        ' Grid 4 is filled like grid 2 but from chiMU. Trace: chiMU = 3 means a shift of 2, so
        ' txt41 = 4 - 2 = 2 and txt49 = 6 - 2 = 4, as in the third branch.
        If (chiMU = 1) Then
            txt41.Text = "9"
            txt42.Text = "5"
            txt43.Text = "7"
            txt44.Text = "8"
            txt46.Text = "3"
            txt47.Text = "4"
            txt48.Text = "6"
            txt49.Text = "2"
        ElseIf (chiMU = 2) Then
            txt41.Text = "1"
            txt42.Text = "6"
            txt43.Text = "8"
            txt44.Text = "9"
            txt46.Text = "4"
            txt47.Text = "5"
            txt48.Text = "7"
            txt49.Text = "3"
        ElseIf (chiMU = 3) Then
            txt41.Text = "2"
            txt42.Text = "7"
            txt43.Text = "9"
            txt44.Text = "1"
            txt46.Text = "5"
            txt47.Text = "6"
            txt48.Text = "8"
            txt49.Text = "4"
        ElseIf (chiMU = 4) Then
            txt41.Text = "3"
            txt42.Text = "8"
            txt43.Text = "1"
            txt44.Text = "2"
            txt46.Text = "6"
            txt47.Text = "7"
            txt48.Text = "9"
            txt49.Text = "5"
        ElseIf (chiMU = 5) Then
            txt41.Text = "4"
            txt42.Text = "9"
            txt43.Text = "2"
            txt44.Text = "3"
            txt46.Text = "7"
            txt47.Text = "8"
            txt48.Text = "1"
            txt49.Text = "6"
        ElseIf (chiMU = 6) Then
            txt41.Text = "5"
            txt42.Text = "1"
            txt43.Text = "3"
            txt44.Text = "4"
            txt46.Text = "8"
            txt47.Text = "9"
            txt48.Text = "2"
            txt49.Text = "7"
        ElseIf (chiMU = 7) Then
            txt41.Text = "6"
            txt42.Text = "2"
            txt43.Text = "4"
            txt44.Text = "5"
            txt46.Text = "9"
            txt47.Text = "1"
            txt48.Text = "3"
            txt49.Text = "8"
        ElseIf (chiMU = 8) Then
            txt41.Text = "7"
            txt42.Text = "3"
            txt43.Text = "5"
            txt44.Text = "6"
            txt46.Text = "1"
            txt47.Text = "2"
            txt48.Text = "4"
            txt49.Text = "9"
        ElseIf (chiMU = 9) Then
            txt41.Text = "8"
            txt42.Text = "4"
            txt43.Text = "6"
            txt44.Text = "7"
            txt46.Text = "2"
            txt47.Text = "3"
            txt48.Text = "5"
            txt49.Text = "1"
        End If
        ' The month grid uses the same shift rule as grid 2, centred on the month number.
        txt45.Text = Trim(chiMU.ToString())

        'procedura kalkulacji tranzytu
        If (Deklar.tranzyty) Then
            'Kolorowanie
            txt51.BackColor = Color.White
            ' Grids 5–8 are reset only in transit mode. Otherwise they keep whatever the previous
            ' run put in them.
            txt52.BackColor = Color.White
            txt53.BackColor = Color.White
            txt54.BackColor = Color.White
            txt55.BackColor = Color.White
            txt56.BackColor = Color.White
            txt57.BackColor = Color.White
            txt58.BackColor = Color.White
            txt59.BackColor = Color.White

            ' Text colours of grid 5 go back to black so that a white-on-red marker from an
            ' earlier transit run does not stay.
            txt51.ForeColor = Color.Black
            txt52.ForeColor = Color.Black
            txt53.ForeColor = Color.Black
            txt54.ForeColor = Color.Black
            txt55.ForeColor = Color.Black
            txt56.ForeColor = Color.Black
            txt57.ForeColor = Color.Black
            txt58.ForeColor = Color.Black
            txt59.ForeColor = Color.Black

            ' Grids 6 and 8 are reset as well, but only their centre cell is coloured red below.
            txt61.BackColor = Color.White
            txt62.BackColor = Color.White
            txt63.BackColor = Color.White
            txt64.BackColor = Color.White
            txt65.BackColor = Color.White
            txt66.BackColor = Color.White
            txt67.BackColor = Color.White
            txt68.BackColor = Color.White
            txt69.BackColor = Color.White

            txt61.ForeColor = Color.Black
            txt62.ForeColor = Color.Black
            txt63.ForeColor = Color.Black
            txt64.ForeColor = Color.Black
            txt65.ForeColor = Color.Black
            txt66.ForeColor = Color.Black
            txt67.ForeColor = Color.Black
            txt68.ForeColor = Color.Black
            txt69.ForeColor = Color.Black

            ' Grid 7 gets the same reset as grid 5, because the transit month marker is placed in
            ' it further down.
            txt71.BackColor = Color.White
            txt72.BackColor = Color.White
            txt73.BackColor = Color.White
            txt74.BackColor = Color.White
            txt75.BackColor = Color.White
            txt76.BackColor = Color.White
            txt77.BackColor = Color.White
            txt78.BackColor = Color.White
            txt79.BackColor = Color.White

            txt71.ForeColor = Color.Black
            txt72.ForeColor = Color.Black
            txt73.ForeColor = Color.Black
            txt74.ForeColor = Color.Black
            txt75.ForeColor = Color.Black
            txt76.ForeColor = Color.Black
            txt77.ForeColor = Color.Black
            txt78.ForeColor = Color.Black
            txt79.ForeColor = Color.Black

            txt81.BackColor = Color.White
            txt82.BackColor = Color.White
            txt83.BackColor = Color.White
            txt84.BackColor = Color.White
            txt85.BackColor = Color.White
            txt86.BackColor = Color.White
            txt87.BackColor = Color.White
            txt88.BackColor = Color.White
            txt89.BackColor = Color.White

            txt81.ForeColor = Color.Black
            txt82.ForeColor = Color.Black
            txt83.ForeColor = Color.Black
            txt84.ForeColor = Color.Black
            txt85.ForeColor = Color.Black
            txt86.ForeColor = Color.Black
            txt87.ForeColor = Color.Black
            txt88.ForeColor = Color.Black
            txt89.ForeColor = Color.Black

            ' The transit labels change only in transit mode, while the birth labels are set on
            ' every run.
            lblRokTranzytu.Text = y.ToString()
            ' The transit labels show the calendar year and month of y and m. The derived transit
            ' numbers appear only in the captions at the end.
            lblMiesiacTranzytu.Text = m.ToString()
            ' Example: y = 2024 gives 10001 - 2024 = 7977, and 7977 Mod 9 = 3.
            chiT = CShort((10001 - y) Mod 9)

            'odcinek roku tranzytu
            rok1 = (y = 1941) Or (y = 1945) Or ((y Mod 4 = 1) And (y >= 1977) And (y <= 2005)) Or ((y Mod 4 = 2) And (y >= 2010)) Or (y = 2011) Or (y = 2015)
            ' These are the birth year-boundary sets evaluated for y. The birth calculations are
            ' finished with these flags, so reusing them here does not change chi or chiMU.
            rok3 = ((y Mod 4 = 0) And (y <= 1940)) Or (y = 1943) Or (y = 1976) Or (y = 1980)
            rok2 = Not (rok1 Or rok3)

            ' The transit date uses the same year boundary rule as the birth date. A date in
            ' January or early February takes the previous year's number, which is 1 higher.
            chiT -= CShort((m = 1) Or ((m = 2) And ((d < 2) Or ((d < 3) And rok1) Or ((d < 4) And rok2) Or ((d < 5) And rok3))))

            ' Example: for y = 2024 and m = 6, 2024 is rok2 and the month is neither January nor
            ' February. chiT stays 3, and this wrap leaves it unchanged.
            chiT = CShort(chiT - 9 * CShort(chiT < 1) + 9 * CShort(chiT > 9))

            'zmiana na styl chiński
            If (txtPłeć.Text = "K") Then
                If (chiT < 6) Then
                    ' Same mirror as for the birth year. It has to run before the transit month
                    ' number is derived, because chiMT is chosen from chiT.
                    chiT = CShort(6 - chiT)
                Else
                    chiT = CShort(15 - chiT)
                End If
            End If

            'wyznaczenie liczby miesiąca tranzytu
            If (chiT = 1) Or (chiT = 4) Or (chiT = 7) Then
                ' Same month rule as for birth, based on the already converted transit year
                ' number.
                chiMT = CShort(10 - m)
            ElseIf (chiT = 2) Or (chiT = 5) Or (chiT = 8) Then
                ' Example: chiT = 2 in April gives 4 - 4 = 0, which the wrap below turns into 9.
                chiMT = CShort(4 - m)
            Else
                ' Trace: chiT = 3 and m = 6 give chiMT = 7 - 6 = 1.
                chiMT = CShort(7 - m)
            End If
            ' After this wrap the transit month number is in 1..9 before the day correction.
            chiMT = CShort(chiMT - 9 * CShort(chiMT < 1) + 9 * CShort(chiMT > 9))

            'korekta
            If (m = 2) Then
                rok1 = (y = 1941) Or (y = 1945) Or ((y Mod 4 = 1) And (y >= 1977) And (y <= 2005)) Or ((y Mod 4 = 2) And (y >= 2010)) Or (y = 2011) Or (y = 2015)
                rok3 = ((y Mod 4 = 0) And (y <= 1940)) Or (y = 1943) Or (y = 1976) Or (y = 1980)
                rok2 = Not (rok1 Or rok3)
                ' Transit February uses the same sets as the transit year boundary, just as the
                ' birth branch does.
                chiMT -= CShort((d < 2) Or ((d < 3) And rok1) Or ((d < 4) And rok2) Or ((d < 5) And rok3))
            ElseIf (m = 3) Then
                rok1 = (y = 2012)
                rok3 = (((y <= 1975) Or ((y >= 1983) And (y <= 2007))) And (y Mod 4 = 3)) Or (((y <= 1933) Or (y = 1977) Or (y = 1981)) And (y Mod 4 = 1)) Or ((((y >= 1930) And (y <= 1942)) Or ((y >= 1950) And (y <= 1974))) And (y Mod 4 = 2)) Or (y = 1944) Or (y = 2010) Or (y = 2014)
                rok2 = Not (rok1 Or rok3)
                chiMT -= CShort((d < 3) Or ((d < 4) And rok1) Or ((d < 5) And rok2) Or ((d < 6) And rok3))
            ElseIf (m = 4) Then
                rok1 = ((((y >= 1940) And (y <= 1968)) Or (y >= 1976)) And (y Mod 4 = 0)) Or ((((y >= 1973) And (y <= 2001)) Or (y >= 2013)) And (y Mod 4 = 1)) Or ((y >= 2006) And (y Mod 4 = 2)) Or (y = 2007)
                rok3 = (y = 1939) Or (y = 1943)
                rok2 = Not (rok1 Or rok3)
                chiMT -= CShort((d < 3) Or ((d < 4) And rok1) Or ((d < 5) And rok2) Or ((d < 6) And rok3))
            ElseIf (m = 5) Then
                rok1 = (y = 2004)
                rok3 = (((y <= 1967) Or (y >= 1975)) And (y Mod 4 = 3)) Or ((y <= 1933) And (y Mod 4 = 1)) Or ((y <= 1934) And (y Mod 4 = 2)) Or (y = 1935) Or (y = 1936) Or (y = 1940) Or (y = 1945) Or (y = 1969) Or (y = 2002)
                rok2 = Not (rok1 Or rok3)
                chiMT -= CShort((d < 3) Or ((d < 4) And rok1) Or ((d < 5) And rok2) Or ((d < 6) And rok3))
            ElseIf (m = 6) Then
                rok1 = (y = 1931)
                rok3 = ((((y >= 1935) And (y <= 1987)) Or ((y >= 1995) And (y <= 2019))) And (y Mod 4 = 3)) Or ((y >= 1934) And (y <= 1964) And (y Mod 4 = 2)) Or ((y >= 1937) And (y <= 1957) And (y Mod 4 = 1)) Or (y <= 1930) Or (y = 1993) Or (y = 2022)
                rok2 = Not (rok1 Or rok3)
                ' Trace: 10 June 2024 is past every June limit (the latest is day 7), so chiMT
                ' stays 1.
                chiMT -= CShort((d < 4) Or ((d < 5) And rok2) Or ((d < 6) And rok3) Or ((d < 7) And rok1))
            ElseIf (m = 7) Then
                rok1 = ((y >= 1984) And (y <= 2012) And (y Mod 4 = 0)) Or (y = 1952) Or (y = 1975) Or (y = 1985) Or (y = 2014) Or (y = 2017) Or (y = 2018) Or (y = 2020) Or (y = 2021)
                rok3 = ((y >= 1927) And (y <= 1947) And (y Mod 4 = 3)) Or (y = 1925) Or (y = 1954) Or (y = 1983)
                rok2 = Not (rok1 Or rok3)
                chiMT -= CShort((d < 5) Or ((d < 6) And rok1) Or ((d < 7) And rok2) Or ((d < 8) And rok3))
            ElseIf (m = 8) Then
                rok1 = ((y <= 2003) And (y Mod 4 = 3)) Or (((y <= 1938) Or ((y >= 1946) And (y <= 1970))) And (y Mod 4 = 2)) Or ((y <= 1937) And (y Mod 4 = 1)) Or (y = 1940) Or (y = 1944) Or (y = 1973) Or (y = 2006)
                rok3 = (y = 2004) Or (y = 2008)
                rok2 = Not (rok1 Or rok3)
                ' As in the birth branch, August limits run day 6 for rok3, day 7 for rok2 and day
                ' 8 for rok1.
                chiMT -= CShort((d < 5) Or ((d < 6) And rok3) Or ((d < 7) And rok2) Or ((d < 8) And rok1))
            ElseIf (m = 9) Then
                rok1 = (((y <= 1952) Or (y >= 1960)) And (y Mod 4 = 0)) Or ((((y >= 1953) And (y <= 1981)) Or (y >= 1989)) And (y Mod 4 = 1)) Or ((y >= 1986) And (y <= 2018) And (y Mod 4 = 2)) Or (y = 1925) Or (y = 1954) Or (y = 1987) Or (y = 2023)
                rok3 = (y = 1927) Or (y = 1930)
                rok2 = Not (rok1 Or rok3)
                chiMT -= CShort((d < 6) Or ((d < 7) And rok1) Or ((d < 8) And rok2) Or ((d < 9) And rok3))
            ElseIf (m = 10) Then
                rok1 = ((y >= 2008) And (y Mod 4 = 0)) Or ((y >= 2005) And (y <= 2013) And (y Mod 4 = 1)) Or (y = 1972)
                rok3 = ((y <= 1938) And (y Mod 4 = 2)) Or (((y <= 1935) Or ((y >= 1947) And (y <= 1967))) And (y Mod 4 = 3)) Or (y = 1941) Or (y = 1974) Or (y = 2007) Or (y = 2015)
                rok2 = Not (rok1 Or rok3)
                chiMT -= CShort((d < 6) Or ((d < 7) And rok1) Or ((d < 8) And rok2) Or ((d < 9) And rok3))
            ElseIf (m = 11) Then
                rok1 = (y = 1988)
                rok3 = (((y <= 1951) Or ((y >= 1963) And (y <= 1987))) And (y Mod 4 = 3)) Or ((y <= 1950) And (y Mod 4 = 2)) Or (y = 1924) Or (y = 1957) Or (y = 1990)
                rok2 = Not (rok1 Or rok3)
                chiMT -= CShort((d < 5) Or ((d < 6) And rok1) Or ((d < 7) And rok2) Or ((d < 8) And rok3))
            ElseIf (m = 12) Then
                rok1 = ((y >= 1984) And (y Mod 4 = 0)) Or (y = 1981) Or (y = 1985) Or (y = 2022)
                rok3 = ((y <= 1935) And (y Mod 4 = 3)) Or (y = 1934) Or (y = 1943) Or (y = 1947) Or (y = 1950) Or (y = 1983)
                rok2 = Not (rok1 Or rok3)
                chiMT -= CShort((d < 5) Or ((d < 6) And rok1) Or ((d < 7) And rok2) Or ((d < 8) And rok3))
            ElseIf (m = 1) Then
                rok1 = (y = 2012) Or (y = 2016) Or (y = 2017)
                rok2 = (((y <= 1940) Or ((y >= 1948) And (y <= 2008))) And (y Mod 4 = 0)) Or ((((y >= 1945) And (y <= 1973)) Or ((y >= 1985) And (y <= 2013))) And (y Mod 4 = 1)) Or ((y >= 1978) And (y <= 2006) And (y Mod 4 = 2)) Or ((y >= 2011) And (y Mod 4 = 3)) Or (y = 1942) Or (y = 1946) Or (y = 1975) Or (y = 1979) Or (y = 1987) Or (y >= 2020)
                rok3 = Not (rok1 Or rok2)
                ' Transit January follows the birth January branch: rok2 is listed and rok3 is the
                ' remainder. Boundaries are day 4, 5 and 6.
                chiMT -= CShort((d < 3) Or ((d < 4) And rok1) Or ((d < 5) And rok2) Or ((d < 6) And rok3))
            End If

            ' A corrected 10 wraps back to 1 here, so the mirror below gets 1..9.
            chiMT = CShort(chiMT - 9 * CShort(chiMT < 1) + 9 * CShort(chiMT > 9)) 'zabezpieczenie dla 1 i 9

            'zmiana na styl chiński
            If (txtPłeć.Text = "K") Then
                If (chiMT < 6) Then
                    chiMT = CShort(6 - chiMT)
                Else
                    chiMT = CShort(15 - chiMT)
                End If
            End If
            ' After this chiMT is final for grids 7 and 8, the transit house number and the
            ' transit captions.
            chiMT = CShort(chiMT - 9 * CShort(chiMT < 1) + 9 * CShort(chiMT > 9)) 'zabezpieczenie dla 1 i 9

            'kolorowanie
            If (chiT = 1) Then
                ' Grid 5 marks the transit year position with the same cell choice as grid 1.
                ' Trace: chiT = 3 marks txt54.
                txt58.BackColor = Color.FromArgb(192, 0, 0)
                txt58.ForeColor = Color.White
            ElseIf (chiT = 2) Then
                txt53.BackColor = Color.FromArgb(192, 0, 0)
                txt53.ForeColor = Color.White
            ElseIf (chiT = 3) Then
                txt54.BackColor = Color.FromArgb(192, 0, 0)
                txt54.ForeColor = Color.White
            ElseIf (chiT = 4) Then
                txt51.BackColor = Color.FromArgb(192, 0, 0)
                txt51.ForeColor = Color.White
            ElseIf (chiT = 5) Then
                txt55.BackColor = Color.FromArgb(192, 0, 0)
                txt55.ForeColor = Color.White
            ElseIf (chiT = 6) Then
                txt59.BackColor = Color.FromArgb(192, 0, 0)
                txt59.ForeColor = Color.White
            ElseIf (chiT = 7) Then
                txt56.BackColor = Color.FromArgb(192, 0, 0)
                txt56.ForeColor = Color.White
            ElseIf (chiT = 8) Then
                txt57.BackColor = Color.FromArgb(192, 0, 0)
                txt57.ForeColor = Color.White
            ElseIf (chiT = 9) Then
                txt52.BackColor = Color.FromArgb(192, 0, 0)
                txt52.ForeColor = Color.White
            End If

            ' Grid 6 applies grid 2's shift rule to chiT. Trace: chiT = 3 shifts by 2, so txt61 =
            ' 4 - 2 = 2 and txt63 = 2 - 2 = 0, which wraps to 9.
            If (chiT = 1) Then
                txt61.Text = "9"
                txt62.Text = "5"
                txt63.Text = "7"
                txt64.Text = "8"
                txt66.Text = "3"
                txt67.Text = "4"
                txt68.Text = "6"
                txt69.Text = "2"
            ElseIf (chiT = 2) Then
                txt61.Text = "1"
                txt62.Text = "6"
                txt63.Text = "8"
                txt64.Text = "9"
                txt66.Text = "4"
                txt67.Text = "5"
                txt68.Text = "7"
                txt69.Text = "3"
            ElseIf (chiT = 3) Then
                txt61.Text = "2"
                txt62.Text = "7"
                txt63.Text = "9"
                txt64.Text = "1"
                txt66.Text = "5"
                txt67.Text = "6"
                txt68.Text = "8"
                txt69.Text = "4"
            ElseIf (chiT = 4) Then
                txt61.Text = "3"
                txt62.Text = "8"
                txt63.Text = "1"
                txt64.Text = "2"
                txt66.Text = "6"
                txt67.Text = "7"
                txt68.Text = "9"
                txt69.Text = "5"
            ElseIf (chiT = 5) Then
                txt61.Text = "4"
                txt62.Text = "9"
                txt63.Text = "2"
                txt64.Text = "3"
                txt66.Text = "7"
                txt67.Text = "8"
                txt68.Text = "1"
                txt69.Text = "6"
            ElseIf (chiT = 6) Then
                txt61.Text = "5"
                txt62.Text = "1"
                txt63.Text = "3"
                txt64.Text = "4"
                txt66.Text = "8"
                txt67.Text = "9"
                txt68.Text = "2"
                txt69.Text = "7"
            ElseIf (chiT = 7) Then
                txt61.Text = "6"
                txt62.Text = "2"
                txt63.Text = "4"
                txt64.Text = "5"
                txt66.Text = "9"
                txt67.Text = "1"
                txt68.Text = "3"
                txt69.Text = "8"
            ElseIf (chiT = 8) Then
                txt61.Text = "7"
                txt62.Text = "3"
                txt63.Text = "5"
                txt64.Text = "6"
                txt66.Text = "1"
                txt67.Text = "2"
                txt68.Text = "4"
                txt69.Text = "9"
            ElseIf (chiT = 9) Then
                txt61.Text = "8"
                txt62.Text = "4"
                txt63.Text = "6"
                txt64.Text = "7"
                txt66.Text = "2"
                txt67.Text = "3"
                txt68.Text = "5"
                txt69.Text = "1"
            End If
            txt65.Text = Trim(chiT.ToString())
            ' Unlike the birth grids, the transit centres are always red regardless of which
            ' number they hold.
            txt65.BackColor = Color.FromArgb(192, 0, 0)
            txt65.ForeColor = Color.White

            'kolorowanie
            If (chiMT = 1) Then
                ' Grid 7 marks the position of chiMT in the fixed layout. Trace: chiMT = 1 marks
                ' txt78.
                txt78.BackColor = Color.FromArgb(192, 0, 0)
                txt78.ForeColor = Color.White
            ElseIf (chiMT = 2) Then
                txt73.BackColor = Color.FromArgb(192, 0, 0)
                txt73.ForeColor = Color.White
            ElseIf (chiMT = 3) Then
                txt74.BackColor = Color.FromArgb(192, 0, 0)
                txt74.ForeColor = Color.White
            ElseIf (chiMT = 4) Then
                txt71.BackColor = Color.FromArgb(192, 0, 0)
                txt71.ForeColor = Color.White
            ElseIf (chiMT = 5) Then
                txt75.BackColor = Color.FromArgb(192, 0, 0)
                txt75.ForeColor = Color.White
            ElseIf (chiMT = 6) Then
                txt79.BackColor = Color.FromArgb(192, 0, 0)
                txt79.ForeColor = Color.White
            ElseIf (chiMT = 7) Then
                txt76.BackColor = Color.FromArgb(192, 0, 0)
                txt76.ForeColor = Color.White
            ElseIf (chiMT = 8) Then
                txt77.BackColor = Color.FromArgb(192, 0, 0)
                txt77.ForeColor = Color.White
            ElseIf (chiMT = 9) Then
                txt72.BackColor = Color.FromArgb(192, 0, 0)
                txt72.ForeColor = Color.White
            End If

            ' Grid 8 uses the same shift rule centred on chiMT. Trace: chiMT = 1 selects the first
            ' branch, so txt81 = 4 - 4 = 0, which wraps to 9.
            If (chiMT = 1) Then
                txt81.Text = "9"
                txt82.Text = "5"
                txt83.Text = "7"
                txt84.Text = "8"
                txt86.Text = "3"
                txt87.Text = "4"
                txt88.Text = "6"
                txt89.Text = "2"
            ElseIf (chiMT = 2) Then
                txt81.Text = "1"
                txt82.Text = "6"
                txt83.Text = "8"
                txt84.Text = "9"
                txt86.Text = "4"
                txt87.Text = "5"
                txt88.Text = "7"
                txt89.Text = "3"
            ElseIf (chiMT = 3) Then
                txt81.Text = "2"
                txt82.Text = "7"
                txt83.Text = "9"
                txt84.Text = "1"
                txt86.Text = "5"
                txt87.Text = "6"
                txt88.Text = "8"
                txt89.Text = "4"
            ElseIf (chiMT = 4) Then
                txt81.Text = "3"
                txt82.Text = "8"
                txt83.Text = "1"
                txt84.Text = "2"
                txt86.Text = "6"
                txt87.Text = "7"
                txt88.Text = "9"
                txt89.Text = "5"
            ElseIf (chiMT = 5) Then
                txt81.Text = "4"
                txt82.Text = "9"
                txt83.Text = "2"
                txt84.Text = "3"
                txt86.Text = "7"
                txt87.Text = "8"
                txt88.Text = "1"
                txt89.Text = "6"
            ElseIf (chiMT = 6) Then
                txt81.Text = "5"
                txt82.Text = "1"
                txt83.Text = "3"
                txt84.Text = "4"
                txt86.Text = "8"
                txt87.Text = "9"
                txt88.Text = "2"
                txt89.Text = "7"
            ElseIf (chiMT = 7) Then
                txt81.Text = "6"
                txt82.Text = "2"
                txt83.Text = "4"
                txt84.Text = "5"
                txt86.Text = "9"
                txt87.Text = "1"
                txt88.Text = "3"
                txt89.Text = "8"
            ElseIf (chiMT = 8) Then
                txt81.Text = "7"
                txt82.Text = "3"
                txt83.Text = "5"
                txt84.Text = "6"
                txt86.Text = "1"
                txt87.Text = "2"
                txt88.Text = "4"
                txt89.Text = "9"
            ElseIf (chiMT = 9) Then
                txt81.Text = "8"
                txt82.Text = "4"
                txt83.Text = "6"
                txt84.Text = "7"
                txt86.Text = "2"
                txt87.Text = "3"
                txt88.Text = "5"
                txt89.Text = "1"
            End If
            txt85.Text = Trim(chiMT.ToString())
            ' The transit month centre is red in every transit run, like txt65, whatever number
            ' chiMT holds.
            txt85.BackColor = Color.FromArgb(192, 0, 0)
            txt85.ForeColor = Color.White
        End If

        'kolorowanie
        txt1.BackColor = Color.FromArgb(209, 211, 212)
        ' Every house cell gets the same grey background. Unlike grids 1, 3, 5 and 7, this method
        ' marks no house cell in red.
        txt2.BackColor = Color.FromArgb(209, 211, 212)
        txt3.BackColor = Color.FromArgb(209, 211, 212)
        txt4.BackColor = Color.FromArgb(209, 211, 212)
        txt5.BackColor = Color.FromArgb(209, 211, 212)
        txt6.BackColor = Color.FromArgb(209, 211, 212)
        txt7.BackColor = Color.FromArgb(209, 211, 212)
        txt8.BackColor = Color.FromArgb(209, 211, 212)
        txt9.BackColor = Color.FromArgb(209, 211, 212)

        ' Black text goes with the grey background on every run and replaces any earlier colours.
        txt1.ForeColor = Color.Black
        txt2.ForeColor = Color.Black
        txt3.ForeColor = Color.Black
        txt4.ForeColor = Color.Black
        txt5.ForeColor = Color.Black
        txt6.ForeColor = Color.Black
        txt7.ForeColor = Color.Black
        txt8.ForeColor = Color.Black
        txt9.ForeColor = Color.Black

        ' The house uses the birth pair when transits are off and the transit pair when they are
        ' on. The birth numbers are computed in both cases.
        If (Not Deklar.tranzyty) Then
            ' Birth house. In the trace chi = 2 and chiMU = 3 lead to house 4 below.
            lblDom.Text = "Dom Urodzenia:"
            ' Trace: 2 + 3 = 5, and chiMU = 3 adds 8, which gives 13.
            chiD = CShort((chi + chiMU))
            If (chiMU = 1) Then
                chiD += 3S
            ElseIf (chiMU = 2) Then
                chiD += 1S
            ElseIf (chiMU = 3) Then
                chiD += 8S
            ElseIf (chiMU = 4) Then
                chiD += 6S
            ElseIf (chiMU = 5) Then
                chiD += 4S
            ElseIf (chiMU = 6) Then
                chiD += 2S
            ElseIf (chiMU = 7) Then
                chiD += 9S
            ElseIf (chiMU = 8) Then
                ' CShort(chiD + 7) gives the same result as chiD += 7S. The largest possible sum
                ' stays far below the Short range.
                chiD = CShort(chiD + 7)
            ElseIf (chiMU = 9) Then
                chiD = CShort(chiD + 5)
            End If
        Else
            ' Transit house. The birth pair is not used for chiD in this branch, although grids 1
            ' to 4 still show it.
            lblDom.Text = "Dom Tranzytu:"
            ' Same offset table as the birth house, applied to the transit pair. The result is
            ' again year - month + 5 mod 9, wrapped into 1..9.
            chiD = CShort((chiT + chiMT))
            ' Trace: chiT = 3 and chiMT = 1 give 3 + 1 = 4. The offset 3 makes 7, and 7 Mod 9
            ' stays 7.
            If (chiMT = 1) Then
                chiD += 3S
            ElseIf (chiMT = 2) Then
                chiD += 1S
            ElseIf (chiMT = 3) Then
                chiD += 8S
            ElseIf (chiMT = 4) Then
                chiD += 6S
            ElseIf (chiMT = 5) Then
                chiD += 4S
            ElseIf (chiMT = 6) Then
                chiD += 2S
            ElseIf (chiMT = 7) Then
                chiD += 9S
            ElseIf (chiMT = 8) Then
                chiD = CShort(chiD + 7)
            ElseIf (chiMT = 9) Then
                chiD = CShort(chiD + 5)
            End If
        End If
        ' Trace: 13 Mod 9 = 4, so the birth example ends with house 4. A sum of 18, for example
        ' chi = 7 with chiMU = 3, gives 0, which the next line turns into 9.
        chiD = CShort(chiD Mod 9)
        ' The sum is at least 2, so Mod 9 yields 0..8, and CShort(True) = -1 turns 0 into 9. Each
        ' value 1..9 then matches exactly one picture and one grid branch below.
        chiD = CShort(chiD - 9 * CShort(chiD = 0))

        ' The picture file name is the house number with a leading zero, one file for each value
        ' 1..9, under the folder of the startup path. Trace: house 4 loads Icing/04.jpg.
        If (chiD = 1) Then
            ' New Bitmap throws when the file is missing or is not a readable image. In that case
            ' the labels, the descriptions and the menu below are not updated. GDI+ keeps the file
            ' open while this Bitmap exists.
            picChi.Image = New Bitmap(Application.StartupPath & "/Icing/01" & ".jpg")
        ElseIf (chiD = 2) Then
            picChi.Image = New Bitmap(Application.StartupPath & "/Icing/02" & ".jpg")
        ElseIf (chiD = 3) Then
            picChi.Image = New Bitmap(Application.StartupPath & "/Icing/03" & ".jpg")
        ElseIf (chiD = 4) Then
            picChi.Image = New Bitmap(Application.StartupPath & "/Icing/04" & ".jpg")
        ElseIf (chiD = 5) Then
            picChi.Image = New Bitmap(Application.StartupPath & "/Icing/05" & ".jpg")
        ElseIf (chiD = 6) Then
            picChi.Image = New Bitmap(Application.StartupPath & "/Icing/06" & ".jpg")
        ElseIf (chiD = 7) Then
            picChi.Image = New Bitmap(Application.StartupPath & "/Icing/07" & ".jpg")
        ElseIf (chiD = 8) Then
            picChi.Image = New Bitmap(Application.StartupPath & "/Icing/08" & ".jpg")
        ElseIf (chiD = 9) Then
            picChi.Image = New Bitmap(Application.StartupPath & "/Icing/09" & ".jpg")
        End If

        ' The house grid uses the same shift rule, centred on chiD. Trace: chiD = 4 shifts by 1,
        ' so txt1 = 3 and txt3 = 2 - 1 = 1.
        If (chiD = 1) Then
            txt1.Text = "9"
            txt2.Text = "5"
            txt3.Text = "7"
            txt4.Text = "8"
            txt6.Text = "3"
            txt7.Text = "4"
            txt8.Text = "6"
            txt9.Text = "2"
        ElseIf (chiD = 2) Then
            txt1.Text = "1"
            txt2.Text = "6"
            txt3.Text = "8"
            txt4.Text = "9"
            txt6.Text = "4"
            txt7.Text = "5"
            txt8.Text = "7"
            txt9.Text = "3"
        ElseIf (chiD = 3) Then
            txt1.Text = "2"
            txt2.Text = "7"
            txt3.Text = "9"
            txt4.Text = "1"
            txt6.Text = "5"
            txt7.Text = "6"
            txt8.Text = "8"
            txt9.Text = "4"
        ElseIf (chiD = 4) Then
            txt1.Text = "3"
            txt2.Text = "8"
            txt3.Text = "1"
            txt4.Text = "2"
            txt6.Text = "6"
            txt7.Text = "7"
            txt8.Text = "9"
            txt9.Text = "5"
        ElseIf (chiD = 5) Then
            txt1.Text = "4"
            txt2.Text = "9"
            txt3.Text = "2"
            txt4.Text = "3"
            txt6.Text = "7"
            txt7.Text = "8"
            txt8.Text = "1"
            txt9.Text = "6"
        ElseIf (chiD = 6) Then
            txt1.Text = "5"
            txt2.Text = "1"
            txt3.Text = "3"
            txt4.Text = "4"
            txt6.Text = "8"
            txt7.Text = "9"
            txt8.Text = "2"
            txt9.Text = "7"
        ElseIf (chiD = 7) Then
            txt1.Text = "6"
            txt2.Text = "2"
            txt3.Text = "4"
            txt4.Text = "5"
            txt6.Text = "9"
            txt7.Text = "1"
            txt8.Text = "3"
            txt9.Text = "8"
        ElseIf (chiD = 8) Then
            txt1.Text = "7"
            txt2.Text = "3"
            txt3.Text = "5"
            txt4.Text = "6"
            txt6.Text = "1"
            txt7.Text = "2"
            txt8.Text = "4"
            txt9.Text = "9"
        ElseIf (chiD = 9) Then
            txt1.Text = "8"
            txt2.Text = "4"
            txt3.Text = "6"
            txt4.Text = "7"
            txt6.Text = "2"
            txt7.Text = "3"
            txt8.Text = "5"
            txt9.Text = "1"
        End If
        ' The centre of the house grid holds the same number that OpiszChiDomu receives below.
        txt5.Text = Trim(chiD.ToString())

        'kolor Hipotenuzy
        znajdzKolor()

        ' The labels and the person description follow the same mode test as the house. Birth
        ' numbers are used here and transit numbers in the Else branch. In transit mode chi and
        ' chiMU still fill grids 1 to 4 but do not appear in these captions.
        If (Deklar.tranzyty = False) Then
            ' Str puts a leading space before a non-negative number, which separates it from the
            ' caption. Example: "Liczba Roku Urodzenia 2".
            lblChiRok.Text = "Liczba Roku Urodzenia" & Str(chi)
            lblChiMiesiac.Text = "Liczba Miesiąca Urodzenia" & Str(chiMU)
            lblChiDom.Text = "Liczba Domu Urodzenia" & Str(chiD)
            ' The person description receives the birth pair here and the transit pair in the
            ' other branch. The house description always receives the house number chosen above.
            opiszChiOsoby(chi, chiMU)
        Else
            ' Transit captions use chiT, chiMT and the transit house number. Trace: "Liczba Roku
            ' Tranzytu 3" and "Liczba Domu Tranzytu 7".
            lblChiRok.Text = "Liczba Roku Tranzytu" & Str(chiT)
            lblChiMiesiac.Text = "Liczba Miesiąca Tranzytu" & Str(chiMT)
            lblChiDom.Text = "Liczba Domu Tranzytu" & Str(chiD)
            opiszChiOsoby(chiT, chiMT)
        End If

        ' Called in both modes with the house number chosen above, after the captions and the
        ' person description are set.
        OpiszChiDomu(chiD)
        ' The menu item is enabled only after every step above has completed without an exception.
        frmEzo.mnuObrazChi.Enabled = True
    End Sub
#End Region

End Class
