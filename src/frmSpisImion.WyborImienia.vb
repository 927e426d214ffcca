' When a name is chosen from the combo box's opened list, finds that name's record number in one
' of four record files and moves to the matching grid row. Birth or confirmation and male or
' female are picked by the option buttons. The record number goes to CurrentRecord and the row
' number to ij, then wyswietlImiona or wyswietlBierzmo redisplays and the grid gets focus. Both
' checkboxes always show the blogoslawieni and swieci fields.
Option Strict Off
Option Explicit On
Partial Public Class frmSpisImion
    Inherits System.Windows.Forms.Form

    Private Sub cboImiona_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboImiona.DropDown
        ' Set only here, so a selection change that was not preceded by opening the list is
        ' ignored.
        spisklik = True
    End Sub

    Private Sub cboImiona_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboImiona.SelectedIndexChanged
        Dim s As Short
        Dim imiec As String
        Dim i As Short

        If spisklik Then
            ' Cleared at once, so only the first selection change after each opening of the list
            ' runs the search.
            spisklik = False

            ' Scans records 1 to LastRecord in the chosen file. If no trimmed name equals the
            ' combo text, CurrentRecord keeps its earlier value.
            For i = 1 To LastRecord
                If optUrodzenie.Checked Then
                    If optAnalizaM.Checked Then
                        FileGet(Imiona_mNum, objYM, i)
                        Imiona_m = objYM
                        imiec = Imiona_m.imie
                    Else
                        FileGet(Imiona_kNum, objYK, i)

                        Imiona_k = objYK
                        imiec = Imiona_k.imie
                    End If

                Else
                    If optAnalizaM.Checked Then
                        FileGet(Bierzmo_mNUm, objBM, i)
                        Bierzmo_m = objBM
                        imiec = Bierzmo_m.imie
                    Else

                        FileGet(Bierzmo_kNum, objBK, i)
                        Bierzmo_k = objBK
                        imiec = Bierzmo_k.imie
                    End If
                End If
                If cboImiona.Text = Trim(imiec) Then
                    CurrentRecord = i
                    Exit For
                End If
            Next i

            ' Column 0 of row i-1 holds a record number. The first row equal to CurrentRecord sets
            ' ij, and ij is unchanged if none matches.
            For i = 1 To LastRecord
                If optUrodzenie.Checked Then
                    If optAnalizaM.Checked Then
                        s = dgvImionaM(0, i - 1).Value
                    Else
                        s = dgvImionaK(0, i - 1).Value

                    End If
                Else
                    If optAnalizaM.Checked Then
                        s = dgvBierzmoM(0, i - 1).Value
                    Else
                        s = dgvBierzmoK(0, i - 1).Value
                    End If

                End If
                If CurrentRecord = s Then
                    ij = i
                    Exit For
                End If
            Next i

            If optUrodzenie.Checked Then
                wyswietlImiona()


                If optAnalizaM.Checked Then
                    dgvImionaM.Focus()
                Else
                    dgvImionaK.Focus()

                End If
            Else
                wyswietlBierzmo()
                If optAnalizaM.Checked Then
                    dgvBierzmoM.Focus()
                Else
                    dgvBierzmoK.Focus()
                End If
            End If
        End If

    End Sub

    Private Sub chkBłogosławieni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBłogosławieni.CheckedChanged
        ' Writing the field back undoes a user toggle. The reset raises CheckedChanged once more,
        ' which finds the value already equal and stops.
        chkBłogosławieni.Checked = blogoslawieni
    End Sub

    Private Sub chkŚwięci_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkŚwięci.CheckedChanged
        ' Same for the swieci field.
        chkŚwięci.Checked = swieci
    End Sub

End Class
