' Computes numbers from the letters of a 24-cell signature grid and lets letters be dragged into a
' 24-cell pseudonym row, keeping running totals for vowels and consonants. ObliczPodpis sums a
' value for every signature cell and grades the result through JakośćPodpisu. puscMyszke completes
' a drop into the pseudonym row and adds the letter's value to pseudosam or pseudospg, and
' WycofajLiterę removes a letter and subtracts the same value again. These methods pass nothing
' through parameters: k0, k1, k2, k3 and index describe the pending drop, flaga and b remember per
' cell where a letter came from, and each letter reaches ObliczNumerBis through wyraz with its
' value read back from n0. wczytajPodpisLocal records the control layout once while blokuj is True
' and then clears it, and ObliczPodpis does nothing until then.
Option Explicit On

Partial Public Class frmPodpis
    Inherits System.Windows.Forms.Form

#Region "Obliczanie Podpisu"
    ''' <summary>
    ''' Produces three displayed results from the 24 signature cells: the current number, a future
    ''' number that adds DrogaŻycia to it, and a quality grade. Each cell is handed to
    ''' ObliczNumerBis through the shared wyraz field, and its value is read from n0 immediately
    ''' afterwards, so both steps must stay in that order inside the loop.
    ''' </summary>
    Private Sub ObliczPodpis()
        Dim i As Byte
        ' Returns at once while blokuj is still True. That flag is cleared only by
        ' wczytajPodpisLocal after it has recorded the layout, so nothing is computed or written
        ' to the text boxes before that snapshot exists.
        If blokuj = True Then Exit Sub

        Dim tabelaLabeli(23) As Label
        tabelaLabeli(0) = lblPodpis0
        tabelaLabeli(1) = lblPodpis1
        tabelaLabeli(2) = lblPodpis2
        tabelaLabeli(3) = lblPodpis3
        tabelaLabeli(4) = lblPodpis4
        tabelaLabeli(5) = lblPodpis5
        tabelaLabeli(6) = lblPodpis6
        tabelaLabeli(7) = lblPodpis7
        tabelaLabeli(8) = lblPodpis8
        tabelaLabeli(9) = lblPodpis9
        tabelaLabeli(10) = lblPodpis10
        tabelaLabeli(11) = lblPodpis11
        tabelaLabeli(12) = lblPodpis12
        tabelaLabeli(13) = lblPodpis13
        tabelaLabeli(14) = lblPodpis14
        tabelaLabeli(15) = lblPodpis15
        tabelaLabeli(16) = lblPodpis16
        tabelaLabeli(17) = lblPodpis17
        tabelaLabeli(18) = lblPodpis18
        tabelaLabeli(19) = lblPodpis19
        tabelaLabeli(20) = lblPodpis20
        tabelaLabeli(21) = lblPodpis21
        tabelaLabeli(22) = lblPodpis22
        tabelaLabeli(23) = lblPodpis23
        ' n1 accumulates across the loop and must start at zero, or the previous call's total
        ' would be carried into this one.
        wyraz = ""
        n1 = 0
        ' Every cell is summed, including blank ones; each cell contributes whatever n0 holds
        ' after its own ObliczNumerBis call.
        For i = 0 To 23
            wyraz = tabelaLabeli(i).Text
            Call ObliczNumerBis(1)
            n1 = n1 + n0
        Next
        ' numereczek runs on the raw sum before podpisik takes n1, so the displayed current number
        ' is n1 as numereczek leaves it, not the plain sum.
        Call numereczek()
        podpisik = n1
        txtObecnyPodpis.Text = podpisik.ToString()
        ' The future number starts from the processed current value plus DrogaŻycia and goes
        ' through numereczek a second time. For example, a current value of 5 and a DrogaŻycia of
        ' 3 hand 8 to numereczek.
        n1 = n1 + DrogaŻycia
        Call numereczek()

        txtPrzyszłość.Text = n1.ToString()

        ' Only the first character of JakośćPodpisu's result, read with Val, picks the grade. A
        ' result of 3 or 31 gives "doskonały", 2 gives "dobry" and 1 gives "możliwy". A 0, any
        ' other leading digit, or a leading minus sign (Val("-") is 0) falls through to "zły".
        ' JakośćPodpisu is called again in each ElseIf, up to three times per call, so it has to
        ' return the same value for the same DrogaŻ and podpisik.
        If Val(Strings.Left(JakośćPodpisu(DrogaŻ, podpisik).ToString, 1)) = 3 Then
            txtJakość.BackColor = System.Drawing.Color.Gold
            txtJakość.Text = "doskonały"

        ElseIf Val(Strings.Left(JakośćPodpisu(DrogaŻ, podpisik).ToString, 1)) = 2 Then
            txtJakość.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
            txtJakość.Text = "dobry"

        ElseIf Val(Strings.Left(JakośćPodpisu(DrogaŻ, podpisik).ToString, 1)) = 1 Then
            txtJakość.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
            txtJakość.Text = "możliwy"

        Else
            txtJakość.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
            txtJakość.Text = "zły"

        End If
    End Sub

    ''' <summary>
    ''' Completes a drop onto pseudonym cell k3, whose index is zero-based. If k0 is 1 to 24, the
    ''' source is that column of the four candidate rows A to D, and k1 chooses the row. If k0 is
    ''' 25, the source is another pseudonym cell, given by index. Nothing happens while zn is empty.
    ''' </summary>
    Private Sub puscMyszke()

        If zn <> vbNullString Then
            Dim tabelaLabeli(23) As Label
            tabelaLabeli(0) = lblPseudo0
            tabelaLabeli(1) = lblPseudo1
            tabelaLabeli(2) = lblPseudo2
            tabelaLabeli(3) = lblPseudo3
            tabelaLabeli(4) = lblPseudo4
            tabelaLabeli(5) = lblPseudo5
            tabelaLabeli(6) = lblPseudo6
            tabelaLabeli(7) = lblPseudo7
            tabelaLabeli(8) = lblPseudo8
            tabelaLabeli(9) = lblPseudo9
            tabelaLabeli(10) = lblPseudo10
            tabelaLabeli(11) = lblPseudo11
            tabelaLabeli(12) = lblPseudo12
            tabelaLabeli(13) = lblPseudo13
            tabelaLabeli(14) = lblPseudo14
            tabelaLabeli(15) = lblPseudo15
            tabelaLabeli(16) = lblPseudo16
            tabelaLabeli(17) = lblPseudo17
            tabelaLabeli(18) = lblPseudo18
            tabelaLabeli(19) = lblPseudo19
            tabelaLabeli(20) = lblPseudo20
            tabelaLabeli(21) = lblPseudo21
            tabelaLabeli(22) = lblPseudo22
            tabelaLabeli(23) = lblPseudo23
            Dim tabelaLabeliA(23) As Label
            tabelaLabeliA(0) = lblPseudoA0
            tabelaLabeliA(1) = lblPseudoA1
            tabelaLabeliA(2) = lblPseudoA2
            tabelaLabeliA(3) = lblPseudoA3
            tabelaLabeliA(4) = lblPseudoA4
            tabelaLabeliA(5) = lblPseudoA5
            tabelaLabeliA(6) = lblPseudoA6
            tabelaLabeliA(7) = lblPseudoA7
            tabelaLabeliA(8) = lblPseudoA8
            tabelaLabeliA(9) = lblPseudoA9
            tabelaLabeliA(10) = lblPseudoA10
            tabelaLabeliA(11) = lblPseudoA11
            tabelaLabeliA(12) = lblPseudoA12
            tabelaLabeliA(13) = lblPseudoA13
            tabelaLabeliA(14) = lblPseudoA14
            tabelaLabeliA(15) = lblPseudoA15
            tabelaLabeliA(16) = lblPseudoA16
            tabelaLabeliA(17) = lblPseudoA17
            tabelaLabeliA(18) = lblPseudoA18
            tabelaLabeliA(19) = lblPseudoA19
            tabelaLabeliA(20) = lblPseudoA20
            tabelaLabeliA(21) = lblPseudoA21
            tabelaLabeliA(22) = lblPseudoA22
            tabelaLabeliA(23) = lblPseudoA23
            Dim tabelaLabeliB(23) As Label
            tabelaLabeliB(0) = lblPseudoB0
            tabelaLabeliB(1) = lblPseudoB1
            tabelaLabeliB(2) = lblPseudoB2
            tabelaLabeliB(3) = lblPseudoB3
            tabelaLabeliB(4) = lblPseudoB4
            tabelaLabeliB(5) = lblPseudoB5
            tabelaLabeliB(6) = lblPseudoB6
            tabelaLabeliB(7) = lblPseudoB7
            tabelaLabeliB(8) = lblPseudoB8
            tabelaLabeliB(9) = lblPseudoB9
            tabelaLabeliB(10) = lblPseudoB10
            tabelaLabeliB(11) = lblPseudoB11
            tabelaLabeliB(12) = lblPseudoB12
            tabelaLabeliB(13) = lblPseudoB13
            tabelaLabeliB(14) = lblPseudoB14
            tabelaLabeliB(15) = lblPseudoB15
            tabelaLabeliB(16) = lblPseudoB16
            tabelaLabeliB(17) = lblPseudoB17
            tabelaLabeliB(18) = lblPseudoB18
            tabelaLabeliB(19) = lblPseudoB19
            tabelaLabeliB(20) = lblPseudoB20
            tabelaLabeliB(21) = lblPseudoB21
            tabelaLabeliB(22) = lblPseudoB22
            tabelaLabeliB(23) = lblPseudoB23
            Dim tabelaLabeliC(23) As Label
            tabelaLabeliC(0) = lblPseudoC0
            tabelaLabeliC(1) = lblPseudoC1
            tabelaLabeliC(2) = lblPseudoC2
            tabelaLabeliC(3) = lblPseudoC3
            tabelaLabeliC(4) = lblPseudoC4
            tabelaLabeliC(5) = lblPseudoC5
            tabelaLabeliC(6) = lblPseudoC6
            tabelaLabeliC(7) = lblPseudoC7
            tabelaLabeliC(8) = lblPseudoC8
            tabelaLabeliC(9) = lblPseudoC9
            tabelaLabeliC(10) = lblPseudoC10
            tabelaLabeliC(11) = lblPseudoC11
            tabelaLabeliC(12) = lblPseudoC12
            tabelaLabeliC(13) = lblPseudoC13
            tabelaLabeliC(14) = lblPseudoC14
            tabelaLabeliC(15) = lblPseudoC15
            tabelaLabeliC(16) = lblPseudoC16
            tabelaLabeliC(17) = lblPseudoC17
            tabelaLabeliC(18) = lblPseudoC18
            tabelaLabeliC(19) = lblPseudoC19
            tabelaLabeliC(20) = lblPseudoC20
            tabelaLabeliC(21) = lblPseudoC21
            tabelaLabeliC(22) = lblPseudoC22
            tabelaLabeliC(23) = lblPseudoC23
            Dim tabelaLabeliD(23) As Label
            tabelaLabeliD(0) = lblPseudoD0
            tabelaLabeliD(1) = lblPseudoD1
            tabelaLabeliD(2) = lblPseudoD2
            tabelaLabeliD(3) = lblPseudoD3
            tabelaLabeliD(4) = lblPseudoD4
            tabelaLabeliD(5) = lblPseudoD5
            tabelaLabeliD(6) = lblPseudoD6
            tabelaLabeliD(7) = lblPseudoD7
            tabelaLabeliD(8) = lblPseudoD8
            tabelaLabeliD(9) = lblPseudoD9
            tabelaLabeliD(10) = lblPseudoD10
            tabelaLabeliD(11) = lblPseudoD11
            tabelaLabeliD(12) = lblPseudoD12
            tabelaLabeliD(13) = lblPseudoD13
            tabelaLabeliD(14) = lblPseudoD14
            tabelaLabeliD(15) = lblPseudoD15
            tabelaLabeliD(16) = lblPseudoD16
            tabelaLabeliD(17) = lblPseudoD17
            tabelaLabeliD(18) = lblPseudoD18
            tabelaLabeliD(19) = lblPseudoD19
            tabelaLabeliD(20) = lblPseudoD20
            tabelaLabeliD(21) = lblPseudoD21
            tabelaLabeliD(22) = lblPseudoD22
            tabelaLabeliD(23) = lblPseudoD23

            ' A candidate column is accepted only if it lies within the pseudonym's length and
            ' below the sentinel 25. For example, with a six-letter pseudonym k0 may be 1 to 6,
            ' which maps to array slot k0 - 1.
            If k0 > 0 And k0 <= Len(Pseudonim) And k0 < 25 Then
                ' The target must be blank after trimming and still in the neutral wybraneMiasta
                ' colour. A filled or already marked cell is therefore never overwritten by a
                ' candidate letter.
                If Trim(tabelaLabeli(k3).Text) = vbNullString And tabelaLabeli(k3).BackColor = wybraneMiasta Then
                    ' The whole column is painted navy in all four rows to mark it as used.
                    ' WycofajLiterę later finds the source row by this navy background together
                    ' with the matching text.
                    tabelaLabeliA(k0 - 1).BackColor = Color.Navy
                    tabelaLabeliB(k0 - 1).BackColor = Color.Navy
                    tabelaLabeliC(k0 - 1).BackColor = Color.Navy
                    tabelaLabeliD(k0 - 1).BackColor = Color.Navy

                    tabelaLabeliA(k0 - 1).ForeColor = Color.White
                    tabelaLabeliB(k0 - 1).ForeColor = Color.White
                    tabelaLabeliC(k0 - 1).ForeColor = Color.White
                    tabelaLabeliD(k0 - 1).ForeColor = Color.White

                    ' k1 selects row A, B, C or D for the values 0 to 3, and the chosen row's cell
                    ' gets gold text. Any other k1 leaves the target text empty, but the cell is
                    ' still coloured red below.
                    If k1 = 0 Then
                        tabelaLabeli(k3).Text = tabelaLabeliA(k0 - 1).Text
                        tabelaLabeliA(k0 - 1).ForeColor = Color.Gold
                    ElseIf k1 = 1 Then
                        tabelaLabeli(k3).Text = tabelaLabeliB(k0 - 1).Text
                        tabelaLabeliB(k0 - 1).ForeColor = Color.Gold
                    ElseIf k1 = 2 Then
                        tabelaLabeli(k3).Text = tabelaLabeliC(k0 - 1).Text
                        tabelaLabeliC(k0 - 1).ForeColor = Color.Gold
                    ElseIf k1 = 3 Then
                        tabelaLabeli(k3).Text = tabelaLabeliD(k0 - 1).Text
                        tabelaLabeliD(k0 - 1).ForeColor = Color.Gold
                    End If

                    ' Red marks a filled target. flaga and b store k2 and the zero-based source
                    ' column for this target cell, so WycofajLiterę can undo exactly this drop.
                    ' Setting k0 to 0 ends the pending drop, so a repeated release fails both
                    ' branches and does nothing.
                    tabelaLabeli(k3).BackColor = Color.Red
                    tabelaLabeli(k3).ForeColor = Color.White
                    flaga(k3) = k2
                    b(k3) = k0 - 1
                    k0 = 0
                    If tabelaLabeli(k3).Text <> vbNullString Then
                        wyraz = tabelaLabeli(k3).Text
                        ' i is set to 1 just before it is passed, the same argument the other
                        ' callers give as a literal.
                        i = 1
                        Call ObliczNumerBis(i)
                        ' And binds tighter than Or, so the iDruk(1) = "T" test applies only to
                        ' "Y". Y counts as a vowel only then, while the other listed letters
                        ' always go to the vowel sum. Any other character with a code above 57
                        ' goes to the consonant sum here, as in WycofajLiterę.
                        If zn = "A" Or zn = "E" Or zn = "I" Or zn = "O" Or zn = "U" Or zn = "Ą" Or zn = "Ę" Or zn = "Ó" Or zn = "Y" And iDruk(1) = "T" Then
                            ' Adds the letter's value, then reduces the sum once by 9 when it
                            ' exceeds 9, because CShort(True) is -1 in Visual Basic. For example,
                            ' 7 + 5 = 12 becomes 12 - 9 = 3. Without the second line the total
                            ' would grow past one digit.
                            pseudosam = pseudosam + n0
                            pseudosam = pseudosam + 9 * CShort(pseudosam > 9)
                        ElseIf zn <> vbNullString AndAlso Asc(zn) > 57 Then
                            ' Same single fold for the consonant total: 9 + 9 = 18 becomes 9.
                            ' Digits and the characters with codes up to 57 are left out of both
                            ' sums.
                            pseudospg = pseudospg + n0
                            pseudospg = pseudospg + 9 * CShort(pseudospg > 9)
                        End If
                        ' Only the vowel total is shown on screen. The expected value is the
                        ' second character of CeleEkspresji.
                        txtObecna.Text = pseudosam.ToString()
                        txtOczekiwana.Text = Mid(CeleEkspresji, 2, 1)
                    End If
                End If
            ElseIf k0 = 25 And index <> k3 And k3 < Len(Pseudonim) Then
                ' zn is overwritten with the moved cell's text, so after this branch it no longer
                ' holds the value that passed the check at the top of the method.
                zn = tabelaLabeli(index).Text
                If Trim(tabelaLabeli(k3).Text) = vbNullString And Trim(tabelaLabeli(index).Text) <> vbNullString Then
                    ' A navy target is refused. The move happens only when the target is blank and
                    ' the source actually holds a letter.
                    If tabelaLabeli(k3).BackColor <> Color.Navy Then
                        ' The moved letter carries its flaga and b along, so withdrawing it from
                        ' its new place still restores the right candidate column. The vowel and
                        ' consonant totals are untouched because the same letter stays in the row.
                        tabelaLabeli(k3).Text = zn
                        tabelaLabeli(k3).BackColor = Color.Red
                        tabelaLabeli(k3).ForeColor = Color.White
                        tabelaLabeli(index).Text = vbNullString
                        tabelaLabeli(index).BackColor = wybraneMiasta
                        tabelaLabeli(index).ForeColor = wybraneMiasta_tekst
                        flaga(k3) = flaga(index)
                        b(k3) = b(index)
                        k0 = 0
                    End If
                End If
            End If
            ' wyraz5 is cleared after every drop attempt with a non-empty zn, whether or not the
            ' drop was accepted.
            wyraz5 = vbNullString
        End If
    End Sub

    '********************************** Kazdy wyraz ma wiele przestawień ****************
    Private Sub TwórzPokrewne()
        ' Builds letter combinations from wyraz and adds the ones not already listed to
        ' cboSamogłoski, setting ok to 1 when it adds any and counting them in lj. h3 is the
        ' length wyraz6 has on entry, taken before the loop overwrites wyraz6, and it stays fixed
        ' for the length test below.
        h3 = Len(wyraz6)
        Dim pozycja As Short
        For dlugosc As Short = 1 To h
            ' ObliczPermutacjeBis runs once for each length dlugosc from 1 to h, before the chunks
            ' of that length are read. The inner loop reads zet chunks as they stand after that
            ' call.
            Call ObliczPermutacjeBis(dlugosc)
            For numer As Short = 1 To zet
                ' wibrasam(h, dlugosc) holds fixed-width chunks of dlugosc characters each. Chunk
                ' numer starts at dlugosc * (numer - 1) + 1, so dlugosc 2 and numer 3 read
                ' characters 5 and 6.
                wyraz6 = Mid(wibrasam(h, dlugosc), dlugosc * (numer - 1) + 1, dlugosc)
                wyraz5 = wyraz
                For znak As Integer = 1 To Len(wyraz6)
                    k = Mid(wyraz6, znak, 1)
                    ' Each chunk character is a position in wyraz4, and the character found there
                    ' is a position in alfasam. If wyraz4 were "35", chunk "21" would append the
                    ' 5th and then the 3rd character of alfasam, each followed by three spaces,
                    ' after the prefix wyraz.
                    wyraz5 = wyraz5 & Mid(alfasam, CShort(Mid(wyraz4, k, 1)), 1) & Space(3)
                Next

                ' This is a linear search for a duplicate over slots 0 to lj. The Count check
                ' keeps Items.Item within range when lj is larger than the number of list entries.
                For pozycja = 0 To lj
                    If cboSamogłoski.Items.Count > pozycja Then
                        If cboSamogłoski.Items.Item(pozycja).ToString = wyraz5 Then
                            Exit For
                        End If
                    End If
                Next

                ' A For loop that ends without Exit For leaves its variable at lj + 1. This test
                ' is therefore true only when no existing entry equals wyraz5.
                If pozycja = lj + 1 Then
                    ' A combination is added only when the entry length of wyraz6 plus the chunk
                    ' length lies within h1 to h2 inclusive. For example, h3 = 3 and a 2-character
                    ' chunk give 5, which is accepted for h1 = 4 and h2 = 6.
                    If h3 + Len(wyraz6) <= h2 And h3 + Len(wyraz6) >= h1 Then
                        cboSamogłoski.Items.Add(wyraz5)
                        lj = lj + 1
                        ok = 1
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Records the position, size and font size of the two frames and of every signature and
    ''' pseudonym control into the shared kartaL, kartaT, kartaW, kartaH and kartaF arrays. This
    ''' happens only while blokuj is True; otherwise the lists below are built and nothing more is
    ''' done.
    ''' </summary>
    Private Sub wczytajPodpisLocal()
        Dim tabelaRamek(1) As Control
        tabelaRamek(0) = fraPodpis
        tabelaRamek(1) = fraPseudonim
        ' A control's place in this array fixes its karta slot as 292 plus its index, so inserting
        ' a control here shifts every later slot. The array holds Control rather than Label
        ' because text boxes and buttons are included.
        Dim tabelaLabeli(85) As Control
        tabelaLabeli(0) = lblPodpis0
        tabelaLabeli(1) = lblPodpis1
        tabelaLabeli(2) = lblPodpis2
        tabelaLabeli(3) = lblPodpis3
        tabelaLabeli(4) = lblPodpis4
        tabelaLabeli(5) = lblPodpis5
        tabelaLabeli(6) = lblPodpis6
        tabelaLabeli(7) = lblPodpis7
        tabelaLabeli(8) = lblPodpis8
        tabelaLabeli(9) = lblPodpis9
        tabelaLabeli(10) = lblPodpis10
        tabelaLabeli(11) = lblPodpis11
        tabelaLabeli(12) = lblPodpis12
        tabelaLabeli(13) = lblPodpis13
        tabelaLabeli(14) = lblPodpis14
        tabelaLabeli(15) = lblPodpis15
        tabelaLabeli(16) = lblPodpis16
        tabelaLabeli(17) = lblPodpis17
        tabelaLabeli(18) = lblPodpis18
        tabelaLabeli(19) = lblPodpis19
        tabelaLabeli(20) = lblPodpis20
        tabelaLabeli(21) = lblPodpis21
        tabelaLabeli(22) = lblPodpis22
        tabelaLabeli(23) = lblPodpis23
        tabelaLabeli(24) = lblPodpisik
        tabelaLabeli(25) = lblInfo
        tabelaLabeli(26) = lblPodpisA0
        tabelaLabeli(27) = lblPodpisA1
        tabelaLabeli(28) = lblPodpisA2
        tabelaLabeli(29) = lblPodpisA3
        tabelaLabeli(30) = lblPodpisA4
        tabelaLabeli(31) = lblPodpisA5
        tabelaLabeli(32) = lblPodpisA6
        tabelaLabeli(33) = lblPodpisA7
        tabelaLabeli(34) = lblPodpisA8
        tabelaLabeli(35) = lblPodpisA9
        tabelaLabeli(36) = lblPodpisB0
        tabelaLabeli(37) = lblPodpisB1
        tabelaLabeli(38) = lblPodpisB2
        tabelaLabeli(39) = lblPodpisB3
        tabelaLabeli(40) = lblPodpisB4
        tabelaLabeli(41) = lblPodpisB5
        tabelaLabeli(42) = lblPodpisB6
        tabelaLabeli(43) = lblPodpisB7
        tabelaLabeli(44) = lblPodpisB8
        tabelaLabeli(45) = lblPodpisB9
        tabelaLabeli(46) = lblPodpisC0
        tabelaLabeli(47) = lblPodpisC1
        tabelaLabeli(48) = lblPodpisC2
        tabelaLabeli(49) = lblPodpisC3
        tabelaLabeli(50) = lblPodpisC4
        tabelaLabeli(51) = lblPodpisC5
        tabelaLabeli(52) = lblPodpisC6
        tabelaLabeli(53) = lblPodpisC7
        tabelaLabeli(54) = lblPodpisC8
        tabelaLabeli(55) = lblPodpisC9
        tabelaLabeli(56) = lblPodpisD0
        tabelaLabeli(57) = lblPodpisD1
        tabelaLabeli(58) = lblPodpisD2
        tabelaLabeli(59) = lblPodpisD3
        tabelaLabeli(60) = lblPodpisD4
        tabelaLabeli(61) = lblPodpisD5
        tabelaLabeli(62) = lblPodpisD6
        tabelaLabeli(63) = lblPodpisD7
        tabelaLabeli(64) = lblPodpisD8
        tabelaLabeli(65) = lblPodpisE0
        tabelaLabeli(66) = lblPodpisE2
        tabelaLabeli(67) = lblPodpisE4
        tabelaLabeli(68) = lblPodpisE5
        tabelaLabeli(69) = lblPodpisE7
        tabelaLabeli(70) = lblPodpisF0
        tabelaLabeli(71) = lblPodpisF2
        tabelaLabeli(72) = lblPodpisF4
        tabelaLabeli(73) = lblPodpisF7
        tabelaLabeli(74) = lblData
        tabelaLabeli(75) = Data
        tabelaLabeli(76) = lblPrzeznaczenie
        tabelaLabeli(77) = txtDrogaŻycia
        tabelaLabeli(78) = txtObecnyPodpis
        tabelaLabeli(79) = txtPrzyszłość
        tabelaLabeli(80) = lblJakość
        tabelaLabeli(81) = txtJakość
        tabelaLabeli(82) = cmdZeruj
        tabelaLabeli(83) = cmdAnuluj1
        tabelaLabeli(84) = cmdAkceptuj1
        tabelaLabeli(85) = cmdAkceptuj
        ' Pseudonym controls go to karta slots 378 plus their index here, using the same rule as
        ' the signature list.
        Dim tabelaLabeliP(130) As Control
        tabelaLabeliP(0) = lblPseudo0
        tabelaLabeliP(1) = lblPseudo1
        tabelaLabeliP(2) = lblPseudo2
        tabelaLabeliP(3) = lblPseudo3
        tabelaLabeliP(4) = lblPseudo4
        tabelaLabeliP(5) = lblPseudo5
        tabelaLabeliP(6) = lblPseudo6
        tabelaLabeliP(7) = lblPseudo7
        tabelaLabeliP(8) = lblPseudo8
        tabelaLabeliP(9) = lblPseudo9
        tabelaLabeliP(10) = lblPseudo10
        tabelaLabeliP(11) = lblPseudo11
        tabelaLabeliP(12) = lblPseudo12
        tabelaLabeliP(13) = lblPseudo13
        tabelaLabeliP(14) = lblPseudo14
        tabelaLabeliP(15) = lblPseudo15
        tabelaLabeliP(16) = lblPseudo16
        tabelaLabeliP(17) = lblPseudo17
        tabelaLabeliP(18) = lblPseudo18
        tabelaLabeliP(19) = lblPseudo19
        tabelaLabeliP(20) = lblPseudo20
        tabelaLabeliP(21) = lblPseudo21
        tabelaLabeliP(22) = lblPseudo22
        tabelaLabeliP(23) = lblPseudo23
        tabelaLabeliP(24) = lblPseudonim
        tabelaLabeliP(25) = lblInfo1
        tabelaLabeliP(26) = lblPseudoA0
        tabelaLabeliP(27) = lblPseudoA1
        tabelaLabeliP(28) = lblPseudoA2
        tabelaLabeliP(29) = lblPseudoA3
        tabelaLabeliP(30) = lblPseudoA4
        tabelaLabeliP(31) = lblPseudoA5
        tabelaLabeliP(32) = lblPseudoA6
        tabelaLabeliP(33) = lblPseudoA7
        tabelaLabeliP(34) = lblPseudoA8
        tabelaLabeliP(35) = lblPseudoA9
        tabelaLabeliP(36) = lblPseudoA10
        tabelaLabeliP(37) = lblPseudoA11
        tabelaLabeliP(38) = lblPseudoA12
        tabelaLabeliP(39) = lblPseudoA13
        tabelaLabeliP(40) = lblPseudoA14
        tabelaLabeliP(41) = lblPseudoA15
        tabelaLabeliP(42) = lblPseudoA16
        tabelaLabeliP(43) = lblPseudoA17
        tabelaLabeliP(44) = lblPseudoA18
        tabelaLabeliP(45) = lblPseudoA19
        tabelaLabeliP(46) = lblPseudoA20
        tabelaLabeliP(47) = lblPseudoA21
        tabelaLabeliP(48) = lblPseudoA22
        tabelaLabeliP(49) = lblPseudoA23
        tabelaLabeliP(50) = lblPseudoB0
        tabelaLabeliP(51) = lblPseudoB1
        tabelaLabeliP(52) = lblPseudoB2
        tabelaLabeliP(53) = lblPseudoB3
        tabelaLabeliP(54) = lblPseudoB4
        tabelaLabeliP(55) = lblPseudoB5
        tabelaLabeliP(56) = lblPseudoB6
        tabelaLabeliP(57) = lblPseudoB7
        tabelaLabeliP(58) = lblPseudoB8
        tabelaLabeliP(59) = lblPseudoB9
        tabelaLabeliP(60) = lblPseudoB10
        tabelaLabeliP(61) = lblPseudoB11
        tabelaLabeliP(62) = lblPseudoB12
        tabelaLabeliP(63) = lblPseudoB13
        tabelaLabeliP(64) = lblPseudoB14
        tabelaLabeliP(65) = lblPseudoB15
        tabelaLabeliP(66) = lblPseudoB16
        tabelaLabeliP(67) = lblPseudoB17
        tabelaLabeliP(68) = lblPseudoB18
        tabelaLabeliP(69) = lblPseudoB19
        tabelaLabeliP(70) = lblPseudoB20
        tabelaLabeliP(71) = lblPseudoB21
        tabelaLabeliP(72) = lblPseudoB22
        tabelaLabeliP(73) = lblPseudoB23
        tabelaLabeliP(74) = lblPseudoC0
        tabelaLabeliP(75) = lblPseudoC1
        tabelaLabeliP(76) = lblPseudoC2
        tabelaLabeliP(77) = lblPseudoC3
        tabelaLabeliP(78) = lblPseudoC4
        tabelaLabeliP(79) = lblPseudoC5
        tabelaLabeliP(80) = lblPseudoC6
        tabelaLabeliP(81) = lblPseudoC7
        tabelaLabeliP(82) = lblPseudoC8
        tabelaLabeliP(83) = lblPseudoC9
        tabelaLabeliP(84) = lblPseudoC10
        tabelaLabeliP(85) = lblPseudoC11
        tabelaLabeliP(86) = lblPseudoC12
        tabelaLabeliP(87) = lblPseudoC13
        tabelaLabeliP(88) = lblPseudoC14
        tabelaLabeliP(89) = lblPseudoC15
        tabelaLabeliP(90) = lblPseudoC16
        tabelaLabeliP(91) = lblPseudoC17
        tabelaLabeliP(92) = lblPseudoC18
        tabelaLabeliP(93) = lblPseudoC19
        tabelaLabeliP(94) = lblPseudoC20
        tabelaLabeliP(95) = lblPseudoC21
        tabelaLabeliP(96) = lblPseudoC22
        tabelaLabeliP(97) = lblPseudoC23
        tabelaLabeliP(98) = lblPseudoD0
        tabelaLabeliP(99) = lblPseudoD1
        tabelaLabeliP(100) = lblPseudoD2
        tabelaLabeliP(101) = lblPseudoD3
        tabelaLabeliP(102) = lblPseudoD4
        tabelaLabeliP(103) = lblPseudoD5
        tabelaLabeliP(104) = lblPseudoD6
        tabelaLabeliP(105) = lblPseudoD7
        tabelaLabeliP(106) = lblPseudoD8
        tabelaLabeliP(107) = lblPseudoD9
        tabelaLabeliP(108) = lblPseudoD10
        tabelaLabeliP(109) = lblPseudoD11
        tabelaLabeliP(110) = lblPseudoD12
        tabelaLabeliP(111) = lblPseudoD13
        tabelaLabeliP(112) = lblPseudoD14
        tabelaLabeliP(113) = lblPseudoD15
        tabelaLabeliP(114) = lblPseudoD16
        tabelaLabeliP(115) = lblPseudoD17
        tabelaLabeliP(116) = lblPseudoD18
        tabelaLabeliP(117) = lblPseudoD19
        tabelaLabeliP(118) = lblPseudoD20
        tabelaLabeliP(119) = lblPseudoD21
        tabelaLabeliP(120) = lblPseudoD22
        tabelaLabeliP(121) = lblPseudoD23
        tabelaLabeliP(122) = lblSamogłoski1
        tabelaLabeliP(123) = txtObecna
        tabelaLabeliP(124) = lblSamogłoski2
        tabelaLabeliP(125) = txtOczekiwana
        tabelaLabeliP(126) = lblSamogłoski
        tabelaLabeliP(127) = cboSamogłoski
        tabelaLabeliP(128) = cmdZeruj1
        tabelaLabeliP(129) = cmdAnuluj2
        tabelaLabeliP(130) = cmdAkceptuj2
        Dim i As Short
        ' The frames take slots 290 and 291, the 86 signature controls take 292 to 377, and the
        ' 131 pseudonym controls take 378 to 508. The ranges meet without overlapping, so changing
        ' the size of one list means moving the bases after it. Clearing blokuj makes later calls
        ' skip the snapshot and lets ObliczPodpis run.
        If blokuj = True Then
            For i = 0 To 1
                kartaL(i + 290) = tabelaRamek(i).Left
                kartaT(i + 290) = tabelaRamek(i).Top
                kartaW(i + 290) = tabelaRamek(i).Width
                kartaH(i + 290) = tabelaRamek(i).Height
                kartaF(i + 290) = tabelaRamek(i).Font.Size
            Next
            For i = 0 To 85
                kartaL(i + 292) = tabelaLabeli(i).Left
                kartaT(i + 292) = tabelaLabeli(i).Top
                kartaW(i + 292) = tabelaLabeli(i).Width
                kartaH(i + 292) = tabelaLabeli(i).Height
                kartaF(i + 292) = tabelaLabeli(i).Font.Size
            Next
            For i = 0 To 130
                kartaL(i + 378) = tabelaLabeliP(i).Left
                kartaT(i + 378) = tabelaLabeliP(i).Top
                kartaW(i + 378) = tabelaLabeliP(i).Width
                kartaH(i + 378) = tabelaLabeliP(i).Height
                kartaF(i + 378) = tabelaLabeliP(i).Font.Size
            Next
            blokuj = False
        End If
    End Sub

    ''' <summary>
    ''' Takes the letter out of pseudonym cell Index and subtracts its value from the total it was
    ''' added to. It then returns the candidate column b(Index), where the letter came from, to its
    ''' earlier colours.
    ''' </summary>
    Public Sub WycofajLiterę(ByVal Index As Integer)
        Dim tabelaLabeliP(23) As Label
        tabelaLabeliP(0) = lblPseudo0
        tabelaLabeliP(1) = lblPseudo1
        tabelaLabeliP(2) = lblPseudo2
        tabelaLabeliP(3) = lblPseudo3
        tabelaLabeliP(4) = lblPseudo4
        tabelaLabeliP(5) = lblPseudo5
        tabelaLabeliP(6) = lblPseudo6
        tabelaLabeliP(7) = lblPseudo7
        tabelaLabeliP(8) = lblPseudo8
        tabelaLabeliP(9) = lblPseudo9
        tabelaLabeliP(10) = lblPseudo10
        tabelaLabeliP(11) = lblPseudo11
        tabelaLabeliP(12) = lblPseudo12
        tabelaLabeliP(13) = lblPseudo13
        tabelaLabeliP(14) = lblPseudo14
        tabelaLabeliP(15) = lblPseudo15
        tabelaLabeliP(16) = lblPseudo16
        tabelaLabeliP(17) = lblPseudo17
        tabelaLabeliP(18) = lblPseudo18
        tabelaLabeliP(19) = lblPseudo19
        tabelaLabeliP(20) = lblPseudo20
        tabelaLabeliP(21) = lblPseudo21
        tabelaLabeliP(22) = lblPseudo22
        tabelaLabeliP(23) = lblPseudo23
        Dim tabelaLabeliPA(23) As Label
        tabelaLabeliPA(0) = lblPseudoA0
        tabelaLabeliPA(1) = lblPseudoA1
        tabelaLabeliPA(2) = lblPseudoA2
        tabelaLabeliPA(3) = lblPseudoA3
        tabelaLabeliPA(4) = lblPseudoA4
        tabelaLabeliPA(5) = lblPseudoA5
        tabelaLabeliPA(6) = lblPseudoA6
        tabelaLabeliPA(7) = lblPseudoA7
        tabelaLabeliPA(8) = lblPseudoA8
        tabelaLabeliPA(9) = lblPseudoA9
        tabelaLabeliPA(10) = lblPseudoA10
        tabelaLabeliPA(11) = lblPseudoA11
        tabelaLabeliPA(12) = lblPseudoA12
        tabelaLabeliPA(13) = lblPseudoA13
        tabelaLabeliPA(14) = lblPseudoA14
        tabelaLabeliPA(15) = lblPseudoA15
        tabelaLabeliPA(16) = lblPseudoA16
        tabelaLabeliPA(17) = lblPseudoA17
        tabelaLabeliPA(18) = lblPseudoA18
        tabelaLabeliPA(19) = lblPseudoA19
        tabelaLabeliPA(20) = lblPseudoA20
        tabelaLabeliPA(21) = lblPseudoA21
        tabelaLabeliPA(22) = lblPseudoA22
        tabelaLabeliPA(23) = lblPseudoA23
        Dim tabelaLabeliPB(23) As Label
        tabelaLabeliPB(0) = lblPseudoB0
        tabelaLabeliPB(1) = lblPseudoB1
        tabelaLabeliPB(2) = lblPseudoB2
        tabelaLabeliPB(3) = lblPseudoB3
        tabelaLabeliPB(4) = lblPseudoB4
        tabelaLabeliPB(5) = lblPseudoB5
        tabelaLabeliPB(6) = lblPseudoB6
        tabelaLabeliPB(7) = lblPseudoB7
        tabelaLabeliPB(8) = lblPseudoB8
        tabelaLabeliPB(9) = lblPseudoB9
        tabelaLabeliPB(10) = lblPseudoB10
        tabelaLabeliPB(11) = lblPseudoB11
        tabelaLabeliPB(12) = lblPseudoB12
        tabelaLabeliPB(13) = lblPseudoB13
        tabelaLabeliPB(14) = lblPseudoB14
        tabelaLabeliPB(15) = lblPseudoB15
        tabelaLabeliPB(16) = lblPseudoB16
        tabelaLabeliPB(17) = lblPseudoB17
        tabelaLabeliPB(18) = lblPseudoB18
        tabelaLabeliPB(19) = lblPseudoB19
        tabelaLabeliPB(20) = lblPseudoB20
        tabelaLabeliPB(21) = lblPseudoB21
        tabelaLabeliPB(22) = lblPseudoB22
        tabelaLabeliPB(23) = lblPseudoB23
        Dim tabelaLabeliPC(23) As Label
        tabelaLabeliPC(0) = lblPseudoC0
        tabelaLabeliPC(1) = lblPseudoC1
        tabelaLabeliPC(2) = lblPseudoC2
        tabelaLabeliPC(3) = lblPseudoC3
        tabelaLabeliPC(4) = lblPseudoC4
        tabelaLabeliPC(5) = lblPseudoC5
        tabelaLabeliPC(6) = lblPseudoC6
        tabelaLabeliPC(7) = lblPseudoC7
        tabelaLabeliPC(8) = lblPseudoC8
        tabelaLabeliPC(9) = lblPseudoC9
        tabelaLabeliPC(10) = lblPseudoC10
        tabelaLabeliPC(11) = lblPseudoC11
        tabelaLabeliPC(12) = lblPseudoC12
        tabelaLabeliPC(13) = lblPseudoC13
        tabelaLabeliPC(14) = lblPseudoC14
        tabelaLabeliPC(15) = lblPseudoC15
        tabelaLabeliPC(16) = lblPseudoC16
        tabelaLabeliPC(17) = lblPseudoC17
        tabelaLabeliPC(18) = lblPseudoC18
        tabelaLabeliPC(19) = lblPseudoC19
        tabelaLabeliPC(20) = lblPseudoC20
        tabelaLabeliPC(21) = lblPseudoC21
        tabelaLabeliPC(22) = lblPseudoC22
        tabelaLabeliPC(23) = lblPseudoC23
        Dim tabelaLabeliPD(23) As Label
        tabelaLabeliPD(0) = lblPseudoD0
        tabelaLabeliPD(1) = lblPseudoD1
        tabelaLabeliPD(2) = lblPseudoD2
        tabelaLabeliPD(3) = lblPseudoD3
        tabelaLabeliPD(4) = lblPseudoD4
        tabelaLabeliPD(5) = lblPseudoD5
        tabelaLabeliPD(6) = lblPseudoD6
        tabelaLabeliPD(7) = lblPseudoD7
        tabelaLabeliPD(8) = lblPseudoD8
        tabelaLabeliPD(9) = lblPseudoD9
        tabelaLabeliPD(10) = lblPseudoD10
        tabelaLabeliPD(11) = lblPseudoD11
        tabelaLabeliPD(12) = lblPseudoD12
        tabelaLabeliPD(13) = lblPseudoD13
        tabelaLabeliPD(14) = lblPseudoD14
        tabelaLabeliPD(15) = lblPseudoD15
        tabelaLabeliPD(16) = lblPseudoD16
        tabelaLabeliPD(17) = lblPseudoD17
        tabelaLabeliPD(18) = lblPseudoD18
        tabelaLabeliPD(19) = lblPseudoD19
        tabelaLabeliPD(20) = lblPseudoD20
        tabelaLabeliPD(21) = lblPseudoD21
        tabelaLabeliPD(22) = lblPseudoD22
        tabelaLabeliPD(23) = lblPseudoD23

        ' Any pending drop is cancelled first, whether or not the cell holds a letter.
        k0 = 0 : k3 = 0

        ' A cell that is blank after trimming is left as it is, and neither the totals nor the
        ' display change.
        If Trim(tabelaLabeliP(Index).Text) <> vbNullString Then
            wyraz = tabelaLabeliP(Index).Text
            Call ObliczNumerBis(1)
            ' An empty zn, a space (32), '.' (46) and '&' (38) change no total. Excluding the
            ' empty case here also means Asc below always receives a character.
            If Not (zn = vbNullString Or zn = Chr(32) Or zn = Chr(46) Or zn = Chr(38)) Then
                If zn = "A" Or zn = "E" Or zn = "I" Or zn = "O" Or zn = "U" Or zn = "Ą" Or zn = "Ę" Or zn = "Ó" Or zn = "Y" And iDruk(1) = "T" Then
                    ' This is the inverse of the fold in puscMyszke: subtract the value, then add
                    ' 9 when the result is 0 or less. There, adding 5 to 7 gave 3; here,
                    ' subtracting 5 from 3 gives -2, which becomes 7 again.
                    pseudosam = pseudosam - n0
                    pseudosam = pseudosam - 9 * CShort(pseudosam <= 0)
                Else
                    ' Consonant total with the same inverse fold. Codes of 57 or below, such as
                    ' digits, are skipped, matching the addition side.
                    If Asc(zn) > 57 Then
                        pseudospg = pseudospg - n0
                        pseudospg = pseudospg - 9 * CShort(pseudospg <= 0)
                    End If
                End If
            End If
            ' The cell is emptied before the column lookup. The lookup relies on zn and b(Index),
            ' not on the cell text.
            tabelaLabeliP(Index).Text = vbNullString
            tabelaLabeliP(Index).BackColor = wybraneMiasta

            ' The rows are tried in the order A, B, C, D. The first row whose cell in column
            ' b(Index) is navy and holds zn is taken as the source, so if two rows hold the same
            ' letter the earlier row wins. A match in row A returns the whole column to the
            ' neutral colours.
            If tabelaLabeliPA(b(Index)).Text = zn And tabelaLabeliPA(b(Index)).BackColor = Color.Navy Then
                tabelaLabeliPA(b(Index)).BackColor = wybraneMiasta
                tabelaLabeliPA(b(Index)).ForeColor = wybraneMiasta_tekst
                tabelaLabeliPB(b(Index)).BackColor = wybraneMiasta
                tabelaLabeliPB(b(Index)).ForeColor = wybraneMiasta_tekst
                tabelaLabeliPC(b(Index)).BackColor = wybraneMiasta
                tabelaLabeliPC(b(Index)).ForeColor = wybraneMiasta_tekst
                tabelaLabeliPD(b(Index)).BackColor = wybraneMiasta
                tabelaLabeliPD(b(Index)).ForeColor = wybraneMiasta_tekst
            ElseIf tabelaLabeliPB(b(Index)).Text = zn And tabelaLabeliPB(b(Index)).BackColor = Color.Navy Then
                ' If flaga(Index) is 1, this row's cell gets a gold background instead of the
                ' neutral one. The other three rows return to neutral, and flaga is cleared. flaga
                ' holds the k2 value stored by the drop.
                If flaga(Index) = 1 Then
                    tabelaLabeliPB(b(Index)).BackColor = Color.Gold
                    tabelaLabeliPB(b(Index)).ForeColor = wybraneMiasta_tekst
                Else
                    tabelaLabeliPB(b(Index)).BackColor = wybraneMiasta
                    tabelaLabeliPB(b(Index)).ForeColor = wybraneMiasta_tekst
                End If
                tabelaLabeliPA(b(Index)).BackColor = wybraneMiasta
                tabelaLabeliPA(b(Index)).ForeColor = wybraneMiasta_tekst
                tabelaLabeliPC(b(Index)).BackColor = wybraneMiasta
                tabelaLabeliPC(b(Index)).ForeColor = wybraneMiasta_tekst
                tabelaLabeliPD(b(Index)).BackColor = wybraneMiasta
                tabelaLabeliPD(b(Index)).ForeColor = wybraneMiasta_tekst
                flaga(Index) = 0
            ElseIf tabelaLabeliPC(b(Index)).Text = zn And tabelaLabeliPC(b(Index)).BackColor = Color.Navy Then
                If flaga(Index) = 1 Then
                    tabelaLabeliPC(b(Index)).BackColor = Color.Gold
                    tabelaLabeliPC(b(Index)).ForeColor = wybraneMiasta_tekst
                Else
                    tabelaLabeliPC(b(Index)).BackColor = wybraneMiasta
                    tabelaLabeliPC(b(Index)).ForeColor = wybraneMiasta_tekst
                End If
                tabelaLabeliPD(b(Index)).BackColor = wybraneMiasta
                tabelaLabeliPD(b(Index)).ForeColor = wybraneMiasta_tekst
                tabelaLabeliPA(b(Index)).BackColor = wybraneMiasta
                tabelaLabeliPA(b(Index)).ForeColor = wybraneMiasta_tekst
                tabelaLabeliPB(b(Index)).BackColor = wybraneMiasta
                tabelaLabeliPB(b(Index)).ForeColor = wybraneMiasta_tekst
                flaga(Index) = 0
            ElseIf tabelaLabeliPD(b(Index)).Text = zn And tabelaLabeliPD(b(Index)).BackColor = Color.Navy Then
                tabelaLabeliPD(b(Index)).BackColor = Color.White
                If flaga(Index) = 1 Then
                    tabelaLabeliPD(b(Index)).BackColor = Color.Gold
                    tabelaLabeliPD(b(Index)).ForeColor = wybraneMiasta_tekst
                Else
                    tabelaLabeliPD(b(Index)).BackColor = wybraneMiasta
                    tabelaLabeliPD(b(Index)).ForeColor = wybraneMiasta_tekst
                End If
                tabelaLabeliPA(b(Index)).BackColor = wybraneMiasta
                tabelaLabeliPA(b(Index)).ForeColor = wybraneMiasta_tekst
                tabelaLabeliPB(b(Index)).BackColor = wybraneMiasta
                tabelaLabeliPB(b(Index)).ForeColor = wybraneMiasta_tekst
                tabelaLabeliPC(b(Index)).BackColor = wybraneMiasta
                tabelaLabeliPC(b(Index)).ForeColor = wybraneMiasta_tekst
                flaga(Index) = 0
            End If
            ' Shows the vowel total again. The expected value here is the second character of the
            ' text in frmPseudonim.cboCele.
            txtObecna.Text = pseudosam.ToString()
            txtOczekiwana.Text = Mid(frmPseudonim.cboCele.Text, 2, 1)
        End If
    End Sub
    ''' <summary>
    ''' Clears signature cell l2, which is a one-based position: l2 = 3 clears lblPodpis2. Values of
    ''' 25 and above are ignored. The cell gets a single space rather than an empty string, and its
    ''' colours are reset to the neutral wybraneMiasta pair.
    ''' </summary>
    Private Sub wycofajZnak()
        Dim tabelaLabeli(23) As Label
        tabelaLabeli(0) = lblPodpis0
        tabelaLabeli(1) = lblPodpis1
        tabelaLabeli(2) = lblPodpis2
        tabelaLabeli(3) = lblPodpis3
        tabelaLabeli(4) = lblPodpis4
        tabelaLabeli(5) = lblPodpis5
        tabelaLabeli(6) = lblPodpis6
        tabelaLabeli(7) = lblPodpis7
        tabelaLabeli(8) = lblPodpis8
        tabelaLabeli(9) = lblPodpis9
        tabelaLabeli(10) = lblPodpis10
        tabelaLabeli(11) = lblPodpis11
        tabelaLabeli(12) = lblPodpis12
        tabelaLabeli(13) = lblPodpis13
        tabelaLabeli(14) = lblPodpis14
        tabelaLabeli(15) = lblPodpis15
        tabelaLabeli(16) = lblPodpis16
        tabelaLabeli(17) = lblPodpis17
        tabelaLabeli(18) = lblPodpis18
        tabelaLabeli(19) = lblPodpis19
        tabelaLabeli(20) = lblPodpis20
        tabelaLabeli(21) = lblPodpis21
        tabelaLabeli(22) = lblPodpis22
        tabelaLabeli(23) = lblPodpis23

        If l2 < 25 Then
            tabelaLabeli(l2 - 1).Text = " "
            tabelaLabeli(l2 - 1).BackColor = wybraneMiasta
            tabelaLabeli(l2 - 1).ForeColor = wybraneMiasta_tekst
        End If
    End Sub

#End Region

End Class
