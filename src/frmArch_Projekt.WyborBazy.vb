' Fills the archive grid with saved spreads whenever the user picks an archive in cboBaza: classic
' 24, 32 and 52 card decks, runes and three tarot sets. Each branch counts the records in its
' random-access .dat file under Archiwum from the file length and reopens that file on the shared
' file number projektNum. It then reads every record into the matching Deklar structure and adds
' one formatted grid row per record. The file is left open, and ij is set to 1 before
' WyswietlKarty runs, so later calls work on the chosen archive. An empty archive hides the delete
' menu item on frmEzo, clears the detail controls and disables panArchiwum.
Partial Public Class frmArch_Projekt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The grid is emptied first so rows from the previous archive never mix with new ones, even
    ''' when the new archive is empty or the text matches no branch.
    ''' </summary>
    Private Sub cboBaza_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBaza.SelectedIndexChanged
        dgvArchiwum.Rows.Clear()
        ' A branch is chosen by exact display text. Text that matches no branch leaves
        ' Deklar.wyraz and Deklar.LastRecord at their previous values, and the final check and the
        ' wyraz0 copy then use those values.
        If cboBaza.Text = "Karty klasyczne 24" Then
            ' Deklar.wyraz names the archive now in use; the end of the handler copies it to
            ' Deklar.wyraz0.
            Deklar.wyraz = "ProjektKarty24"
            ' The record count is the file size divided by the record length; for example, a
            ' 600-byte file with 120-byte records gives 5. FileLen raises an exception if the file
            ' does not exist, so each archive file must be present under Archiwum.
            Deklar.LastRecord = FileLen(Application.StartupPath & "\Archiwum\ProjektKarty24.dat") / Len(Deklar.ProjektKarty24)

            If Deklar.LastRecord > 0 Then
                ' The navigator label shows the total as "z {n}", e.g. "z {5}" for five records.
                BindingNavigatorLastIndex.Text = "z {" & Deklar.LastRecord.ToString & "}"
                ' The delete item on frmEzo is offered only when the archive holds at least one
                ' record; its caption is set here because the rune branch changes it.
                frmEzo.mnuUsunDew.Visible = True
                frmEzo.mnuUsunDew.Text = "Usuń rozkład kart"

                ' A file number comes from FreeFile only on first use. Later selections close
                ' whatever is open on projektNum and reopen the new file under the same number, so
                ' one handle serves every archive in turn.
                If projektNum = 0 Then
                    projektNum = FreeFile()
                Else
                    FileClose(projektNum)
                End If

                ' The record length must equal Len of the structure so that record i starts at
                ' byte (i - 1) times that length. Random mode with shared read-write access keeps
                ' the file usable for later reads and writes by number.
                FileOpen(projektNum, Application.StartupPath & "\Archiwum\ProjektKarty24.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Deklar.ProjektKarty24))

                ' In Random mode records are numbered from 1, so the loop runs from 1 to
                ' LastRecord inclusive; the Int16 counter limits this to at most 32767 records.
                For i As Int16 = 1 To Deklar.LastRecord
                    ' FileGet fills objPK24, and copying it into ProjektKarty24 makes the current
                    ' record available to the formatting steps below.
                    FileGet(projektNum, objPK24, i)
                    ProjektKarty24 = objPK24
                    ' The id is right-aligned to three characters, so "7" becomes "  7". The
                    ' trimmed id must be at most three characters long, because Space receives 3
                    ' minus its length.
                    id = Space(3 - Len(Trim(ProjektKarty24.idInfo))) + Trim(ProjektKarty24.idInfo)
                    dataproj = ProjektKarty24.dataprojInfo
                    ' The stored date is read as ten characters: the year in positions 1-4 and
                    ' separators at positions 5 and 8. Positions 9-10 give the day, 6-8 give the
                    ' month plus the separator at 8, and 1-4 give the year, so "YYYY.MM.DD"
                    ' becomes "DD.MM.YYYY". Any other cboData choice shows the stored text
                    ' unchanged.
                    If cboData.Text = "DD.MM.YYYY" Then
                        dataproj = Mid(ProjektKarty24.dataprojInfo, 9, 2) + "." + Mid(ProjektKarty24.dataprojInfo, 6, 3) + Mid(ProjektKarty24.dataprojInfo, 1, 4)
                    End If
                    ilekart = ProjektKarty24.ilekartInfo
                    rozmiarkart = ProjektKarty24.rozmiarkartInfo
                    ' The size field is shown as its first three and last three characters joined
                    ' by " x ", so "070120" becomes "070 x 120".
                    rozmiarkart = Strings.Left(rozmiarkart, 3) & " x " & Strings.Right(rozmiarkart, 3)
                    ukladkart = Trim(ProjektKarty24.ukladkartInfo)
                    ' The significator code maps to a label: Y gives "Własny", U gives "Układu", R
                    ' gives "brak". Any other code, including A in this deck, leaves the cell
                    ' empty.
                    If ProjektKarty24.sygnifikInfo = "Y" Then
                        wyrazS = "Własny"
                    ElseIf ProjektKarty24.sygnifikInfo = "U" Then
                        wyrazS = "Układu"
                    ElseIf ProjektKarty24.sygnifikInfo = "R" Then
                        wyrazS = "brak"
                    Else
                        wyrazS = Nothing
                    End If
                    ' Values go into the row in the order id, date, spread, count, size,
                    ' significator, so the grid's columns must follow that order.
                    dgvArchiwum.Rows.Add(id, dataproj, ukladkart, ilekart, rozmiarkart, wyrazS)
                Next
                ' ij is reset to 1 before WyswietlKarty runs, and the file stays open on
                ' projektNum for it.
                ij = 1
                WyswietlKarty()
            Else
                ' For an empty archive the menu item is hidden and no file is reopened, so a file
                ' opened earlier for another archive stays open on projektNum.
                frmEzo.mnuUsunDew.Visible = False
            End If
        ElseIf cboBaza.Text = "Karty klasyczne 32" Then
            Deklar.wyraz = "ProjektKarty32"
            ' This branch follows the same steps as the 24-card branch, using ProjektKarty32.dat
            ' and the 32-card structure's length for both the count and the record size.
            Deklar.LastRecord = FileLen(Application.StartupPath & "\Archiwum\ProjektKarty32.dat") / Len(Deklar.ProjektKarty32)

            If Deklar.LastRecord > 0 Then
                BindingNavigatorLastIndex.Text = "z {" & Deklar.LastRecord.ToString & "}"
                frmEzo.mnuUsunDew.Visible = True
                frmEzo.mnuUsunDew.Text = "Usuń rozkład kart"

                If projektNum = 0 Then
                    projektNum = FreeFile()
                Else
                    FileClose(projektNum)
                End If

                FileOpen(projektNum, Application.StartupPath & "\Archiwum\ProjektKarty32.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Deklar.ProjektKarty32))

                For i As Int16 = 1 To Deklar.LastRecord
                    FileGet(projektNum, objPK32, i)
                    ProjektKarty32 = objPK32
                    id = Space(3 - Len(Trim(ProjektKarty32.idInfo))) + Trim(ProjektKarty32.idInfo)
                    dataproj = ProjektKarty32.dataprojInfo
                    If cboData.Text = "DD.MM.YYYY" Then
                        dataproj = Mid(ProjektKarty32.dataprojInfo, 9, 2) + "." + Mid(ProjektKarty32.dataprojInfo, 6, 3) + Mid(ProjektKarty32.dataprojInfo, 1, 4)
                    End If
                    ilekart = ProjektKarty32.ilekartInfo
                    rozmiarkart = ProjektKarty32.rozmiarkartInfo
                    rozmiarkart = Strings.Left(rozmiarkart, 3) & " x " & Strings.Right(rozmiarkart, 3)
                    ukladkart = Trim(ProjektKarty32.ukladkartInfo)
                    ' Unlike the 24 and 52 card decks, this deck also maps code A, shown as
                    ' "Własny i Partnera".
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
                    dgvArchiwum.Rows.Add(id, dataproj, ukladkart, ilekart, rozmiarkart, wyrazS)
                Next
                ij = 1
                WyswietlKarty()
            Else
                frmEzo.mnuUsunDew.Visible = False
            End If
        ElseIf cboBaza.Text = "Karty klasyczne 52" Then
            Deklar.wyraz = "ProjektKarty52"
            ' These are the same steps again, for ProjektKarty52.dat and its own structure length.
            Deklar.LastRecord = FileLen(Application.StartupPath & "\Archiwum\ProjektKarty52.dat") / Len(Deklar.ProjektKarty52)
            If Deklar.LastRecord > 0 Then
                BindingNavigatorLastIndex.Text = "z {" & Deklar.LastRecord.ToString & "}"
                frmEzo.mnuUsunDew.Visible = True
                frmEzo.mnuUsunDew.Text = "Usuń rozkład kart"

                If projektNum = 0 Then
                    projektNum = FreeFile()
                Else
                    FileClose(projektNum)
                End If

                FileOpen(projektNum, Application.StartupPath & "\Archiwum\ProjektKarty52.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Deklar.ProjektKarty52))

                For i As Int16 = 1 To Deklar.LastRecord
                    FileGet(projektNum, objPK52, i)
                    ProjektKarty52 = objPK52
                    id = Space(3 - Len(Trim(ProjektKarty52.idInfo))) + Trim(ProjektKarty52.idInfo)
                    dataproj = ProjektKarty52.dataprojInfo
                    If cboData.Text = "DD.MM.YYYY" Then
                        dataproj = Mid(ProjektKarty52.dataprojInfo, 9, 2) + "." + Mid(ProjektKarty52.dataprojInfo, 6, 3) + Mid(ProjektKarty52.dataprojInfo, 1, 4)
                    End If
                    ilekart = ProjektKarty52.ilekartInfo
                    rozmiarkart = ProjektKarty52.rozmiarkartInfo
                    rozmiarkart = Strings.Left(rozmiarkart, 3) & " x " & Strings.Right(rozmiarkart, 3)
                    ukladkart = Trim(ProjektKarty52.ukladkartInfo)
                    ' Code A is not mapped for this deck, so it yields an empty cell.
                    If ProjektKarty52.sygnifikInfo = "Y" Then
                        wyrazS = "Własny"
                    ElseIf ProjektKarty52.sygnifikInfo = "U" Then
                        wyrazS = "Układu"
                    ElseIf ProjektKarty52.sygnifikInfo = "R" Then
                        wyrazS = "brak"
                    Else
                        wyrazS = Nothing
                    End If
                    dgvArchiwum.Rows.Add(id, dataproj, ukladkart, ilekart, rozmiarkart, wyrazS)
                Next
                ij = 1
                WyswietlKarty()
            Else
                frmEzo.mnuUsunDew.Visible = False
            End If
        ElseIf cboBaza.Text = "Runy" Then
            Deklar.wyraz = "ProjektRuny"
            ' The file-length count here only decides whether the rune branch loads anything at
            ' all.
            Deklar.LastRecord = FileLen(Application.StartupPath & "\Archiwum\ProjektRuny.dat") / Len(Deklar.ProjektRuny)
            If Deklar.LastRecord > 0 Then
                dgvArchiwum.Rows.Clear()
                ' The loop bound and the navigator label come from LastRecord4, not from the
                ' file-length count above, so whatever LastRecord4 holds at this point sets how
                ' many records are read.
                Deklar.LastRecord = LastRecord4
                BindingNavigatorLastIndex.Text = "z {" & Deklar.LastRecord.ToString & "}"
                frmEzo.mnuUsunDew.Visible = True
                ' The menu caption refers to runes instead of cards.
                frmEzo.mnuUsunDew.Text = "Usuń rozkład run"

                If projektNum = 0 Then
                    projektNum = FreeFile()
                Else
                    FileClose(projektNum)
                End If

                FileOpen(projektNum, Application.StartupPath & "\Archiwum\ProjektRuny.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Deklar.ProjektRuny))

                For i As Int16 = 1 To Deklar.LastRecord
                    FileGet(projektNum, objPR, i)
                    ProjektRuny = objPR
                    id = Space(3 - Len(Trim(ProjektRuny.idInfo))) + Trim(ProjektRuny.idInfo)
                    dataproj = ProjektRuny.dataprojInfo
                    If cboData.Text = "DD.MM.YYYY" Then
                        dataproj = Mid(ProjektRuny.dataprojInfo, 9, 2) + "." + Mid(ProjektRuny.dataprojInfo, 6, 3) + Mid(ProjektRuny.dataprojInfo, 1, 4)
                    End If
                    ' Rune records reuse the card field names for count, size and spread, so they
                    ' are formatted the same way.
                    ilekart = ProjektRuny.ilekartInfo
                    rozmiarkart = ProjektRuny.rozmiarkartInfo
                    rozmiarkart = Strings.Left(rozmiarkart, 3) & " x " & Strings.Right(rozmiarkart, 3)
                    ukladkart = Trim(ProjektRuny.ukladkartInfo)
                    ' Runes carry no significator, so every rune row shows "nie dotyczy".
                    wyrazS = "nie dotyczy"

                    dgvArchiwum.Rows.Add(id, dataproj, ukladkart, ilekart, rozmiarkart, wyrazS)
                Next
                ij = 1
                WyswietlKarty()
            Else
                frmEzo.mnuUsunDew.Visible = False
            End If
        ElseIf cboBaza.Text = "Tarot Arkana Duże" Then
            Deklar.wyraz = "ProjektTarotD"
            ' The three tarot branches repeat the card steps, each with its own file under
            ' Archiwum and its own structure length.
            Deklar.LastRecord = FileLen(Application.StartupPath & "\Archiwum\ProjektTarotD.dat") / Len(Deklar.ProjektTarotD)
            If Deklar.LastRecord > 0 Then
                BindingNavigatorLastIndex.Text = "z {" & Deklar.LastRecord.ToString & "}"
                frmEzo.mnuUsunDew.Visible = True
                frmEzo.mnuUsunDew.Text = "Usuń rozkład kart"

                If projektNum = 0 Then
                    projektNum = FreeFile()
                Else
                    FileClose(projektNum)
                End If

                FileOpen(projektNum, Application.StartupPath & "\Archiwum\ProjektTarotD.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Deklar.ProjektTarotD))

                For i As Int16 = 1 To Deklar.LastRecord
                    FileGet(projektNum, objPTD, i)
                    ProjektTarotD = objPTD
                    id = Space(3 - Len(Trim(ProjektTarotD.idInfo))) + Trim(ProjektTarotD.idInfo)
                    dataproj = ProjektTarotD.dataprojInfo
                    If cboData.Text = "DD.MM.YYYY" Then
                        dataproj = Mid(ProjektTarotD.dataprojInfo, 9, 2) + "." + Mid(ProjektTarotD.dataprojInfo, 6, 3) + Mid(ProjektTarotD.dataprojInfo, 1, 4)
                    End If
                    ilekart = ProjektTarotD.ilekartInfo
                    rozmiarkart = ProjektTarotD.rozmiarkartInfo
                    rozmiarkart = Strings.Left(rozmiarkart, 3) & " x " & Strings.Right(rozmiarkart, 3)
                    ukladkart = Trim(ProjektTarotD.ukladkartInfo)
                    ' All three tarot sets map all four codes, including A.
                    If ProjektTarotD.sygnifikInfo = "Y" Then
                        wyrazS = "Własny"
                    ElseIf ProjektTarotD.sygnifikInfo = "A" Then
                        wyrazS = "Własny i Partnera"
                    ElseIf ProjektTarotD.sygnifikInfo = "U" Then
                        wyrazS = "Układu"
                    ElseIf ProjektTarotD.sygnifikInfo = "R" Then
                        wyrazS = "brak"
                    Else
                        wyrazS = Nothing
                    End If
                    dgvArchiwum.Rows.Add(id, dataproj, ukladkart, ilekart, rozmiarkart, wyrazS)
                Next
                ij = 1
                WyswietlKarty()
            Else
                frmEzo.mnuUsunDew.Visible = False
            End If
        ElseIf cboBaza.Text = "Tarot Arkana Małe" Then
            Deklar.wyraz = "ProjektTarotM"
            ' Minor arcana: the steps are the same, using ProjektTarotM.dat and the matching
            ' structure.
            Deklar.LastRecord = FileLen(Application.StartupPath & "\Archiwum\ProjektTarotM.dat") / Len(Deklar.ProjektTarotM)
            If Deklar.LastRecord > 0 Then
                BindingNavigatorLastIndex.Text = "z {" & Deklar.LastRecord.ToString & "}"
                frmEzo.mnuUsunDew.Visible = True
                frmEzo.mnuUsunDew.Text = "Usuń rozkład kart"

                If projektNum = 0 Then
                    projektNum = FreeFile()
                Else
                    FileClose(projektNum)
                End If

                FileOpen(projektNum, Application.StartupPath & "\Archiwum\ProjektTarotM.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Deklar.ProjektTarotM))

                For i As Int16 = 1 To Deklar.LastRecord
                    FileGet(projektNum, objPTM, i)
                    ProjektTarotM = objPTM
                    id = Space(3 - Len(Trim(ProjektTarotM.idInfo))) + Trim(ProjektTarotM.idInfo)
                    dataproj = ProjektTarotM.dataprojInfo
                    If cboData.Text = "DD.MM.YYYY" Then
                        dataproj = Mid(ProjektTarotM.dataprojInfo, 9, 2) + "." + Mid(ProjektTarotM.dataprojInfo, 6, 3) + Mid(ProjektTarotM.dataprojInfo, 1, 4)
                    End If
                    ilekart = ProjektTarotM.ilekartInfo
                    rozmiarkart = ProjektTarotM.rozmiarkartInfo
                    rozmiarkart = Strings.Left(rozmiarkart, 3) & " x " & Strings.Right(rozmiarkart, 3)
                    ukladkart = Trim(ProjektTarotM.ukladkartInfo)
                    If ProjektTarotM.sygnifikInfo = "Y" Then
                        wyrazS = "Własny"
                    ElseIf ProjektTarotM.sygnifikInfo = "A" Then
                        wyrazS = "Własny i Partnera"
                    ElseIf ProjektTarotM.sygnifikInfo = "U" Then
                        wyrazS = "Układu"
                    ElseIf ProjektTarotM.sygnifikInfo = "R" Then
                        wyrazS = "brak"
                    Else
                        wyrazS = Nothing
                    End If
                    dgvArchiwum.Rows.Add(id, dataproj, ukladkart, ilekart, rozmiarkart, wyrazS)
                Next
                ij = 1
                WyswietlKarty()
            Else
                frmEzo.mnuUsunDew.Visible = False
            End If
        ElseIf cboBaza.Text = "Tarot Talia Tarota" Then
            Deklar.wyraz = "ProjektTarotT"
            ' Full tarot deck: the steps are the same, using ProjektTarotT.dat and the matching
            ' structure.
            Deklar.LastRecord = FileLen(Application.StartupPath & "\Archiwum\ProjektTarotT.dat") / Len(Deklar.ProjektTarotT)
            If Deklar.LastRecord > 0 Then
                BindingNavigatorLastIndex.Text = "z {" & Deklar.LastRecord.ToString & "}"
                frmEzo.mnuUsunDew.Visible = True
                frmEzo.mnuUsunDew.Text = "Usuń rozkład kart"

                If projektNum = 0 Then
                    projektNum = FreeFile()
                Else
                    FileClose(projektNum)
                End If

                FileOpen(projektNum, Application.StartupPath & "\Archiwum\ProjektTarotT.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(Deklar.ProjektTarotT))

                For i As Int16 = 1 To Deklar.LastRecord
                    FileGet(projektNum, objPTT, i)
                    ProjektTarotT = objPTT
                    id = Space(3 - Len(Trim(ProjektTarotT.idInfo))) + Trim(ProjektTarotT.idInfo)
                    dataproj = ProjektTarotT.dataprojInfo
                    If cboData.Text = "DD.MM.YYYY" Then
                        dataproj = Mid(ProjektTarotT.dataprojInfo, 9, 2) + "." + Mid(ProjektTarotT.dataprojInfo, 6, 3) + Mid(ProjektTarotT.dataprojInfo, 1, 4)
                    End If
                    ilekart = ProjektTarotT.ilekartInfo
                    rozmiarkart = ProjektTarotT.rozmiarkartInfo
                    rozmiarkart = Strings.Left(rozmiarkart, 3) & " x " & Strings.Right(rozmiarkart, 3)
                    ukladkart = Trim(ProjektTarotT.ukladkartInfo)
                    If ProjektTarotT.sygnifikInfo = "Y" Then
                        wyrazS = "Własny"
                    ElseIf ProjektTarotT.sygnifikInfo = "A" Then
                        wyrazS = "Własny i Partnera"
                    ElseIf ProjektTarotT.sygnifikInfo = "U" Then
                        wyrazS = "Układu"
                    ElseIf ProjektTarotT.sygnifikInfo = "R" Then
                        wyrazS = "brak"
                    Else
                        wyrazS = Nothing
                    End If
                    dgvArchiwum.Rows.Add(id, dataproj, ukladkart, ilekart, rozmiarkart, wyrazS)
                Next
                ij = 1
                WyswietlKarty()
            Else
                frmEzo.mnuUsunDew.Visible = False
            End If

        End If

        ' LastRecord is 0 when the selected file is empty, when LastRecord4 is 0 for runes, or, if
        ' no branch matched, when it was already 0. In that case the detail labels, spread text,
        ' count, significator image and archive combo are cleared, and panArchiwum is disabled so
        ' nothing can be browsed.
        If Deklar.LastRecord = 0 Then
            lblDataproj.Text = Nothing
            Deklar.ukladkart = Nothing
            txtUklad.Text = Nothing
            Deklar.ilekart = Nothing
            lblIle.Text = Nothing
            txtZnaczenie.Text = Nothing
            lblRozmiar.Text = Nothing
            lblSygUkł.Text = Nothing
            imgSygnif.Image = Nothing
            cboArchiwum.Text = Nothing
            panArchiwum.Enabled = False
        End If
        ' The archive shown last is remembered here; when no branch matched, wyraz still holds the
        ' previous archive's name.
        Deklar.wyraz0 = Deklar.wyraz
    End Sub
End Class
