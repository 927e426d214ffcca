' Drives the numerology pseudonym and signature screen: button handlers turn the checked name
' fields into candidate signatures or pseudonyms and show the results in combo boxes. Every
' handler works through module-level shared variables (wyraz, wyraz5, n0, n1, DrogaŻ and others)
' that it sets before calling helpers such as ObliczNumerBis, numereczek, SprawdźJakość and
' TwórzPseudo, and then reads back. numereczek takes its input from n1 and leaves its result in
' n1, so n1 must be loaded right before each call. Writing to a combo box's Text raises that box's
' TextChanged handler, so some values are recomputed as soon as they are displayed.
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Windows.Forms.Design
Imports System.IO.Path



Partial Public Class frmPseudonim
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the chosen pseudonym into the shared Pseudonim, resets the counters the signature form
    ''' relies on, and switches from this form to frmPodpis.
    ''' </summary>
    Private Sub cmdKorygujPseudo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmdKorygujPseudo.Click
        'kopiuje zaznaczony nowy Pseudonim do Podpisu
        wyraz = UCase(cboPseudonim.Text)
        Pseudonim = Trim(wyraz)

        ' The length limit is checked against the stored Podpis, not the pseudonym just picked; an
        ' empty pseudonym is caught only after that check passes.
        If Len(Podpis) > 24 Then
            MsgBox("Korygowanie pseudonimu może być przeprowadzone conajwyżej dla 24 znaków", vbInformation, "Korygowanie pseudonimu")
        ElseIf Pseudonim = vbNullString Then
            MsgBox("Nie został wybrany żaden pseudonim do korekcji", vbExclamation, "Korygowanie pseudonimu")
        Else
            frmEzo.Text = "EZOTERYK 2.0 DEMO      N U M E R O L O G I A      TWORZENIE PSEUDONIMU NA BAZIE SPISU IMION"

            ' These counters and strings are zeroed here, and wyraz5 is set to the marker "start",
            ' before frmPodpis is shown, so that form starts from this known state.
            j = 0
            lo = 0
            n3 = 0
            n4 = 0
            n5 = 0
            wyraz2 = vbNullString
            wyraz3 = vbNullString
            wyraz4 = vbNullString
            wyraz5 = "start"
            frmEzo.Hide()
            Hide()
            frmPodpis.Show()
            ' korPseudo is set only on this success path, after frmPodpis is shown.
            korPseudo = True
            frmEzo.Show()
        End If
    End Sub


    ''' <summary>
    ''' Leaves pseudonym editing: celuj and odkryj are set before frmNumer is shown, and frmEzo is
    ''' brought back last so it reappears with frmNumer.
    ''' </summary>
    Private Sub cmdPowrót_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmdPowrót.Click
        'končí edytowanie Podpisu (Pseudonimu) i powraca do edytowania danych osobowych
        celuj = 0
        odkryj = "powrót"
        frmEzo.Hide()
        frmPodpis.Hide()
        Hide()
        frmNumer.Show()
        frmEzo.Show()

    End Sub


    ''' <summary>
    ''' Reports the selected signature's number, the reduced DrogaŻycia, and their combined
    ''' Przeznaczenie in cboPrzeznaczenie; an empty selection only beeps.
    ''' </summary>
    Private Sub cmdSprawdźPodpis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim q As Short

        If cboPodpis.Text <> vbNullString Then
            wyraz = Trim(cboPodpis.Text)
            n1 = 0
            ' Each letter's value arrives in n0 from ObliczNumerBis(q), and n1 collects the sum.
            For q = 1 To Len(wyraz)
                ObliczNumerBis(q)
                n1 = n1 + n0
            Next

            ' numereczek reads and rewrites n1 in place, so n1 has to be copied into podpisik
            ' straight after the call, before n1 is reloaded.
            numereczek()
            podpisik = n1

            n1 = DrogaŻycia
            numereczek()
            DrogaŻ = n1

            SprawdźPodpis(DrogaŻ, podpisik)

            ' Przeznaczenie comes from the unreduced DrogaŻycia plus the reduced signature number,
            ' reduced once more.
            n1 = DrogaŻycia + podpisik
            numereczek()
            Przeznaczenie = n1

            ' Str puts a leading space before a positive number, so with DrogaŻ 3, podpisik 5 and
            ' Przeznaczenie 8 the text is " 3    5    8".
            cboPrzeznaczenie.Text = Str(DrogaŻ) + Space(4) + podpisik.ToString + Space(4) + Przeznaczenie.ToString
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Suggests pseudonyms from the "ewe" goal tables (celeEwe, dureacelEwe). It matches the Dos
    ''' handler line for line except for those tables and the durea value.
    ''' </summary>
    Private Sub cmdTwórzPseudoEwe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmdTwórzPseudoEwe.Click

        Dim txtWibra() As TextBox = New TextBox() {txtWibra0, txtWibra1, txtWibra2,
                                                   txtWibra3, txtWibra4, txtWibra5,
                                                   txtWibra6, txtWibra7, txtWibra8}

        Dim txtZawPseudo() As TextBox = New TextBox() {txtZawPseudo0, txtZawPseudo1,
                                                       txtZawPseudo2, txtZawPseudo3,
                                                       txtZawPseudo4, txtZawPseudo5,
                                                       txtZawPseudo6, txtZawPseudo7,
                                                       txtZawPseudo8}

        Dim txtZawCałko() As TextBox = New TextBox() {txtZawCałko0, txtZawCałko1,
                                                      txtZawCałko2, txtZawCałko3,
                                                      txtZawCałko4, txtZawCałko5,
                                                      txtZawCałko6, txtZawCałko7,
                                                      txtZawCałko8}
        Dim q, n As Short

        ' durea records which goal family, "ewe" or "dos", the last pseudonym run used.
        durea = "ewe"

        Cursor = Cursors.WaitCursor

        ' The keep-current-pseudonym prompt appears only while the label still reads "Obecny
        ' pseudonim". The label is changed below, so a second click goes straight to generating.
        If lblPseudonim.Text = "Obecny pseudonim" And Trim(cboPseudonim.Text) <> vbNullString Then
            If MsgBox("Pozostawić obecny pseudonim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TWORZENIE PSEUDONIMU") = MsgBoxResult.Yes Then
                ' A third surname is not dropped: it is appended to txtNazwisko2, which frees
                ' txtNazwisko3 to hold the kept pseudonym.
                If txtNazwisko3.Text <> vbNullString Then
                    chkUży5.Text = "Dalsze nazwiska"
                    txtNazwisko2.Text = txtNazwisko2.Text + " " + txtNazwisko3.Text
                End If

                chkUży6.Text = "Obecny pseudonim"
                txtNazwisko3.Text = cboPseudonim.Text

                ObliczBazę()
                wyraz = Trim(txtNazwisko3.Text)
                ZapełńTooltip()

                ' Each letter of the kept pseudonym adds one to the vibration box for its number
                ' and appends the letter (zn) to that number's two tooltips. Letters that give n0
                ' = 0 are skipped.
                For q = 1 To Len(wyraz)
                    ObliczNumerBis(q)
                    If n0 > 0 Then
                        ' n0 is a 1-based number, so the values 1 to 9 map to boxes 0 to 8.
                        txtWibra(n0 - 1).Text = (Val(txtWibra(n0 - 1).Text) + 1).ToString
                        ToolTip1.SetToolTip(txtZawPseudo(n0 - 1), ToolTip1.GetToolTip(txtZawPseudo(n0 - 1)) + zn + " ")
                        ToolTip1.SetToolTip(txtZawCałko(n0 - 1), ToolTip1.GetToolTip(txtZawCałko(n0 - 1)) + zn + " ")
                    End If
                Next
            End If
        End If

        ' Clearing cboCele.Text below also raises cboCele_TextChanged, which runs SprawdźLiczby on
        ' the empty goal.
        lblPseudonim.Text = "Sugerowany pseudonim"
        cboPseudonim.Items.Clear()
        cboPseudonim.Text = vbNullString
        cboPseudonim.Refresh()
        cboCele.Items.Clear()
        cboCele.Text = vbNullString
        cboCele.Refresh()

        For n = 0 To 8
            txtZawPseudo(n).Text = vbNullString
            txtZawPseudo(n).Refresh()
            txtZawCałko(n).Text = vbNullString
            txtZawCałko(n).Refresh()
        Next
        txtLiczby.Text = vbNullString

        iks1 = 0

        ls = 1

        ' The goal count is a two-digit field of celeEwe at position 2*DrogaŻ-1: for DrogaŻ = 3 it
        ' is characters 5 and 6.
        For n = 1 To CShort(Mid(celeEwe, (2 * DrogaŻ - 1), 2))
            ' Goal n takes characters 3n-2 to 3n of dureacelEwe(DrogaŻ); n = 2 shows characters 4,
            ' 5 and 6, separated by four spaces each.
            cboCele.Items.Add(" " & Mid(dureacelEwe(DrogaŻ), (3 * n - 2), 1) + Space(4) + Mid(dureacelEwe(DrogaŻ), (3 * n - 1), 1) + Space(4) + Mid(dureacelEwe(DrogaŻ), (3 * n), 1))

            ' Only the first goal starts the generation loop; the other goals are only listed in
            ' cboCele.
            If n = 1 Then
                iks1 = 0
                ls = 1

                m3 = 0
                Do

                    TwórzZawartość()

                    ' The loop alternates TwórzZawartość and TwórzPseudo(n). It ends when m1
                    ' reaches 24 or when TwórzPseudo leaves m2 non-zero, and m3 counts the passes.
                    If m1 >= 24 Then
                        Exit Do
                    End If

                    TwórzPseudo(n)
                    If m2 <> 0 Then
                        Exit Do
                    End If
                    m3 = m3 + 1
                Loop
            End If
        Next

        ' iks1 is reset before the loop, so a value above zero here can only have been set during
        ' the loop. That value selects which goal is shown in cboCele and enables correction.
        If iks1 > 0 Then
            cboCele.Text = " " & Mid(dureacelEwe(DrogaŻ), (3 * iks1 - 2), 1) + Space(4) + Mid(dureacelEwe(DrogaŻ), (3 * iks1 - 1), 1) + Space(4) + Mid(dureacelEwe(DrogaŻ), (3 * iks1), 1)
            SprawdźLiczby()
            cmdKorygujPseudo.Enabled = True
        Else
            ' With no pseudonym found, the correction button is disabled, so
            ' cmdKorygujPseudo_Click cannot run on the placeholder text.
            cboPseudonim.Text = "brak pseudonimu"
            cmdKorygujPseudo.Enabled = False
        End If

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds candidate signatures from the checked names and surnames and rates each with
    ''' SprawdźJakość. It then groups the rated candidates by ocenka into pisy and fills cboPodpis
    ''' with the first group.
    ''' </summary>
    Private Sub cmdTwórzPodpis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmdTwórzPodpis.Click


        Dim p, i, l, x, m, q As Short
        tworz = True

        lblPodpis.Text = "Sugerowany Podpis"

        ij = 0
        k = 0

        ' lo, the number of rating groups, is the single digit of klucze at position DrogaŻ.
        lo = CShort(Mid(klucze, DrogaŻ, 1))

        For x = 1 To lo
            ilepis(x) = 0
        Next x

        wyraz0 = vbNullString
        ' k works as a bit mask of the checked first names (1, 2 and 4), so checking names 1 and 3
        ' gives k = 5.
        If chkUży1.Checked = True Then
            k += 1
            wyraz0 = Trim(txtImię1.Text)
        End If

        If chkUży2.Checked = True Then
            k += 2
            wyraz0 = wyraz0 + " " + Trim(txtImię2.Text)
        End If

        If chkUży3.Checked = True Then
            k += 4
            wyraz0 = wyraz0 + " " + Trim(txtImię3.Text)
        End If

        wyraz4 = vbNullString
        If chkUży4.Checked = True Then
            wyraz4 = Trim(txtNazwisko1.Text)
        End If

        If chkUży5.Checked = True Then
            wyraz4 = wyraz4 + " " + Trim(txtNazwisko2.Text)
        End If

        If chkUży6.Checked = True Then
            wyraz4 = wyraz4 + " " + Trim(txtNazwisko3.Text)
        End If

        ' wyraz0, all checked first names plus the surnames, is the full form tried first.
        wyraz0 = wyraz0 + " " + wyraz4

        ' Each wyraz5 digit describes one first name: 0 absent, 3 full. If no first name is
        ' checked, k stays 0, no branch runs, and wyraz1 to wyraz5 keep their earlier values.
        If k = 1 Then
            wyraz1 = Trim(txtImię1.Text)
            wyraz2 = vbNullString
            wyraz3 = vbNullString
            wyraz5 = "300"
        ElseIf k = 2 Then
            wyraz1 = vbNullString
            wyraz2 = Trim(txtImię2.Text)
            wyraz3 = vbNullString
            wyraz5 = "030"
        ElseIf k = 3 Then
            wyraz1 = Trim(txtImię1.Text)
            wyraz2 = Trim(txtImię2.Text)
            wyraz3 = vbNullString
            wyraz5 = "330"
        ElseIf k = 4 Then
            wyraz1 = vbNullString
            wyraz2 = vbNullString
            wyraz3 = Trim(txtImię3.Text)
            wyraz5 = "003"
        ElseIf k = 5 Then
            wyraz1 = Trim(txtImię1.Text)
            wyraz2 = vbNullString
            wyraz3 = Trim(txtImię3.Text)
            wyraz5 = "303"
        ElseIf k = 6 Then
            wyraz1 = vbNullString
            wyraz2 = Trim(txtImię2.Text)
            wyraz3 = Trim(txtImię3.Text)
            wyraz5 = "033"
        ElseIf k = 7 Then
            wyraz1 = Trim(txtImię1.Text)
            wyraz2 = Trim(txtImię2.Text)
            wyraz3 = Trim(txtImię3.Text)
            wyraz5 = "333"
        End If
        ' ik1 to ik3 become 1 only when SprawdźDrugąLiterę leaves j = 3 for that name. This is
        ' what allows the two-letter abbreviation later.
        ik1 = 0
        If wyraz1 <> vbNullString Then
            wyraz = wyraz1
            SprawdźDrugąLiterę()
            If j = 3 Then ik1 = 1
        End If

        ik2 = 0
        If wyraz2 <> vbNullString Then
            wyraz = wyraz2
            SprawdźDrugąLiterę()
            If j = 3 Then ik2 = 1
        End If

        ik3 = 0
        If wyraz3 <> vbNullString Then
            wyraz = wyraz3
            SprawdźDrugąLiterę()
            If j = 3 Then ik3 = 1
        End If

        wyraz = wyraz0

        ' The trailing "3" stands for the surname part, so all three names in full give "3333".
        wyraz5 = wyraz5 + "3"

        SprawdźJakość()

        ' If the first rating, ocenka(0), is below 3, a number is appended to the full form for
        ' each target l whose JakośćPodpisu entry starts with 3.
        If ocenka(0) < 3 Then
            For l = 1 To 9
                If CShort(Mid(JakośćPodpisu(DrogaŻ, l).ToString, 1, 1)) = 3 Then
                    n1 = 0
                    For p = 1 To Len(wyraz)
                        ObliczNumerBis(p)
                        n1 = n1 + n0
                    Next
                    numereczek()

                    ' h is the number to add so the name's total meets target l. With n1 = 7 and l
                    ' = 3, h = 9 + 3 - 7 = 5. If n1 and l are both 1 to 9, h stays in 1 to 9, and
                    ' equal values give 9.
                    If n1 < l Then
                        h = l - n1
                    ElseIf l < n1 Then
                        h = 9 + l - n1
                    Else
                        h = 9
                    End If

                    ' wyraz5 keeps growing with each appended h, while wyraz is rebuilt from
                    ' wyraz0. After the first match, n1 is summed over a wyraz that already ends
                    ' with the previous number.
                    wyraz5 = wyraz5 + h.ToString

                    ' Str(h) adds a leading space, so h = 5 produces wyraz0 followed by " 5".
                    wyraz = wyraz0 + Str(h)
                    SprawdźJakość()

                End If
            Next l
        End If

        ' The surnames alone are also rated, with the code "0003".
        wyraz = wyraz4
        wyraz5 = "0003"

        SprawdźJakość()

        ' These loops try every form of the three first names. p, i and l choose the form of the
        ' first, second and third name: 0 omitted, 1 initial, 2 two letters, 3 full. p starts at
        ' 1, so the first name is never left out.
        For p = 1 To 3
            For i = 0 To 3
                For l = 0 To 3
                    wyraz = vbNullString
                    If wyraz1 <> vbNullString Then
                        ' The two-letter form (p = 2) is built only when ik1 = 1. Otherwise no
                        ' branch runs and wyraz5 is not reset in this pass.
                        If p = 1 Then
                            wyraz = Strings.Left(wyraz1, 1) + ". "
                            wyraz5 = "1"
                        ElseIf p = 2 And ik1 = 1 Then
                            wyraz = Strings.Left(wyraz1, 2) + ". "
                            wyraz5 = "2"
                        ElseIf p = 3 Then
                            wyraz = wyraz1 + " "
                            wyraz5 = "3"
                        End If
                    Else
                        wyraz5 = "0"
                    End If

                    If wyraz2 <> vbNullString Then
                        If i = 0 Then
                            wyraz5 = wyraz5 + "0"
                        ElseIf i = 1 Then
                            wyraz = wyraz + Strings.Left(wyraz2, 1) + ". "
                            wyraz5 = wyraz5 + "1"
                        ElseIf i = 2 And ik2 = 1 Then
                            wyraz = wyraz + Strings.Left(wyraz2, 2) + ". "
                            wyraz5 = wyraz5 + "2"
                        ElseIf i = 3 Then
                            wyraz = wyraz + wyraz2 + " "
                            wyraz5 = wyraz5 + "3"
                        End If
                    Else
                        wyraz5 = wyraz5 + "0"
                    End If


                    If wyraz3 <> vbNullString Then
                        If l = 0 Then
                            wyraz5 = wyraz5 + "0"
                        ElseIf l = 1 Then
                            wyraz = wyraz + Strings.Left(wyraz3, 1) + ". "
                            wyraz5 = wyraz5 + "1"
                        ElseIf l = 2 And ik3 = 1 Then
                            wyraz = wyraz + Strings.Left(wyraz3, 2) + ". "
                            wyraz5 = wyraz5 + "2"
                        ElseIf l = 3 Then
                            wyraz = wyraz + wyraz3 + " "
                            wyraz5 = wyraz5 + "3"
                        End If
                    Else
                        wyraz5 = wyraz5 + "0"
                    End If

                    wyraz = wyraz + wyraz4
                    wyraz5 = wyraz5 + "3"
                    ' Together these two skips mean a full later name appears only after full
                    ' earlier ones. (p, i, l) = (1, 3, 0) is skipped, while (3, 3, 3) gives
                    ' "3333".
                    If p < 3 And (i = 3 Or l = 3) Then GoTo w
                    If i < 3 And l = 3 Then GoTo w

                    ' A code already present in pis(0) to pis(ij-1) is not rated again. The check
                    ' works because m equals ij only when the loop finds no match.
                    For m = 0 To ij - 1
                        If wyraz5 = pis(m) Then Exit For
                    Next
                    If m = ij Then SprawdźJakość()
w:
                Next l
            Next i
        Next p


        ' Rating groups still marked empty in ilepis get one forced candidate. The candidate is
        ' the full form plus the h that reaches the first target p whose JakośćPodpisu second
        ' digit equals the group number.
        For x = 1 To lo
            If ilepis(x) = 0 Then
                For p = 1 To 9
                    If JakośćPodpisu(DrogaŻ, p) > 0 Then
                        If CShort(Mid(JakośćPodpisu(DrogaŻ, p).ToString, 2, 1)) = x Then
                            wyraz = wyraz0
                            n1 = 0
                            For q = 1 To Len(wyraz)
                                ObliczNumerBis(q)
                                n1 = n1 + n0
                            Next

                            numereczek()
                            If n1 < p Then
                                h = p - n1
                            ElseIf p < n1 Then
                                h = 9 + p - n1
                            Else
                                h = 9
                            End If

                            ' These candidates are tagged "brak" plus h in wyraz5, and h is
                            ' overwritten with ij before SprawdźJakość runs.
                            wyraz5 = "brak" + h.ToString
                            wyraz = wyraz0 & Str(h)
                            h = ij
                            SprawdźJakość()
                            ilepis(x) = 1
                            Exit For

                        End If
                    End If
                Next p
            End If
        Next


        ' ilepis is rebuilt as a count per group, and pisy(x, 1..k) lists, in rating order, the
        ' candidate indexes whose ocenka equals x.
        tworz = False
        For x = 1 To lo
            ilepis(x) = 0
            k = 0
            For m = 0 To ij - 1
                If x = ocenka(m) Then
                    k = k + 1
                    pisy(x, k) = m
                End If
            Next
            ilepis(x) = k
        Next

        cboPodpis.Items.Clear()
        cboPrzeznaczenie.Items.Clear()
        ' cboPrzeznaczenie gets one entry per group, taken from that group's first candidate.
        For x = 1 To lo
            cboPrzeznaczenie.Items.Add(dropodprze(pisy(x, 1)))
        Next
        ' When cboPodpis.Text is set below and klik is False, cboPodpis_TextChanged recomputes
        ' cboPrzeznaczenie.Text and replaces this value.
        cboPrzeznaczenie.Text = dropodprze(pisy(1, 1))

        For x = 1 To ilepis(1)
            ik = pisy(1, x)
            cboPodpis.Items.Add(podpisy(ik))
        Next

        ' cboPodpis lists only group 1. If group 1 is empty, the combo stays cleared and Podpis
        ' keeps its previous value.
        If ilepis(1) > 0 Then
            cboPodpis.Text = cboPodpis.Items.Item(0).ToString
            Podpis = cboPodpis.Text
            txtJakość.Text = ocena(pisy(1, 1))
        End If
        cmdKorygujPodpis.Enabled = True
    End Sub

    ''' <summary>
    ''' Suggests pseudonyms from the "dos" goal tables (celeDos, dureacelDos), otherwise in the same
    ''' steps as the Ewe handler.
    ''' </summary>
    Private Sub cmdTwórzPseudoDos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmdTwórzPseudoDos.Click

        Dim txtWibra() As TextBox = New TextBox() {txtWibra0, txtWibra1, txtWibra2,
                                                   txtWibra3, txtWibra4, txtWibra5,
                                                   txtWibra6, txtWibra7, txtWibra8}

        Dim txtZawPseudo() As TextBox = New TextBox() {txtZawPseudo0, txtZawPseudo1,
                                                       txtZawPseudo2, txtZawPseudo3,
                                                       txtZawPseudo4, txtZawPseudo5,
                                                       txtZawPseudo6, txtZawPseudo7,
                                                       txtZawPseudo8}

        Dim txtZawCałko() As TextBox = New TextBox() {txtZawCałko0, txtZawCałko1,
                                                      txtZawCałko2, txtZawCałko3,
                                                      txtZawCałko4, txtZawCałko5,
                                                      txtZawCałko6, txtZawCałko7,
                                                      txtZawCałko8}
        Dim q, n As Short

        durea = "dos"

        Cursor = Cursors.WaitCursor

        If lblPseudonim.Text = "Obecny pseudonim" And Trim(cboPseudonim.Text) <> vbNullString Then
            If MsgBox("Pozostawić obecny pseudonim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TWORZENIE PSEUDONIMU") = MsgBoxResult.Yes Then
                If txtNazwisko3.Text <> vbNullString Then
                    chkUży5.Text = "Dalsze nazwiska"
                    txtNazwisko2.Text = txtNazwisko2.Text + " " + txtNazwisko3.Text
                End If

                chkUży6.Text = "Obecny pseudonim"
                txtNazwisko3.Text = cboPseudonim.Text

                ObliczBazę()
                wyraz = Trim(txtNazwisko3.Text)
                ZapełńTooltip()

                For q = 1 To Len(wyraz)
                    ObliczNumerBis(q)
                    If n0 > 0 Then
                        txtWibra(n0 - 1).Text = (Val(txtWibra(n0 - 1).Text) + 1).ToString
                        ToolTip1.SetToolTip(txtZawPseudo(n0 - 1), ToolTip1.GetToolTip(txtZawPseudo(n0 - 1)) + zn + " ")
                        ToolTip1.SetToolTip(txtZawCałko(n0 - 1), ToolTip1.GetToolTip(txtZawCałko(n0 - 1)) + zn + " ")
                    End If
                Next
            End If
        End If

        lblPseudonim.Text = "Sugerowany pseudonim"
        cboPseudonim.Items.Clear()
        cboPseudonim.Text = vbNullString
        cboPseudonim.Refresh()
        cboCele.Items.Clear()
        cboCele.Text = vbNullString
        cboCele.Refresh()

        For n = 0 To 8
            txtZawPseudo(n).Text = vbNullString
            txtZawPseudo(n).Refresh()
            txtZawCałko(n).Text = vbNullString
            txtZawCałko(n).Refresh()
        Next
        txtLiczby.Text = vbNullString

        ' The goal count is the two-digit field of celeDos at 2*DrogaŻ-1, and each goal is three
        ' characters of dureacelDos(DrogaŻ).
        For n = 1 To CShort(Mid(celeDos, (2 * DrogaŻ - 1), 2))
            cboCele.Items.Add(" " & Mid(dureacelDos(DrogaŻ), (3 * n - 2), 1) + Space(4) + Mid(dureacelDos(DrogaŻ), (3 * n - 1), 1) + Space(4) + Mid(dureacelDos(DrogaŻ), (3 * n), 1))

            ' iks1 and ls are reset only here, right before the generation loop for the first
            ' goal.
            If n = 1 Then
                iks1 = 0

                ls = 1

                m3 = 0
                Do

                    TwórzZawartość()

                    If m1 >= 24 Then
                        Exit Do
                    End If

                    TwórzPseudo(n)
                    If m2 <> 0 Then
                        Exit Do
                    End If
                    m3 = m3 + 1
                Loop
            End If
        Next

        ' A pseudonym is accepted only if the loop left iks1 above zero; that value picks the goal
        ' shown.
        If iks1 > 0 Then
            cboCele.Text = " " & Mid(dureacelDos(DrogaŻ), (3 * iks1 - 2), 1) + Space(4) + Mid(dureacelDos(DrogaŻ), (3 * iks1 - 1), 1) + Space(4) + Mid(dureacelDos(DrogaŻ), (3 * iks1), 1)
            SprawdźLiczby()
            cmdKorygujPseudo.Enabled = True
        Else
            cboPseudonim.Text = "brak pseudonimu"
            cmdKorygujPseudo.Enabled = False
        End If

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Recomputes the signature number and Przeznaczenie whenever the signature text changes,
    ''' including changes made in code.
    ''' </summary>
    Private Sub cboPodpis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cboPodpis.TextChanged
        Dim p As Short
        ' While klik is True, the recalculation is skipped and cboPrzeznaczenie keeps its text.
        If klik Then GoTo e
            wyraz = Trim(cboPodpis.Text)
            n1 = 0
            For p = 1 To Len(wyraz)
                ObliczNumerBis(p)
                n1 = n1 + n0
            Next
            numereczek()
            podpisik = n1
            SprawdźPodpis(DrogaŻ, podpisik)
            ' Here the already reduced DrogaŻ is added to podpisik, whereas cmdSprawdźPodpis_Click
            ' uses DrogaŻycia.
            n1 = DrogaŻ + podpisik
            numereczek()
            Przeznaczenie = n1

            ' The format matches cmdSprawdźPodpis_Click: Str leaves a leading space, then values
            ' are separated by four spaces.
            cboPrzeznaczenie.Text = Str(DrogaŻ) + Space(4) + podpisik.ToString + Space(4) + Przeznaczenie.ToString
e:
    End Sub


    Private Sub lblWibracje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles lblWibracje.Click

    End Sub
    ''' <summary>
    ''' Each change of goal text, including clearing or setting it in the pseudonym handlers, stores
    ''' it in CeleEkspresji and reruns SprawdźLiczby.
    ''' </summary>
    Private Sub cboCele_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cboCele.TextChanged
        CeleEkspresji = cboCele.Text
        SprawdźLiczby()
    End Sub
End Class
