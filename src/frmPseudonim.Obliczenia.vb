' Searches the male or female name files for names whose letters fit the digit counts still left
' over, and offers the matches as pseudonyms. It also turns the selected name fields into digit
' sums. After each ObliczNumerBis call the code reads zn and n0 for that character, and numereczek
' takes and returns its value in n1, so both work on shared form fields rather than on arguments.
' ObliczBazę fills bazasam, which SprawdźDuszę adds to its own vowel sum. DobierzDalsze fills
' wyraz2, wyraz3 and wyraz4 before it calls SprawdźDuszę for each fitting name, while SprawdźCele
' and SprawdźDrugąLiterę report through op and j.
Partial Public Class frmPseudonim
    Inherits System.Windows.Forms.Form


#Region "Metody -3"
    ''' <summary>
    ''' Walks every record of the chosen name file from record 1 and keeps a name only when each of
    ''' its letters can be taken from the remaining digit counts in da. The counts are saved in de
    ''' and restored before every record and again at the end, and wyraz and CurrentRecord are put
    ''' back too. Callers therefore see only the combo box and the iks and ij fields changed.
    ''' </summary>
    Public Sub DobierzDalsze()
        Dim n, k As Short
        AktualnyRecord = CurrentRecord
        CurrentRecord = 1
        wyraz1 = wyraz
        For n = 0 To 8
            de(n) = da(n)
        Next n
        ' Only "m" and "k" are handled; any other value adds nothing and just restores the saved
        ' state.
        If txtPłeć.Text = "m" Then
            Do While CurrentRecord <= LastRecord
                FileGet(Imiona_mNum, objYM, CurrentRecord)  'funkcja I/O
                Imiona_m = objYM
                For n = 0 To 8
                    da(n) = de(n)
                Next n
                wyraz = Trim(Imiona_m.imie) ' konwertuje string handling struktury
                ' Each letter takes one unit from the count of its digit n0. Example: da(0)=1 and
                ' da(2)=2, with a two-letter name whose letters give 1 and 3, leaves da(0)=0 and
                ' da(2)=1.
                For n = 1 To Len(wyraz)
                    Call ObliczNumerBis((n))
                    ' A letter whose digit count is already used up stops the scan early, leaving
                    ' n at or below the name's length.
                    If da(n0 - 1) <= 0 Then Exit For
                    da(n0 - 1) = da(n0 - 1) - 1 'odejmuje od tablici szukającej wynik
                Next n
                ' n equals Len+1 only when the loop ran to completion, so the name fits; an empty
                ' name fits trivially. A name equal to the starting word is skipped.
                If n = Len(wyraz) + 1 And wyraz <> wyraz1 Then GoTo dalej0
                GoTo dalej1
dalej0:         wyraz = wyraz1 & " " & wyraz
                ' The leftover counts become digits: continuing the example, da(2)=1 gives wyraz2
                ' " 3" and wyraz3 "3". The leading space in wyraz2 separates it from the name when
                ' both go into the combo box.
                wyraz2 = " " : wyraz3 = "" : wyraz4 = ""    'konwertuje do formatu string handling bilion-pseudo
                For n = 0 To 8
                    For k = 1 To da(n)
                        zn = CStr(n + 1)
                        wyraz2 = wyraz2 & zn
                        ' And binds before Or, so 1, 3, 5 and 6 always go to wyraz3 and 7 goes
                        ' there only when iDruk(1) is "T"; 2, 4 and 8 appear only in wyraz2.
                        If zn = "1" Or zn = "3" Or zn = "5" Or zn = "6" Or zn = "7" And iDruk(1) = "T" Then 'pseudonim bez wibracji chaotycznej
                            wyraz3 = wyraz3 & zn
                        ElseIf zn = "7" And iDruk(1) <> "T" Or zn = "9" Then ' przysłówki w drugiej części
                            wyraz4 = wyraz4 & zn
                        End If
                    Next k
                Next n
                Call SprawdźDuszę() ' sprawdza usłyszaną przez pseudonim dusze
                ' With iks1 at 0 every accepted name is listed; otherwise the first accepted name
                ' only sets iks3 and ends the search.
                If ok = 1 Then
                    m2 = CInt(ok)
                    If iks1 = 0 Then
                        cboPseudonim.Items.Add(wyraz & wyraz2)
                        iks2 = 1
                    Else
                        iks3 = 1
                        Exit Do
                    End If
                End If
                ' ij counts names that fit the counts, whether or not they passed SprawdźDuszę;
                ' names that do not fit jump past it.
                ij = ij + 1
dalej1:         CurrentRecord = CurrentRecord + 1
            Loop
        ElseIf txtPłeć.Text = "k" Then
            Do While CurrentRecord <= LastRecord
                FileGet(Imiona_kNum, objYK, CurrentRecord)  'funkcja I/O
                Imiona_k = objYK
                For n = 0 To 8
                    da(n) = de(n)
                Next n
                wyraz = Trim(Imiona_k.imie) ' konwertuje string handling struktury
                For n = 1 To Len(wyraz)
                    Call ObliczNumerBis((n))
                    If da(n0 - 1) <= 0 Then Exit For
                    da(n0 - 1) = da(n0 - 1) - 1 'odejmuje od tablici szukającej wynik
                Next n
                If n = Len(wyraz) + 1 And wyraz <> wyraz1 Then GoTo dalej2
                GoTo dalej3
dalej2:         wyraz = wyraz1 & " " & wyraz
                wyraz2 = " " : wyraz3 = Nothing : wyraz4 = Nothing 'konwertuje do formatu string handling bilion-pseudo
                For n = 0 To 8
                    For k = 1 To da(n)
                        zn = CStr(n + 1)
                        wyraz2 = wyraz2 & zn
                        If zn = "1" Or zn = "3" Or zn = "5" Or zn = "6" Or zn = "7" And iDruk(1) = "T" Then 'pseudonim bez wibracji chaotycznej
                            wyraz3 = wyraz3 & zn
                        ElseIf zn = "7" And iDruk(1) <> "T" Or zn = "9" Then ' przysłówki w drugiej części
                            wyraz4 = wyraz4 & zn
                        End If
                    Next k
                Next n
                Call SprawdźDuszę() ' sprawdza usłyszaną przez pseudonim dusze
                If ok = 1 Then
                    If iks1 = 0 Then
                        cboPseudonim.Items.Add(wyraz & wyraz2)
                        iks2 = 1
                    Else
                        iks3 = 1
                        Exit Do
                    End If
                End If
                ij = ij + 1
dalej3:         CurrentRecord = CurrentRecord + 1
            Loop
        End If
        ' Restoring wyraz, the record pointer and da lets the search be run again with the same
        ' inputs.
        wyraz = wyraz1 : CurrentRecord = AktualnyRecord
        For n = 0 To 8 'przepisywanie tablicy wyniku do tablicy szukającej
            da(n) = de(n)
        Next n
    End Sub
    ''' <summary>
    ''' Concatenates the selected name fields without separators and splits their letter values into
    ''' a vowel sum (bazasam) and a sum of the rest (bazaspg). Each sum and their total are then
    ''' passed through numereczek.
    ''' </summary>
    Public Sub ObliczBazę()
        Dim n As Short
        bazasam = 0 : bazaspg = 0 : bazalit = 0 : wyraz = Nothing
        ' optPodpis uses the Uzy flags and optPseudo the Akt flags; with neither checked, wyraz
        ' stays empty and all three sums are numereczek applied to 0.
        If optPodpis.Checked = True Then
            If Uzy1 = True Then wyraz = wyraz & Trim(txtImię1.Text)
            If Uzy2 = True Then wyraz = wyraz & Trim(txtImię2.Text)
            If Uzy3 = True Then wyraz = wyraz & Trim(txtImię3.Text)
            If Uzy4 = True Then wyraz = wyraz & Trim(txtNazwisko1.Text)
            If Uzy5 = True Then wyraz = wyraz & Trim(txtNazwisko2.Text)
            If Uzy6 = True Then wyraz = wyraz & Trim(txtNazwisko3.Text)
        ElseIf optPseudo.Checked = True Then
            If Akt1 = True Then wyraz = wyraz & Trim(txtImię1.Text)
            If Akt2 = True Then wyraz = wyraz & Trim(txtImię2.Text)
            If Akt3 = True Then wyraz = wyraz & Trim(txtImię3.Text)
            If Akt4 = True Then wyraz = wyraz & Trim(txtNazwisko1.Text)
            If Akt5 = True Then wyraz = wyraz & Trim(txtNazwisko2.Text)
            If Akt6 = True Then wyraz = wyraz & Trim(txtNazwisko3.Text)
        End If
        For n = 1 To Len(wyraz)
            Call ObliczNumerBis((n))
            ' As And binds before Or, Y counts as a vowel only when iDruk(1) is "T"; otherwise it
            ' falls to the consonant sum.
            If zn = "A" Or zn = "E" Or zn = "I" Or zn = "O" Or zn = "U" _
            Or zn = "Ą" Or zn = "Ę" Or zn = "Ó" Or zn = "Y" And iDruk(1) = "T" Then
                bazasam = bazasam + n0
            ElseIf zn = " " Or Asc(zn) > 64 Then
                bazaspg = bazaspg + n0
            Else : Beep()
                Exit Sub
            End If
        Next n
        ' numereczek works on n1 in place, so each value is loaded into n1, processed and read
        ' back.
        n1 = bazasam : Call numereczek() : bazasam = n1
        n1 = bazaspg : Call numereczek() : bazaspg = n1
        bazalit = bazasam + bazaspg
        n1 = bazalit : Call numereczek() : bazalit = n1
    End Sub
    ''' <summary>
    ''' Reloads the name fields from the stored name variables and rebuilds wyraz from the fields
    ''' whose checkbox is set for the current mode. It relabels slots five and six as surname or
    ''' pseudonym according to Pse1 and Pse2, then copies the lekar counts into the vibration boxes
    ''' and wibra.
    ''' </summary>
    Private Sub ObliczZawartość() ' dane trafiają w pola tekstowe i stringi
        Dim txtWibra() As TextBox = {txtWibra0, txtWibra1, txtWibra2, txtWibra3, txtWibra4, txtWibra5, txtWibra6, txtWibra7, txtWibra8}
        Dim txtZawPseudo() As TextBox = {txtZawPseudo0, txtZawPseudo1, txtZawPseudo2, txtZawPseudo3, txtZawPseudo4, txtZawPseudo5, txtZawPseudo6, txtZawPseudo7, txtZawPseudo8}
        Dim txtZawCałko() As TextBox = {txtZawCałko0, txtZawCałko1, txtZawCałko2, txtZawCałko3, txtZawCałko4, txtZawCałko5, txtZawCałko6, txtZawCałko7, txtZawCałko8}
        ' The For declares its own local n1, so the shared n1 used by numereczek is not changed
        ' here.
        For n1 As Short = 1 To 9
            lekar(n1) = 0
            txtWibra(n1 - 1).Text = "0"
        Next n1
        wyraz = Nothing
        txtImię1.Text = Imie1
        ' A field counts when it is not empty and either its Uży box is checked in signature mode
        ' or its Akt box in pseudonym mode.
        If ((chkUży1.Checked = True And optPodpis.Checked = True) Or (chkAkt1.Checked = True And optPseudo.Checked = True)) And txtImię1.Text <> Nothing Then
            wyraz = wyraz & Trim(txtImię1.Text)
        End If
        txtImię2.Text = Imie2
        If ((chkUży2.Checked = True And optPodpis.Checked = True) Or (chkAkt2.Checked = True And optPseudo.Checked = True)) And txtImię2.Text <> Nothing Then
            wyraz = wyraz & Trim(txtImię2.Text)
        End If
        txtImię3.Text = Imie3
        If ((chkUży3.Checked = True And optPodpis.Checked = True) Or (chkAkt3.Checked = True And optPseudo.Checked = True)) And txtImię3.Text <> Nothing Then
            wyraz = wyraz & Trim(txtImię3.Text)
        End If
        txtNazwisko1.Text = Nazwisko1
        If ((chkUży4.Checked = True And optPodpis.Checked = True) Or (chkAkt4.Checked = True And optPseudo.Checked = True)) And txtNazwisko1.Text <> Nothing Then
            wyraz = wyraz & Trim(txtNazwisko1.Text)
        End If
        txtNazwisko2.Text = Nazwisko2
        ' When slot five holds a pseudonym, its Akt box is cleared before the check below, so in
        ' pseudonym mode that field never enters wyraz.
        If Pse1 = False Then
            chkUży5.Text = "Drugie Nazwisko"
        Else
            chkUży5.Text = "Pseudonim"
            chkAkt5.Checked = False
            cboPseudonim.Text = Nazwisko2
        End If
        If ((chkUży5.Checked = True And optPodpis.Checked = True) Or (chkAkt5.Checked = True And optPseudo.Checked = True)) And txtNazwisko2.Text <> Nothing Then
            wyraz = wyraz & Trim(txtNazwisko2.Text)
        End If
        txtNazwisko3.Text = Nazwisko3
        ' Every combination of Pse1 and Pse2 gets labels here. Wherever slot six is a pseudonym,
        ' its Akt box is cleared before it is tested.
        If Pse1 = True And Pse2 = True Then
            chkUży5.Text = "Pseudonim 1"
            chkUży6.Text = "Pseudonim 2"
            chkAkt5.Checked = False
            chkAkt6.Checked = False
        ElseIf Pse1 = False And Pse2 = True Then
            chkUży6.Text = "Pseudonim"
            chkAkt6.Checked = False
        ElseIf Pse1 = True And Pse2 = False Then
            chkUży6.Text = "Drugie Nazwisko"
        ElseIf Pse1 = False And Pse2 = False Then
            chkUży5.Text = "Drugie Nazwisko"
            chkUży6.Text = "Trzecie Nazwisko"
        End If
        If ((chkUży6.Checked = True And optPodpis.Checked = True) Or (chkAkt6.Checked = True And optPseudo.Checked = True)) And txtNazwisko3.Text <> Nothing Then
            wyraz = wyraz & Trim(txtNazwisko3.Text)
        End If
        ' Nazwisko3 is appended after a space to whatever the combo text holds, whether or not
        ' Pse1 put Nazwisko2 there.
        cboPseudonim.Text = cboPseudonim.Text & " " & Nazwisko3
        ZapełńTooltip() 'funkcja
        'WYPEŁNIENIE WIBRACJI RUCHOMYCH
        For n1 As Short = 1 To 9
            txtWibra(n1 - 1).Text = lekar(n1).ToString
            txtZawPseudo(n1 - 1).Text = Nothing
            txtZawCałko(n1 - 1).Text = Nothing
            wibra(n1 - 1) = lekar(n1)
            zawPseudo(n1 - 1) = 0
            zawCałko(n1 - 1) = 0
        Next n1
    End Sub
    ''' <summary>
    ''' Sets op to 1 and clears it to 0 when any rule below matches. The rules use np, the years
    ''' between the first and second day/month/year triples, the month gap nl and sums passed
    ''' through numereczek.
    ''' </summary>
    Public Sub SprawdźCele()
        op = 1
        ' Example: d1bior 10, m1bior 5, y1bior 1980 against d2bior 1, m2bior 3, y2bior 2010 gives
        ' np = 29 and nl = 2. With m2bior 6 instead, it gives np = 30 and nl = 1.
        If m1bior > m2bior Or (m1bior = m2bior And d1bior > d2bior) Then
            np = y2bior - y1bior - 1
            nl = m1bior - m2bior
        ElseIf m1bior < m2bior Or (m1bior = m2bior And d1bior <= d2bior) Then
            np = y2bior - y1bior
            nl = m2bior - m1bior
        End If
        ' The text converts implicitly, so a non-numeric or empty life-path field raises
        ' InvalidCastException. n0 keeps the processed life path, and n1 then holds the processed
        ' y1bior for the later test against 6.
        n1 = txtDrogaŻycia.Text : Call numereczek() : n0 = n1 ' obliczam redukcje drogi życia
        n1 = y1bior : Call numereczek() ' obliczam numerologujaca rok pseudonimu
        If n0 = 4 And (m1bior = 7 Or d1bior = 7 Or d1bior = 16 Or d1bior = 25) Then op = 0
        ' And binds before Or, so np = 28 with nl below 4 clears op regardless of m1bior; the same
        ' grouping applies to the next two tests.
        If m1bior = 6 And np < 28 Or np = 28 And nl < 4 Then op = 0
        If (d1bior = 6 Or d1bior = 15 Or d1bior = 24) And np < 56 Or np = 56 And nl < 8 Then op = 0
        If n1 = 6 And np > 56 Or np = 56 And nl >= 8 Then op = 0
        n1 = d1bior + m1bior : Call numereczek()  'obliczam miesiac + dn1  - 1 lokacja
        ' The stage limits grow by 9 from 36 minus n0: n0 = 3 gives 33, 42 and 51.
        n9 = 36 - n0 ' drugi etap
        If n1 = 6 And np < n9 Or (n0 = 4 And n1 = 7) Then op = 0
        n9 = n9 + 9 ' trzeci etap
        n1 = m1bior + y1bior : Call numereczek()  'obliczam miesiac + dn1  - 2 lokacja
        If n1 = 6 And np < n9 Then op = 0
        n9 = n9 + 9 ' czwarty etap
        n1 = d1bior + m1bior + m1bior + y1bior : Call numereczek()  'obliczam mm1 pseudo + dn1 bior - 1 lokacja
        If n1 = 6 And np < n9 Then op = 0
        ' d and y are read as they stand. A result of 6 clears op once np has reached the last
        ' stage limit.
        n1 = d + y : Call numereczek()
        If n1 = 6 And np >= n9 Then op = 0
    End Sub
    ''' <summary>
    ''' Counts into j, from 0 to 3: one if the first letter is not a vowel, one if the second is
    ''' not, and one if letters two and three are not one of the listed digraphs.
    ''' </summary>
    Public Sub SprawdźDrugąLiterę()
        j = 0
        ' An empty word compares equal to Nothing, so j stays 0; a one-letter word gets a point
        ' for each empty Mid result.
        If wyraz <> Nothing Then
            If UCase(Mid(wyraz, 1, 1)) <> "A" And UCase(Mid(wyraz, 1, 1)) <> "Ą" _
            And UCase(Mid(wyraz, 1, 1)) <> "E" And UCase(Mid(wyraz, 1, 1)) <> "Ę" _
            And UCase(Mid(wyraz, 1, 1)) <> "I" And UCase(Mid(wyraz, 1, 1)) <> "O" _
            And UCase(Mid(wyraz, 1, 1)) <> "Ó" And UCase(Mid(wyraz, 1, 1)) <> "U" And UCase(Mid(wyraz, 1, 1)) <> "Y" Then
                j = j + 1
            End If
            If UCase(Mid(wyraz, 2, 1)) <> "A" And UCase(Mid(wyraz, 2, 1)) <> "Ą" _
            And UCase(Mid(wyraz, 2, 1)) <> "E" And UCase(Mid(wyraz, 2, 1)) <> "Ę" _
            And UCase(Mid(wyraz, 2, 1)) <> "I" And UCase(Mid(wyraz, 2, 1)) <> "O" _
            And UCase(Mid(wyraz, 2, 1)) <> "Ó" And UCase(Mid(wyraz, 2, 1)) <> "U" And UCase(Mid(wyraz, 2, 1)) <> "Y" Then
                j = j + 1
            End If
            ' Example: "Ochman" scores 0 for O, 1 for C and nothing for "CH", so j = 1. "Anna"
            ' gets 0, then 1, then 1 for "NN", so j = 2.
            If UCase(Mid(wyraz, 2, 2)) <> "CH" And UCase(Mid(wyraz, 2, 2)) <> "CZ" _
            And UCase(Mid(wyraz, 2, 2)) <> "DZ" And UCase(Mid(wyraz, 2, 2)) <> "DŹ" _
            And UCase(Mid(wyraz, 2, 2)) <> "DŻ" _
            And UCase(Mid(wyraz, 2, 2)) <> "RZ" And UCase(Mid(wyraz, 2, 2)) <> "SZ" Then
                j = j + 1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets ok to 1 when the vowel sum of wyraz plus bazasam and some subset of the digits in
    ''' wyraz3 meet the goal taken from cboCele. The subset must also fit size limits set by the
    ''' total leftover count.
    ''' </summary>
    Public Sub SprawdźDuszę()
        Dim n, m, k As Short
        Dim gg, ilośćSoli As Byte
        Dim cel, ilośćFinał, ilośćKomb As Short
        ok = 0
        n1 = 0
        ' druga ocena sumy liter istotnych
        For n = 1 To Len(wyraz)
            Call ObliczNumerBis((n))
            If zn = "A" Or zn = "E" Or zn = "I" Or zn = "O" Or zn = "U" Or zn = "Ą" _
            Or zn = "Ę" Or zn = "Ó" Or zn = "Y" And iDruk(1) = "T" Then n1 = n1 + n0
        Next
        n1 = n1 + bazasam
        Call numereczek()
        ilośćKomb = Len(Trim(wyraz2)) ' jest to ilość liter w kombinacji - stałe
        ' The first two characters of the goal must be numeric or CShort throws. Example: a goal
        ' of 7 with n1 = 9 gives -2, which is lifted once by 9 to 7.
        cel = CShort((Strings.Left(cboCele.Text, 2))) - n1
        If cel < 1 Then cel = cel + 9
        ' More than eight candidate digits are accepted without searching.
        If Len(wyraz3) > 8 Then
            ok = 1
        Else
            For n = 1 To Len(wyraz3)
                Call ObliczPermutacje((n))
                ' Subsets are tried from size 1 upward, and ObliczPermutacje sets zet. The m-th
                ' block of n characters in wibrasam(length, n) lists the positions in wyraz3 to
                ' sum.
                For m = 1 To zet
                    wyraz6 = Mid(wibrasam(Len(wyraz3), n), (n * (m - 1)) + 1, n)
                    n1 = 0
                    For k = 1 To Len(wyraz6)
                        ' Each position character converts implicitly to a Byte index into wyraz3.
                        gg = Mid(wyraz6, k, 1)
                        n1 = n1 + CShort(Mid(wyraz3, gg, 1))
                    Next k
                    Call numereczek()
                    If cel = n1 Then
                        ilośćFinał = Len(wyraz6 & wyraz4) ' ilość liter w finale
                        ilośćSoli = Len(wyraz6) ' ilość liter w wybranej soli duszy
                        ' And binds before Or. Example: with ten leftover digits, the subset plus
                        ' wyraz4 needs at least Int(3.3) = 3 letters, and the subset may have at
                        ' most Int(5.6) = 5. Above sixteen the subset cap is 8, and a single
                        ' leftover digit always passes.
                        If ilośćKomb = 1 Or ilośćKomb <= 16 And ilośćFinał >= Int(ilośćKomb / 4 + 0.8) And ilośćSoli <= Int(ilośćKomb / 2 + 0.6) Or ilośćKomb > 16 And ilośćFinał >= Int(ilośćKomb / 4 + 0.8) And ilośćSoli <= 8 Then
                            ok = 1
                            Exit For
                        End If
                    End If
                Next m
                ' The first accepted subset ends both loops, so smaller subsets win.
                If ok = 1 Then Exit For
            Next n
        End If
        ' w ok jest wynik oceny usłyszanej duszy z imieniem 2
    End Sub
#End Region
End Class
