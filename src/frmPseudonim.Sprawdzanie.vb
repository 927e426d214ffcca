' Rates a pseudonym and the numbers tied to it, and shows the results in the form's text boxes.
' SprawdźJakość reduces the current word through ObliczNumerBis and numereczek, rates it with
' JakośćPodpisu and, while collecting, appends each new word with a non-zero rating to parallel
' arrays at index ij. SprawdźLiczby checks the chosen cboCele triple against fixed lists selected
' by DrogaŻycia, and SprawdźPodpis rates a single pair. SprawdźPseudo and SprawdźZawartośćPseudo
' walk a pseudonym character by character, separating vowels from other characters. All methods
' share form-level fields such as wyraz, n0, n1 and zn, so the order in which those fields are set
' and read matters.
Option Explicit On

Partial Public Class frmPseudonim
    Inherits System.Windows.Forms.Form

    Public Sub SprawdźJakość()
        Dim i, j As Short

        wyraz = Trim(wyraz)
        ' Words ending in a full stop are skipped entirely, so no rating is shown and nothing is
        ' stored for them.
        If Not (Strings.Right(wyraz, 1) = "." Or Strings.Right(wyraz, 2) = ". ") Then
            n1 = 0
            ' Each character position goes to ObliczNumerBis and n0 is then added to n1. An empty
            ' word skips the loop and leaves n1 at 0. CByte throws an OverflowException if n1 is
            ' still outside 0 to 255 after numereczek.
            For i = 1 To Len(wyraz) : ObliczNumerBis(i) : n1 += n0 : Next i
            numereczek() : podpisik = CByte(n1)
            ' The rating is split by its tens digit into a label and by its units digit into
            ' ocenka, so 23 gives "dobry" with ocenka 3. A rating from 1 to 9, or one of 40 or
            ' more, matches no branch and leaves ocena(ij) and ocenka(ij) unchanged.
            If JakośćPodpisu(DrogaŻ, podpisik) = 0 Then : ocena(ij) = "zły" : ocenka(ij) = 0
            ElseIf Int(JakośćPodpisu(DrogaŻ, podpisik) / 10) = 1 Then : ocena(ij) = "możliwy" : ocenka(ij) = JakośćPodpisu(DrogaŻ, podpisik) - 10
            ElseIf Int(JakośćPodpisu(DrogaŻ, podpisik) / 10) = 2 Then : ocena(ij) = "dobry" : ocenka(ij) = JakośćPodpisu(DrogaŻ, podpisik) - 20
            ElseIf Int(JakośćPodpisu(DrogaŻ, podpisik) / 10) = 3 Then : ocena(ij) = "doskonały" : ocenka(ij) = JakośćPodpisu(DrogaŻ, podpisik) - 30
            End If

            n1 = DrogaŻ + podpisik : numereczek() : Przeznaczenie = n1
            Me.txtJakość.Text = ocena(ij)

            ' Only words with a non-zero units score are collected, and only while tworz is True.
            ' podpisy(0 to ij-1) holds the words already stored, so ij is the next free slot.
            If tworz = True And ocenka(ij) > 0 Then
                For j = 0 To ij - 1 : If wyraz = podpisy(j) Then : Exit For
                    End If
                Next j
                ' The search loop leaves j equal to ij only when it finished without finding the
                ' word, so duplicates are stored once.
                If j = ij Then
                    podpisy(ij) = wyraz : pis(ij) = wyraz5
                    ' Str puts a leading space before a non-negative number, so values 7, 3 and 1
                    ' give " 7    3    1". This is the same layout that SprawdźLiczby compares
                    ' against cboCele.Text.
                    dropodprze(ij) = Str(DrogaŻ) & Space(4) & Trim(podpisik.ToString) & Space(4) & Trim(Przeznaczenie.ToString)
                    ' ilepis is indexed with ocenka(ij) before ij is advanced, so the count goes
                    ' to the slot just filled.
                    ilepis(ocenka(ij)) += 1 : ij += 1
                End If
            End If
        End If
    End Sub

    Public Sub SprawdźLiczby()
        ' Comparing with Nothing treats an empty text as Nothing, so an empty combo box clears
        ' txtLiczby the same way "brak pseudonimu" does.
        If cboPseudonim.Text <> Nothing And cboPseudonim.Text <> "brak pseudonimu" Then
            ' Each branch accepts a pair of DrogaŻycia values that share one list. A value outside
            ' these pairs matches no branch and leaves txtLiczby showing its previous text.
            If DrogaŻycia = 1 Or DrogaŻycia = 55 Then
                ' The comparisons are exact string matches, so the spacing of cboCele.Text must
                ' match these literals character for character. Any triple not listed falls
                ' through to "zły".
                If cboCele.Text = " 4    3    7" Or cboCele.Text = " 7    1    8" Or cboCele.Text = " 7    2    9" Or cboCele.Text = " 7    3    1" Or cboCele.Text = " 7    9    7" Or cboCele.Text = " 8    1    9" Or cboCele.Text = " 8    3    2" Then
                    Me.txtLiczby.Text = "doskonały"
                ElseIf cboCele.Text = " 4    8    3" Or cboCele.Text = " 8    9    8" Then
                    Me.txtLiczby.Text = "ewentualny"
                Else
                    Me.txtLiczby.Text = "zły"
                End If
            ElseIf DrogaŻycia = 2 Or DrogaŻycia = 11 Then
                If cboCele.Text = " 1    2    3" Or cboCele.Text = " 1    3    4" Or cboCele.Text = " 1    9    1" Or cboCele.Text = " 9    1    1" Then
                    Me.txtLiczby.Text = "doskonały"
                ElseIf cboCele.Text = " 1    7    8" Or cboCele.Text = " 1    8    9" Or cboCele.Text = " 3    1    4" Or cboCele.Text = " 3    7    1" Or cboCele.Text = " 3    8    2" Or cboCele.Text = " 3    9    3" Or cboCele.Text = " 9    2    2" Or cboCele.Text = " 9    3    3" Or cboCele.Text = " 9    7    7" Or cboCele.Text = " 9    8    8" Or cboCele.Text = " 9    9    9" Then
                    Me.txtLiczby.Text = "ewentualny"
                Else
                    Me.txtLiczby.Text = "zły"
                End If
            ElseIf DrogaŻycia = 3 Or DrogaŻycia = 66 Then
                If cboCele.Text = " 7    2    9" Or cboCele.Text = " 7    3    1" Or cboCele.Text = " 8    1    9" Or cboCele.Text = " 8    3    2" Then
                    Me.txtLiczby.Text = "doskonały"
                ElseIf cboCele.Text = " 6    6    3" Or cboCele.Text = " 8    8    7" Or cboCele.Text = " 8    9    8" Then
                    Me.txtLiczby.Text = "ewentualny"
                Else
                    Me.txtLiczby.Text = "zły"
                End If
            ElseIf DrogaŻycia = 4 Or DrogaŻycia = 22 Then
                If cboCele.Text = " 1    2    3" Or cboCele.Text = " 1    3    4" Or cboCele.Text = " 1    9    1" Or cboCele.Text = " 6    3    9" Then
                    Me.txtLiczby.Text = "doskonały"
                ElseIf cboCele.Text = " 1    8    9" Or cboCele.Text = " 3    1    4" Or cboCele.Text = " 3    6    9" Or cboCele.Text = " 3    9    3" Or cboCele.Text = " 9    1    1" Or cboCele.Text = " 9    2    2" Or cboCele.Text = " 9    3    3" Or cboCele.Text = " 9    9    9" Then
                    Me.txtLiczby.Text = "ewentualny"
                Else
                    Me.txtLiczby.Text = "zły"
                End If
            ElseIf DrogaŻycia = 5 Or DrogaŻycia = 77 Then
                If cboCele.Text = " 4    3    7" Or cboCele.Text = " 7    1    8" Or cboCele.Text = " 7    2    9" Or cboCele.Text = " 7    3    1" Or cboCele.Text = " 7    9    7" Then
                    Me.txtLiczby.Text = "doskonały"
                ElseIf cboCele.Text = " 8    1    9" Or cboCele.Text = " 8    3    2" Or cboCele.Text = " 8    9    8" Then
                    Me.txtLiczby.Text = "ewentualny"
                Else
                    Me.txtLiczby.Text = "zły"
                End If
            ElseIf DrogaŻycia = 6 Or DrogaŻycia = 33 Then
                If cboCele.Text = " 1    2    3" Or cboCele.Text = " 1    9    1" Then
                    Me.txtLiczby.Text = "doskonały"
                ElseIf cboCele.Text = " 1    3    4" Or cboCele.Text = " 1    8    9" Or cboCele.Text = " 3    6    9" Or cboCele.Text = " 9    1    1" Or cboCele.Text = " 9    2    2" Or cboCele.Text = " 9    8    8" Or cboCele.Text = " 9    9    9" Then
                    Me.txtLiczby.Text = "ewentualny"
                Else
                    Me.txtLiczby.Text = "zły"
                End If
            ElseIf DrogaŻycia = 7 Or DrogaŻycia = 88 Then
                If cboCele.Text = " 1    2    3" Or cboCele.Text = " 1    3    4" Or cboCele.Text = " 1    9    1" Or cboCele.Text = " 9    3    3" Then
                    Me.txtLiczby.Text = "doskonały"
                ElseIf cboCele.Text = " 1    7    8" Or cboCele.Text = " 1    8    9" Or cboCele.Text = " 3    1    4" Or cboCele.Text = " 3    7    1" Or cboCele.Text = " 3    9    3" Or cboCele.Text = " 9    1    1" Or cboCele.Text = " 9    2    2" Or cboCele.Text = " 9    7    7" Or cboCele.Text = " 9    9    9" Then
                    Me.txtLiczby.Text = "ewentualny"
                Else
                    Me.txtLiczby.Text = "zły"
                End If
            ElseIf DrogaŻycia = 8 Or DrogaŻycia = 44 Then
                If cboCele.Text = " 1    3    4" Or cboCele.Text = " 1    8    9" Or cboCele.Text = " 1    9    1" Then
                    Me.txtLiczby.Text = "doskonały"
                ElseIf cboCele.Text = " 1    2    3" Or cboCele.Text = " 1    7    8" Or cboCele.Text = " 3    1    4" Or cboCele.Text = " 3    6    9" Or cboCele.Text = " 9    1    1" Or cboCele.Text = " 9    2    2" Or cboCele.Text = " 9    9    9" Then
                    Me.txtLiczby.Text = "ewentualny"
                Else
                    Me.txtLiczby.Text = "zły"
                End If
            ElseIf DrogaŻycia = 9 Or DrogaŻycia = 99 Then
                If cboCele.Text = " 7    1    8" Or cboCele.Text = " 7    2    9" Or cboCele.Text = " 7    3    1" Or cboCele.Text = " 8    3    2" Then
                    Me.txtLiczby.Text = "doskonały"
                ElseIf cboCele.Text = " 8    1    9" Then
                    Me.txtLiczby.Text = "ewentualny"
                Else
                    Me.txtLiczby.Text = "zły"
                End If
            End If

        Else : Me.txtLiczby.Text = ""
        End If
    End Sub

    Public Sub SprawdźPodpis(ByVal i As Byte, ByVal j As Byte)
        ' A value above 9 is first passed through numereczek via n1, and CByte throws if the
        ' result does not fit in a byte.
        If i > 9 Then
            n1 = i : numereczek() : i = CByte(n1)
        End If
        ' JakośćPodpisu is called again for each test. A result of 40 or more sets no label and
        ' leaves txtJakość unchanged.
        If Int(JakośćPodpisu(i, j) / 10) = 0 Then Me.txtJakość.Text = "zły"
        If Int(JakośćPodpisu(i, j) / 10) = 1 Then Me.txtJakość.Text = "możliwy"
        If Int(JakośćPodpisu(i, j) / 10) = 2 Then Me.txtJakość.Text = "dobry"
        If Int(JakośćPodpisu(i, j) / 10) = 3 Then Me.txtJakość.Text = "doskonały"

    End Sub

    Public Sub SprawdźPseudo()
        Dim dł As Short
        ok = 0 : ik = Len(wyraz3) : ij = Len(Trim(wyraz5))
        ' wyraz is saved in wyraz2 and replaced by the trimmed wyraz5 while the loop runs, then
        ' restored. ik is reset here so that it counts the vowels found below.
        wyraz2 = wyraz : wyraz = Trim(wyraz5) : wyraz4 = Nothing : wyraz6 = Nothing : ik = 0
        For dł = 1 To ij : ObliczNumerBis(dł)
            ' And binds tighter than Or, so "Y" counts as a vowel only when iDruk(1) is "T". The
            ' other listed letters always count. Each character adds one "1" or "0" to wyraz4 and
            ' its n0 digits to wyraz6.
            If zn = "A" Or zn = "E" Or zn = "I" Or zn = "O" Or zn = "U" Or zn = "Ą" Or zn = "Ę" Or zn = "Ó" Or zn = "Y" And iDruk(1) = "T" Then : wyraz4 &= "1" : ik = ik + 1
            Else : wyraz4 &= "0"
            End If : wyraz6 &= n0.ToString
        Next dł
        ' wyraz still holds the trimmed text at this point, so wyraz5 is rewritten without outer
        ' spaces but keeps one leading space if it had any. For example, "  ANNA " becomes "
        ' ANNA".
        If Strings.Left(wyraz5, 1) = " " Then wyraz5 = " " & wyraz Else wyraz5 = wyraz
        wyraz = wyraz2
    End Sub

    Private Sub SprawdźZawartośćPseudo()
        Dim txtWibra() As TextBox = {txtWibra0, txtWibra1, txtWibra2, txtWibra3, txtWibra4, txtWibra5, txtWibra6, txtWibra7, txtWibra8},
            txtZawPseudo() As TextBox = {txtZawPseudo0, txtZawPseudo1, txtZawPseudo2, txtZawPseudo3, txtZawPseudo4, txtZawPseudo5, txtZawPseudo6, txtZawPseudo7, txtZawPseudo8},
            txtZawCałko() As TextBox = {txtZawCałko0, txtZawCałko1, txtZawCałko2, txtZawCałko3, txtZawCałko4, txtZawCałko5, txtZawCałko6, txtZawCałko7, txtZawCałko8}

        ' All nine count boxes and their tooltips are cleared first, so an empty or "brak
        ' pseudonimu" pseudonym leaves them blank.
        For i As Short = 0 To 8
            txtZawPseudo(i).Text = Nothing : ToolTip1.SetToolTip(txtZawPseudo(i), Nothing)
            txtZawCałko(i).Text = Nothing : ToolTip1.SetToolTip(txtZawCałko(i), Nothing)
        Next i
        If Trim(Me.cboPseudonim.Text) <> Nothing And Me.cboPseudonim.Text <> "brak pseudonimu" Then
            wyraz = Trim(Me.cboPseudonim.Text)
            For i As Short = 1 To Len(wyraz)
                ObliczNumerBis(i)
                If zn = "A" Or zn = "E" Or zn = "I" Or zn = "O" Or zn = "U" Or zn = "Ą" Or zn = "Ę" Or zn = "Ó" Or zn = "Y" And iDruk(1) = "T" Then
                    ' n3 and n4 are only added to here and never reset, so their starting values
                    ' come from the caller.
                    n3 += n0
                ElseIf zn <> Nothing Then : n4 += n0
                End If
                ' n0 from 1 to 9 selects boxes 0 to 8; any larger n0 would index past the arrays.
                ' Val of an empty box is 0, so the first hit shows "1", and the tooltip collects
                ' each matching character followed by a space.
                If n0 > 0 Then
                    txtZawPseudo(n0 - 1).Text = (Val(txtZawPseudo(n0 - 1).Text) + 1).ToString
                    ToolTip1.SetToolTip(txtZawPseudo(n0 - 1), ToolTip1.GetToolTip(txtZawPseudo(n0 - 1)) & zn & " ")
                End If
            Next i
            For i As Short = 0 To 8
                If txtZawPseudo(i).Text = Nothing Then txtZawPseudo(i).Text = "0"
                ' Boxes still empty get "0", and each total adds wibra(i) to the count. For
                ' example, wibra(4) = 3 and two characters with n0 = 5 give "5" in txtZawCałko4.
                ' Its tooltip joins the tooltips of txtWibra and txtZawPseudo.
                txtZawCałko(i).Text = (wibra(i) + Val(txtZawPseudo(i).Text)).ToString
                ToolTip1.SetToolTip(txtZawCałko(i), ToolTip1.GetToolTip(txtWibra(i)) + ToolTip1.GetToolTip(txtZawPseudo(i)))
            Next i
        End If

    End Sub

End Class
