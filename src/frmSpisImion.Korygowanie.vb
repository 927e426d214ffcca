' Handles the name list form's edit, delete and add commands and rescales its controls when the
' form or its panels resize. The background colour of cboImiona also serves as mode state. The
' colours (192,192,255) and (255,192,192) are treated as a chosen name and let the commands start.
' Pale yellow (edit) and pale green (add) make each text change recompute the vibration digit, and
' white (delete) leaves the text inert. The layout handlers share skalaX and skalaY and
' per-control entries in the kartaL, kartaT, kartaW, kartaH and kartaF tables, and all but
' fraImiona_Resize do nothing while blokuj is set.
Partial Public Class frmSpisImion
    Inherits System.Windows.Forms.Form

    '--- KORYGOWANIE IMIENIA  -------------------------------------------------------------------------------------------------------

    Private Sub cmdAnuluj_Click(sender As Object, e As EventArgs) Handles cmdAnuluj.Click

        frmEzo.Text = "P R Z E G L Ą D A N I E   I M I O N"                 ' Zmiana nagłówka
        colorek()                                                           ' Zmiana koloru tła rekordów ( zaznaczonego z numeru 1 na 2 )

        ' The checked option decides which list is rebuilt; any state other than optUrodzenie
        ' checked, including neither option checked, falls through to the confirmation list.
        If optUrodzenie.Checked Then
            wyswietlImiona()                    ' Przywracanie pierwotnego stanu spisu
        Else
            wyswietlBierzmo()                   ' Przywracanie pierwotnego stanu spisu
        End If

    End Sub

    Private Sub cmdKoryguj_Click(sender As Object, e As EventArgs) Handles cmdKoryguj.Click

        wyraz = cboImiona.Text

        ' Goes on only with a non-empty name whose combo colour is one of the two chosen-name
        ' colours. Once edit mode has painted the combo pale yellow, a second press beeps and
        ' exits here until those colours come back.
        If wyraz = "" Or (cboImiona.BackColor <> Color.FromArgb(192, 192, 255) And cboImiona.BackColor <> Color.FromArgb(255, 192, 192)) Then
            Beep()
            Exit Sub                ' Gdy wyraz nie został jeszcze wybrany z ComboBox-a
        End If
        frmEzo.Text = "K O R Y G O W A N I E   I M I E N I A" ' Zmiana nagłówka


        ' Painting cboImiona pale yellow turns on recalculation in cboImiona_TextChanged, so each
        ' correction the user types updates txtWibracja.
        txtRecord.BackColor = Color.FromArgb(255, 255, 192)                 ' Zmiana koloru tła textBox-a Record
        txtWibracja.BackColor = Color.FromArgb(255, 255, 192)               ' Zmiana koloru tła textBox-a Wibracja
        cboImiona.BackColor = Color.FromArgb(255, 255, 192)                 ' Zmiana koloru tła comboBox-a Imiona
        MsgBox("Aby skorygować imię " & wyraz & " dokonaj korekty i naciśnij przycisk Potwierdź" &
               vbNewLine & "Aby zrezygnować z korekty imienia " & wyraz & " naciśnij przycisk Anuluj.", vbInformation, "KORYGOWANIE IMIENIA")

    End Sub

    Private Sub cboImiona_TextChanged(sender As Object, e As EventArgs) Handles cboImiona.TextChanged

        wyraz = cboImiona.Text

        ' Recalculates only in add (192,255,192) or edit (255,255,192) mode with a non-empty name;
        ' in the chosen-name colours or white delete mode, text changes leave txtWibracja as it
        ' is.
        If wyraz <> "" And (cboImiona.BackColor = Color.FromArgb(192, 255, 192) Or cboImiona.BackColor = Color.FromArgb(255, 255, 192)) Then

            ' Sums a value for each character position from 1 to Len(wyraz). The loop reads n0
            ' right after each ObliczNumerBis call, so that call must leave the value for the
            ' given position in n0. n2 restarts at zero, so nothing carries over from the previous
            ' keystroke.
            n2 = 0
            For znak As Short = 1 To Len(wyraz)
                Call ObliczNumerBis(znak)
                n2 = n2 + n0
            Next znak
            ' numereczek works on n1, so the sum is copied there before the reduction and the
            ' result is read back from n1.
            n1 = n2
            Call numereczek()                                   ' Zmniejszenie do jednocyfrowego
            txtWibracja.Text = n1.ToString


        End If

    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click

        wyraz = cboImiona.Text

        ' Same guard and edit-mode setup as cmdKoryguj_Click; this toolbar button is a second
        ' entry point to the same command, so a change to one should be mirrored in the other.
        If wyraz = "" Or (cboImiona.BackColor <> Color.FromArgb(192, 192, 255) And cboImiona.BackColor <> Color.FromArgb(255, 192, 192)) Then
            Beep()
            Exit Sub                ' Gdy wyraz nie został jeszcze wybrany z ComboBox-a
        End If
        frmEzo.Text = "K O R Y G O W A N I E   I M I E N I A" ' Zmiana nagłówka


        txtRecord.BackColor = Color.FromArgb(255, 255, 192)                 ' Zmiana koloru tła textBox-a Record
        txtWibracja.BackColor = Color.FromArgb(255, 255, 192)               ' Zmiana koloru tła textBox-a Wibracja
        cboImiona.BackColor = Color.FromArgb(255, 255, 192)                 ' Zmiana koloru tła comboBox-a Imiona
        MsgBox("Aby skorygować imię " & wyraz & " dokonaj korekty i naciśnij przycisk Potwierdź" &
               vbNewLine & "Aby zrezygnować z korekty imienia " & wyraz & " naciśnij przycisk Anuluj.", vbInformation, "KORYGOWANIE IMIENIA")

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click

        wyraz = cboImiona.Text

        ' Delete needs the same chosen-name state as edit.
        If wyraz = "" Or (cboImiona.BackColor <> Color.FromArgb(192, 192, 255) And cboImiona.BackColor <> Color.FromArgb(255, 192, 192)) Then
            Beep()
            Exit Sub                ' Gdy wyraz nie został jeszcze wybrany z ComboBox-a
        End If
        frmEzo.Text = "U S U W A N I E   I M I E N I A" ' Zmiana nagłówka

        ' White is neither a chosen-name colour nor an editing colour. After this, typing no
        ' longer updates the vibration, and edit, delete and add all beep until the colours are
        ' reset.
        txtRecord.BackColor = Color.White                                   ' Zmiana koloru tła textBox-a Record
        txtWibracja.BackColor = Color.White                                 ' Zmiana koloru tła textBox-a Wibracja
        cboImiona.BackColor = Color.White                                   ' Zmiana koloru tła comboBox-a Imiona
        MsgBox("Aby usunąć imię " & wyraz & " z bazy imion naciśnij przycisk Potwierdź" &
               vbNewLine & "Aby zrezygnować z usunięcia imienia " & wyraz & " naciśnij przycisk Anuluj.", vbInformation, "USUWANIE IMIENIA")

    End Sub

    Private Sub BindingNavigatorAddNewIndex_Click(sender As Object, e As EventArgs) Handles BindingNavigatorAddNewIndex.Click

        ' Adding also needs a chosen-name colour, even though the chosen name is cleared below;
        ' unlike edit and delete, an empty name passes this check.
        If cboImiona.BackColor <> Color.FromArgb(192, 192, 255) And cboImiona.BackColor <> Color.FromArgb(255, 192, 192) Then
            Beep()
            Exit Sub                ' Gdy wyraz nie został jeszcze wybrany z ComboBox-a
        End If

        frmEzo.Text = "D O D A W A N I E   I M I E N I A"       ' Zmiana nagłówka


        ' Green must be set before the text is cleared. The clear raises TextChanged, which then
        ' sees add mode but an empty name and skips the calculation, leaving txtWibracja blank.
        txtRecord.BackColor = Color.FromArgb(192, 255, 192)     ' Zmiana koloru tła textBox-a Record
        txtWibracja.BackColor = Color.FromArgb(192, 255, 192)   ' Zmiana koloru tła textBox-a Wibracja
        cboImiona.BackColor = Color.FromArgb(192, 255, 192)     ' Zmiana koloru tła comboBox-a Imiona


        ' The new record number is one past LastRecord, for example LastRecord 120 gives 121.
        txtRecord.Text = (LastRecord + 1).ToString              ' Wyliczenie recora dla nowego imienia
        txtWibracja.Text = ""                                   ' Czyszczenie TextBox-a
        cboImiona.Text = ""                                     ' Czyszczenie TextBox-a
        MsgBox("Aby dodać imię do bazy imion wpisz imię i naciśnij przycisk Potwierdź" &
               vbNewLine & "Aby zrezygnować z dodania imienia naciśnij przycisk Anuluj.", vbInformation, "DODAWANIE IMIENIA")
        ' Focus goes to the combo so typing starts at once, and each keystroke refreshes the
        ' vibration.
        cboImiona.Focus()

    End Sub

    Private Sub chkWord_CheckedChanged(sender As Object, e As EventArgs) Handles chkWord.CheckedChanged

        ' chkTabele can be toggled only while chkWord is checked; disabling it keeps its current
        ' Checked value.
        chkTabele.Enabled = chkWord.Checked

    End Sub

    Private Sub chkKsiazka_CheckedChanged(sender As Object, e As EventArgs) Handles chkKsiazka.CheckedChanged

    End Sub

    Private Sub frmSpisImion_Resize(sender As Object, e As EventArgs) Handles Me.Resize          ' Skalowanie i pozycjonowanie GrBox-ów i Labeli Spisu imion

        ' The array order must match the layout tables: element i uses entry 198 + i. These 18
        ' controls hold entries 198 to 215, and fraSpis's children follow from 216.
        Dim el() As Control = {optAnalizaM, cmdLista, cmdSort, optAnalizaK, dgvImionaM, dgvImionaK, dgvBierzmoM, dgvBierzmoK, fraSpis,
                               fraImiona, BindingNavigator1, cmdAnaliza, chkWord, chkTabele, cmdDodaj, cmdKoryguj, cmdUsuń, cmdPowrót}

        Me.BackgroundImage = Nothing

        ' Scaling runs only while forma is "SpisImion". With lupka the factors compare the form to
        ' a 990 by 636 design size; for example, Width 1485 gives skalaX 1.5, so a stored Left of
        ' 100 becomes 150. Without lupka every control goes back to its stored size.
        If forma = "SpisImion" Then
            If lupka Then
                skalaX = Me.Width / 990                                                            ' Rozmiary screen-a formatki
                skalaY = Me.Height / 636
            Else
                skalaX = 1
                skalaY = 1
            End If
            ' A zero factor arises only from a zero width or height and would collapse every
            ' control, so layout is skipped then.
            If skalaX <> 0 And skalaY <> 0 Then
                If Not blokuj Then
                    For n8 As Short = 0 To 17
                        el(n8).Left = kartaL(n8 + 198) * skalaX
                        el(n8).Top = kartaT(n8 + 198) * skalaY
                        el(n8).Width = kartaW(n8 + 198) * skalaX
                        el(n8).Height = kartaH(n8 + 198) * skalaY
                        ' Fonts follow skalaY alone: a form 954 high gives skalaY 1.5, which turns
                        ' a stored size of 12 into 18.
                        el(n8).Font = New Font(el(n8).Font.Name, kartaF(n8 + 198) * skalaY, el(n8).Font.Style, el(n8).Font.Unit)
                    Next n8
                End If
                ' The form is then sized to frmEzo, 20 narrower and 43 shorter. The controls were
                ' laid out with factors taken from the form's size before this change.
                Width = frmEzo.Width - 20
                Height = frmEzo.Height - 43

            End If
        End If

    End Sub

    Private Sub fraSpis_Resize(sender As Object, e As EventArgs) Handles fraSpis.Resize          ' Skalowanie i pozycjonowanie GrBox-ów i Labeli fraImiona

        Dim el() As Control = {lblRecord, txtRecord, lblWibracja, txtWibracja,
                               lblImię, cboImiona, chkŚwięci, chkBłogosławieni, cmdOK, cmdAnuluj}

        ' Reads the shared skalaX and skalaY instead of computing its own; entries 216 to 225 hold
        ' these ten controls in array order.
        If Not blokuj Then
            For n8 As Short = 0 To 9
                el(n8).Left = kartaL(n8 + 216) * skalaX
                el(n8).Top = kartaT(n8 + 216) * skalaY
                el(n8).Width = kartaW(n8 + 216) * skalaX
                el(n8).Height = kartaH(n8 + 216) * skalaY
                el(n8).Font = New Font(el(n8).Font.Name, kartaF(n8 + 216) * skalaY, el(n8).Font.Style, el(n8).Font.Unit)
            Next n8
        End If


    End Sub

    Private Sub dgvBierzmoK_Resize(sender As Object, e As EventArgs) Handles dgvBierzmoK.Resize           ' Skalowanie dgvBierzmoK

        If Not blokuj Then
            ' Cell fonts scale a fixed 11.25 by skalaY. Column widths scale by skalaX and add up
            ' to 460 at scale 1, the same total as the birth-name grids.
            dgvBierzmoK.DefaultCellStyle.Font = New Font(dgvBierzmoK.DefaultCellStyle.Font.Name, 11.25 * skalaY, dgvBierzmoK.DefaultCellStyle.Font.Style, dgvBierzmoK.DefaultCellStyle.Font.Unit)
            dgvBierzmoK.AlternatingRowsDefaultCellStyle.Font = New Font(dgvBierzmoK.AlternatingRowsDefaultCellStyle.Font.Name, 11.25 * skalaY, dgvBierzmoK.AlternatingRowsDefaultCellStyle.Font.Style, dgvBierzmoK.AlternatingRowsDefaultCellStyle.Font.Unit)
            idBK.Width = 50 * skalaX
            ImieBK.Width = 245 * skalaX
            WibraBK.Width = 80 * skalaX
            SBK.Width = 85 * skalaX
        End If

    End Sub

    Private Sub dgvImionaM_Resize(sender As Object, e As EventArgs) Handles dgvImionaM.Resize           ' Skalowanie dgvImionaM

        If Not blokuj Then
            dgvImionaM.DefaultCellStyle.Font = New Font(dgvImionaM.DefaultCellStyle.Font.Name, 11.25 * skalaY, dgvImionaM.DefaultCellStyle.Font.Style, dgvImionaM.DefaultCellStyle.Font.Unit)
            dgvImionaM.AlternatingRowsDefaultCellStyle.Font = New Font(dgvImionaM.AlternatingRowsDefaultCellStyle.Font.Name, 11.25 * skalaY, dgvImionaM.AlternatingRowsDefaultCellStyle.Font.Style, dgvImionaM.AlternatingRowsDefaultCellStyle.Font.Unit)
            ' The three columns give 50 + 320 + 90 = 460 at scale 1.
            IdM.Width = 50 * skalaX
            imieM.Width = 320 * skalaX
            WibraM.Width = 90 * skalaX
        End If

    End Sub

    Private Sub dgvImionaK_Resize(sender As Object, e As EventArgs) Handles dgvImionaK.Resize           ' Skalowanie dgvImionaK

        If Not blokuj Then
            ' Uses the same sizes as dgvImionaM.
            dgvImionaK.DefaultCellStyle.Font = New Font(dgvImionaK.DefaultCellStyle.Font.Name, 11.25 * skalaY, dgvImionaK.DefaultCellStyle.Font.Style, dgvImionaK.DefaultCellStyle.Font.Unit)
            dgvImionaK.AlternatingRowsDefaultCellStyle.Font = New Font(dgvImionaK.AlternatingRowsDefaultCellStyle.Font.Name, 11.25 * skalaY, dgvImionaK.AlternatingRowsDefaultCellStyle.Font.Style, dgvImionaK.AlternatingRowsDefaultCellStyle.Font.Unit)
            IdK.Width = 50 * skalaX
            ImieK.Width = 320 * skalaX
            WibraK.Width = 90 * skalaX
        End If

    End Sub

    Private Sub dgvBierzmoM_Resize(sender As Object, e As EventArgs) Handles dgvBierzmoM.Resize           ' Skalowanie dgvBierzmoM

        If Not blokuj Then
            ' Uses the same sizes as dgvBierzmoK.
            dgvBierzmoM.DefaultCellStyle.Font = New Font(dgvBierzmoM.DefaultCellStyle.Font.Name, 11.25 * skalaY, dgvBierzmoM.DefaultCellStyle.Font.Style, dgvBierzmoM.DefaultCellStyle.Font.Unit)
            dgvBierzmoM.AlternatingRowsDefaultCellStyle.Font = New Font(dgvBierzmoM.AlternatingRowsDefaultCellStyle.Font.Name, 11.25 * skalaY, dgvBierzmoM.AlternatingRowsDefaultCellStyle.Font.Style, dgvBierzmoM.AlternatingRowsDefaultCellStyle.Font.Unit)
            idBM.Width = 50 * skalaX
            ImieBM.Width = 245 * skalaX
            WibraBM.Width = 80 * skalaX
            SBM.Width = 85 * skalaX
        End If

    End Sub

    Private Sub fraImiona_Resize(sender As Object, e As EventArgs) Handles fraImiona.Resize        ' Skalowanie i pozycjonowanie GrBox-ów i Labeli fraImiona

        ' The positions here are fixed numbers rather than table entries, and this handler applies
        ' them even while blokuj is set.
        With optUrodzenie
            .Left = 29 * skalaX
            .Top = 35 * skalaY
            .Width = 122 * skalaX
            .Height = 28 * skalaY
            .Font = New Font(.Font.Name, 12 * skalaY, .Font.Style, .Font.Unit)
        End With

        With optBierzmowanie
            .Left = 29 * skalaX
            .Top = 69 * skalaY
            .Width = 122 * skalaX
            .Height = 28 * skalaY
            .Font = New Font(.Font.Name, 12 * skalaY, .Font.Style, .Font.Unit)
        End With

    End Sub

    Private Sub BindingNavigator1_Resize(sender As Object, e As EventArgs) Handles BindingNavigator1.Resize

        If Not blokuj Then
            ' Each navigator item is set from the constant 11.25 rather than its current font, so
            ' repeated resizes don't compound the scale. Only ToolStripImiona also gets a width.
            BindingNavigator1.Font = New Font(BindingNavigator1.Font.Name, 11.25 * skalaY, BindingNavigator1.Font.Style, BindingNavigator1.Font.Unit)
            BindingNavigatorMoveFirstIndex.Font = New Font(BindingNavigatorMoveFirstIndex.Font.Name, 11.25 * skalaY, BindingNavigatorMoveFirstIndex.Font.Style, BindingNavigatorMoveFirstIndex.Font.Unit)
            BindingNavigatorMovePreviousIndex.Font = New Font(BindingNavigatorMovePreviousIndex.Font.Name, 11.25 * skalaY, BindingNavigatorMovePreviousIndex.Font.Style, BindingNavigatorMovePreviousIndex.Font.Unit)
            BindingNavigatorCurrentIndex.Font = New Font(BindingNavigatorCurrentIndex.Font.Name, 11.25 * skalaY, BindingNavigatorCurrentIndex.Font.Style, BindingNavigatorCurrentIndex.Font.Unit)
            BindingnavigatorLastIndex.Font = New Font(BindingnavigatorLastIndex.Font.Name, 11.25 * skalaY, BindingnavigatorLastIndex.Font.Style, BindingnavigatorLastIndex.Font.Unit)
            BindingNavigatorMoveNextIndex.Font = New Font(BindingNavigatorMoveNextIndex.Font.Name, 11.25 * skalaY, BindingNavigatorMoveNextIndex.Font.Style, BindingNavigatorMoveNextIndex.Font.Unit)
            BindingNavigatorMoveLastIndex.Font = New Font(BindingNavigatorMoveLastIndex.Font.Name, 11.25 * skalaY, BindingNavigatorMoveLastIndex.Font.Style, BindingNavigatorMoveLastIndex.Font.Unit)
            ToolStripButton1.Font = New Font(ToolStripButton1.Font.Name, 11.25 * skalaY, ToolStripButton1.Font.Style, ToolStripButton1.Font.Unit)
            ToolStripButton3.Font = New Font(ToolStripButton3.Font.Name, 11.25 * skalaY, ToolStripButton3.Font.Style, ToolStripButton3.Font.Unit)
            ToolStripImiona.Font = New Font(ToolStripImiona.Font.Name, 11.25 * skalaY, ToolStripImiona.Font.Style, ToolStripImiona.Font.Unit)
            ToolStripImiona.Width = 200 * skalaX
        End If

    End Sub


End Class
