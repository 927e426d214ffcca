' Lets the user choose a 24- or 32-card deck, pick a layout and its significator, reverse and cut
' the deck, and open the chosen spread. The handlers share module-level state. tar holds the deck
' order, with a sign on each card; a negative sign means the card is drawn reversed. lt is the
' deck size, and lz is 1 when the last slot is kept for the significator. lo, olo and zloz record
' whether the deck was reversed, shuffled and gathered. cmdRozkład_Click checks these flags, so
' choosing a deck, shuffling, any reversal and gathering must all happen before a spread opens.
' The chosen layout sets lj, which indexes both kau and the records in the user layout files.
Option Explicit On
Imports Ezoteryk.Deklar
Imports Ezoteryk.formy
Imports Ezoteryk.Proced
Partial Public Class frmKarty
    Inherits Form

    ''' <summary>
    ''' Reverses a random leading packet of the deck and cuts it there, drawing the two packets
    ''' apart on panKarty.
    ''' </summary>
    Private Sub cmdOdwracanie_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOdwracanie.Click
        Dim g As Graphics = panKarty.CreateGraphics()
        Dim picKarty() As PictureBox = New PictureBox() {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgtasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51}

        Dim generator As New Random
        Dim i, l As Short
        Dim m As Byte
        ' Does nothing while frmEzo is not fully opaque.
        If frmEzo.Opacity < 1 Then
            Return
        End If
        Me.Cursor = Cursors.WaitCursor
        ukryjKarty()
        złóżKarty()

        Randomize(Now.Millisecond)

        ' The cut point falls between 20% and 80% of the playable cards, plus one. With lt - lz =
        ' 32 and Rnd = 0.5, k = Int(32 * 0.5) + 1 = 17. The possible range is 7 to 26.
        k = Int((lt - lz) * (0.2 + 0.6 * Rnd())) + 1
        ' Negating flips each card in the top packet; the same number of cards is flipped whatever
        ' direction they faced before, so a second reversal can turn some cards upright again.
        For i = 1 To k
            tar(i) = -tar(i)
        Next
        ' tas(1) keeps the cut position for the reordering below and for the test readout.
        tas(1) = k
        If chkTest.Checked Then
            txtKupki.Text = " Odwróceń: 1"
            txtPrzełożenia.Text = " Miejsce odwrócenia i przełożenia: " & Str(tas(1)) & " karta"
        End If
        ij = 1
        l1 = 0
        ' picKarty is zero-based and tar is one-based, hence tar(l + 1). Each card is offset 11 *
        ' skalaX to the right of the last, and its back image shows whether it is reversed.
        For l = ij - 1 To tas(1) - 1
            picKarty(l).Left = l1
            picKarty(l).BringToFront()
            picKarty(l).Refresh()
            If tar(l + 1) > 0 Then
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewers.bmp"), l1, 0, CInt(113 * skalaY), CInt(175 * skalaY))
            Else
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewerso.bmp"), l1, 0, CInt(113 * skalaY), CInt(175 * skalaY))
            End If
            l1 = l1 + 11 * skalaX
        Next
        ' The extra 41 * skalaX gap separates the second packet from the first on screen.
        l1 = l1 + 41 * skalaX
        ' This loop stops at lt - lz - 1, so a reserved significator slot is neither drawn nor
        ' moved.
        For l = tas(1) To lt - lz - 1
            picKarty(l).Left = l1
            picKarty(l).BringToFront()
            picKarty(l).Refresh()
            If tar(l + 1) > 0 Then
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewers.bmp"), l1, 0, CInt(113 * skalaY), CInt(175 * skalaY))
            Else
                picKarty(l).Image = New Bitmap(Application.StartupPath & "/Karty/Rewerso.bmp") 'oraz do kontrolek
                g.DrawImage(New Bitmap(Application.StartupPath & "/Karty/Rewerso.bmp"), l1, 0, CInt(113 * skalaY), CInt(175 * skalaY))
            End If
            l1 = l1 + 11 * skalaX
        Next
        ' Swaps the two packets through tarup. Cards 1..tas(1) go to the end and the rest move to
        ' the front. With 32 cards and tas(1) = 10, cards 1-10 become positions 23-32 and cards
        ' 11-32 become positions 1-22.
        k = 1
        l2 = l1 - 11 * skalaX
        l1 = 1
        tas(2) = lt - lz
        For m = 1 To 2
            For l = k To tas(m)
                tarup(lt - lz - tas(m) + l1) = tar(l)
                l1 = l1 + 1
            Next
            k = tas(m) + 1
            l1 = 1
        Next
        ' Copies the cut order back into tar; tar(lt) is not touched when lz = 1.
        For l = 1 To lt - lz
            tar(l) = tarup(l)
        Next
        If chkTest.Checked Then
            UkładKart()
        End If
        ' lo marks the deck as reversed for the wspak check in cmdRozkład_Click. zloz = False
        ' forces the user to gather the cards again before laying them out.
        lo = True
        zloz = False
        txtUwagi.Text = " Karty zostały odwrócone"
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Switching to the 24-card deck resets all deck state, so any earlier shuffle, reversal or
    ''' significator no longer applies.
    ''' </summary>
    Private Sub opt24_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opt24.CheckedChanged
        Dim i As Byte
        If opt24.Checked = True Then
            ' The selected option takes the default look, and the other two deck options get the
            ' ezo.jpg background; each old image is disposed before it is replaced.
            opt24.BackColor = DefaultBackColor
            opt24.ForeColor = DefaultForeColor
            opt24.BackgroundImage = Nothing
            If opt32.BackgroundImage IsNot Nothing Then opt32.BackgroundImage.Dispose()
            opt32.BackgroundImage = New Bitmap("ezo.jpg")
            opt32.ForeColor = Color.White
            If opt52.BackgroundImage IsNot Nothing Then opt52.BackgroundImage.Dispose()
            opt52.BackgroundImage = New Bitmap("ezo.jpg")
            opt52.ForeColor = Color.White
            lk = 24
            lt = lk
            lz = 0
            syg = 0
            imgSygnifikator.Image = Nothing
            chkSygnifikator.Checked = False
            lo = False
            olo = False
            ' li = 0 selects the built-in layouts rather than user layouts from the archive files.
            talia = "24"
            li = 0
            cboRozkład.Items.Clear()
            cboRozkład.Items.Add("Rozkłady Ezoteryka z 24 kart")
            cboRozkład.Items.Add("Rozkłady Użytkownika z 24 kart")
            cboRozkład.Text = "Rozkłady Ezoteryka z 24 kart"
            cboUkład.Items.Clear()
            ' Entries 0, 4 and 10 are left out of the 24-card list. Each item ends in " [n]",
            ' which cboUkład_SelectedIndexChanged parses back into lj.
            For i = 0 To 19
                If i <> 0 And i <> 4 And i <> 10 Then cboUkład.Items.Add(uka(i) & " [" & i.ToString & "]")
            Next

            cboUkład.Text = cboUkład.Items(0).ToString
            ' Hides the cards, lays them out in order and gathers them, so the new deck starts
            ' unshuffled.
            ukryjKarty()
            UłóżKolejno()
            złóżKarty()

        End If

    End Sub

    ''' <summary>
    ''' Keeps lk and lz consistent with whether a significator is set.
    ''' </summary>
    Private Sub chkSygnifikator_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSygnifikator.CheckedChanged
        If chkSygnifikator.Checked = False Then
            imgSygnifikator.Image = Nothing
            lz = 0
            lk = lt
        Else
            ' Ticking the box with no significator chosen is undone at once. Setting Checked to
            ' False here raises this handler again through the unchecked branch.
            If syg = 0 Then
                chkSygnifikator.Checked = False
                lz = 0
                lk = lt
                Exit Sub
            End If
            ' The significator is moved to the last slot by the code that ticks this box, and lz = 1
            ' keeps it out of the lt - lz cards that are shuffled, reversed and cut.
            lk = lt - 1
            lz = 1

        End If

    End Sub


    ''' <summary>
    ''' Clicking the box while a significator is chosen discards it, restores the full deck counts
    ''' and selects optWybór so another can be picked.
    ''' </summary>
    Private Sub chkSygnifikator_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkSygnifikator.Click
        'wybór sygnifikatora
        If syg > 0 Then
            imgSygnifikator.Image = Nothing
            syg = 0
            lz = 0
            lk = lt
            optWybór.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Reads the layout number from the " [n]" suffix. "Podkowa [12]" has "[" four characters from
    ''' the end, so lj = 12. "Cztery rzędy [0]" has it three from the end, so lj = 0.
    ''' </summary>
    Private Sub cboUkład_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboUkład.SelectedIndexChanged
        If Mid(Strings.Right(cboUkład.Text, 4), 1, 1) = "[" Then
            lj = CByte(Mid(Strings.Right(cboUkład.Text, 3), 1, 2))
        ElseIf Mid(Strings.Right(cboUkład.Text, 3), 1, 1) = "[" Then
            lj = CByte(Mid(Strings.Right(cboUkład.Text, 2), 1, 1))
        End If
        ' Only the four named layouts are accepted. Any other choice is reset to the first item,
        ' which raises this handler again.
        If Mid(cboUkład.Text, 1, 12) <> "Cztery rzędy" And Mid(cboUkład.Text, 1, 12) <> "Drzewo życia" And Mid(cboUkład.Text, 1, 7) <> "Podkowa" And Mid(cboUkład.Text, 1, 21) <> "Wróżba z jednej karty" And cboUkład.Text <> Nothing Then
            MsgBox("W wersji Demo można wykonać tylko cztery przykładowe rozkłady: Cztery rzędy, Drzewo życia, Podkowa i Wróżba z jednej karty", MsgBoxStyle.Information, "Rozkład kart klasycznych")
            cboUkład.Text = cboUkład.Items(0).ToString
        Else
            ' User layouts (li = 1) are read from ProjektKarty<deck>.dat as fixed-length
            ' random-access records, with lj as the record number. An already open file number is
            ' closed and reused; otherwise a free one is taken.
            If li = 1 And cboUkład.Text <> Nothing Then
                If kartynum > 0 Then
                    FileClose(kartynum)
                Else
                    kartynum = CByte(FreeFile())
                End If
                If talia = "24" Then
                    FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektKarty24.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty24))
                    FileGet(kartynum, objPK24, CLng(lj))
                    ProjektKarty24 = objPK24
                    sygnifik = ProjektKarty24.sygnifikInfo
                    sygnifi = ProjektKarty24.sygnifiInfo
                    syg = CShort(sygnifi)
                    ilekart = Trim(ProjektKarty24.ilekartInfo)
                    układTarota = Trim(ProjektKarty24.ukladkartInfo)
                ElseIf talia = "32" Then
                    FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektKarty32.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty32))
                    FileGet(kartynum, objPK32, CLng(lj))
                    ProjektKarty32 = objPK32
                    sygnifik = ProjektKarty32.sygnifikInfo
                    sygnifi = ProjektKarty32.sygnifiInfo
                    syg = CShort(sygnifi)
                    ilekart = Trim(ProjektKarty32.ilekartInfo)
                    układTarota = Trim(ProjektKarty32.ukladkartInfo)
                ElseIf talia = "52" Then
                    FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektKarty52.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty52))
                    FileGet(kartynum, objPK52, CLng(lj))
                    ProjektKarty52 = objPK52
                    sygnifik = ProjektKarty52.sygnifikInfo
                    sygnifi = ProjektKarty52.sygnifiInfo
                    syg = CShort(sygnifi)
                    ilekart = Trim(ProjektKarty52.ilekartInfo)
                    układTarota = Trim(ProjektKarty52.ukladkartInfo)
                End If
                ' A stored significator is put in the last deck slot. Ticking the box then sets lz
                ' = 1 through CheckedChanged. The image name uses the last two characters of
                ' Str(|syg - 1|), so syg = 13 gives Cassino_12.bmp.
                If syg <> 0 Then
                    tar(lt) = syg
                    chkSygnifikator.Checked = True
                    imgSygnifikator.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Strings.Right(Str(Math.Abs(tar(lt) - 1)), 2) & ".bmp")
                Else
                    chkSygnifikator.Checked = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks that the spread can be laid out, then hides this form and opens the spread form for
    ''' the chosen layout.
    ''' </summary>
    Private Sub cmdRozkład_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdRozkład.Click
        Dim picKarty() As PictureBox = New PictureBox() {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgtasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51}

        If frmEzo.Opacity < 1 Then
            Exit Sub
        End If
        If Mid(cboUkład.Text, 1, 12) <> "Cztery rzędy" And Mid(cboUkład.Text, 1, 12) <> "Drzewo życia" And Mid(cboUkład.Text, 1, 7) <> "Podkowa" And Mid(cboUkład.Text, 1, 21) <> "Wróżba z jednej karty" And cboUkład.Text <> Nothing Then
            MsgBox("W wersji Demo można wykonać tylko cztery przykładowe rozkłady: Cztery rzędy, Drzewo życia, Podkowa i Wróżba z jednej karty", MsgBoxStyle.Information, "Rozkład kart klasycznych")
            cboUkład.Text = cboUkład.Items(0).ToString
            Exit Sub
        End If
        If Trim(txtPytanie.Text) = Nothing Then
            MsgBox("Nie zadano pytania na które oczekuje się odpowiedzi", MsgBoxStyle.Exclamation, "Rozkładanie kart tradycyjnych")
            Exit Sub
        End If
        ' For built-in layouts, the second-to-last character of kau(lj) is "B" when the layout
        ' needs no significator; for user layouts the flag is sygnifik "R". A significator chosen
        ' anyway is cleared, and the user is told to shuffle again.
        If ((li = 0 And UCase(Mid(Strings.Right(kau(lj), 2), 1, 1)) = "B") Or (li = 1 And sygnifik = "R")) And syg <> 0 Then
            imgSygnifikator.Image = Nothing
            chkSygnifikator.Checked = False
            syg = 0
            MsgBox("Ten układ nie wymaga wyboru sygnifikatora" & vbCrLf & "Zaleca sie potasować karty powtórnie", MsgBoxStyle.Exclamation, "Rozkładanie kart tradycyjnych")
            Exit Sub
        End If
        ' The opposite case: the layout needs a significator (not "B", or sygnifik "Y") but none
        ' has been chosen.
        If ((li = 0 And UCase(Mid(Strings.Right(kau(lj), 2), 1, 1)) <> "B") Or (li = 1 And sygnifik = "Y")) And syg = 0 Then
            MsgBox("Nie wybrano karty Sygnifikatora", MsgBoxStyle.Exclamation, "Rozkładanie kart tradycyjnych")
            cmdWybór.Focus()
            Exit Sub
        End If
        If Trim(cboUkład.Text) = Nothing Then
            MsgBox("Nie wybrano układu kart", MsgBoxStyle.Exclamation, "Rozkładanie kart tradycyjnych")
            cboUkład.Focus()
            Exit Sub
        End If
        ' Recording your own spread (optZapis) sets wlasny and skips the reversal, shuffle and
        ' gather checks.
        If optZapis.Checked = True Then
            wlasny = True
        Else
            If chkWspak.Checked = True And lo = False Then
                MsgBox("Nie odwrócono kart poprzez ich mieszanie lub odwracanie", MsgBoxStyle.Exclamation, "Rozkładanie kart tradycyjnych")
                Exit Sub
            End If
            If olo = False Then
                MsgBox("Nie potasowano kart", MsgBoxStyle.Exclamation, "Rozkładanie kart tradycyjnych")
                Exit Sub
            End If
            If zloz = False Then
                MsgBox("Najpierw złóż tasowane karty", MsgBoxStyle.Exclamation, "Rozkładanie kart Tarota")
                cmdZłóż.Focus()
                Exit Sub
            End If
        End If
        archiwum = False
        zapis = False
        If odkryj = "archiwum" Then
            frmArch_Tarot.Close()
        Else
            If Not wybierz Then ciagnij = False
        End If
        ' The day, month, hour and minute each take a two-character slice of ng at offset 2 *
        ' value + 1; for example, day 5 reads Mid(ng, 11, 2). The year is used as it is.
        datadew = Mid(ng, 2 * Now.Day + 1, 2) & "." & Mid(ng, 2 * Now.Month + 1, 2) & "." & Trim(Now.Year.ToString) & "  " & Mid(ng, 2 * Now.Hour + 1, 2) & ":" & Mid(ng, 2 * Now.Minute + 1, 2)

        pytanko = Trim(txtPytanie.Text)

        ' Hidden before frmEzo: hidden while frmEzo is hidden, Mono leaves it on screen over the
        ' chart and the layout.
        Me.Hide()
        frmEzo.Hide()
        wpiszTytuł()
        menuHide()
        kartki = Nothing
        ' User layouts go to frmProjekt in read mode. A reserved significator is copied into
        ' tas(lt) and added to kartki, right-aligned in three characters (7 becomes "  7").
        If li = 1 Then
            horoskop = "projektkarty"
            If lz = 1 Then
                tas(lt) = tar(lt)
                kartki = kartki & Space(3 - Len(syg.ToString)) & syg.ToString
            End If
            trybOdczyt = True
            frmProjekt.Show()
            If wlasny = True Then
                los = "W"
                frmWłasny.Show()
            End If
            frmEzo.Text = "EZOTERYK 2.0 DEMO   " & talia & "  K A R T Y   K L A S Y C Z N E   " & UCase(układTarota) & "   Pytanie: " & pytanko & "   Data: " & datadew
            frmEzo.Show()
        Else
            horoskop = "karty"
            ls = 0
            ' VB's True is -1, so two-digit numbers drop five characters instead of four. "Podkowa
            ' [12]" has 12 characters, 12 - 5 = 7, giving "Podkowa".
            układTarota = Mid(cboUkład.Text, 1, Len(cboUkład.Text) - 4 + (lj > 9))
            If syg <> 0 Then
                kartki = kartki & Space(3 - Len(syg.ToString)) & syg.ToString
                sygnifik = "S"
            Else
                sygnifik = "B"
            End If
            ' The last character of kau(lj) is read as a number into lp.
            lp = CShort(Strings.Right(kau(lj), 1))
            frmEzo.Text = "EZOTERYK 2.0 DEMO      K A R T Y   T R A D Y C Y J N E      "
            ' Each allowed layout number opens its own form. Layouts 2 and 12 share frmKarty3.
            If lj = 0 Then
                frmEzo.Text = frmEzo.Text & "U K Ł A D   C Z T E R Y   R Z Ę D Y"
                frmKarty4.Show()
            ElseIf lj = 2 Then
                frmEzo.Text = frmEzo.Text & "D R Z E W O   Ż Y C I A"
                frmKarty3.Show()
            ElseIf lj = 12 Then
                frmEzo.Text = frmEzo.Text & "P O D K O W A"
                frmKarty3.Show()
            ElseIf lj = 18 Then
                frmEzo.Text = frmEzo.Text & "W R Ó Ż B A   Z   J E D N E J   K A R T Y"
                frmKarty1.Show()
            End If
            frmEzo.Show()
            If wlasny = True Then
                los = "W"
                frmWłasny.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The main button's caption follows the mode: lay out the cards, or save your own spread.
    ''' </summary>
    Private Sub optRozkład_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optRozkład.CheckedChanged
        cmdRozkład.Text = "Rozłóż karty"
    End Sub

    Private Sub optZapis_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optZapis.CheckedChanged
        cmdRozkład.Text = "Zapisz swój rozkład kart"
    End Sub

    ''' <summary>
    ''' Reversing and mixing are only available while the wspak option is ticked.
    ''' </summary>
    Private Sub chkWspak_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkWspak.CheckedChanged
        cmdOdwracanie.Enabled = chkWspak.Checked
        cmdMieszaj.Enabled = chkWspak.Checked
    End Sub

    ''' <summary>
    ''' Resets the deck to 32 cards like opt24 does, but restores layouts 0, 4 and 10 in uka and
    ''' lists every non-empty entry.
    ''' </summary>
    Private Sub opt32_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opt32.CheckedChanged
        Dim i As Byte
        If opt32.Checked = True Then
            opt32.BackColor = DefaultBackColor
            opt32.ForeColor = DefaultForeColor
            opt32.BackgroundImage = Nothing
            lk = 32
            lt = lk
            lz = 0
            syg = 0
            imgSygnifikator.Image = Nothing
            chkSygnifikator.Checked = False
            lo = False
            olo = False
            talia = "32"
            li = 0
            uka(0) = "Cztery rzędy"
            uka(4) = "Gwiazda"
            uka(10) = "Palisada"
            cboRozkład.Items.Clear()
            cboRozkład.Items.Add("Rozkłady Ezoteryka z 32 kart")
            cboRozkład.Items.Add("Rozkłady Użytkownika z 32 kart")
            cboRozkład.Text = "Rozkłady Ezoteryka z 32 kart"
            cboUkład.Items.Clear()
            For i = 0 To 19
                If uka(i) <> Nothing Then
                    cboUkład.Items.Add(uka(i) & " [" & i.ToString & "]")
                End If
            Next

            cboUkład.Text = cboUkład.Items(0).ToString
            ukryjKarty()

            UłóżKolejno()
            złóżKarty()
        End If

    End Sub
End Class
