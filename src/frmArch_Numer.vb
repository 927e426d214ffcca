Imports System.IO

''' <summary>
''' Numerologiczna Baza Osób: lists the people of one person list (Osoby\name.dat, 238-byte
''' NumerolInfo records) in a grid, shows the chosen person below it, and switches between the
''' lists named in cboBaza. Deleting a person, adding and deleting a list are frmEzo's menus
''' (frmEzo.UsunDew mnuUsunDew, frmEzoteryk mnuNowaBaza and mnuUsunBaze), which work on this form.
''' </summary>
Public Class frmArch_Numer

    Dim keyascii As Integer
    Dim blokuj As Boolean = True

    Public Sub New()
        InitializeComponent()
        ' The parent is set before the window exists: under Mono, setting it in Load makes the
        ' window anew (Load runs twice) and leaves the first one on screen, which still sends
        ' messages after the form is closed. Load's own assignment then changes nothing.
        MdiParent = frmEzo
    End Sub

    ''' <summary>
    ''' Opens the list spistemat(0) on numerNum and fills the grid and the combo with its people.
    ''' The rows follow the layout frmEzo.UsunDew uses after deleting a person.
    ''' </summary>
    Private Sub wczytajBaze()
        Dim n_informacja, data_ur As String

        dgvArchiwum.Rows.Clear()
        ToolStripArchiwum.Items.Clear()
        ToolStripArchiwum.Text = Nothing
        If numerNum = 0 Then numerNum = FreeFile() Else FileClose(numerNum)
        bazadat = Application.StartupPath & "\Osoby\" & spistemat(0) & ".dat"
        FileOpen(numerNum, bazadat, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
        LastRecord = CShort(FileLen(bazadat) / 238)
        For a As Short = 1 To LastRecord
            FileGet(numerNum, objN, a)
            Numerol = CType(objN, NumerolInfo)
            ' Characters 4 to 6 of Uzywka mark the surname in use; if none is marked, the first one
            ' is used.
            If Mid(Numerol.Uzywka, 4, 1) = "1" Then
                n_informacja = Trim(Numerol.Nazwisko1)
            ElseIf Mid(Numerol.Uzywka, 5, 1) = "1" Then
                n_informacja = Trim(Numerol.Nazwisko2)
            ElseIf Mid(Numerol.Uzywka, 6, 1) = "1" Then
                n_informacja = Trim(Numerol.Nazwisko3)
            Else
                n_informacja = Trim(Numerol.Nazwisko1)
            End If
            ' Trim leaves a name starting with Chr(0), so such a name is shown blank.
            If Asc(Numerol.Imie1) = 0 Then Numerol.Imie1 = Space(25)
            If Asc(Numerol.Imie2) = 0 Then Numerol.Imie2 = Space(25)
            ' Day and month take two characters of ng each, day 7 gives "07".
            data_ur = Mid$(ng, CShort(Numerol.Dzien1) * 2 + 1, 2) & "." & Mid$(ng, CShort(Numerol.Miesiac1) * 2 + 1, 2) & "." & Trim(Numerol.Rok1)
            ' The pseudonim column holds the surname other than the one in use.
            If n_informacja <> Trim(Numerol.Nazwisko1) Then
                dgvArchiwum.Rows.Add(a, Numerol.Plec, n_informacja, Trim(Numerol.Imie1), Trim(Numerol.Imie2), _
                Trim(Numerol.Nazwisko1), data_ur, Trim(Numerol.Podpis), Numerol.DŻ, Numerol.LD, Numerol.LR, Numerol.CE, Numerol.LM, Numerol.OP, Numerol.PR)
            Else
                dgvArchiwum.Rows.Add(a, Numerol.Plec, n_informacja, Trim(Numerol.Imie1), Trim(Numerol.Imie2), _
                Trim(Numerol.Nazwisko2), data_ur, Trim(Numerol.Podpis), Numerol.DŻ, Numerol.LD, Numerol.LR, Numerol.CE, Numerol.LM, Numerol.OP, Numerol.PR)
            End If
            ' The "[n]" ending is read back by ToolStripArchiwum_SelectedIndexChanged.
            ToolStripArchiwum.Items.Add(n_informacja & " " & Trim(Numerol.Imie1) & " " & Trim(Numerol.Imie2) & " " & data_ur & "  [" & Trim(a.ToString) & "]")
        Next a
        If LastRecord = 0 Then
            schowajRecord()
        Else
            ij = 1
            WyswietlNumer()
        End If
    End Sub

    ''' <summary>
    ''' Shows the person in grid row ij; the lp cell gives the record number in bazadat.
    ''' </summary>
    Public Sub WyswietlNumer()
        Dim opis As String

        LastRecord = CShort(FileLen(bazadat) / 238)
        If LastRecord = 0 Then
            schowajRecord()
            Exit Sub
        End If

        frmEzo.Text = "EZOTERYK 2.0 DEMO      N U M E R O L O G I C Z N A   B A Z A   O S Ó B      " & spistemat(0)
        BindingNavigatorLastIndex.Text = "z {" & LastRecord.ToString & "}"
        dgvArchiwum.Rows(ij - 1).Selected = True
        dgvArchiwum.CurrentCell = dgvArchiwum.Item(0, ij - 1)
        CurrentRecord = dgvArchiwum.Item(0, ij - 1).Value
        BindingNavigatorCurrentIndex.Text = CurrentRecord.ToString

        FileGet(numerNum, objN, CurrentRecord)
        Numerol = CType(objN, NumerolInfo)
        lblRecord.Text = CurrentRecord.ToString
        ' A second or third surname is shown with the date it was taken, if one is stored.
        opis = Trim(Numerol.Nazwisko1) & vbCrLf & Trim(Numerol.Nazwisko2)
        If Val(Numerol.Rok2) > 0 Then opis = opis & "  (" & Mid$(ng, Val(Numerol.Dzien2) * 2 + 1, 2) & "." & Mid$(ng, Val(Numerol.Miesiac2) * 2 + 1, 2) & "." & Trim(Numerol.Rok2) & ")"
        opis = opis & vbCrLf & Trim(Numerol.Nazwisko3)
        If Val(Numerol.Rok3) > 0 Then opis = opis & "  (" & Mid$(ng, Val(Numerol.Dzien3) * 2 + 1, 2) & "." & Mid$(ng, Val(Numerol.Miesiac3) * 2 + 1, 2) & "." & Trim(Numerol.Rok3) & ")"
        opis = opis & vbCrLf & Trim(Numerol.Imie1) & " " & Trim(Numerol.Imie2) & " " & Trim(Numerol.Imie3) & vbCrLf & Numerol.Plec & vbCrLf & _
            dgvArchiwum.Item(6, ij - 1).Value & vbCrLf & Trim(Numerol.Podpis)
        ' Empty fields may be stored as Chr(0), which Trim leaves.
        lblDaneOsoby.Text = Replace(opis, Chr(0), "")
        lblDaneLiczby.Text = Numerol.DŻ & vbCrLf & Numerol.LD & vbCrLf & Numerol.LR & vbCrLf & Numerol.CE & vbCrLf & _
            Numerol.LM & vbCrLf & Numerol.OP & vbCrLf & Numerol.PR
        panArchiwum.Visible = True

        ' frmEzo.UsunDew takes a non-empty text as a loaded person.
        ToolStripArchiwum.Text = dgvArchiwum.Item(2, ij - 1).Value & " " & dgvArchiwum.Item(3, ij - 1).Value & " " & dgvArchiwum.Item(4, ij - 1).Value & " " & _
            dgvArchiwum.Item(6, ij - 1).Value & "  [" & Trim(CurrentRecord.ToString) & "]"
    End Sub

    ''' <summary>
    ''' Hides the person shown, e.g. when the list is empty or has just been deleted.
    ''' </summary>
    Public Sub schowajRecord()
        'schowanie rekordu z danymi
        lblRecord.Text = Nothing
        lblDaneOsoby.Text = Nothing
        lblDaneLiczby.Text = Nothing
        panArchiwum.Visible = False
        BindingNavigatorCurrentIndex.Text = "0"
        BindingNavigatorLastIndex.Text = "z {0}"
    End Sub

    Private Sub wczytajNumerLocal()
        Dim kontrolki() As Control = {dgvArchiwum, BindingNavigator1, lblBaza, cboBaza, panArchiwum}
        ' The design bounds are taken once; the resize handlers skip until blokuj is False.
        If blokuj Then
            For i As Short = 0 To 4
                kartaL(i) = kontrolki(i).Left
                kartaT(i) = kontrolki(i).Top
                kartaW(i) = kontrolki(i).Width
                kartaH(i) = kontrolki(i).Height
                kartaF(i) = kontrolki(i).Font.Size
            Next i
            blokuj = False
        End If
    End Sub

    Private Sub frmArch_Numer_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        Top = 0
        Left = 0
        forma = "Arch_Numer"
    End Sub

    Private Sub frmArch_Numer_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.MdiParent = frmEzo
        forma = "Arch_Numer"
        menuHide()
        frmEzo.MenuForm.Show()
        frmEzo.mnuOdtwórz.Visible = True
        frmEzo.mnuExcel.Visible = True
        frmEzo.mnuUsunDew.Visible = True
        frmEzo.mnuUsunDew.Text = "Usuń osobę"
        frmEzo.mnuNowaBaza.Visible = True
        frmEzo.mnuUsunBaze.Visible = True
        frmEzo.imgDruk.Visible = True
        frmEzo.imgDruk.Enabled = True
        frmEzo.imgPDF.Visible = True
        frmEzo.imgPDF.Enabled = True
        frmEzo.mnuDruk.Visible = True
        frmEzo.mnuObraz.Visible = True
        frmEzo.mnuObraz.Enabled = True
        frmEzo.mnuMenu.Visible = True
        frmEzo.mnuWykresl.Visible = False
        frmEzo.mnuZapisz.Visible = False
        frmEzo.mnuNastepny.Visible = False
        frmEzo.mnuArch.Visible = False

        ' The lists found at start are spistemat(1 to spistem); spistemat(0) is the one in use.
        ' Choosing it in cboBaza loads it through SelectedIndexChanged.
        cboBaza.Items.Clear()
        For a As Short = 1 To spistem
            cboBaza.Items.Add(spistemat(a))
        Next a
        cboBaza.Text = spistemat(0)
        wczytajNumerLocal()
    End Sub

    Private Sub cboBaza_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboBaza.SelectedIndexChanged
        If cboBaza.SelectedIndex < 0 Then Exit Sub
        spistemat(0) = cboBaza.Text
        wczytajBaze()
    End Sub

    ''' <summary>
    ''' After "Załóż nową bazę" (spis2 = "Nowa baza") the name typed here and confirmed with Enter
    ''' becomes a new, empty list Osoby\name.dat, which is then opened.
    ''' </summary>
    Private Sub cboBaza_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cboBaza.KeyPress
        If Asc(e.KeyChar) <> 13 Or spis2 <> "Nowa baza" Then Exit Sub
        e.Handled = True
        If Trim(cboBaza.Text) = vbNullString Then Beep() : Exit Sub
        spis2 = Trim(cboBaza.Text)
        If File.Exists(Application.StartupPath & "\Osoby\" & spis2 & ".dat") Then
            MsgBox("Baza numerologiczna " & spis2 & " już istnieje", MsgBoxStyle.Exclamation, "Zakładanie bazy numerologicznej")
            spis2 = "Nowa baza"
            Exit Sub
        End If
        ' Opening a missing file in Random mode creates it empty.
        If numerNum = 0 Then numerNum = FreeFile() Else FileClose(numerNum)
        FileOpen(numerNum, Application.StartupPath & "\Osoby\" & spis2 & ".dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)
        FileClose(numerNum)
        numerNum = 0
        spistem = spistem + 1
        spistemat(spistem) = spis2
        MsgBox("Baza numerologiczna " & spis2 & " została założona", MsgBoxStyle.Information, "Zakładanie bazy numerologicznej")
        cboBaza.SelectedIndex = cboBaza.Items.Add(spis2)
        spis2 = Nothing
    End Sub

    Private Sub dgvArchiwum_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvArchiwum.CellContentClick
        If LastRecord > 0 Then
            CurrentRecord = dgvArchiwum.CurrentRow.Cells("lp").Value
            ' ij is the grid row, which differs from the record number once the grid is sorted.
            For a As Short = 1 To LastRecord
                If CurrentRecord = CShort(dgvArchiwum.Item(0, a - 1).Value) Then
                    ij = a
                    Exit For
                End If
            Next
            WyswietlNumer()
        End If
    End Sub

    Private Sub BindingNavigatorCurrentIndex_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles BindingNavigatorCurrentIndex.KeyPress
        keyascii = Asc(e.KeyChar)
        ' Only digits, Backspace (8) and Enter (13) pass through.
        If (keyascii < 48 Or keyascii > 57) And keyascii <> 8 And keyascii <> 13 Then
            MsgBox("Wprowadzony znak nie jest cyfrą.", MsgBoxStyle.Exclamation, "Wprowadzanie numeru rekordu")
            e.KeyChar = Chr(0)
            keyascii = 0
        ElseIf keyascii = 13 Then
            keyascii = 0
            ' Moving focus away raises LostFocus, which applies the typed number.
            ToolStripArchiwum.Focus()
        End If
    End Sub

    Private Sub BindingNavigatorCurrentIndex_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorCurrentIndex.LostFocus
        If Val(BindingNavigatorCurrentIndex.Text) > 0 And Val(BindingNavigatorCurrentIndex.Text) <= LastRecord Then
            CurrentRecord = BindingNavigatorCurrentIndex.Text
            For a As Short = 1 To LastRecord
                If CurrentRecord = CShort(dgvArchiwum.Item(0, a - 1).Value) Then
                    ij = a
                    Exit For
                End If
            Next
            WyswietlNumer()
        Else
            Beep()
            BindingNavigatorCurrentIndex.Text = CurrentRecord.ToString
            BindingNavigatorCurrentIndex.Focus()
        End If
    End Sub

    Private Sub BindingNavigatorDeleteIndex_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorDeleteIndex.Click
        ' A person is deleted by frmEzo's menu item, which asks first.
        frmEzo.mnuUsunDew.PerformClick()
    End Sub

    Private Sub BindingNavigatorMoveFirstIndex_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorMoveFirstIndex.Click
        ij = 1
        WyswietlNumer()
    End Sub

    Private Sub BindingNavigatorMoveNextIndex_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorMoveNextIndex.Click
        If ij < LastRecord Then
            ij = ij + 1
        Else
            Beep()
        End If
        WyswietlNumer()
    End Sub

    Private Sub BindingNavigatorMovePreviousIndex_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorMovePreviousIndex.Click
        If ij > 1 Then
            ij = ij - 1
        Else
            Beep()
        End If
        WyswietlNumer()
    End Sub

    Private Sub BindingNavigatorMoveLastIndex_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorMoveLastIndex.Click
        ij = LastRecord
        WyswietlNumer()
    End Sub

    Private Sub ToolStripArchiwum_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripArchiwum.SelectedIndexChanged
        Dim s As String
        ' The entry ends with "[n]"; the last six characters without "]" are cut down to "[n".
        s = Mid(Strings.Right(ToolStripArchiwum.Text, 6), 1, 5)
        While Strings.Left(s, 1) <> "["
            s = Strings.Right(s, Len(s) - 1)
        End While
        CurrentRecord = Strings.Right(s, Len(s) - 1)
        For a As Short = 1 To LastRecord
            If CurrentRecord = CShort(dgvArchiwum.Item(0, a - 1).Value) Then
                ij = a
                Exit For
            End If
        Next
        WyswietlNumer()
    End Sub

    Private Sub frmArch_Numer_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        Dim kontrolki() As Control = {dgvArchiwum, BindingNavigator1, lblBaza, cboBaza, panArchiwum}
        If forma = "Arch_Numer" Then
            If lupka Then
                ' 990 x 609 is the design size.
                skalaX = Me.Width / 990
                skalaY = Me.Height / 609
            Else
                skalaX = 1
                skalaY = 1
            End If
            If skalaX <> 0 And skalaY <> 0 Then
                If Not blokuj Then
                    For i As Short = 0 To 4
                        kontrolki(i).Left = kartaL(i) * skalaX
                        kontrolki(i).Top = kartaT(i) * skalaY
                        kontrolki(i).Width = kartaW(i) * skalaX
                        kontrolki(i).Height = kartaH(i) * skalaY
                        kontrolki(i).Font = New Font(kontrolki(i).Font.Name, kartaF(i) * skalaY, kontrolki(i).Font.Style, kontrolki(i).Font.Unit)
                    Next i
                End If
                ' Setting the size here raises Resize again, which then changes nothing.
                Me.Width = frmEzo.Width - 20
                Me.Height = frmEzo.Height - 70
            End If
        End If
    End Sub

    Private Sub frmArch_Numer_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        frmEzo.mnuExcel.Visible = False
    End Sub

End Class
