' Fills the archive grid from a record file opened under projektNum, lets the user edit the
' current record, cancels that edit, and writes the edited record back. Changing cboData reads
' each record from 1 to LastRecord as the record type chosen by cboBaza.Text, adds one grid row
' per record, then sets ij to 1 and calls WyswietlKarty. cmdKorekta sets the shared korekta flag
' and unlocks the text boxes. cmdZapis writes only while korekta is set, and cmdZapis and
' cmdAnuluj both relock the boxes and clear the flag. Saving uses shared state left by earlier
' steps: id, ilekart, rozmiarkart, sygnifik, sygnifi, the last record loaded into the Projekt…
' variable, and CurrentRecord.
Partial Public Class frmArch_Projekt
    Inherits System.Windows.Forms.Form

    Private Sub cboData_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboData.SelectedIndexChanged
        ' The handler exits with the grid untouched when mnuUsunDew on frmEzo is hidden, when the
        ' archive panel is disabled, or when ij is 0. Because Or does not short-circuit, all three
        ' conditions are evaluated every time.
        If frmEzo.mnuUsunDew.Visible = False Or panArchiwum.Enabled = False Or ij = 0 Then Exit Sub
        ' The grid is cleared before it is refilled, so each change of cboData rebuilds the list
        ' instead of appending a second copy of every record.
        dgvArchiwum.Rows.Clear()

        ' Each branch needs an exact match on cboBaza.Text. If no branch matches, the grid stays
        ' empty, but ij is still set to 1 and WyswietlKarty still runs.
        If cboBaza.Text = "Karty klasyczne 24" Then
            ' Record numbers are 1-based and run through LastRecord. If LastRecord is below 1, the
            ' body never runs and no rows are added.
            For i As Short = 1 To LastRecord
                ' Record i is read into objPK24 and then copied to ProjektKarty24. After the loop,
                ' ProjektKarty24 holds the last record read, and cmdZapis later takes dataproj,
                ' taliakart and kolejnekarty from it.
                FileGet(projektNum, objPK24, i)
                ProjektKarty24 = objPK24
                ' The id is right-aligned in three characters, so "7" becomes "  7" and "42"
                ' becomes " 42". Padding keeps the values lined up in the first column.
                id = Space(3 - Len(Trim(ProjektKarty24.idInfo))) & Trim(ProjektKarty24.idInfo)
                dataproj = ProjektKarty24.dataprojInfo
                If cboData.Text = "DD.MM.YYYY" Then
                    ' The stored date has the year in characters 1–4, the month in 6–7 and the day
                    ' in 9–10. This line rebuilds it as day, month and year joined by dots;
                    ' otherwise the stored text is shown unchanged.
                    dataproj = Mid(ProjektKarty24.dataprojInfo, 9, 2) & "." & Mid(ProjektKarty24.dataprojInfo, 6, 2) & "." & Mid(ProjektKarty24.dataprojInfo, 1, 4)
                End If
                ilekart = ProjektKarty24.ilekartInfo
                rozmiarkart = ProjektKarty24.rozmiarkartInfo
                ' The size value is split into its first three and last three characters. A
                ' six-character value such as "120080" is shown as "120 x 080".
                rozmiarkart = Strings.Left(rozmiarkart, 3) & " x " & Strings.Right(rozmiarkart, 3)
                ukladkart = Trim(ProjektKarty24.ukladkartInfo)
                ' The significator column is labelled as the archive's choice of file labels it.
                If ProjektKarty24.sygnifikInfo = "Y" Then
                    wyrazS = "Własny"
                ElseIf ProjektKarty24.sygnifikInfo = "U" Then
                    wyrazS = "Układu"
                ElseIf ProjektKarty24.sygnifikInfo = "R" Then
                    wyrazS = "brak"
                Else
                    ' Any code other than those above leaves the significator cell empty.
                    wyrazS = Nothing
                End If
                With dgvArchiwum
                    .Rows.Add(id, dataproj, ukladkart, ilekart, rozmiarkart, wyrazS)
                End With
            Next
        Else
            If cboBaza.Text = "Karty klasyczne 32" Then
                For i As Short = 1 To LastRecord
                    FileGet(projektNum, objPK32, i)
                    ProjektKarty32 = objPK32
                    id = Space(3 - Len(Trim(ProjektKarty32.idInfo))) & Trim(ProjektKarty32.idInfo)
                    dataproj = ProjektKarty32.dataprojInfo
                    If cboData.Text = "DD.MM.YYYY" Then
                        dataproj = Mid(ProjektKarty32.dataprojInfo, 9, 2) & "." & Mid(ProjektKarty32.dataprojInfo, 6, 2) & "." & Mid(ProjektKarty32.dataprojInfo, 1, 4)
                    End If
                    ilekart = ProjektKarty32.ilekartInfo
                    rozmiarkart = ProjektKarty32.rozmiarkartInfo
                    rozmiarkart = Strings.Left(rozmiarkart, 3) & " x " & Strings.Right(rozmiarkart, 3)
                    ukladkart = Trim(ProjektKarty32.ukladkartInfo)
                    If ProjektKarty32.sygnifikInfo = "Y" Then
                        wyrazS = "Własny"
                    ElseIf ProjektKarty32.sygnifikInfo = "A" Then
                        wyrazS = "Własny i Partnera"
                    ElseIf ProjektKarty32.sygnifikInfo = "U" Then
                        wyrazS = "Układu"
                    ElseIf ProjektKarty32.sygnifikInfo = "R" Then
                        wyrazS = "brak"
                    Else
                        wyrazS = Nothing
                    End If
                    With dgvArchiwum
                        .Rows.Add(id, dataproj, ukladkart, ilekart, rozmiarkart, wyrazS)
                    End With
                Next
            Else
                If cboBaza.Text = "Karty klasyczne 52" Then
                    For i As Short = 1 To LastRecord
                        FileGet(projektNum, objPK52, i)
                        ProjektKarty52 = objPK52
                        id = Space(3 - Len(Trim(ProjektKarty52.idInfo))) & Trim(ProjektKarty52.idInfo)
                        dataproj = ProjektKarty52.dataprojInfo
                        If cboData.Text = "DD.MM.YYYY" Then
                            dataproj = Mid(ProjektKarty52.dataprojInfo, 9, 2) & "." & Mid(ProjektKarty52.dataprojInfo, 6, 2) & "." & Mid(ProjektKarty52.dataprojInfo, 1, 4)
                        End If
                        ilekart = ProjektKarty52.ilekartInfo
                        rozmiarkart = ProjektKarty52.rozmiarkartInfo
                        rozmiarkart = Strings.Left(rozmiarkart, 3) & " x " & Strings.Right(rozmiarkart, 3)
                        ukladkart = Trim(ProjektKarty52.ukladkartInfo)
                        If ProjektKarty52.sygnifikInfo = "Y" Then
                            wyrazS = "Własny"
                        ElseIf ProjektKarty52.sygnifikInfo = "U" Then
                            wyrazS = "Układu"
                        ElseIf ProjektKarty52.sygnifikInfo = "R" Then
                            wyrazS = "brak"
                        Else
                            wyrazS = Nothing
                        End If
                        With dgvArchiwum
                            .Rows.Add(id, dataproj, ukladkart, ilekart, rozmiarkart, wyrazS)
                        End With
                    Next
                Else
                    If cboBaza.Text = "Runy" Then
                        For i As Short = 1 To LastRecord
                            FileGet(projektNum, objPR, i)
                            ProjektRuny = objPR
                            id = Space(3 - Len(Trim(ProjektRuny.idInfo))) & Trim(ProjektRuny.idInfo)
                            dataproj = ProjektRuny.dataprojInfo
                            If cboData.Text = "DD.MM.YYYY" Then
                                dataproj = Mid(ProjektRuny.dataprojInfo, 9, 2) & "." & Mid(ProjektRuny.dataprojInfo, 6, 3) & Mid(ProjektRuny.dataprojInfo, 1, 4)
                            End If
                            ilekart = ProjektRuny.ilekartInfo
                            rozmiarkart = ProjektRuny.rozmiarkartInfo
                            rozmiarkart = Strings.Left(rozmiarkart, 3) & " x " & Strings.Right(rozmiarkart, 3)
                            ukladkart = Trim(ProjektRuny.ukladkartInfo)
                            ' Rune records get no significator lookup, so every rune row shows the
                            ' fixed text "nie dotyczy" in that column.
                            wyrazS = "nie dotyczy"
                            With dgvArchiwum
                                .Rows.Add(id, dataproj, ukladkart, ilekart, rozmiarkart, wyrazS)
                            End With
                        Next
                    Else
                        If cboBaza.Text = "Tarot Arkana Duże" Then
                            For i As Short = 1 To LastRecord
                                FileGet(projektNum, objPTD, i)
                                ProjektTarotD = objPTD
                                id = Space(3 - Len(Trim(ProjektTarotD.idInfo))) & Trim(ProjektTarotD.idInfo)
                                dataproj = ProjektTarotD.dataprojInfo
                                If cboData.Text = "DD.MM.YYYY" Then
                                    dataproj = Mid(ProjektTarotD.dataprojInfo, 9, 2) & "." & Mid(ProjektTarotD.dataprojInfo, 6, 3) & Mid(ProjektTarotD.dataprojInfo, 1, 4)
                                End If
                                ilekart = ProjektTarotD.ilekartInfo
                                rozmiarkart = ProjektTarotD.rozmiarkartInfo
                                rozmiarkart = Strings.Left(rozmiarkart, 3) & " x " & Strings.Right(rozmiarkart, 3)
                                ukladkart = Trim(ProjektTarotD.ukladkartInfo)
                                ' The major arcana branch maps the same four codes as the 32-card
                                ' branch, written as nested Ifs instead of ElseIf.
                                If ProjektTarotD.sygnifikInfo = "Y" Then
                                    wyrazS = "Własny"
                                Else
                                    If ProjektTarotD.sygnifikInfo = "A" Then
                                        wyrazS = "Własny i Partnera"
                                    Else
                                        If ProjektTarotD.sygnifikInfo = "U" Then
                                            wyrazS = "Układu"
                                        Else
                                            If ProjektTarotD.sygnifikInfo = "R" Then
                                                wyrazS = "brak"
                                            Else
                                                wyrazS = Nothing
                                            End If
                                        End If
                                    End If
                                End If
                                With dgvArchiwum
                                    .Rows.Add(id, dataproj, ukladkart, ilekart, rozmiarkart, wyrazS)
                                End With
                            Next
                        Else
                            If cboBaza.Text = "Tarot Arkana Małe" Then
                                For i As Short = 1 To LastRecord
                                    FileGet(projektNum, objPTM, i)
                                    ProjektTarotM = objPTM
                                    id = Space(3 - Len(Trim(ProjektTarotM.idInfo))) & Trim(ProjektTarotM.idInfo)
                                    dataproj = ProjektTarotM.dataprojInfo
                                    If cboData.Text = "DD.MM.YYYY" Then
                                        dataproj = Mid(ProjektTarotM.dataprojInfo, 9, 2) & "." & Mid(ProjektTarotM.dataprojInfo, 6, 3) & Mid(ProjektTarotM.dataprojInfo, 1, 4)
                                    End If
                                    ilekart = ProjektTarotM.ilekartInfo
                                    rozmiarkart = ProjektTarotM.rozmiarkartInfo
                                    rozmiarkart = Strings.Left(rozmiarkart, 3) & " x " & Strings.Right(rozmiarkart, 3)
                                    ukladkart = Trim(ProjektTarotM.ukladkartInfo)
                                    If ProjektTarotM.sygnifikInfo = "Y" Then
                                        wyrazS = "Własny"
                                    Else
                                        If ProjektTarotM.sygnifikInfo = "A" Then
                                            wyrazS = "Własny i Partnera"
                                        Else
                                            If ProjektTarotM.sygnifikInfo = "U" Then
                                                wyrazS = "Układu"
                                            Else
                                                If ProjektTarotM.sygnifikInfo = "R" Then
                                                    wyrazS = "brak"
                                                Else
                                                    wyrazS = Nothing
                                                End If
                                            End If
                                        End If
                                    End If
                                    With dgvArchiwum
                                        .Rows.Add(id, dataproj, ukladkart, ilekart, rozmiarkart, wyrazS)
                                    End With
                                Next
                            Else
                                If cboBaza.Text = "Tarot Talia Tarota" Then
                                    For i As Short = 1 To LastRecord
                                        FileGet(projektNum, objPTT, i)
                                        ProjektTarotT = objPTT
                                        id = Space(3 - Len(Trim(ProjektTarotT.idInfo))) & Trim(ProjektTarotT.idInfo)
                                        dataproj = ProjektTarotT.dataprojInfo
                                        If cboData.Text = "DD.MM.YYYY" Then
                                            dataproj = Mid(ProjektTarotT.dataprojInfo, 9, 2) & "." & Mid(ProjektTarotT.dataprojInfo, 6, 3) & Mid(ProjektTarotT.dataprojInfo, 1, 4)
                                        End If
                                        ilekart = ProjektTarotT.ilekartInfo
                                        rozmiarkart = ProjektTarotT.rozmiarkartInfo
                                        rozmiarkart = Strings.Left(rozmiarkart, 3) & " x " & Strings.Right(rozmiarkart, 3)
                                        ukladkart = Trim(ProjektTarotT.ukladkartInfo)
                                        If ProjektTarotT.sygnifikInfo = "Y" Then
                                            wyrazS = "Własny"
                                        Else
                                            If ProjektTarotT.sygnifikInfo = "A" Then
                                                wyrazS = "Własny i Partnera"
                                            Else
                                                If ProjektTarotT.sygnifikInfo = "U" Then
                                                    wyrazS = "Układu"
                                                Else
                                                    If ProjektTarotT.sygnifikInfo = "R" Then
                                                        wyrazS = "brak"
                                                    Else
                                                        wyrazS = Nothing
                                                    End If
                                                End If
                                            End If
                                        End If
                                        With dgvArchiwum
                                            .Rows.Add(id, dataproj, ukladkart, ilekart, rozmiarkart, wyrazS)
                                        End With
                                    Next
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' ij is reset to 1 before WyswietlKarty runs. cmdZapis uses ij - 1 as the grid row index,
        ' so ij counts grid rows from 1.
        ij = 1
        WyswietlKarty()
    End Sub

    '      Korekty

    Private Sub cmdKorekta_Click(sender As Object, e As EventArgs) Handles cmdKorekta.Click
        ' Editing can start only while the archive panel is enabled. Otherwise korekta stays
        ' False, and cmdZapis will not write.
        If panArchiwum.Enabled = False Then Exit Sub
        ' The yellow background marks the boxes that are now editable. cmdAnuluj and cmdZapis
        ' restore the lavender colour.
        txtUklad.BackColor = Color.FromArgb(255, 255, 128)
        txtZnaczenie.BackColor = Color.FromArgb(255, 255, 128)
        ' The layout text can be edited only when numKarta is at 1. For every other card only the
        ' meaning box is unlocked.
        If numKarta.Value = 1 Then
            txtUklad.ReadOnly = False
        Else
            txtUklad.ReadOnly = True
        End If

        txtZnaczenie.ReadOnly = False
        ' The korekta flag is the only gate that cmdZapis checks before writing to the file.
        korekta = True
    End Sub

    Private Sub cmdAnuluj_Click(sender As Object, e As EventArgs) Handles cmdAnuluj.Click
        txtUklad.BackColor = Color.FromArgb(192, 192, 255)
        txtZnaczenie.BackColor = Color.FromArgb(192, 192, 255)
        txtUklad.ReadOnly = True
        txtZnaczenie.ReadOnly = True
        ' ij is pointed back at CurrentRecord before WyswietlKarty runs again. This handler runs
        ' whether or not an edit was started.
        ij = CurrentRecord
        WyswietlKarty()
        korekta = False
    End Sub

    '      Zapis danych

    Private Sub cmdZapis_Click(sender As Object, e As EventArgs) Handles cmdZapis.Click
        If korekta = True Then
            ' The meanings are rebuilt from scratch, so text left by an earlier save does not carry over.
            znaczeniekart = Nothing
            ' The meanings toolcik(1) to toolcik(ilekart) are each right-aligned in a 64-character
            ' slot and joined. With three cards the result is 192 characters, and a 10-character
            ' meaning gets 54 leading spaces. If ilekart is 0, znaczeniekart stays Nothing.
            For f As Short = 1 To ilekart
                znaczeniekart = znaczeniekart & Space(64 - Len(toolcik(f))) & toolcik(f)
            Next f
            ' For each deck, the date, deck and card-order fields are copied from the record last
            ' loaded into the matching Projekt… variable; they are not read again from
            ' CurrentRecord. Only the layout and meanings come from the edited boxes.
            If cboBaza.Text = "Karty klasyczne 24" Then
                dataproj = ProjektKarty24.dataprojInfo
                ' The layout text is trimmed and then right-aligned in 24 characters, the same
                ' width the grid fill trims off again when it shows the value.
                ukladkart = Space(24 - Len(Trim(txtUklad.Text))) & Trim(txtUklad.Text)
                taliakart = ProjektKarty24.taliakartInfo
                kolejnekarty = ProjektKarty24.kolejnekartyInfo
                ' FilePut overwrites record number CurrentRecord in place, keeping the file's
                ' record count. id, ilekart, rozmiarkart, sygnifik and sygnifi are used exactly as
                ' the shared fields hold them at this point.
                FilePut(projektNum, New ProjektKarty24Info(id, dataproj, ilekart, ukladkart, taliakart, kolejnekarty, rozmiarkart, znaczeniekart, sygnifik, sygnifi), CurrentRecord)
            Else
                If cboBaza.Text = "Karty klasyczne 32" Then
                    dataproj = ProjektKarty32.dataprojInfo
                    ukladkart = Space(24 - Len(Trim(txtUklad.Text))) & Trim(txtUklad.Text)
                    taliakart = ProjektKarty32.taliakartInfo
                    kolejnekarty = ProjektKarty32.kolejnekartyInfo
                    FilePut(projektNum, New ProjektKarty32Info(id, dataproj, ilekart, ukladkart, taliakart, kolejnekarty, rozmiarkart, znaczeniekart, sygnifik, sygnifi), CurrentRecord)
                Else
                    If cboBaza.Text = "Karty klasyczne 52" Then
                        dataproj = ProjektKarty52.dataprojInfo
                        ukladkart = Space(24 - Len(Trim(txtUklad.Text))) & Trim(txtUklad.Text)
                        taliakart = ProjektKarty52.taliakartInfo
                        kolejnekarty = ProjektKarty52.kolejnekartyInfo
                        FilePut(projektNum, New ProjektKarty52Info(id, dataproj, ilekart, ukladkart, taliakart, kolejnekarty, rozmiarkart, znaczeniekart, sygnifik, sygnifi), CurrentRecord)
                    Else
                        If cboBaza.Text = "Runy" Then
                            dataproj = ProjektRuny.dataprojInfo
                            ukladkart = Space(24 - Len(Trim(txtUklad.Text))) & Trim(txtUklad.Text)
                            kolejnekarty = ProjektRuny.kolejnekartyInfo
                            ' The rune record has no deck field and takes only sygnifik, so its
                            ' constructor gets two fewer arguments than the card and tarot
                            ' records.
                            FilePut(projektNum, New ProjektRunyInfo(id, dataproj, ilekart, ukladkart, kolejnekarty, rozmiarkart, znaczeniekart, sygnifik), CurrentRecord)
                        Else
                            If cboBaza.Text = "Tarot Arkana Duże" Then
                                dataproj = ProjektTarotD.dataprojInfo
                                ukladkart = Space(24 - Len(Trim(txtUklad.Text))) & Trim(txtUklad.Text)
                                taliakart = ProjektTarotD.taliakartInfo
                                kolejnekarty = ProjektTarotD.kolejnekartyInfo
                                FilePut(projektNum, New ProjektTarotDInfo(id, dataproj, ilekart, ukladkart, taliakart, kolejnekarty, rozmiarkart, znaczeniekart, sygnifik, sygnifi), CurrentRecord)

                            Else
                                If cboBaza.Text = "Tarot Arkana Małe" Then
                                    dataproj = ProjektTarotM.dataprojInfo
                                    ukladkart = Space(24 - Len(Trim(txtUklad.Text))) & Trim(txtUklad.Text)
                                    taliakart = ProjektTarotM.taliakartInfo
                                    kolejnekarty = ProjektTarotM.kolejnekartyInfo
                                    FilePut(projektNum, New ProjektTarotMInfo(id, dataproj, ilekart, ukladkart, taliakart, kolejnekarty, rozmiarkart, znaczeniekart, sygnifik, sygnifi), CurrentRecord)
                                Else
                                    If cboBaza.Text = "Tarot Talia Tarota" Then
                                        dataproj = ProjektTarotT.dataprojInfo
                                        ukladkart = Space(24 - Len(Trim(txtUklad.Text))) & Trim(txtUklad.Text)
                                        taliakart = ProjektTarotT.taliakartInfo
                                        kolejnekarty = ProjektTarotT.kolejnekartyInfo
                                        FilePut(projektNum, (New ProjektTarotTInfo(id, dataproj, ilekart, ukladkart, taliakart, kolejnekarty, rozmiarkart, znaczeniekart, sygnifik, sygnifi)), CurrentRecord)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Only the layout cell (column 2) of grid row ij - 1 is updated to match the saved
            ' text. The grid row is not rebuilt from the file.
            dgvArchiwum.Rows(ij - 1).Cells(2).Value = txtUklad.Text
        End If
        ' These lines run even when korekta was False, so pressing save without starting an edit
        ' only relocks the boxes.
        txtUklad.BackColor = Color.FromArgb(192, 192, 255)
        txtZnaczenie.BackColor = Color.FromArgb(192, 192, 255)
        txtUklad.ReadOnly = True
        txtZnaczenie.ReadOnly = True
        korekta = False
    End Sub
End Class
