' Fills a form that works out numbers for a signature and a pseudonym, and offers vowel
' combinations for the pseudonym in a combo box. On each activation the handler reloads the data
' and shows the signature letter by letter, with its reduced total and a quality rating. It then
' rebuilds a four-row grid of number and letter labels for the pseudonym and sums its vowels, its
' other characters and its digits separately. Those sums are checked against characters of
' CeleEkspresji, and on a match, permutation tables produce vowel strings whose reduced value
' closes the gap to the expected number. Much state is shared through form-level fields such as
' zn, n0, n1, wyraz and blokuj, and the code reads the results of ObliczNumerBis and numereczek
' back from n0 and n1. ZażółćSamogłoski marks grid letters that match the combo's current text,
' and the label mouse handlers record which label was pressed.
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class frmPodpis
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For each non-blank character of the combo's text, turns Gold one label in row B, C or D
    ''' whose text equals that character and whose back colour is still wybraneMiasta. Positions are
    ''' scanned from the last pseudonym position down to the first, checking B, C and then D at each
    ''' one, and Exit For stops at the first hit. A gold label no longer matches, so a letter that
    ''' appears twice in the text colours two different labels. Only the first Len(Pseudonim)
    ''' positions are searched.
    ''' </summary>
    Private Sub ZażółćSamogłoski()
        Dim tA() As Label = {lblPseudoA0, lblPseudoA1, lblPseudoA2, lblPseudoA3, lblPseudoA4, lblPseudoA5, lblPseudoA6, lblPseudoA7, lblPseudoA8, lblPseudoA9, lblPseudoA10, lblPseudoA11, lblPseudoA12, _
        lblPseudoA13, lblPseudoA14, lblPseudoA15, lblPseudoA16, lblPseudoA17, lblPseudoA18, lblPseudoA19, lblPseudoA20, lblPseudoA21, lblPseudoA22, lblPseudoA23}
        Dim tB() As Label = {lblPseudoB0, lblPseudoB1, lblPseudoB2, lblPseudoB3, lblPseudoB4, lblPseudoB5, lblPseudoB6, lblPseudoB7, lblPseudoB8, lblPseudoB9, lblPseudoB10, lblPseudoB11, lblPseudoB12, _
        lblPseudoB13, lblPseudoB14, lblPseudoB15, lblPseudoB16, lblPseudoB17, lblPseudoB18, lblPseudoB19, lblPseudoB20, lblPseudoB21, lblPseudoB22, lblPseudoB23}
        Dim tC() As Label = {lblPseudoC0, lblPseudoC1, lblPseudoC2, lblPseudoC3, lblPseudoC4, lblPseudoC5, lblPseudoC6, lblPseudoC7, lblPseudoC8, lblPseudoC9, lblPseudoC10, lblPseudoC11, lblPseudoC12, _
        lblPseudoC13, lblPseudoC14, lblPseudoC15, lblPseudoC16, lblPseudoC17, lblPseudoC18, lblPseudoC19, lblPseudoC20, lblPseudoC21, lblPseudoC22, lblPseudoC23}
        Dim tD() As Label = {lblPseudoD0, lblPseudoD1, lblPseudoD2, lblPseudoD3, lblPseudoD4, lblPseudoD5, lblPseudoD6, lblPseudoD7, lblPseudoD8, lblPseudoD9, lblPseudoD10, lblPseudoD11, lblPseudoD12, _
        lblPseudoD13, lblPseudoD14, lblPseudoD15, lblPseudoD16, lblPseudoD17, lblPseudoD18, lblPseudoD19, lblPseudoD20, lblPseudoD21, lblPseudoD22, lblPseudoD23}
        Dim i, g As Int16
        g = Len(cboSamogłoski.Text)

        For i = 1 To g
            zn = Mid(cboSamogłoski.Text, i, 1)
            ' Blank characters, such as the spacing placed around letters in the combo entries
            ' built below, mark nothing.
            If Trim(zn) <> Nothing Then
                For j As Int16 = Len(Pseudonim) To 1 Step -1
                    If tB(j - 1).Text = zn And tB(j - 1).BackColor = wybraneMiasta Then
                        tB(j - 1).BackColor = Color.Gold
                        Exit For
                    End If
                    If tC(j - 1).Text = zn And tC(j - 1).BackColor = wybraneMiasta Then
                        tC(j - 1).BackColor = Color.Gold
                        Exit For
                    End If
                    If tD(j - 1).Text = zn And tD(j - 1).BackColor = wybraneMiasta Then
                        tD(j - 1).BackColor = Color.Gold
                        Exit For
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs on every activation, not just the first, so the grid is cleared and the combo list is
    ''' rebuilt each time the form becomes active, as far as korPseudo allows.
    ''' </summary>
    Private Sub frmPodpis_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim tPodpis() As Label = {lblPodpis0, lblPodpis1, lblPodpis2, lblPodpis3, lblPodpis4, lblPodpis5, lblPodpis6, lblPodpis7, lblPodpis8, lblPodpis9, lblPodpis10, lblPodpis11, lblPodpis12, _
            lblPodpis13, lblPodpis14, lblPodpis15, lblPodpis16, lblPodpis17, lblPodpis18, lblPodpis19, lblPodpis20, lblPodpis21, lblPodpis22, lblPodpis23}

        Dim tPseudo() As Label = {lblPseudo0, lblPseudo1, lblPseudo2, lblPseudo3, lblPseudo4, lblPseudo5, lblPseudo6, lblPseudo7, lblPseudo8, lblPseudo9, lblPseudo10, lblPseudo11, lblPseudo12, _
            lblPseudo13, lblPseudo14, lblPseudo15, lblPseudo16, lblPseudo17, lblPseudo18, lblPseudo19, lblPseudo20, lblPseudo21, lblPseudo22, lblPseudo23}

        Dim tA() As Label = {lblPseudoA0, lblPseudoA1, lblPseudoA2, lblPseudoA3, lblPseudoA4, lblPseudoA5, lblPseudoA6, lblPseudoA7, lblPseudoA8, lblPseudoA9, lblPseudoA10, lblPseudoA11, lblPseudoA12, _
            lblPseudoA13, lblPseudoA14, lblPseudoA15, lblPseudoA16, lblPseudoA17, lblPseudoA18, lblPseudoA19, lblPseudoA20, lblPseudoA21, lblPseudoA22, lblPseudoA23}
        Dim tB() As Label = {lblPseudoB0, lblPseudoB1, lblPseudoB2, lblPseudoB3, lblPseudoB4, lblPseudoB5, lblPseudoB6, lblPseudoB7, lblPseudoB8, lblPseudoB9, lblPseudoB10, lblPseudoB11, lblPseudoB12, _
            lblPseudoB13, lblPseudoB14, lblPseudoB15, lblPseudoB16, lblPseudoB17, lblPseudoB18, lblPseudoB19, lblPseudoB20, lblPseudoB21, lblPseudoB22, lblPseudoB23}
        Dim tC() As Label = {lblPseudoC0, lblPseudoC1, lblPseudoC2, lblPseudoC3, lblPseudoC4, lblPseudoC5, lblPseudoC6, lblPseudoC7, lblPseudoC8, lblPseudoC9, lblPseudoC10, lblPseudoC11, lblPseudoC12, _
            lblPseudoC13, lblPseudoC14, lblPseudoC15, lblPseudoC16, lblPseudoC17, lblPseudoC18, lblPseudoC19, lblPseudoC20, lblPseudoC21, lblPseudoC22, lblPseudoC23}
        Dim tD() As Label = {lblPseudoD0, lblPseudoD1, lblPseudoD2, lblPseudoD3, lblPseudoD4, lblPseudoD5, lblPseudoD6, lblPseudoD7, lblPseudoD8, lblPseudoD9, lblPseudoD10, lblPseudoD11, lblPseudoD12, _
            lblPseudoD13, lblPseudoD14, lblPseudoD15, lblPseudoD16, lblPseudoD17, lblPseudoD18, lblPseudoD19, lblPseudoD20, lblPseudoD21, lblPseudoD22, lblPseudoD23}

        Dim i As Int16

        ' Puts the form at its parent's origin and sizes it 20 pixels narrower and 43 pixels
        ' shorter than frmEzo, which frmPodpis_Load sets as the MDI parent.
        Left = 0
        Top = 0
        forma = "Podpis"
        Height = frmEzo.Height - 43
        Width = frmEzo.Width - 20

        wczytajPodpisLocal()

        ' New Date throws if y, m and d do not form a valid date, so they must hold one by this
        ' point.
        Data.Value = New Date(y, m, d)

        ObliczDatę()

        ' Each frame can be edited only if its own flag is set; Akcept is cleared on every
        ' activation.
        fraPodpis.Enabled = korPodpis
        fraPseudonim.Enabled = korPseudo
        Akcept = False

        If Podpis <> Nothing Then
            ' Upper-cases the signature and pads it with spaces to 24 characters, one for each
            ' lblPodpis label, so Podpis must have at most 24 characters.
            wyraz = UCase(Podpis) & Space(24 - Len(Podpis))
            ' blokuj stays True while labels and the combo are filled, and it is set back to False
            ' on both ways out of this handler.
            blokuj = True

            n1 = 0
            ' All 24 positions are written and coloured, padding spaces included, and the value
            ' ObliczNumerBis leaves in n0 for each position is added to n1.
            For j As Byte = 1 To Len(wyraz)
                zn = Mid(wyraz, j, 1)
                tPodpis(j - 1).Text = zn
                tPodpis(j - 1).BackColor = wybraneMiasta
                tPodpis(j - 1).ForeColor = wybraneMiasta_tekst

                ObliczNumerBis(j)
                n1 += n0
            Next
            ' numereczek works on n1 in place. The reduced signature sum becomes podpisik, then
            ' the same routine reduces podpisik plus DrogaŻycia for txtPrzyszłość, and DrogaŻycia
            ' alone for DrogaŻ.
            numereczek()
            podpisik = n1
            txtObecnyPodpis.Text = podpisik.ToString
            n1 += DrogaŻycia
            numereczek()
            txtPrzyszłość.Text = n1.ToString
            n1 = DrogaŻycia
            numereczek()
            DrogaŻ = n1
            ' Only the first character of JakośćPodpisu's result, read as a number, picks the
            ' rating. 3 gives gold "doskonały", 2 light green "dobry" and 1 light yellow
            ' "możliwy". Anything else, a non-digit included since Val then gives 0, gives light
            ' red "zły".
            If Val(VB.Left(JakośćPodpisu(DrogaŻ, podpisik).ToString, 1)) = 3 Then
                txtJakość.BackColor = Color.Gold
                txtJakość.Text = "doskonały"
            ElseIf Val(VB.Left(JakośćPodpisu(DrogaŻ, podpisik).ToString, 1)) = 2 Then
                txtJakość.BackColor = Color.FromArgb(192, 255, 192)
                txtJakość.Text = "dobry"
            ElseIf Val(VB.Left(JakośćPodpisu(DrogaŻ, podpisik).ToString, 1)) = 1 Then
                txtJakość.BackColor = Color.FromArgb(255, 255, 192)
                txtJakość.Text = "możliwy"
            Else
                txtJakość.BackColor = Color.FromArgb(255, 192, 192)
                txtJakość.Text = "zły"
            End If
        End If
        If korPseudo = True Then

            ' Clears all 24 columns to navy with no text, so positions beyond the current
            ' pseudonym stay empty.
            For j As Int16 = 0 To 23
                tPseudo(j).BackColor = Color.Navy
                tPseudo(j).Text = Nothing
                tA(j).BackColor = Color.Navy
                tA(j).ForeColor = Color.White
                tA(j).Text = Nothing
                tB(j).BackColor = Color.Navy
                tB(j).ForeColor = Color.White
                tB(j).Text = Nothing
                tC(j).BackColor = Color.Navy
                tC(j).ForeColor = Color.White
                tC(j).Text = Nothing
                tD(j).BackColor = Color.Navy
                tD(j).ForeColor = Color.White
                tD(j).Text = Nothing
            Next


            wyraz = Pseudonim

            ' These are shared counters for the loop below. n2 totals every character, n3 the
            ' vowels, n4 the other non-blank characters and n5 the digits 1 to 9. wyraz2 collects
            ' those digits, and wyraz3 and wyraz4 split them by their n0 value.
            j = 0
            k0 = 0
            n2 = 0
            n3 = 0
            n4 = 0
            n5 = 0
            wyraz2 = Nothing
            wyraz3 = Nothing
            wyraz4 = Nothing
            For nr As Int16 = 1 To Len(wyraz)
                zn = Mid(wyraz, nr, 1)
                ObliczNumerBis(nr)
                n2 += n0
                ' And binds tighter than Or, so only Y depends on iDruk(1) being "T". A, E, I, O,
                ' U, Ą, Ę and Ó always count as vowels, while a Y under any other setting falls
                ' through to n4.
                If zn = "A" Or zn = "E" Or zn = "I" Or zn = "O" Or zn = "U" Or zn = "Ą" Or zn = "Ę" Or zn = "Ó" Or zn = "Y" And iDruk(1) = "T" Then
                    n3 += n0
                ElseIf Trim(zn) <> Nothing Then
                    ' Only codes 49 to 57, the characters "1" to "9", count as digits; "0" and all
                    ' letters go to n4.
                    If Asc(zn) < 49 Or Asc(zn) > 57 Then
                        n4 += n0
                    Else
                        n5 += n0

                        wyraz2 = wyraz2 & zn
                        ' A digit with n0 of 9, or of 7 when iDruk(1) is "N", goes to wyraz4. One
                        ' with n0 of 1, 3, 5 or 6 goes to wyraz3, and any other digit stays only
                        ' in wyraz2.
                        If n0 = 7 And iDruk(1) = "N" Or n0 = 9 Then
                            wyraz4 = wyraz4 & zn
                        ElseIf n0 = 1 Or n0 = 3 Or n0 = 5 Or n0 = 6 Then
                            wyraz3 = wyraz3 & zn
                        End If
                    End If
                End If
                j = 0
                If Asc(zn) > 48 And Asc(zn) < 58 Then
                    tA(nr - 1 - j).BackColor = wybraneMiasta
                    tA(nr - 1 - j).ForeColor = wybraneMiasta_tekst
                    tB(nr - 1 - j).BackColor = wybraneMiasta
                    tB(nr - 1 - j).ForeColor = wybraneMiasta_tekst
                    tC(nr - 1 - j).BackColor = wybraneMiasta
                    tC(nr - 1 - j).ForeColor = wybraneMiasta_tekst
                    tD(nr - 1 - j).BackColor = wybraneMiasta
                    tD(nr - 1 - j).ForeColor = wybraneMiasta_tekst

                ElseIf Asc(zn) > 64 And Asc(zn) < 74 Then
                    tB(nr - 1 - j).ForeColor = Color.Gold
                ElseIf Asc(zn) > 73 And Asc(zn) < 83 Then
                    tC(nr - 1 - j).ForeColor = Color.Gold
                ElseIf Asc(zn) > 82 And Asc(zn) < 91 Then
                    tD(nr - 1 - j).ForeColor = Color.Gold
                End If
                ' The column's contents depend on n0 alone, not on the character. For n0 of 1 to 9
                ' it writes that digit in row A and the letters of that value in rows B to D, so
                ' n0 = 4 gives 4, D, M, V. n0 = 0 writes spaces, and n0 = 9 leaves row D empty
                ' because that row ends at Z.
                If n0 = 0 Then
                    tA(nr - 1 - j).Text = " "
                    tB(nr - 1 - j).Text = " "
                    tC(nr - 1 - j).Text = " "
                    tD(nr - 1 - j).Text = " "
                    j = j + 1
                ElseIf n0 = 1 Then
                    tA(nr - 1 - j).Text = "1"
                    tB(nr - 1 - j).Text = "A"
                    tC(nr - 1 - j).Text = "J"
                    tD(nr - 1 - j).Text = "S"
                ElseIf n0 = 2 Then
                    tA(nr - 1 - j).Text = "2"
                    tB(nr - 1 - j).Text = "B"
                    tC(nr - 1 - j).Text = "K"
                    tD(nr - 1 - j).Text = "T"
                ElseIf n0 = 3 Then
                    tA(nr - 1 - j).Text = "3"
                    tB(nr - 1 - j).Text = "C"
                    tC(nr - 1 - j).Text = "L"
                    tD(nr - 1 - j).Text = "U"
                ElseIf n0 = 4 Then
                    tA(nr - 1 - j).Text = "4"
                    tB(nr - 1 - j).Text = "D"
                    tC(nr - 1 - j).Text = "M"
                    tD(nr - 1 - j).Text = "V"
                ElseIf n0 = 5 Then
                    tA(nr - 1 - j).Text = "5"
                    tB(nr - 1 - j).Text = "E"
                    tC(nr - 1 - j).Text = "N"
                    tD(nr - 1 - j).Text = "W"
                ElseIf n0 = 6 Then
                    tA(nr - 1 - j).Text = "6"
                    tB(nr - 1 - j).Text = "F"
                    tC(nr - 1 - j).Text = "O"
                    tD(nr - 1 - j).Text = "X"
                ElseIf n0 = 7 Then
                    tA(nr - 1 - j).Text = "7"
                    tB(nr - 1 - j).Text = "G"
                    tC(nr - 1 - j).Text = "P"
                    tD(nr - 1 - j).Text = "Y"
                ElseIf n0 = 8 Then
                    tA(nr - 1 - j).Text = "8"
                    tB(nr - 1 - j).Text = "H"
                    tC(nr - 1 - j).Text = "Q"
                    tD(nr - 1 - j).Text = "Z"
                ElseIf n0 = 9 Then
                    tA(nr - 1 - j).Text = "9"
                    tB(nr - 1 - j).Text = "I"
                    tC(nr - 1 - j).Text = "R"
                    tD(nr - 1 - j).Text = Nothing
                End If
            Next
            k = 0
            ' Copies the pseudonym into its own row and shows digits as blanks. Both branches
            ' store the running index, so b(i) ends up equal to i for every position.
            For j As Int16 = 1 To Len(Pseudonim)
                zn = Mid(Pseudonim, j, 1)
                tPseudo(j - 1).Text = zn
                tPseudo(j - 1).BackColor = wybraneMiasta
                tPseudo(j - 1).ForeColor = wybraneMiasta_tekst

                If Asc(zn) > 48 And Asc(zn) < 58 Then
                    b(j - 1) = k
                    k += 1
                    tPseudo(j - 1).Text = " "
                Else
                    b(j - 1) = k
                    k += 1
                    tPseudo(j - 1).Text = zn
                End If
            Next

            ' The vowel sum and the other-character sum are each added to their base (bazasam,
            ' bazaspg) and reduced. These two results plus the digit sum, reduced again, must
            ' equal the digit at position 12 of CeleEkspresji.
            n1 = bazasam + n3
            numereczek()
            pseudosam = n1
            n1 = bazaspg + n4
            numereczek()
            pseudospg = n1
            n1 = pseudosam + pseudospg + n5
            numereczek()
            If CShort(n1) <> CShort(Mid(CeleEkspresji, 12, 1)) Then
                MsgBox("Niezgodność wibracji celów", MsgBoxStyle.Exclamation, "Błąd obliczania pseudonimu")
                ' Leaving here skips the rest, so cmdAkceptuj is not shown; the combo list is
                ' emptied and blokuj reset first.
                cboSamogłoski.Items.Clear()
                blokuj = False
                Exit Sub
            Else


                ' Position 2 of CeleEkspresji is the target that the offered vowel combinations
                ' aim for.
                txtObecna.Text = pseudosam.ToString
                txtOczekiwana.Text = Mid(CeleEkspresji, 2, 1)

                ok = 0
                lj = 0
                k3 = Len(wyraz2)


                ' ik is how much the offered vowels must add. In VB True is -1, so the next line
                ' adds 9 when ik is below 1: a target of 3 with pseudosam 5 gives -2 + 9 = 7, and
                ' equal values give 9.
                ik = CType(txtOczekiwana.Text, Int16) - pseudosam
                ik = ik - 9 * (ik < 1)
                cboSamogłoski.Items.Clear()
                ' Combinations are built only when wyraz3 holds at most 8 digits; with more, the
                ' list stays empty and nothing is selected.
                If Len(wyraz3) <= 8 Then
                    For ile As Int16 = 1 To Len(wyraz3)
                        ObliczPermutacje(ile)
                        ' zet, read after ObliczPermutacje(ile), bounds the loop. Each perm takes
                        ' the perm-th block of ile characters from wibrasam(Len(wyraz3), ile), and
                        ' each character of that block is a position in wyraz3. With ile = 2, perm
                        ' 3 takes characters 5 and 6.
                        For perm As Int16 = 1 To zet
                            wyraz6 = Mid(wibrasam(Len(wyraz3), ile), ile * (perm - 1) + 1, ile)
                            n1 = 0
                            wyraz = " "
                            ' The wyraz3 digit at each chosen position is added to n1 and turned
                            ' into a letter through alfasam, followed by three spaces. Digit 5
                            ' gives "E" and 1 gives "A", and the entry starts with one space.
                            For j As Int16 = 1 To Len(wyraz6)
                                k = CType(Mid(wyraz6, j, 1), Byte)
                                n1 += CType(Mid(wyraz3, k, 1), Int16)
                                wyraz = wyraz & Mid(alfasam, CType(Mid(wyraz3, k, 1), Int16), 1) & Space(3)
                            Next
                            numereczek()

                            ' Only a combination whose reduced sum equals ik is considered. k1
                            ' counts its letters plus the wyraz4 digits, k2 counts its letters
                            ' alone, and k3 counts all digits in the pseudonym.
                            If ik = n1 Then
                                k1 = Len(wyraz6 & wyraz4)
                                k2 = Len(wyraz6)
                                ' h1 and h2 bound the number of letters by the digit count k3. For
                                ' k3 = 5, h1 = Int(1.25 + 0.8) = 2 and h2 = Int(2.5 + 0.6) = 3;
                                ' above 16 digits, h2 is fixed at 8.
                                h1 = Int(k3 / 4 + 0.8)
                                If k3 <= 16 Then
                                    h2 = Int(k3 / 2 + 0.6)
                                ElseIf k3 > 16 Then
                                    h2 = 8
                                End If
                                If k3 = 1 Or (k1 >= h1 And k2 <= h2) Then
                                    ' Searches the first lj+1 entries for wyraz. Only when no
                                    ' match is found does the loop end with i = lj + 1, which the
                                    ' next test uses to keep duplicates out.
                                    For i = 0 To lj
                                        If cboSamogłoski.Items.Count > i Then
                                            If cboSamogłoski.Items(i).ToString = wyraz Then
                                                Exit For
                                            End If
                                        End If
                                    Next
                                    If i = lj + 1 Then
                                        ' A new entry needs non-blank text and between h1 and h2
                                        ' letters; lj and ok record that one was added.
                                        If Trim(wyraz) <> "" And k2 <= h2 And k2 >= h1 Then
                                            cboSamogłoski.Items.Add(wyraz)
                                            lj += 1
                                            ok = 1
                                        End If
                                        ' h is how many wyraz4 digits still fit under h2 after the
                                        ' combination's letters. With h2 = 3, two letters and two
                                        ' wyraz4 digits give k1 = 4, so h = 2 - (4 - 3) = 1.
                                        ' TwórzPokrewne runs only when h is positive.
                                        If k3 > 1 Then
                                            If k1 <= h2 Then
                                                h = Len(wyraz4)
                                            Else
                                                h = Len(wyraz4) - (k1 - h2)
                                            End If
                                            If h > 0 Then
                                                TwórzPokrewne()
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next perm
                    Next ile

                    ' When at least one entry was added, the first entry becomes the combo text
                    ' and wyraz5 is set to "start".
                    If ok = 1 Then
                        wyraz5 = "start"
                        cboSamogłoski.Text = cboSamogłoski.Items(0).ToString
                    End If
                End If
            End If
        End If
        ' The accept button appears only when both a signature and a pseudonym are present and the
        ' goal check above did not leave the handler early.
        If Podpis <> Nothing And Pseudonim <> Nothing Then
            cmdAkceptuj.Visible = True
        End If

        blokuj = False

    End Sub

    ''' <summary>
    ''' Makes the form an MDI child of frmEzo and sets alfasam, which turns digits into vowels by
    ''' position. 1 is A, 3 U, 5 E, 6 O, 7 Y and 9 I, with spaces at 2, 4 and 8.
    ''' </summary>
    Private Sub frmPodpis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MdiParent = frmEzo
        alfasam = "A U EOY I"
        ' lo and l2 start at 0 when the form loads; the mouse handlers below then set l0, l1 and
        ' l2.
        lo = 0
        l2 = 0
    End Sub

    ''' <summary>
    ''' Pressing lblPodpisA0 stores its index 0 in l0, sets l1 to 0 and l2 to 25, shows the label
    ''' white on red and sets zn to "1", which is the index plus one as text.
    ''' </summary>
    Private Sub lblPodpisA0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPodpisA0.MouseDown
        l0 = 0
        l1 = 0
        l2 = 25
        lblPodpisA0.BackColor = Color.Red
        lblPodpisA0.ForeColor = Color.White
        zn = "1"
    End Sub
    ''' <summary>
    ''' On release the label goes back to wybraneMiasta colours, unless its back colour has turned
    ''' Gold in the meantime, so a gold mark survives the click.
    ''' </summary>
    Private Sub lblPodpisA0_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPodpisA0.MouseUp
        If lblPodpisA0.BackColor <> Color.Gold Then
            lblPodpisA0.BackColor = wybraneMiasta
            lblPodpisA0.ForeColor = wybraneMiasta_tekst
        End If

    End Sub
    ''' <summary>
    ''' Same as lblPodpisA0_MouseDown, with index 1 and zn "2".
    ''' </summary>
    Private Sub lblPodpisA1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPodpisA1.MouseDown
        l0 = 1
        l1 = 0
        l2 = 25
        lblPodpisA1.BackColor = Color.Red
        lblPodpisA1.ForeColor = Color.White
        zn = "2"
    End Sub
    ''' <summary>
    ''' Same restore rule as lblPodpisA0_MouseUp; a Gold label keeps its colours.
    ''' </summary>
    Private Sub lblPodpisA1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPodpisA1.MouseUp
        If lblPodpisA1.BackColor <> Color.Gold Then
            lblPodpisA1.BackColor = wybraneMiasta
            lblPodpisA1.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    ''' <summary>
    ''' Same as lblPodpisA0_MouseDown, with index 2 and zn "3".
    ''' </summary>
    Private Sub lblPodpisA2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPodpisA2.MouseDown
        l0 = 2
        l1 = 0
        l2 = 25
        lblPodpisA2.BackColor = Color.Red
        lblPodpisA2.ForeColor = Color.White
        zn = "3"
    End Sub

    Private Sub lblPodpisA2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPodpisA2.MouseUp
        If lblPodpisA2.BackColor <> Color.Gold Then
            lblPodpisA2.BackColor = wybraneMiasta
            lblPodpisA2.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    ''' <summary>
    ''' Same as lblPodpisA0_MouseDown, with index 3 and zn "4".
    ''' </summary>
    Private Sub lblPodpisA3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPodpisA3.MouseDown
        l0 = 3
        l1 = 0
        l2 = 25
        lblPodpisA3.BackColor = Color.Red
        lblPodpisA3.ForeColor = Color.White
        zn = "4"

    End Sub

    Private Sub lblPodpisA3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPodpisA3.MouseUp
        If lblPodpisA3.BackColor <> Color.Gold Then
            lblPodpisA3.BackColor = wybraneMiasta
            lblPodpisA3.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    ''' <summary>
    ''' Same as lblPodpisA0_MouseDown, with index 4 and zn "5".
    ''' </summary>
    Private Sub lblPodpisA4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPodpisA4.MouseDown
        l0 = 4
        l1 = 0
        l2 = 25
        lblPodpisA4.BackColor = Color.Red
        lblPodpisA4.ForeColor = Color.White
        zn = "5"
    End Sub

    Private Sub lblPodpisA4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPodpisA4.MouseUp
        If lblPodpisA4.BackColor <> Color.Gold Then
            lblPodpisA4.BackColor = wybraneMiasta
            lblPodpisA4.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    ''' <summary>
    ''' Same as lblPodpisA0_MouseDown, with index 5 and zn "6"; zn always holds the pressed index
    ''' plus one.
    ''' </summary>
    Private Sub lblPodpisA5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPodpisA5.MouseDown
        l0 = 5
        l1 = 0
        l2 = 25
        lblPodpisA5.BackColor = Color.Red
        lblPodpisA5.ForeColor = Color.White
        zn = "6"
    End Sub

    ''' <summary>
    ''' Restores lblPodpisA5 unless it is Gold, following the same rule as the other lblPodpisA
    ''' labels.
    ''' </summary>
    Private Sub lblPodpisA5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPodpisA5.MouseUp
        If lblPodpisA5.BackColor <> Color.Gold Then
            lblPodpisA5.BackColor = wybraneMiasta
            lblPodpisA5.ForeColor = wybraneMiasta_tekst
        End If
    End Sub


End Class
