' Fills the archive panel for designed layouts with one stored record. WyswietlKarty counts the
' records from the archive file's size and the record structure picked in cboBaza. When there are
' none it clears the panel and stops. Otherwise it reads the record whose number sits in the
' selected grid row. The branch chosen by wyraz copies that record into shared form state (id,
' dataproj, ukladkart, ilekart, the toolcik meaning array, size and significator fields) and into
' the controls. Before the call, ij must hold the 1-based grid position, wyraz the archive's base
' name, and the file must be open under projektNum.
Imports Ezoteryk.Deklar

Partial Public Class frmArch_Projekt
    Inherits System.Windows.Forms.Form

    Sub WyswietlKarty()
        'Poniżej określam ilość liczonych elementów - ostatnie pole danych - - - - - - - - - - -
        If cboBaza.Text = "Karty klasyczne 24" Then
            ' The record count is the file size divided by the byte length of the matching
            ' structure, so a file holding 3 records of that length gives 3. FileLen raises an
            ' error if the archive file does not exist, and a cboBaza text that matches no branch
            ' leaves LastRecord at its previous value.
            LastRecord = FileLen(Application.StartupPath & "\Archiwum\" & wyraz & ".dat") / Len(ProjektKarty24)
        ElseIf cboBaza.Text = "Karty klasyczne 32" Then
            LastRecord = FileLen(Application.StartupPath & "\Archiwum\" & wyraz & ".dat") / Len(ProjektKarty32)
        ElseIf cboBaza.Text = "Karty klasyczne 52" Then
            LastRecord = FileLen(Application.StartupPath & "\Archiwum\" & wyraz & ".dat") / Len(ProjektKarty52)
        ElseIf cboBaza.Text = "Runy" Then
            LastRecord = FileLen(Application.StartupPath & "\Archiwum\" & wyraz & ".dat") / Len(ProjektRuny)
        ElseIf cboBaza.Text = "Tarot Arkana Duże" Then
            LastRecord = FileLen(Application.StartupPath & "\Archiwum\" & wyraz & ".dat") / Len(ProjektTarotD)
        ElseIf cboBaza.Text = "Tarot Arkana Małe" Then
            LastRecord = FileLen(Application.StartupPath & "\Archiwum\" & wyraz & ".dat") / Len(ProjektTarotM)
        ElseIf cboBaza.Text = "Tarot Talia Tarota" Then
            LastRecord = FileLen(Application.StartupPath & "\Archiwum\" & wyraz & ".dat") / Len(ProjektTarotT)
        End If

        ' The main window title names the archive and the base currently chosen.
        frmEzo.Text = "EZOTERYK 2.0 DEMO      A R C H I W U M   R O Z K Ł A D Ó W   P R O J E K T O W A N Y C H      " & cboBaza.Text

        'Sprawdzam, czy archiwum rozkładów zawiera już jakieś rekordy
        If LastRecord = 0 Then
            ' With an empty archive every shown field and the shared ukladkart and ilekart are
            ' cleared. The method returns before touching the grid, whose row ij - 1 would not
            ' exist, so the delete menu item is only made visible past this point.
            lblDataproj.Text = Nothing
            ukladkart = Nothing
            txtUklad.Text = Nothing
            ilekart = Nothing
            lblIle.Text = Nothing
            txtZnaczenie.Text = Nothing
            lblRozmiar.Text = Nothing
            lblSygnif.Text = Nothing
            imgSygnif.Image = Nothing
            lblSygUkł.Text = Nothing
            cboArchiwum.Text = Nothing
            Exit Sub
        End If
        'Przechodzę od tych wartości, gdy LastRecord>0:
        frmEzo.mnuUsunDew.Visible = True

        ' Rune archives get rune wording on the labels and on the delete menu item; every other
        ' base uses card wording.
        If cboBaza.Text = "Runy" Then
            lblUklad.Text = "Układ run"
            lblIlekart.Text = "Ilość run"
            lblRozmiarKart.Text = "Rozmiar run"
            lblIndex.Text = "Numer runy"
            lblZnaczenie.Text = "Znaczenie runy"
            frmEzo.mnuUsunDew.Text = "Usuń rozkład run"
        Else
            lblUklad.Text = "Układ kart"
            lblIlekart.Text = "Ilość kart"
            lblRozmiarKart.Text = "Rozmiar kart"
            lblIndex.Text = "Numer karty"
            lblZnaczenie.Text = "Znaczenie karty"
            frmEzo.mnuUsunDew.Text = "Usuń rozkład kart"
        End If


        panArchiwum.Enabled = True
        BindingNavigatorLastIndex.Text = "z {" & LastRecord.ToString & "}"
        ' The current-index box first gets the grid position ij, and is then overwritten with the
        ' record number read from the grid.
        BindingNavigatorCurrentIndex.Text = ij.ToString
        ' ij is 1-based while grid rows are 0-based, so position ij is row ij - 1. Selecting it
        ' and making its first cell current keeps the grid in step with the record shown.
        dgvArchiwum.Rows(ij - 1).Selected = True
        dgvArchiwum.CurrentCell = dgvArchiwum(0, ij - 1)
        ' Column 0 holds the record number within the file, which can differ from the grid
        ' position, so the file is read by this value and not by ij; for example, ij = 2 with 7 in
        ' column 0 reads record 7.
        CurrentRecord = CShort(dgvArchiwum(0, ij - 1).Value)
        BindingNavigatorCurrentIndex.Text = CurrentRecord.ToString
        wyrazS = Nothing
        ' The previous significator bitmap is disposed before it is dropped, because a Bitmap
        ' loaded from a file holds that file and its resources until disposed. The picture and its
        ' name label start empty and are refilled only for 'U' significators.
        If imgSygnif.Image IsNot Nothing Then imgSygnif.Image.Dispose()
        imgSygnif.Image = Nothing
        lblSygUkł.Text = Nothing
        ' lblRecord shows the grid position; Str puts a leading space before a non-negative
        ' number.
        lblRecord.Text = Str(ij)
        ' The significator label stays disabled unless a classic-card record below has a 'U'
        ' significator.
        lblSygnif.Enabled = False
        ' The branch is picked by wyraz, the archive's base name, not by cboBaza, so both must
        ' name the same structure or the count above was taken with the wrong record length.
        If wyraz = "ProjektKarty24" Then

            ' FileGet reads record number CurrentRecord from the file open under projektNum into
            ' objPK24, and the copy into ProjektKarty24 makes it the current record in shared
            ' state.
            FileGet(projektNum, objPK24, CurrentRecord)
            ProjektKarty24 = objPK24
            id = ProjektKarty24.idInfo
            dataproj = ProjektKarty24.dataprojInfo
            ' The stored date is year first: characters 9-10 are the day, 6-8 the month plus the
            ' separator after it, and 1-4 the year. With a '.' separator, YYYY.MM.DD becomes
            ' DD.MM.YYYY, and the stored separator is kept between month and year.
            If cboData.Text = "DD.MM.YYYY" Then
                dataproj = Mid(ProjektKarty24.dataprojInfo, 9, 2) & "." & Mid(ProjektKarty24.dataprojInfo, 6, 3) & Mid(ProjektKarty24.dataprojInfo, 1, 4)
            End If

            lblDataproj.Text = dataproj
            ukladkart = Trim(ProjektKarty24.ukladkartInfo)
            txtUklad.Text = ukladkart
            ' ilekart must hold a number, since CShort and CInt convert it below to bound the
            ' meaning loop and the spinner.
            ilekart = Trim(ProjektKarty24.ilekartInfo)
            lblIle.Text = ilekart
            ' Meanings are packed in fixed 64-character slots, and card i starts at 64 * i - 63,
            ' so card 3 takes characters 129-192. Each slot is trimmed into toolcik(i), and only
            ' card 1 is shown at first; with a single card the loop does not run.
            toolcik(1) = Trim(Mid(ProjektKarty24.znaczeniekartInfo, 1, 64))
            txtZnaczenie.Text = toolcik(1)
            For i As Short = 2 To CShort(ilekart)
                toolcik(i) = Trim(Mid(ProjektKarty24.znaczeniekartInfo, 64 * i - 63, 64))
            Next
            rozmiarkart = ProjektKarty24.rozmiarkartInfo
            ' The size shows as its first three and last three characters joined by ' x ', so
            ' '120080' shows as '120 x 080'.
            lblRozmiar.Text = Microsoft.VisualBasic.Left(rozmiarkart, 3) & " x " & Microsoft.VisualBasic.Right(rozmiarkart, 3)
            sygnifik = ProjektKarty24.sygnifikInfo
            sygnifi = Trim(ProjektKarty24.sygnifiInfo)

            ' Card pictures are shown 45 wide and tarot pictures 40.
            imgSygnif.Width = 45

            ' 'Y' and 'U' each set a caption in wyrazS. Only 'U' loads a picture and a name; any
            ' other code leaves them empty.
            If sygnifik = "Y" Then
                wyrazS = "Własny"
            ElseIf sygnifik = "U" Then
                wyrazS = "Układu"
                ' sygnifi is a signed card number: a positive value picks the upright picture,
                ' anything else the file with the 'o' suffix. The file index is abs(sygnifi) - 1,
                ' and Right(Str(...), 2) keeps its last two characters. For example, -14 gives
                ' Str(13) = ' 13', then '13', then Cassino_13o.bmp, and kar(13) supplies the name.
                If CInt(sygnifi) > 0 Then
                    imgSygnif.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(CInt(sygnifi) - 1), 2) & ".bmp")
                Else
                    imgSygnif.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(Math.Abs(CInt(sygnifi)) - 1), 2) & "o.bmp")
                End If
                lblSygnif.Enabled = True
                lblSygUkł.Text = kar(Math.Abs(CInt(sygnifi)) - 1)
            End If
            ' The spinner is reset to card 1, matching the meaning shown, and capped at ilekart so
            ' browsing stays within the filled toolcik entries.
            numKarta.Value = 1
            numKarta.Maximum = CInt(ilekart)
            ' The combo caption uses the raw stored date, not the reformatted dataproj, followed
            ' by the grid position in brackets.
            cboArchiwum.Text = Trim(ProjektKarty24.ukladkartInfo) & "  " & ProjektKarty24.dataprojInfo & "  [" & Trim(ij.ToString) & "]"
        ElseIf wyraz = "ProjektKarty32" Then
            ' The same steps as the 24-card branch, reading the 32-card structure from the same
            ' file number.
            FileGet(projektNum, objPK32, CurrentRecord)
            ProjektKarty32 = objPK32
            id = ProjektKarty32.idInfo
            dataproj = ProjektKarty32.dataprojInfo
            If cboData.Text = "DD.MM.YYYY" Then
                dataproj = Mid(ProjektKarty32.dataprojInfo, 9, 2) & "." & Mid(ProjektKarty32.dataprojInfo, 6, 3) & Mid(ProjektKarty32.dataprojInfo, 1, 4)
            End If

            lblDataproj.Text = dataproj
            ukladkart = Trim(ProjektKarty32.ukladkartInfo)
            txtUklad.Text = ukladkart
            ilekart = Trim(ProjektKarty32.ilekartInfo)
            lblIle.Text = ilekart
            toolcik(1) = Trim(Mid(ProjektKarty32.znaczeniekartInfo, 1, 64))
            txtZnaczenie.Text = toolcik(1)
            For i As Short = 2 To CShort(ilekart)
                toolcik(i) = Trim(Mid(ProjektKarty32.znaczeniekartInfo, 64 * i - 63, 64))
            Next
            rozmiarkart = ProjektKarty32.rozmiarkartInfo
            lblRozmiar.Text = Microsoft.VisualBasic.Left(rozmiarkart, 3) & " x " & Microsoft.VisualBasic.Right(rozmiarkart, 3)
            sygnifik = ProjektKarty32.sygnifikInfo
            sygnifi = Trim(ProjektKarty32.sygnifiInfo)

            imgSygnif.Width = 45

            If sygnifik = "Y" Then
                wyrazS = "Własny"
            ElseIf sygnifik = "U" Then
                wyrazS = "Układu"
                If CInt(sygnifi) > 0 Then
                    imgSygnif.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(CInt(sygnifi) - 1), 2) & ".bmp")
                Else
                    imgSygnif.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(Math.Abs(CInt(sygnifi)) - 1), 2) & "o.bmp")
                End If
                lblSygnif.Enabled = True
                lblSygUkł.Text = kar(Math.Abs(CInt(sygnifi)) - 1)
            End If
            numKarta.Value = 1
            numKarta.Maximum = CInt(ilekart)

            txtZnaczenie.Text = toolcik(1)
            cboArchiwum.Text = Trim(ProjektKarty32.ukladkartInfo) & "  " & ProjektKarty32.dataprojInfo & "  [" & Trim(ij.ToString) & "]"
        ElseIf wyraz = "ProjektKarty52" Then
            ' The same steps again for the 52-card structure, with the same picture files and kar
            ' names.
            FileGet(projektNum, objPK52, CurrentRecord)
            ProjektKarty52 = objPK52
            id = ProjektKarty52.idInfo
            dataproj = ProjektKarty52.dataprojInfo
            If cboData.Text = "DD.MM.YYYY" Then
                dataproj = Mid(ProjektKarty52.dataprojInfo, 9, 2) & "." & Mid(ProjektKarty52.dataprojInfo, 6, 3) & Mid(ProjektKarty52.dataprojInfo, 1, 4)
            End If

            lblDataproj.Text = dataproj
            ukladkart = Trim(ProjektKarty52.ukladkartInfo)
            txtUklad.Text = ukladkart
            ilekart = Trim(ProjektKarty52.ilekartInfo)
            lblIle.Text = ilekart
            toolcik(1) = Trim(Mid(ProjektKarty52.znaczeniekartInfo, 1, 64))
            txtZnaczenie.Text = toolcik(1)
            For i As Short = 2 To CShort(ilekart)
                toolcik(i) = Trim(Mid(ProjektKarty52.znaczeniekartInfo, 64 * i - 63, 64))
            Next
            rozmiarkart = ProjektKarty52.rozmiarkartInfo
            lblRozmiar.Text = Microsoft.VisualBasic.Left(rozmiarkart, 3) & " x " & Microsoft.VisualBasic.Right(rozmiarkart, 3)
            sygnifik = ProjektKarty52.sygnifikInfo
            sygnifi = Trim(ProjektKarty52.sygnifiInfo)

            imgSygnif.Width = 45

            If sygnifik = "Y" Then
                wyrazS = "Własny"
            ElseIf sygnifik = "U" Then
                wyrazS = "Układu"
                If CInt(sygnifi) > 0 Then
                    imgSygnif.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(CInt(sygnifi) - 1), 2) & ".bmp")
                Else
                    imgSygnif.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right(Str(Math.Abs(CInt(sygnifi)) - 1), 2) & "o.bmp")
                End If
                lblSygnif.Enabled = True
                lblSygUkł.Text = kar(Math.Abs(CInt(sygnifi)) - 1)
            End If
            numKarta.Value = 1
            numKarta.Maximum = CInt(ilekart)
            txtZnaczenie.Text = toolcik(1)
            cboArchiwum.Text = Trim(ProjektKarty52.ukladkartInfo) & "  " & ProjektKarty52.dataprojInfo & "  [" & Trim(ij.ToString) & "]"
        ElseIf wyraz = "ProjektRuny" Then
            ' Rune records have no significator card, so the picture and name stay as cleared
            ' above; sygnifik takes their "P" marker, which a correction writes back.
            FileGet(projektNum, objPR, CurrentRecord)
            ProjektRuny = objPR
            id = ProjektRuny.idInfo
            dataproj = ProjektRuny.dataprojInfo
            If cboData.Text = "DD.MM.YYYY" Then
                dataproj = Mid(ProjektRuny.dataprojInfo, 9, 2) & "." & Mid(ProjektRuny.dataprojInfo, 6, 3) & Mid(ProjektRuny.dataprojInfo, 1, 4)
            End If

            lblDataproj.Text = dataproj
            ukladkart = Trim(ProjektRuny.ukladkartInfo)
            txtUklad.Text = ukladkart
            ' Runes use the same 64-character meaning slots and the same spinner limits as the
            ' cards.
            ilekart = Trim(ProjektRuny.ilekartInfo)
            lblIle.Text = ilekart
            toolcik(1) = Trim(Mid(ProjektRuny.znaczeniekartInfo, 1, 64))
            txtZnaczenie.Text = toolcik(1)
            For i As Short = 2 To CShort(ilekart)
                toolcik(i) = Trim(Mid(ProjektRuny.znaczeniekartInfo, 64 * i - 63, 64))
            Next
            rozmiarkart = ProjektRuny.rozmiarkartInfo
            lblRozmiar.Text = Microsoft.VisualBasic.Left(rozmiarkart, 3) & " x " & Microsoft.VisualBasic.Right(rozmiarkart, 3)
            sygnifik = ProjektRuny.sygnifikInfo
            numKarta.Value = 1
            numKarta.Maximum = CInt(ilekart)
            txtZnaczenie.Text = toolcik(1)
            cboArchiwum.Text = Trim(ProjektRuny.ukladkartInfo) & "  " & ProjektRuny.dataprojInfo & "  [" & Trim(ij.ToString) & "]"
        ElseIf wyraz = "ProjektTarotD" Then
            ' The Major Arcana branch uses the same field steps as the cards. Here sygnifi is
            ' taken untrimmed, and pictures come from the Tarot folder as JPEG files.
            FileGet(projektNum, objPTD, CurrentRecord)
            ProjektTarotD = objPTD
            id = ProjektTarotD.idInfo
            dataproj = ProjektTarotD.dataprojInfo
            If cboData.Text = "DD.MM.YYYY" Then
                dataproj = Mid(ProjektTarotD.dataprojInfo, 9, 2) & "." & Mid(ProjektTarotD.dataprojInfo, 6, 3) & Mid(ProjektTarotD.dataprojInfo, 1, 4)
            End If

            lblDataproj.Text = dataproj
            ukladkart = Trim(ProjektTarotD.ukladkartInfo)
            txtUklad.Text = ukladkart
            ilekart = Trim(ProjektTarotD.ilekartInfo)
            lblIle.Text = ilekart
            toolcik(1) = Trim(Mid(ProjektTarotD.znaczeniekartInfo, 1, 64))
            txtZnaczenie.Text = toolcik(1)
            For i As Short = 2 To CShort(ilekart)
                toolcik(i) = Trim(Mid(ProjektTarotD.znaczeniekartInfo, 64 * i - 63, 64))
            Next
            rozmiarkart = ProjektTarotD.rozmiarkartInfo
            lblRozmiar.Text = Microsoft.VisualBasic.Left(rozmiarkart, 3) & " x " & Microsoft.VisualBasic.Right(rozmiarkart, 3)
            sygnifik = ProjektTarotD.sygnifikInfo
            sygnifi = ProjektTarotD.sygnifiInfo

            imgSygnif.Width = 40

            ' Tarot adds code 'A', which only sets a caption; as with the cards, a picture and a
            ' name are loaded only for 'U'.
            If sygnifik = "Y" Then
                wyrazS = "Własny"
            ElseIf sygnifik = "A" Then
                wyrazS = "Własny i Partnera"
            ElseIf sygnifik = "U" Then
                wyrazS = "Układu"
                ' The signed-number scheme is the same as for the cards: sygnifi = 12 gives
                ' Str(11) = ' 11', loads Arkan11.jpg and takes its name from ark(11).
                If CInt(sygnifi) > 0 Then
                    imgSygnif.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(CInt(sygnifi) - 1), 2) & ".jpg")
                Else
                    imgSygnif.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(CInt(sygnifi)) - 1), 2) & "o.jpg")
                End If

                lblSygUkł.Text = ark(Math.Abs(CInt(sygnifi)) - 1)
            End If
            numKarta.Value = 1
            numKarta.Maximum = CInt(ilekart)
            txtZnaczenie.Text = toolcik(1)
            cboArchiwum.Text = Trim(ProjektTarotD.ukladkartInfo) & "  " & ProjektTarotD.dataprojInfo & "  [" & Trim(ij.ToString) & "]"
        ElseIf wyraz = "ProjektTarotM" Then
            ' Minor Arcana records are handled exactly as Major Arcana ones, with the same picture
            ' folder and ark names.
            FileGet(projektNum, objPTM, CurrentRecord)
            ProjektTarotM = objPTM
            id = ProjektTarotM.idInfo
            dataproj = ProjektTarotM.dataprojInfo
            If cboData.Text = "DD.MM.YYYY" Then
                dataproj = Mid(ProjektTarotM.dataprojInfo, 9, 2) & "." & Mid(ProjektTarotM.dataprojInfo, 6, 3) & Mid(ProjektTarotM.dataprojInfo, 1, 4)
            End If

            lblDataproj.Text = dataproj
            ukladkart = Trim(ProjektTarotM.ukladkartInfo)
            txtUklad.Text = ukladkart
            ilekart = Trim(ProjektTarotM.ilekartInfo)
            lblIle.Text = ilekart
            toolcik(1) = Trim(Mid(ProjektTarotM.znaczeniekartInfo, 1, 64))
            txtZnaczenie.Text = toolcik(1)
            For i As Short = 2 To CShort(ilekart)
                toolcik(i) = Trim(Mid(ProjektTarotM.znaczeniekartInfo, 64 * i - 63, 64))
            Next
            rozmiarkart = ProjektTarotM.rozmiarkartInfo
            lblRozmiar.Text = Microsoft.VisualBasic.Left(rozmiarkart, 3) & " x " & Microsoft.VisualBasic.Right(rozmiarkart, 3)
            sygnifik = ProjektTarotM.sygnifikInfo
            sygnifi = ProjektTarotM.sygnifiInfo

            imgSygnif.Width = 40

            If sygnifik = "Y" Then
                wyrazS = "Własny"
            ElseIf sygnifik = "A" Then
                wyrazS = "Własny i Partnera"
            ElseIf sygnifik = "U" Then
                wyrazS = "Układu"
                If CInt(sygnifi) > 0 Then
                    imgSygnif.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(CInt(sygnifi) - 1), 2) & ".jpg")
                Else
                    imgSygnif.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(CInt(sygnifi)) - 1), 2) & "o.jpg")
                End If

                lblSygUkł.Text = ark(Math.Abs(CInt(sygnifi)) - 1)
            End If
            numKarta.Value = 1
            numKarta.Maximum = CInt(ilekart)
            txtZnaczenie.Text = toolcik(1)
            cboArchiwum.Text = Trim(ProjektTarotM.ukladkartInfo) & "  " & ProjektTarotM.dataprojInfo & "  [" & Trim(ij.ToString) & "]"
        ElseIf wyraz = "ProjektTarotT" Then
            ' The full tarot deck branch repeats the same steps for its own structure; a wyraz
            ' that matches no branch leaves the fields as cleared above.
            FileGet(projektNum, objPTT, CurrentRecord)
            ProjektTarotT = objPTT
            id = ProjektTarotT.idInfo
            dataproj = ProjektTarotT.dataprojInfo
            If cboData.Text = "DD.MM.YYYY" Then
                dataproj = Mid(ProjektTarotT.dataprojInfo, 9, 2) & "." & Mid(ProjektTarotT.dataprojInfo, 6, 3) & Mid(ProjektTarotT.dataprojInfo, 1, 4)
            End If

            lblDataproj.Text = dataproj
            ukladkart = Trim(ProjektTarotT.ukladkartInfo)
            txtUklad.Text = ukladkart
            ilekart = Trim(ProjektTarotT.ilekartInfo)
            lblIle.Text = ilekart
            toolcik(1) = Trim(Mid(ProjektTarotT.znaczeniekartInfo, 1, 64))
            txtZnaczenie.Text = toolcik(1)
            For i As Short = 2 To CShort(ilekart)
                toolcik(i) = Trim(Mid(ProjektTarotT.znaczeniekartInfo, 64 * i - 63, 64))
            Next
            rozmiarkart = ProjektTarotT.rozmiarkartInfo
            lblRozmiar.Text = Microsoft.VisualBasic.Left(rozmiarkart, 3) & " x " & Microsoft.VisualBasic.Right(rozmiarkart, 3)
            sygnifik = ProjektTarotT.sygnifikInfo
            sygnifi = ProjektTarotT.sygnifiInfo

            imgSygnif.Width = 40

            If sygnifik = "Y" Then
                wyrazS = "Własny"
            ElseIf sygnifik = "A" Then
                wyrazS = "Własny i Partnera"
            ElseIf sygnifik = "U" Then
                wyrazS = "Układu"
                If CInt(sygnifi) > 0 Then
                    imgSygnif.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(CInt(sygnifi) - 1), 2) & ".jpg")
                Else
                    imgSygnif.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Microsoft.VisualBasic.Right(Str(Math.Abs(CInt(sygnifi)) - 1), 2) & "o.jpg")
                End If
                lblSygUkł.Text = ark(Math.Abs(CInt(sygnifi)) - 1)
            End If
            numKarta.Value = 1
            numKarta.Maximum = CInt(ilekart)
            txtZnaczenie.Text = toolcik(1)
            cboArchiwum.Text = Trim(ProjektTarotT.ukladkartInfo) & "  " & ProjektTarotT.dataprojInfo & "  [" & Trim(ij.ToString) & "]"
        End If
    End Sub

End Class
