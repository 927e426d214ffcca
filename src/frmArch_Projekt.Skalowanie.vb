' Checks a proposed layout name against the stored lists of the chosen deck, records each card's
' meaning in a shared array, and rescales the form's controls whenever it or its containers
' resize. The form's Resize handler works out Deklar.skalaX and Deklar.skalaY from a 990×609 base
' size, then places ten controls from entries 55–64 of the Deklar.kartaL/T/W/H/F geometry tables.
' The panel handler uses entries 65–81 in the same way, and the grid and navigator handlers scale
' fixed base font sizes and column widths. Every rescale reads the scale values last stored in
' Deklar. When blokuj is True, all control and font rescaling is skipped.
Partial Public Class frmArch_Projekt
    Inherits System.Windows.Forms.Form

    Private Sub txtUklad_Leave(sender As Object, e As EventArgs) Handles txtUklad.Leave
        ' A name that is empty or only spaces is not checked, and no message is shown.
        If Trim(txtUklad.Text) = vbNullString Then Exit Sub

        ' The deck's list is chosen by the exact text of cboBaza. Text that matches none of the
        ' six branches means no duplicate check runs.
        If cboBaza.Text = "Karty klasyczne 24" Then
            ' Every deck's list is scanned from slot 1 up to its own max, so slot 0 is never
            ' compared.
            For index As Byte = 1 To Deklar.projektK24max
                ' On the first match the box is cleared and gets focus back, so the user cannot
                ' leave it holding a name that already exists. Exit For stops the scan at that
                ' first match.
                If Deklar.projektK24(index) = Trim(txtUklad.Text) Then
                    MsgBox("Nazwa projektowanego rozkładu kart już istnieje", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart klasycznych")
                    txtUklad.Text = vbNullString
                    txtUklad.Focus()
                    Exit For
                End If
            Next index
        ElseIf cboBaza.Text = "Karty klasyczne 32" Then
            For index As Byte = 1 To Deklar.projektK32max
                If Deklar.projektK32(index) = Trim(txtUklad.Text) Then
                    MsgBox("Nazwa projektowanego rozkładu kart już istnieje", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart klasycznych")
                    txtUklad.Text = vbNullString
                    txtUklad.Focus()
                    Exit For
                End If
            Next index

        ElseIf cboBaza.Text = "Karty klasyczne 52" Then
            For index As Byte = 1 To Deklar.projektK52max
                If Deklar.projektK52(index) = Trim(txtUklad.Text) Then
                    MsgBox("Nazwa projektowanego rozkładu kart już istnieje", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart klasycznych")
                    txtUklad.Text = vbNullString
                    txtUklad.Focus()
                    Exit For
                End If
            Next index

        ElseIf cboBaza.Text = "Tarot Arkana Duże" Then
            For index As Byte = 1 To Deklar.projektTDmax
                If Deklar.projektTD(index) = Trim(txtUklad.Text) Then
                    MsgBox("Nazwa projektowanego rozkładu kart już istnieje", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart Tarota")
                    txtUklad.Text = vbNullString
                    txtUklad.Focus()
                    Exit For
                End If
            Next index

        ElseIf cboBaza.Text = "Tarot Arkana Małe" Then
            For index As Byte = 1 To Deklar.projektTMmax
                If Deklar.projektTM(index) = Trim(txtUklad.Text) Then
                    MsgBox("Nazwa projektowanego rozkładu kart już istnieje", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart Tarota")
                    txtUklad.Text = vbNullString
                    txtUklad.Focus()
                    Exit For
                End If
            Next index

        ElseIf cboBaza.Text = "Tarot Talia Tarota" Then
            For index As Byte = 1 To Deklar.projektTTmax
                If Deklar.projektTT(index) = Trim(txtUklad.Text) Then
                    MsgBox("Nazwa projektowanego rozkładu kart już istnieje", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart Tarota")
                    txtUklad.Text = vbNullString
                    txtUklad.Focus()
                    Exit For
                End If
            Next index

        ElseIf cboBaza.Text = "Runy" Then
            For index As Byte = 1 To Deklar.projektRmax
                If Deklar.projektR(index) = Trim(txtUklad.Text) Then
                    MsgBox("Nazwa projektowanego rozkładu run już istnieje", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu run")
                    txtUklad.Text = vbNullString
                    txtUklad.Focus()
                    Exit For
                End If
            Next index
        End If
    End Sub

    Private Sub txtZnaczenie_TextChanged(sender As Object, e As EventArgs) Handles txtZnaczenie.TextChanged
        ' This runs on every keystroke and writes the trimmed text to the toolcik slot chosen by
        ' numKarta, so that slot always matches the box. Changing numKarta alone does not move
        ' text into a new slot.
        Deklar.toolcik(Convert.ToInt32(numKarta.Value)) = Trim(txtZnaczenie.Text)
    End Sub

    Private Sub BindingNavigator1_Resize(sender As Object, e As EventArgs) Handles BindingNavigator1.Resize
        ' Each font is set to a 9-point base times skalaY. For example, skalaY = 1.2 gives 10.8.
        ' Style and unit are carried over from the current font.
        If blokuj = False Then
            BindingNavigator1.Font = New Drawing.Font(BindingNavigator1.Font.Name, CSng(9 * Deklar.skalaY), BindingNavigator1.Font.Style, BindingNavigator1.Font.Unit)
            BindingNavigatorMoveFirstIndex.Font = New Drawing.Font(BindingNavigatorMoveFirstIndex.Font.Name, CSng(9 * Deklar.skalaY), BindingNavigatorMoveFirstIndex.Font.Style, BindingNavigatorMoveFirstIndex.Font.Unit)
            BindingNavigatorMovePreviousIndex.Font = New Drawing.Font(BindingNavigatorMovePreviousIndex.Font.Name, CSng(9 * Deklar.skalaY), BindingNavigatorMovePreviousIndex.Font.Style, BindingNavigatorMovePreviousIndex.Font.Unit)
            BindingNavigatorCurrentIndex.Font = New Drawing.Font(BindingNavigatorCurrentIndex.Font.Name, CSng(9 * Deklar.skalaY), BindingNavigatorCurrentIndex.Font.Style, BindingNavigatorCurrentIndex.Font.Unit)
            BindingNavigatorLastIndex.Font = New Drawing.Font(BindingNavigatorLastIndex.Font.Name, CSng(9 * Deklar.skalaY), BindingNavigatorLastIndex.Font.Style, BindingNavigatorLastIndex.Font.Unit)
            BindingNavigatorMoveNextIndex.Font = New Drawing.Font(BindingNavigatorMoveNextIndex.Font.Name, CSng(9 * Deklar.skalaY), BindingNavigatorMoveNextIndex.Font.Style, BindingNavigatorMoveNextIndex.Font.Unit)
            BindingNavigatorMoveLastIndex.Font = New Drawing.Font(BindingNavigatorMoveLastIndex.Font.Name, CSng(9 * Deklar.skalaY), BindingNavigatorMoveLastIndex.Font.Style, BindingNavigatorMoveLastIndex.Font.Unit)
            BindingNavigatorDeleteIndex.Font = New Drawing.Font(BindingNavigatorDeleteIndex.Font.Name, CSng(9 * Deklar.skalaY), BindingNavigatorDeleteIndex.Font.Style, BindingNavigatorDeleteIndex.Font.Unit)
            cboArchiwum.Font = New Drawing.Font(cboArchiwum.Font.Name, CSng(9 * Deklar.skalaY), cboArchiwum.Font.Style, cboArchiwum.Font.Unit)
        End If
    End Sub

    Private Sub frmArch_Projekt_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        ' The order matters: control i takes its geometry from table entry i + 55, so dgvArchiwum
        ' uses entry 55 and panArchiwum uses entry 64.
        Dim tablicaPrzyc(9) As Control

        tablicaPrzyc(0) = dgvArchiwum
        tablicaPrzyc(1) = BindingNavigator1
        tablicaPrzyc(2) = lblBaza
        tablicaPrzyc(3) = cboBaza
        tablicaPrzyc(4) = lblFormataDaty
        tablicaPrzyc(5) = cboData
        tablicaPrzyc(6) = cmdKorekta
        tablicaPrzyc(7) = cmdZapis
        tablicaPrzyc(8) = cmdAnuluj
        tablicaPrzyc(9) = panArchiwum

        ' Scaling runs only while Deklar.forma names this form, so a resize raised while another
        ' form is active leaves the shared scale values alone.
        If Deklar.forma = "Arch_Projekt" Then
            If Deklar.lupka Then
                ' For example, a form 1188 wide and 609 high gives skalaX = 1.2 and skalaY = 1.0.
                ' When lupka is False the scale is fixed at 1, so the base geometry is used
                ' unchanged.
                Deklar.skalaX = Me.Width / CDbl(990)
                Deklar.skalaY = Me.Height / CDbl(609)
            Else
                Deklar.skalaX = CDbl(1)
                Deklar.skalaY = CDbl(1)
            End If

            Dim index As Int16

            ' The scale can only be zero here if the form's width or height is zero. In that case
            ' nothing is placed and the form is not resized.
            If Deklar.skalaX <> 0 And Deklar.skalaY <> 0 Then
                If blokuj = False Then
                    For index = 0 To 9
                        ' For example, kartaL(55) = 100 with skalaX = 1.2 gives Left = 120. CInt
                        ' rounds to the nearest whole number, with halves going to the even
                        ' number. Fonts scale with skalaY only.
                        tablicaPrzyc(index).Left = CInt(Deklar.kartaL(index + 55) * Deklar.skalaX)
                        tablicaPrzyc(index).Top = CInt(Deklar.kartaT(index + 55) * Deklar.skalaY)
                        tablicaPrzyc(index).Width = CInt(Deklar.kartaW(index + 55) * Deklar.skalaX)
                        tablicaPrzyc(index).Height = CInt(Deklar.kartaH(index + 55) * Deklar.skalaY)
                        tablicaPrzyc(index).Font = New Drawing.Font(tablicaPrzyc(index).Font.Name, CSng(Deklar.kartaF(index + 55) * Deklar.skalaY), tablicaPrzyc(index).Font.Style, tablicaPrzyc(index).Font.Unit)
                    Next index
                End If

                ' The form's size is tied to frmEzo even when blokuj is True. Changing Width or
                ' Height re-enters this handler, which then recomputes the scale from the new size
                ' before the size is set to the same values again.
                Me.Width = frmEzo.Width - 20
                Me.Height = frmEzo.Height - 70
            End If
        End If
    End Sub

    Private Sub dgvArchiwum_Resize(sender As Object, e As EventArgs) Handles dgvArchiwum.Resize
        If blokuj = False Then
            ' Both the normal and alternating row styles are scaled from an 8.25-point base, so
            ' rows keep the same font size.
            dgvArchiwum.DefaultCellStyle.Font = New Drawing.Font(dgvArchiwum.DefaultCellStyle.Font.Name, CSng(8.25 * Deklar.skalaY), dgvArchiwum.DefaultCellStyle.Font.Style, dgvArchiwum.DefaultCellStyle.Font.Unit)
            dgvArchiwum.AlternatingRowsDefaultCellStyle.Font = New Drawing.Font(dgvArchiwum.AlternatingRowsDefaultCellStyle.Font.Name, CSng(8.25 * Deklar.skalaY), dgvArchiwum.AlternatingRowsDefaultCellStyle.Font.Style, dgvArchiwum.AlternatingRowsDefaultCellStyle.Font.Unit)
            ' Column widths come from fixed base pixel widths times skalaX. For example, układ at
            ' 410 with skalaX = 1.2 becomes 492.
            lp.Width = CInt(45 * Deklar.skalaX)
            data.Width = CInt(160 * Deklar.skalaX)
            układ.Width = CInt(410 * Deklar.skalaX)
            ilosckart.Width = CInt(100 * Deklar.skalaX)
            rozmiar.Width = CInt(120 * Deklar.skalaX)
            sygnif.Width = CInt(120 * Deklar.skalaX)
        End If
    End Sub

    Private Sub panArchiwum_Resize(sender As Object, e As EventArgs) Handles panArchiwum.Resize

        ' The 17 panel controls map to table entries 65–81, which follow the form's 55–64 range in
        ' the same tables.
        Dim tablicaPrzyc(16) As Control

        tablicaPrzyc(0) = lblRekord
        tablicaPrzyc(1) = lblRecord
        tablicaPrzyc(2) = lblData
        tablicaPrzyc(3) = lblDataproj
        tablicaPrzyc(4) = lblUklad
        tablicaPrzyc(5) = txtUklad
        tablicaPrzyc(6) = lblIlekart
        tablicaPrzyc(7) = lblIle
        tablicaPrzyc(8) = lblRozmiarKart
        tablicaPrzyc(9) = lblRozmiar
        tablicaPrzyc(10) = lblIndex
        tablicaPrzyc(11) = numKarta
        tablicaPrzyc(12) = lblZnaczenie
        tablicaPrzyc(13) = txtZnaczenie
        tablicaPrzyc(14) = lblSygnif
        tablicaPrzyc(15) = imgSygnif
        tablicaPrzyc(16) = lblSygUkł

        Dim index As Int16

        ' This uses whatever scale Deklar currently holds. If the panel resizes before the form
        ' handler has stored new values, the old scale is applied.
        If blokuj = False Then
            For index = 0 To 16
                tablicaPrzyc(index).Left = CInt(Deklar.kartaL(index + 65) * Deklar.skalaX)
                tablicaPrzyc(index).Top = CInt(Deklar.kartaT(index + 65) * Deklar.skalaY)
                tablicaPrzyc(index).Width = CInt(Deklar.kartaW(index + 65) * Deklar.skalaX)
                tablicaPrzyc(index).Height = CInt(Deklar.kartaH(index + 65) * Deklar.skalaY)
                ' Each font size comes from kartaF scaled by skalaY, while the name, style and
                ' unit are kept from the control's current font.
                tablicaPrzyc(index).Font = New Drawing.Font(tablicaPrzyc(index).Font.Name, CSng(Deklar.kartaF(index + 65) * Deklar.skalaY), tablicaPrzyc(index).Font.Style, tablicaPrzyc(index).Font.Unit)
            Next index
        End If
    End Sub

    Private Sub frmArch_Projekt_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closing this form hides the mnuExcel item on frmEzo.
        frmEzo.mnuExcel.Visible = False
    End Sub
End Class
