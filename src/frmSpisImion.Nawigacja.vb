' Drives navigation through the name lists of frmSpisImion. The gender options (optAnalizaK,
' optAnalizaM) and the record-kind options (optUrodzenie, optBierzmowanie) choose which of four
' grids is shown and enabled, apply a pink or light-blue colour scheme and reload the list. Grid
' clicks, the navigator buttons and ToolStripImiona each resolve a 1-based position into the
' shared ij, then call wyswietlImiona or wyswietlBierzmo according to optUrodzenie. The fields'
' colour also serves as the sign that a gender has been chosen, which cmdUsuń checks.
Option Strict Off

Partial Public Class frmSpisImion
    Inherits System.Windows.Forms.Form

#Region "Deklaracje"
    'UWAGA: W tym formularzu nie występuje zmienna Wibracji imienia!

#End Region

#Region "DGV"

    ''' <summary>
    ''' Proceeds only when a name is entered and cboImiona carries one of the two gender colours set
    ''' by the gender option handlers; otherwise it beeps. Or and And evaluate both sides.
    ''' </summary>
    Private Sub cmdUsuń_Click(sender As Object, e As EventArgs) Handles cmdUsuń.Click
        wyraz = cboImiona.Text
        If wyraz = "" Or (cboImiona.BackColor <> Color.FromArgb(192, 192, 255) And cboImiona.BackColor <> Color.FromArgb(255, 192, 192)) Then
            Beep()
        Else
            frmEzo.Text = "U S U W A N I E   I M I E N I A"
            ' Resetting the fields to white makes a repeated click beep until a gender option
            ' handler sets the colour again.
            txtRecord.BackColor = Color.White
            txtWibracja.BackColor = Color.White
            cboImiona.BackColor = Color.White

            MsgBox("Aby usunąć imię " & wyraz & " z bazy imion naciśnij przycisk Potwierdź" & vbNewLine &
                      "Aby zrezygnować z usunięcia imienia " & wyraz & " naciśnij przycisk Anuluj.", vbInformation, "USUWANIE IMIENIA")
        End If

    End Sub

    ''' <summary>
    ''' The selected record-kind option gets the pink highlight and the other the navy style. im
    ''' becomes "k" and the checkbox captions take feminine forms. Only the female grid of the
    ''' current kind is enabled before WczytajŻeńskie reloads the list.
    ''' </summary>
    Private Sub optAnalizaK_CheckedChanged(sender As Object, e As EventArgs) Handles optAnalizaK.CheckedChanged

        If optAnalizaK.Checked Then
            If optUrodzenie.Checked Then
                optUrodzenie.BackColor = Color.FromArgb(255, 192, 192)
                optUrodzenie.ForeColor = Color.Black
                optBierzmowanie.BackColor = Color.Navy
                optBierzmowanie.ForeColor = Color.White
            Else
                optBierzmowanie.BackColor = Color.FromArgb(255, 192, 192)
                optBierzmowanie.ForeColor = Color.Black
                optUrodzenie.BackColor = Color.Navy
                optUrodzenie.ForeColor = Color.White
            End If

            im = "k"
            chkŚwięci.Text = "Święta"
            chkBłogosławieni.Text = "Błogosławiona"
            txtRecord.BackColor = Color.FromArgb(255, 192, 192)
            txtWibracja.BackColor = Color.FromArgb(255, 192, 192)
            cboImiona.BackColor = Color.FromArgb(255, 192, 192)
            If optUrodzenie.Checked Then
                dgvImionaM.Enabled = False
                dgvImionaK.Enabled = True
            Else
                dgvBierzmoM.Enabled = False
                dgvBierzmoK.Enabled = True
            End If
            WczytajŻeńskie()
        End If

    End Sub

    ''' <summary>
    ''' Mirror of optAnalizaK_CheckedChanged with light blue, im "m", masculine captions, the male
    ''' grids and WczytajMęskie.
    ''' </summary>
    Private Sub optAnalizaM_CheckedChanged(sender As Object, e As EventArgs) Handles optAnalizaM.CheckedChanged

        If optAnalizaM.Checked Then
            If optUrodzenie.Checked Then
                optUrodzenie.BackColor = Color.FromArgb(192, 192, 255)
                optUrodzenie.ForeColor = Color.Black
                optBierzmowanie.BackColor = Color.Navy
                optBierzmowanie.ForeColor = Color.White
            Else
                optBierzmowanie.BackColor = Color.FromArgb(192, 192, 255)
                optBierzmowanie.ForeColor = Color.Black
                optUrodzenie.BackColor = Color.Navy
                optUrodzenie.ForeColor = Color.White
            End If
            im = "m"
            chkŚwięci.Text = "Święty"
            chkBłogosławieni.Text = "Błogosławiony"
            txtRecord.BackColor = Color.FromArgb(192, 192, 255)
            txtWibracja.BackColor = Color.FromArgb(192, 192, 255)
            cboImiona.BackColor = Color.FromArgb(192, 192, 255)
            If optUrodzenie.Checked Then
                dgvImionaK.Enabled = False
                dgvImionaM.Enabled = True
            Else
                dgvBierzmoK.Enabled = False
                dgvBierzmoM.Enabled = True
            End If
            WczytajMęskie()
        End If

    End Sub

    ''' <summary>
    ''' Shows both Bierzmo grids and hides both Imiona grids. Only the grid for the checked gender
    ''' is enabled, so the other ignores clicks. When unchecked, the option only takes the navy
    ''' style, because the newly checked option's handler does the rest.
    ''' </summary>
    Private Sub optBierzmowanie_CheckedChanged(sender As Object, e As EventArgs) Handles optBierzmowanie.CheckedChanged

        If optBierzmowanie.Checked Then
            optBierzmowanie.ForeColor = Color.Black
            If optAnalizaM.Checked Then
                optBierzmowanie.BackColor = Color.FromArgb(192, 192, 255)
                dgvBierzmoM.Enabled = True
                dgvBierzmoK.Enabled = False
            Else
                optBierzmowanie.BackColor = Color.FromArgb(255, 192, 192)
                dgvBierzmoK.Enabled = True
                dgvBierzmoM.Enabled = False
            End If
            dgvBierzmoM.Visible = True
            dgvImionaM.Visible = False
            dgvBierzmoK.Visible = True
            dgvImionaK.Visible = False
            chkŚwięci.Enabled = True
            chkBłogosławieni.Enabled = True

            ' Reloads only when a gender option is checked; otherwise the grids are switched but
            ' nothing is loaded.
            If optAnalizaM.Checked Then
                WczytajMęskie()
            ElseIf optAnalizaK.Checked Then
                WczytajŻeńskie()
            End If

        Else
            optBierzmowanie.BackColor = Color.Navy
            optBierzmowanie.ForeColor = Color.White
        End If

    End Sub

    Private Sub optUrodzenie_CheckedChanged(sender As Object, e As EventArgs) Handles optUrodzenie.CheckedChanged

        If optUrodzenie.Checked Then
            optUrodzenie.ForeColor = Color.Black
            If optAnalizaM.Checked Then
                optUrodzenie.BackColor = Color.FromArgb(192, 192, 255)
                dgvImionaM.Enabled = True
                dgvImionaK.Enabled = False
            Else
                optUrodzenie.BackColor = Color.FromArgb(255, 192, 192)
                dgvImionaK.Enabled = True
                dgvImionaM.Enabled = False
            End If
            dgvImionaM.Visible = True
            dgvBierzmoM.Visible = False
            dgvImionaK.Visible = True
            dgvBierzmoK.Visible = False
            ' Unlike Bierzmowanie mode, the checkboxes are cleared as well as disabled, so no
            ' ticked state stays behind while they cannot be changed.
            chkŚwięci.Checked = False
            chkBłogosławieni.Checked = False
            chkŚwięci.Enabled = False
            chkBłogosławieni.Enabled = False
            If optAnalizaM.Checked Then
                WczytajMęskie()
            ElseIf optAnalizaK.Checked Then
                WczytajŻeńskie()
            End If
        Else
            optUrodzenie.BackColor = Color.Navy
            optUrodzenie.ForeColor = Color.White
        End If

    End Sub



    Private Sub dgvImionaK_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvImionaK.CellClick

        ' Reads the clicked row's id and scans column 0 of rows 0 to LastRecord - 1 for the same
        ' value, turning it into the 1-based position ij. If no row matches, ij keeps its previous
        ' value. LastRecord must not exceed the row count, or the indexer throws.
        CurrentRecord = Me.dgvImionaK.CurrentRow.Cells("idK").Value

        For k As Short = 1 To LastRecord
            If CurrentRecord = CShort(dgvImionaK.Item(0, k - 1).Value) Then
                ij = k
                Exit For
            End If
        Next

        wyswietlImiona()

    End Sub

    Private Sub dgvImionaM_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvImionaM.CellClick

        ' Same id-to-position lookup as dgvImionaK_CellClick, over the male grid.
        CurrentRecord = Me.dgvImionaM.CurrentRow.Cells("idM").Value

        For k As Short = 1 To LastRecord
            If CurrentRecord = CShort(dgvImionaM.Item(0, k - 1).Value) Then
                ij = k
                Exit For
            End If
        Next

        wyswietlImiona()

    End Sub

    Private Sub BindingNavigatorMoveNextIndex_Click(sender As Object, e As EventArgs) Handles BindingNavigatorMoveNextIndex.Click
        Dim l As Short
        ' With Option Strict Off a checked optAnalizaK converts to -1, so l is LastIk for the
        ' female list and LastIm otherwise. For example, LastIm 300 and LastIk 250 give 300 + 50 *
        ' -1 = 250 when K is checked.
        l = LastIm + (LastIm - LastIk) * optAnalizaK.Checked

        If Val(txtRecord.Text) < l Then
            ' txtRecord holds the 1-based position while cboImiona.Items is 0-based, hence ij - 1.
            ij = CInt(Val(txtRecord.Text)) + 1
            cboImiona.Text = cboImiona.Items(ij - 1).ToString
            txtRecord.Text = ij.ToString
            If optUrodzenie.Checked Then
                wyswietlImiona()
            Else
                wyswietlBierzmo()
            End If
        Else
            Beep()
        End If

    End Sub

    Private Sub BindingNavigatorMoveFirstIndex_Click(sender As Object, e As EventArgs) Handles BindingNavigatorMoveFirstIndex.Click

        ' Items(0) requires cboImiona to hold at least one item.
        ij = 1
        cboImiona.Text = cboImiona.Items(0).ToString
        txtRecord.Text = 1.ToString
        If optUrodzenie.Checked Then
            wyswietlImiona()
        Else
            wyswietlBierzmo()
        End If

    End Sub

    Private Sub BindingNavigatorMovePreviousIndex_Click(sender As Object, e As EventArgs) Handles BindingNavigatorMovePreviousIndex.Click

        ' Beeps at position 1 and on non-numeric text, which Val reads as 0.
        If Val(txtRecord.Text) > 1 Then
            ij = CInt(txtRecord.Text) - 1
            cboImiona.Text = cboImiona.Items(ij - 1).ToString
            txtRecord.Text = ij.ToString
            If optUrodzenie.Checked Then
                wyswietlImiona()
            Else
                wyswietlBierzmo()
            End If
        Else
            Beep()
        End If

    End Sub


    Private Sub BindingNavigatorMoveLastIndex_Click(sender As Object, e As EventArgs) Handles BindingNavigatorMoveLastIndex.Click

        ' The same -1 conversion as in the Next handler picks LastIk or LastIm as the final
        ' position.
        ij = LastIm + (LastIm - LastIk) * optAnalizaK.Checked
        cboImiona.Text = cboImiona.Items(ij - 1).ToString
        txtRecord.Text = ij.ToString
        If optUrodzenie.Checked Then
            wyswietlImiona()
        Else
            wyswietlBierzmo()
        End If

    End Sub


    Private Sub ToolStripImiona_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripImiona.SelectedIndexChanged
        Dim i As Short
        ' This local wyraz hides the form-level wyraz used by cmdUsuń_Click, so the shared value
        ' stays untouched.
        Dim wyraz As String

        If ToolStripImiona.Text <> "" Then
            ' Takes the last six characters and drops the final one, so a text ending in "[12]"
            ' yields a piece such as "a [12". The loop strips leading characters up to "[",
            ' leaving "[12", and the digits after it become CurrentRecord. The "[" must fall
            ' within those five characters, which limits ids to four digits.
            wyraz = Mid(Strings.Right(ToolStripImiona.Text, 6), 1, 5)

            Do While Strings.Left(wyraz, 1) <> "["
                wyraz = Strings.Right(wyraz, Len(wyraz) - 1)
            Loop
            CurrentRecord = CShort(Strings.Right(wyraz, Len(wyraz) - 1))
            ' VB converts True to -1, so subtracting the comparison turns a parsed id of 0 into 1
            ' and leaves any other id unchanged. For example, "[0" gives 1 and "[12" gives 12.
            CurrentRecord = CurrentRecord - (CurrentRecord = 0)

            ' Reads column 0 of whichever of the four grids matches the current gender and record
            ' kind. It compares row by row until it finds CurrentRecord, and that row's 1-based
            ' number becomes ij.
            For k As Short = 1 To LastRecord
                If optAnalizaM.Checked Then
                    If optUrodzenie.Checked Then
                        i = dgvImionaM.Item(0, k - 1).Value
                    Else
                        i = dgvBierzmoM.Item(0, k - 1).Value
                    End If
                Else
                    If optUrodzenie.Checked Then
                        i = dgvImionaK.Item(0, k - 1).Value
                    Else
                        i = dgvBierzmoK.Item(0, k - 1).Value
                    End If
                End If
                If CurrentRecord = i Then
                    ij = k
                    Exit For
                End If
            Next

            If optUrodzenie.Checked Then
                wyswietlImiona()
            Else
                wyswietlBierzmo()
            End If
        End If

    End Sub

    Private Sub dgvBierzmoK_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvBierzmoK.CellClick

        ' Same lookup as the Imiona grids, using the idBK column and ending in wyswietlBierzmo.
        CurrentRecord = Me.dgvBierzmoK.CurrentRow.Cells("idBK").Value

        For k As Short = 1 To LastRecord
            If CurrentRecord = CShort(dgvBierzmoK.Item(0, k - 1).Value) Then
                ij = k
                Exit For
            End If
        Next

        wyswietlBierzmo()

    End Sub

    Private Sub dgvBierzmoM_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvBierzmoM.CellClick

        ' Male counterpart of dgvBierzmoK_CellClick, using idBM.
        CurrentRecord = Me.dgvBierzmoM.CurrentRow.Cells("idBM").Value

        For k As Short = 1 To LastRecord
            If CurrentRecord = CShort(dgvBierzmoM.Item(0, k - 1).Value) Then
                ij = k
                Exit For
            End If
        Next

        wyswietlBierzmo()

    End Sub

#End Region

End Class
