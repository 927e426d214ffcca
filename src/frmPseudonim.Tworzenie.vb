' Generates pseudonym proposals from digit counts. Nine counts read from the form (a) are topped
' up with added counts (b) into totals (c) until a set of proportion rules hold among them, and
' the weighted sum of the totals becomes wibracja. WybierzKlucz drives the process: it calls
' TwórzZawartość and then TwórzPseudo for the chosen target group, and on each retry the starting
' count of digit 1 goes up by one through m3. TwórzPseudo adds one count for the gap between the
' target and wibracja. It then scans a name file for names whose letter numbers fit inside the
' added counts, and offers each fitting name with its leftover digits, plus a digits-only option,
' when SprawdźDuszę sets ok. The routines share form-level state (a, b, c, da, the wyraz strings
' and flags such as m1, m2, m3, iks1, op and ok) and depend on it being set in this order.
Partial Public Class frmPseudonim
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ile is the 1-based index of a three-character group in the dureacel string for DrogaŻ:
    ''' characters 3*ile-2 to 3*ile form the group, and the last of them is the target celuj. For
    ''' example, ile = 2 reads characters 4, 5 and 6.
    ''' </summary>
    Sub TwórzPseudo(ByVal ile As Short)
        Dim Zaw(), ZawCałko() As TextBox
        ReDim Zaw(8), ZawCałko(8)
        Zaw(0) = txtZawPseudo0 : Zaw(1) = txtZawPseudo1 : Zaw(2) = txtZawPseudo2 : Zaw(3) = txtZawPseudo3 : Zaw(4) = txtZawPseudo4 : Zaw(5) = txtZawPseudo5 : Zaw(6) = txtZawPseudo6 : Zaw(7) = txtZawPseudo7 : Zaw(8) = txtZawPseudo8
        ZawCałko(0) = txtZawCałko0 : ZawCałko(1) = txtZawCałko1 : ZawCałko(2) = txtZawCałko2 : ZawCałko(3) = txtZawCałko3 : ZawCałko(4) = txtZawCałko4 : ZawCałko(5) = txtZawCałko5 : ZawCałko(6) = txtZawCałko6 : ZawCałko(7) = txtZawCałko7 : ZawCałko(8) = txtZawCałko8
        If durea = "dos" Then
            celuj = CInt(Mid(dureacelDos(DrogaŻ), 3 * ile, 1))
            cboCele.Text = " " + Mid(dureacelDos(DrogaŻ), 3 * ile - 2, 1) + Space(4) + Mid(dureacelDos(DrogaŻ), 3 * ile - 1, 1) + Space(4) + Mid(dureacelDos(DrogaŻ), 3 * ile, 1)
            ' When the group starts with 7, SprawdźCele decides through op whether to continue;
            ' with op = 0 the routine jumps to Ewe, leaving b, c and the candidate list untouched.
            If Val(Mid(dureacelDos(DrogaŻ), 3 * ile - 2, 1)) = 7 Then
                SprawdźCele()
                If op = 0 Then
                    GoTo Ewe
                End If
            End If
        ElseIf durea = "ewe" Then
            celuj = CInt(Mid(dureacelEwe(DrogaŻ), 3 * ile, 1))
            cboCele.Text = " " + Mid(dureacelEwe(DrogaŻ), 3 * ile - 2, 1) + Space(4) + Mid(dureacelEwe(DrogaŻ), 3 * ile - 1, 1) + Space(4) + Mid(dureacelEwe(DrogaŻ), 3 * ile, 1)
            If Val(Mid(dureacelEwe(DrogaŻ), 3 * ile - 2, 1)) = 7 Then
                SprawdźCele()
                If op = 0 Then
                    GoTo Ewe
                End If
            End If
        End If
        ' The gap between target and wibracja picks which digit gets one extra count, with
        ' negative gaps wrapped by adding 9. For example, celuj 3 and wibracja 5 give -2, then 7,
        ' so b(6) and c(6) grow by one; a gap of 0 adds nothing.
        Dim cell As Short = celuj - wibracja
        If cell < 0 Then
            cell += 9
        End If
        If cell > 0 Then
            b(cell - 1) += 1 : c(cell - 1) += 1
        End If 'korygujemy
        For i As Short = 0 To 8
            Zaw(i).Text = b(i).ToString
            ZawCałko(i).Text = c(i).ToString
        Next
        ij = 0
        Dim lit As Short
        If txtPłeć.Text = "m" Then
            ' A handle left open by an earlier call is closed before a new number is taken; the
            ' file remains open after the scan.
            If Imiona_mNum > 0 Then FileClose(Imiona_mNum) : Imiona_mNum = 0
            Imiona_mNum = FreeFile()
            ' Records are fixed 14-byte entries, so the record count is the file length divided by
            ' 14, the same length given to FileOpen.
            LastRecord = FileLen(Application.StartupPath & "\Numerologia\" + "Imiona_m.dat") / 14
            FileOpen(Imiona_mNum, Application.StartupPath & "\Numerologia\" + "Imiona_m.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 14)
            For CurrentRecord = 1 To LastRecord Step 1
                FileGet(Imiona_mNum, objYM, CurrentRecord)
                Imiona_m = objYM
                ' da starts each name as a fresh copy of the added counts; every letter uses up
                ' one count of its number (n0 from ObliczNumerBis), and a letter with none left
                ' ends the loop early.
                For i As Short = 0 To 8
                    da(i) = b(i)
                Next
                wyraz = Trim(Imiona_m.imie)
                For lit = 1 To Len(wyraz)
                    ObliczNumerBis(lit)
                    If da(n0 - 1) > 0 Then da(n0 - 1) = da(n0 - 1) - 1 Else Exit For
                Next
                ' lit reaches Len + 1 only when the loop ran through every letter; an early Exit
                ' For leaves it smaller, so the name is skipped.
                If lit = Len(wyraz) + 1 Then
                    DobierzDalsze()
                    wyraz2 = " " : wyraz3 = Nothing : wyraz4 = Nothing
                    For j As Short = 0 To 8
                        For k As Short = 1 To da(j)
                            zn = CStr(j + 1)
                            wyraz2 = wyraz2 + zn
                            ' And binds tighter than Or, so 7 goes to wyraz3 only when iDruk(1) is
                            ' "T" and to wyraz4 otherwise. 9 always goes to wyraz4, while 2, 4 and
                            ' 8 go to neither.
                            If zn = "1" Or zn = "3" Or zn = "5" Or zn = "6" Or zn = "7" And iDruk(1) = "T" Then
                                wyraz3 = wyraz3 + zn
                            ElseIf zn = "7" And iDruk(1) <> "T" Or zn = "9" Then
                                wyraz4 = wyraz4 + zn
                            End If
                        Next
                    Next
                    SprawdźDuszę()
                    If ok = 1 Then
                        m2 = ok
                        ' The Else part holds both statements after it: once iks1 is set, the
                        ' first accepted name only sets iks3 and stops the scan without adding
                        ' anything.
                        If iks1 = 0 Then cboPseudonim.Items.Add(wyraz + wyraz2) : iks2 = 1 Else iks3 = 1 : Exit For
                    End If
                    ' ij counts names whose letters fitted, whether or not SprawdźDuszę accepted
                    ' them.
                    ij += 1
                End If
            Next
        ElseIf txtPłeć.Text = "k" Then
            If Imiona_kNum > 0 Then FileClose(Imiona_kNum) : Imiona_kNum = 0
            Imiona_kNum = FreeFile()
            LastRecord = FileLen(Application.StartupPath & "\Numerologia\" + "Imiona_k.dat") / 14
            FileOpen(Imiona_kNum, Application.StartupPath & "\Numerologia\" + "Imiona_k.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 14)
            For CurrentRecord = 1 To LastRecord Step 1
                FileGet(Imiona_kNum, objYK, CurrentRecord)
                Imiona_k = objYK
                For i As Short = 0 To 8
                    da(i) = b(i)
                Next
                wyraz = Trim(Imiona_k.imie)
                For lit = 1 To Len(wyraz)
                    ObliczNumerBis(lit)
                    If da(n0 - 1) > 0 Then da(n0 - 1) = da(n0 - 1) - 1 Else Exit For
                Next
                If lit = Len(wyraz) + 1 Then
                    DobierzDalsze()
                    wyraz2 = " " : wyraz3 = Nothing : wyraz4 = Nothing
                    For j As Short = 0 To 8
                        For k As Short = 1 To da(j)
                            zn = CStr(j + 1)
                            wyraz2 = wyraz2 + zn
                            If zn = "1" Or zn = "3" Or zn = "5" Or zn = "6" Or zn = "7" And iDruk(1) = "T" Then
                                wyraz3 = wyraz3 + zn
                            ElseIf zn = "7" And iDruk(1) <> "T" Or zn = "9" Then
                                wyraz4 = wyraz4 + zn
                            End If
                        Next
                    Next
                    SprawdźDuszę()
                    If ok = 1 Then
                        m2 = ok
                        If iks1 = 0 Then cboPseudonim.Items.Add(wyraz + wyraz2) : iks2 = 1 Else iks3 = 1 : Exit For
                    End If
                    ij += 1
                End If
            Next
        End If
        ' The digits-only candidate uses every count in b; wyraz2 starts as Nothing here, so
        ' unlike the name candidates it has no leading space.
        wyraz = Nothing : wyraz2 = Nothing : wyraz3 = Nothing : wyraz4 = Nothing
        For j As Short = 0 To 8
            da(j) = b(j)
            For k As Short = 1 To da(j)
                zn = CStr(j + 1)
                wyraz2 = wyraz2 + zn
                If zn = "1" Or zn = "3" Or zn = "5" Or zn = "6" Or zn = "7" And iDruk(1) = "T" Then
                    wyraz3 = wyraz3 + zn
                ElseIf zn = "7" And iDruk(1) <> "T" Or zn = "9" Then
                    wyraz4 = wyraz4 + zn
                End If
            Next
        Next
        SprawdźDuszę()
        If ok = 1 Then
            m2 = ok
            If iks1 = 0 Then cboPseudonim.Items.Add(wyraz2) : iks2 = 1 Else iks3 = 1
        End If
        ' iks1 keeps the target index that produced candidates, which switches later calls into
        ' the stop-at-first-match mode.
        If iks2 = 1 Then cboPseudonim.Text = cboPseudonim.Items.Item(0).ToString : iks1 = ile
        If iks2 = 1 Or iks3 = 1 Then
            ' The target group is copied into cboCele only when ls is 1; WybierzKlucz clears ls
            ' before calling.
            If ls = 1 Then
                If durea = "dos" Then
                    cboCele.Items.Add(" " + Mid(dureacelDos(DrogaŻ), 3 * ile - 2, 1) + Space(4) + Mid(dureacelDos(DrogaŻ), 3 * ile - 1, 1) + Space(4) + Mid(dureacelDos(DrogaŻ), 3 * ile, 1))
                ElseIf durea = "ewe" Then
                    cboCele.Items.Add(" " + Mid(dureacelEwe(DrogaŻ), 3 * ile - 2, 1) + Space(4) + Mid(dureacelEwe(DrogaŻ), 3 * ile - 1, 1) + Space(4) + Mid(dureacelEwe(DrogaŻ), 3 * ile, 1))
                End If
            End If
            iks2 = 0 : iks3 = 0
        End If
        SprawdźLiczby() : SprawdźZawartośćPseudo()
Ewe:
    End Sub
    ''' <summary>
    ''' Raises added counts in b, and their totals in c, until the proportion rules hold. Reaching
    ''' 24 added counts jumps to wyjdz with wibracja unchanged, and m1 &gt;= 24 tells WybierzKlucz
    ''' to stop.
    ''' </summary>
    Sub TwórzZawartość()
        m2 = 0
        UstalJedynki()
        Do
            ol = 0
            ' Targets kept here: c(0) at most twice c(4) and at least 1.25 times it, at most 2.5
            ' times c(3), c(3) below c(4), c(2) above c(3) and c(0) below twice c(8).
            Do While c(0) > 2 * c(4)
                b(4) += 1 : c(4) = a(4) + b(4)
            Loop
            If b(4) > c(0) / 2 Then b(4) = c(0) / 2
            c(4) = a(4) + b(4)
            Do While c(0) < (5 / 4) * c(4)
                b(0) += 1 : c(0) = a(0) + b(0)
            Loop
            Do While c(0) > (5 / 2) * c(3)
                b(3) += 1 : c(3) = a(3) + b(3)
            Loop
            Do While c(3) >= c(4)
                b(4) += 1 : c(4) = a(4) + b(4)
            Loop
            Do While c(0) < (5 / 4) * c(4)
                b(0) += 1 : c(0) = a(0) + b(0)
            Loop
            Do While c(2) <= c(3)
                b(2) += 1 : c(2) = a(2) + b(2)
            Loop
            Do While c(0) >= 2 * c(8)
                b(8) += 1 : c(8) = a(8) + b(8)
            Loop
            ' If the 9s now outnumber the 1s, one more 1 is added and the whole pass repeats.
            If c(8) > c(0) Then
                b(0) += 1 : c(0) = a(0) + b(0)
                m1 = 0 : For i As Short = 0 To 8 : m1 += b(i) : Next
                If m1 >= 24 Then GoTo wyjdz
            Else
                ' Digits 6 and 8 get at least one count. Digit 7 gets one only when DrogaŻycia
                ' isn't 6 and SprawdźCele sets op to 1, and op is cleared afterwards.
                If c(5) = 0 Then b(5) = 1 : c(5) = 1
                If c(6) = 0 And DrogaŻycia <> 6 Then
                    SprawdźCele()
                    If op = 1 Then
                        b(6) = 1 : c(6) = 1
                    End If
                    op = 0
                End If
                Do While c(0) < 2 * c(6)
                    b(0) += 1 : c(0) = a(0) + b(0)
                Loop
                If c(7) = 0 Then b(7) = 1 : c(7) = 1
                ' Keeps c(1) between c(8) - 0.3*c(0) and 0.6*c(0). For example, c(0) = 10 and c(8)
                ' = 6 give a lower bound of 3, so c(1) is raised to 3.
                Do While c(1) < (c(8) - 3 / 10 * c(0))
                    b(1) += 1 : c(1) = a(1) + b(1)
                Loop
                Do While c(1) > 3 / 5 * c(0)
                    b(0) += 1 : c(0) = a(0) + b(0)
                Loop
                Do While c(1) > c(8) - 3 / 10 * c(0)
                    b(8) += 1 : c(8) = a(8) + b(8)
                Loop
                If c(8) > c(0) Then
                    b(0) += 1 : c(0) = a(0) + b(0)
                    m1 = 0 : For i As Short = 0 To 8 : m1 += b(i) : Next
                    If m1 >= 24 Then GoTo wyjdz
                Else : Exit Do
                End If
            End If
        Loop
        ' wibracja is the sum of each digit times its total count. For example, totals of two 1s
        ' and one 3 give 2 + 3 = 5, which numereczek then works on through n1.
        m1 = 0 : wibracja = 0
        For i As Short = 0 To 8 : wibracja += (i + 1) * c(i) : m1 += b(i) : Next
        n1 = wibracja : numereczek() : wibracja = CShort(n1)
wyjdz:
    End Sub
    ''' <summary>
    ''' Loads the nine starting counts into a, clears b, copies a into c, and sets the added 1s in
    ''' b(0) from whichever counted digit is largest.
    ''' </summary>
    Sub UstalJedynki()
        Dim Wibra() As TextBox
        ReDim Wibra(8)
        Wibra(0) = txtWibra0 : Wibra(1) = txtWibra1 : Wibra(2) = txtWibra2 : Wibra(3) = txtWibra3 : Wibra(4) = txtWibra4 : Wibra(5) = txtWibra5 : Wibra(6) = txtWibra6 : Wibra(7) = txtWibra7 : Wibra(8) = txtWibra8
        'jedynki
        For i As Short = 0 To 8 : Me.a(i) = CInt(Wibra(i).Text) : b(i) = 0 : Me.c(i) = Me.a(i) : Next
        ' The maximum is taken over indexes 0–4, 6 and 8 only. k is the 1-based digit of the first
        ' largest, so ties keep the earlier digit.
        ij = 0 : Me.max = Me.a(0) : k = 1
        For i As Short = 1 To 4
            If Me.a(i) > Me.max Then Me.max = Me.a(i) : k = i + 1
        Next
        If Me.a(6) > Me.max Then Me.max = Me.a(6) : k = 7
        If Me.a(8) > Me.max Then Me.max = Me.a(8) : k = 9
        If k = 1 Then
            b(0) = 0
        ElseIf k = 2 Then
            ' This rounds 10/6 of a(1) up. For example, a(1) = 4 gives 40/6 = 6.67; Int gives 6
            ' and the fraction adds 1, so c(0) becomes 7.
            b(0) = Int(10 * Me.a(k - 1) / 6) - Me.a(0)
            If Int(10 * Me.a(k - 1) / 6) < 10 * Me.a(k - 1) / 6 Then b(0) += 1
        ElseIf k = 3 Or k = 5 Then
            b(0) = 5 / 4 * Me.max - Me.a(0)
            If Int(10 * Me.a(k - 1) / 6) < 10 * Me.a(k - 1) / 6 Then b(0) += 1
        ElseIf k = 4 Then
            b(0) = 5 / 4 * Me.max - Me.a(0)
            ' For k = 4 the fraction test uses a(4), not a(3), and one more count is added in
            ' every case.
            If Int(10 * Me.a(k) / 6) < 10 * Me.a(k) / 6 Then b(0) += 1
            b(0) += 1
        ElseIf k = 7 Then
            b(0) = 2 * Me.max - Me.a(0)
        ElseIf k = 9 Then
            b(0) = Me.max - Me.a(0)
        End If
        ' m3 is the retry count from WybierzKlucz, so each retry starts with that many extra 1s.
        If m3 > 0 Then b(0) += m3
        Me.c(0) = Me.a(0) + b(0)
        Do While Me.c(0) < (5 / 4) * Me.a(4)
            b(0) += 1 : Me.c(0) = Me.a(0) + b(0)
        Loop
    End Sub
    ''' <summary>
    ''' Finds the index of the group shown in cboCele, then retries building counts and candidates
    ''' until a candidate is accepted or the count limit is hit, and sets the buttons from the
    ''' result.
    ''' </summary>
    Private Sub WybierzKlucz()
        Me.Cursor = Cursors.WaitCursor
        ls = 0 : iks1 = 0
        celuj = CInt(Microsoft.VisualBasic.Right(cboCele.Text, 1))
        cboPseudonim.Items.Clear()
        If durea = "dos" Then cele = celeDos Else cele = celeEwe
        Dim i As Short
        ' Two characters per DrogaŻ in cele give the number of three-character groups to search.
        Dim x As Short = CShort(Mid(cele, 2 * DrogaŻ - 1, 2))
        ' The jump leaves i at the matching group; with no match, i ends at x + 1.
        For i = 1 To x
            If durea = "dos" And cboCele.Text = " " + Mid(dureacelDos(DrogaŻ), 3 * i - 2, 1) + Space(4) + Mid(dureacelDos(DrogaŻ), 3 * i - 1, 1) + Space(4) + Mid(dureacelDos(DrogaŻ), 3 * i, 1) OrElse durea = "ewe" And cboCele.Text = " " + Mid(dureacelEwe(DrogaŻ), 3 * i - 2, 1) + Space(4) + Mid(dureacelEwe(DrogaŻ), 3 * i - 1, 1) + Space(4) + Mid(dureacelEwe(DrogaŻ), 3 * i, 1) Then GoTo Dalej
        Next
Dalej:
        m3 = 0
        ' The loop ends when TwórzZawartość reports 24 added counts or TwórzPseudo sets m2.
        Do
            TwórzZawartość()
            If m1 >= 24 Then Exit Do
            TwórzPseudo(i)
            If m2 <> 0 Then Exit Do
            m3 += 1
        Loop
        ' The Else covers both the "no pseudonym" text and disabling cmdKorygujPseudo.
        If iks1 > 0 Then cmdKorygujPseudo.Enabled = True : cmdTwórzPseudoEwe.Enabled = True Else cboPseudonim.Text = "brak pseudonimu" : cmdKorygujPseudo.Enabled = False
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Counts how many letters of wyraz map to each number; lekar is indexed by n0 itself, while da
    ''' uses n0 - 1.
    ''' </summary>
    Private Sub ZapełńTooltip()
        For i As Short = 1 To Len(wyraz)
            ObliczNumerBis(i)
            lekar(n0) += 1
        Next
    End Sub
End Class
