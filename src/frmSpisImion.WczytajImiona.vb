' Reads every record of one of two fixed-length random-access name files into a grid, a combo box,
' a toolstrip list and the shared imie array, then shows one record in the edit fields and
' navigator. WczytajŻeńskie picks the file from optUrodzenie, sets ij to 1 and hands off to
' wyswietlImiona or wyswietlBierzmo. Those two take the record number from the grid's first column
' and read that record again through an already open file number, so the matching file must be
' opened first. The Activated handler captures control geometry once and refreshes the navigator
' from the shared CurrentRecord and record variables.
Partial Public Class frmSpisImion
    Inherits System.Windows.Forms.Form

#Region "WczytajŻeńskie"
    Public Sub WczytajŻeńskie()
        If optUrodzenie.Checked = True Then
            ' A file number above zero is closed and then reopened under the same number, so the
            ' record count and contents are read again from disk. Zero means no file is open yet,
            ' so a free number is taken instead.
            If Imiona_kNum > 0 Then
                FileClose(Imiona_kNum)
            Else
                Imiona_kNum = FreeFile()
            End If
            ' Records here are 14 bytes long, so the count is the byte length divided by 14; for
            ' example, a 1400-byte file gives 100 records.
            LastIk = FileLen(Application.StartupPath & "\Numerologia\Imiona_k.dat") / 14
            FileOpen(Imiona_kNum, Application.StartupPath & "\Numerologia\Imiona_k.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 14)
            dgvImionaK.Rows.Clear()
        Else
            If Bierzmo_kNum > 0 Then
                FileClose(Bierzmo_kNum)
            Else
                Bierzmo_kNum = FreeFile()
            End If
            ' This file uses 16-byte records, so a 320-byte file gives 20 records.
            LastIk = FileLen(Application.StartupPath & "\Numerologia\Bierzmo_k.dat") / 16
            FileOpen(Bierzmo_kNum, Application.StartupPath & "\Numerologia\Bierzmo_k.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 16)
            dgvBierzmoK.Rows.Clear()
        End If
        cboImiona.Items.Clear()
        ToolStripImiona.Items.Clear()
        cboImiona.Text = " wczytuję spis imion żeńskich"
        cboImiona.Refresh()
        ' FileGet numbers records from 1, so the loop runs from 1 through LastIk inclusive.
        CurrentRecord = 1
        wyraz1 = ""
        Do While CurrentRecord <= LastIk
            If optUrodzenie.Checked = True Then
                FileGet(Imiona_kNum, objYK, CurrentRecord)

                Imiona_k = objYK
            Else
                FileGet(Bierzmo_kNum, objBK, CurrentRecord)
                Bierzmo_k = objBK
            End If
            ' Right-aligns the record number in a four-character field, so record 7 becomes three
            ' spaces followed by 7. This keeps the grid's first column aligned.
            lp = Space(4 - Len(Trim(CurrentRecord.ToString))) & Trim(CurrentRecord.ToString)
            If optUrodzenie.Checked = True Then
                dgvImionaK.Rows.Add(New Object() {lp, Imiona_k.imie, Imiona_k.liczba})
                ToolStripImiona.Items.Add(Imiona_k.imie & "  [" & Trim(CurrentRecord.ToString) & "]")
                cboImiona.Items.Add(Trim(Imiona_k.imie))
                ' imie is indexed by record number and holds the trimmed, upper-cased name.
                imie(CurrentRecord) = UCase(Trim(Imiona_k.imie))
            Else
                dgvBierzmoK.Rows.Add(New Object() {lp, Bierzmo_k.imie, Bierzmo_k.liczba, Bierzmo_k.ranga})
                ToolStripImiona.Items.Add(Bierzmo_k.imie & "  [" & Trim(CurrentRecord.ToString) & "]")
                cboImiona.Items.Add(Trim(Bierzmo_k.imie))
                imie(CurrentRecord) = UCase(Trim(Bierzmo_k.imie))
            End If
            CurrentRecord += 1
        Loop
        ' ij is a 1-based row position, and the display methods use ij - 1 as the grid row index,
        ' so this selects the first row.
        ij = 1
        If optUrodzenie.Checked = True Then
            wyswietlImiona()
        Else
            wyswietlBierzmo()
        End If
    End Sub
#End Region

#Region "wczythajSpisImion"
    Private Sub wczytajSpisImionLocal()
        ' Order matters: the 18 controls map by position to slots 198–215 of the karta arrays, and
        ' the 10 below map to slots 216–225.
        Dim kolejnośćM() As Control = {optAnalizaM, cmdLista, cmdSort, optAnalizaK, dgvImionaM, dgvImionaK, dgvBierzmoM, dgvBierzmoK, fraSpis, fraImiona, BindingNavigator1, cmdAnaliza, chkWord, chkTabele, cmdDodaj, cmdKoryguj, cmdUsuń, cmdPowrót}
        Dim kolejnośćK() As Control = {lblRecord, txtRecord, lblWibracja, txtWibracja, lblImię, cboImiona, chkŚwięci, chkBłogosławieni, cmdOK, cmdAnuluj}
        ' blokuj lets the geometry be captured only once. It is cleared afterwards, so later
        ' activations skip this block.
        If blokuj = True Then
            For i As Short = 0 To 17
                kartaL(i + 198) = kolejnośćM(i).Left
                kartaT(i + 198) = kolejnośćM(i).Top
                kartaW(i + 198) = kolejnośćM(i).Width
                kartaH(i + 198) = kolejnośćM(i).Height
                kartaF(i + 198) = kolejnośćM(i).Font.Size
            Next i
            For i As Short = 0 To 9
                kartaL(i + 216) = kolejnośćK(i).Left
                kartaT(i + 216) = kolejnośćK(i).Top
                kartaW(i + 216) = kolejnośćK(i).Width
                kartaH(i + 216) = kolejnośćK(i).Height
                kartaF(i + 216) = kolejnośćK(i).Font.Size
            Next
            blokuj = False
        End If
    End Sub
#End Region

#Region "wyswietlBierzmo"
    Private Sub wyswietlBierzmo()
        If optAnalizaM.Checked = True Then
            LastRecord = FileLen(Application.StartupPath & "\Numerologia\Bierzmo_m.dat") / 16
            ' The row is chosen by position, but the record number comes from that row's first
            ' cell. That padded text converts to a number, so FileGet reads the right record even
            ' if the grid order differs from file order.
            dgvBierzmoM.Rows(ij - 1).Selected = True
            dgvBierzmoM.CurrentCell = dgvBierzmoM(0, ij - 1)
            CurrentRecord = dgvBierzmoM(0, ij - 1).Value
            ' Bierzmo_mNUm must already be open with 16-byte records, because this method never
            ' opens it.
            FileGet(Bierzmo_mNUm, objBM, CurrentRecord)
            Bierzmo_m = objBM
            cboImiona.Text = Trim(Bierzmo_m.imie)
            txtWibracja.Text = Bierzmo_m.liczba
            ToolStripImiona.Text = Bierzmo_m.imie & "  [" & Trim(CurrentRecord.ToString) & "]"
        Else
            LastRecord = FileLen(Application.StartupPath & "\Numerologia\Bierzmo_k.dat") / 16
            dgvBierzmoK.Rows(ij - 1).Selected = True
            dgvBierzmoK.CurrentCell = dgvBierzmoK(0, ij - 1)
            CurrentRecord = dgvBierzmoK(0, ij - 1).Value
            FileGet(Bierzmo_kNum, objBK, CurrentRecord)
            Bierzmo_k = objBK
            cboImiona.Text = Trim(Bierzmo_k.imie)
            txtWibracja.Text = Bierzmo_k.liczba
            ToolStripImiona.Text = Bierzmo_k.imie & "  [" & Trim(CurrentRecord.ToString) & "]"
        End If
        ' The check runs only in this confirmation-list display and not in wyswietlImiona.
        sprawdzBlogoSwietych()
        BindingnavigatorLastIndex.Text = "z {" & LastRecord.ToString & "}"
        BindingNavigatorCurrentIndex.Text = CurrentRecord.ToString
        txtRecord.Text = CurrentRecord.ToString
    End Sub
#End Region

#Region "WyswietlImiona"
    Private Sub wyswietlImiona()
        If optAnalizaM.Checked = True Then
            ' LastRecord is recomputed from the file length on every display, so the navigator
            ' total follows any records added since loading.
            LastRecord = FileLen(Application.StartupPath & "\Numerologia\Imiona_m.dat") / 14
            dgvImionaM.Rows(ij - 1).Selected = True
            dgvImionaM.CurrentCell = dgvImionaM(0, ij - 1)
            CurrentRecord = dgvImionaM(0, ij - 1).Value
            FileGet(Imiona_mNum, objYM, CurrentRecord)
            Imiona_m = objYM
            cboImiona.Text = Trim(Imiona_m.imie)
            txtWibracja.Text = Imiona_m.liczba
            ToolStripImiona.Text = Imiona_m.imie & "  [" & Trim(CurrentRecord.ToString) & "]"
        Else
            LastRecord = FileLen(Application.StartupPath & "\Numerologia\Imiona_k.dat") / 14
            dgvImionaK.Rows(ij - 1).Selected = True
            dgvImionaK.CurrentCell = dgvImionaK(0, ij - 1)
            CurrentRecord = dgvImionaK(0, ij - 1).Value
            FileGet(Imiona_kNum, objYK, CurrentRecord)
            Imiona_k = objYK
            cboImiona.Text = Trim(Imiona_k.imie)
            txtWibracja.Text = Imiona_k.liczba
            ToolStripImiona.Text = Imiona_k.imie & "  [" & Trim(CurrentRecord.ToString) & "]"
        End If
        BindingnavigatorLastIndex.Text = "z {" & LastRecord.ToString & "}"
        BindingNavigatorCurrentIndex.Text = CurrentRecord.ToString
        txtRecord.Text = CurrentRecord.ToString
    End Sub
#End Region

#Region "Aktywuje spisImion"
    ''' <summary>
    ''' Activated fires whenever the form regains focus, so this work repeats each time. The form is
    ''' also moved back to the top-left corner.
    ''' </summary>
    Private Sub frmSpisImion_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Left = 0
        Me.Top = 0
        forma = "SpisImion"
        wczytajSpisImionLocal()
        ' The navigator text is rebuilt from whatever LastRecord, CurrentRecord and record
        ' variables the last display or load left behind. No file is read here.
        BindingnavigatorLastIndex.Text = "z {" & LastRecord.ToString & "}"
        BindingNavigatorCurrentIndex.Text = CurrentRecord.ToString
        txtRecord.Text = CurrentRecord.ToString
        If optUrodzenie.Checked = True Then
            If optAnalizaM.Checked = True Then
                ToolStripImiona.Text = Imiona_m.imie & "  [" & Trim(CurrentRecord.ToString) & "]"
            Else
                ToolStripImiona.Text = Imiona_k.imie & "  [" & Trim(CurrentRecord.ToString) & "]"
            End If
        Else
            If optAnalizaM.Checked = True Then
                ToolStripImiona.Text = Bierzmo_m.imie & "  [" & Trim(CurrentRecord.ToString) & "]"
            Else
                ToolStripImiona.Text = Bierzmo_k.imie & "  [" & Trim(CurrentRecord.ToString) & "]"
            End If
        End If
    End Sub
#End Region

End Class
