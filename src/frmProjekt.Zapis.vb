' Saves a user-designed card, tarot or rune layout from this form as a new record in a
' random-access archive file, and handles leaving the designer. The save handler checks the name,
' the card count, and each card's assignment, size, meaning and position on the form, then packs
' the positions, meanings, name, date and size into space-padded text fields held in shared
' variables. The value of horoskop picks the record type and file, with talia choosing the deck
' for cards and tarot; the record goes after the last one in the file, and its name is added to
' the matching in-memory list. The shared file number kartynum comes from FreeFile for the write
' and is reset to 0 once closed, and the close handler closes it again before returning to frmEzo.
Partial Public Class frmProjekt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any failed check exits before a file is opened, so a rejected layout writes nothing. The
    ''' message boxes are the only feedback, and some checks also set the shared flag ok to False.
    ''' </summary>
    Private Sub cmdZapisz_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZapisz.Click
        Dim k1 As Short
        Dim karta1() As System.Windows.Forms.PictureBox
        Dim x(), w() As Integer
        karta1 = New System.Windows.Forms.PictureBox() {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5, imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, imgKarta11, imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18, imgKarta19, imgKarta20, imgKarta21, imgKarta22, imgKarta23, imgKarta24, imgKarta25, imgKarta26, imgKarta27, imgKarta28, imgKarta29, imgKarta30, imgKarta31, imgKarta32, imgKarta33, imgKarta34, imgKarta35, imgKarta36, imgKarta37, imgKarta38, imgKarta39, imgKarta40, imgKarta41, imgKarta42, imgKarta43, imgKarta44}
        Dim iloscznakow As Short = 0
        ' Both arrays have indexes 0 to 45, but only 1 to numKarta.Value - 1 are filled, matching
        ' the 1-based card numbers used by tas and toolcik.
        ReDim x(45), w(45)
        ' The positions and meanings are rebuilt from scratch on every save, so text from an earlier
        ' save does not carry over.
        kolejnekarty = Nothing
        znaczeniekart = Nothing
        'sprawdzic czy wypełniono wszystkie istotne pola
        If txtNazwa.Text = Nothing Then
            MsgBox("Nie nadano nazwy projektowanemu rozkładowi", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart")
            Exit Sub
        End If
        ' The cards counted are 1 to numKarta.Value - 1, so a value of 4 gives exactly three
        ' cards, the smallest layout accepted.
        If numKarta.Value < 4 Then
            MsgBox("Wymagany jest rozkład składający się przynajmniej z trzech kart", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart")
            Exit Sub
        End If
        ' rozmiar kart (przyjmuję, ze wszystkie karty powinny być takiego samego rozmiaru)
        rozmiar = vscRozmiar.Value
        ' Card number k1 is shown by picture box karta1(k1 - 1), while its assignment and meaning
        ' are read from tas(k1) and toolcik(k1).
        For k1 = 1 To numKarta.Value - 1
            If tas(k1) = 0 Then
                MsgBox("Nie określono karty " & k1.ToString & " w projektowanym rozkładzie", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart")
                Exit Sub
            End If
            'sprawdz czy wszystkie pola kart maja jednolity rozmiar
            If karta1(k1 - 1).Height <> CType((14 + 0.5 * CType(horoskop = "projektruny", Short)) * rozmiar, Integer) Then
                MsgBox("Wykryto niejednolity rozmiar kart w projektowanym rozkładzie", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart")
                ok = False
                Exit Sub
            End If
            'sprawdzic czy wszystkie pola kart maja wypełniony komentarz
            If toolcik(k1) = Nothing Then
                MsgBox("Wykryto brak wpisu znaczenia karty w projektowanym rozkładzie", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart")
                ok = False
                Exit Sub
            End If
            ' A card must start at least 17 from the left and top edges, end no further right than
            ' 970, and end no lower than 590. This also keeps Left and Top under 1000, so each
            ' fits the 3-character fields built below.
            If karta1(k1 - 1).Left < 17 Or karta1(k1 - 1).Top < 17 Or karta1(k1 - 1).Left + karta1(k1 - 1).Width > 970 Or karta1(k1 - 1).Top + karta1(k1 - 1).Height > 590 Then
                MsgBox("Wykryto umieszczenie karty " & k1.ToString & " poza rozmiarem formularza", MsgBoxStyle.Exclamation, "Projektowanie własnego rozkładu kart")
                ok = False
                Exit Sub
            End If
            iloscznakow = iloscznakow + 1
            x(k1) = karta1(k1 - 1).Left
            w(k1) = karta1(k1 - 1).Top
            ' Each card adds 6 characters: Left, then Top, each right-aligned in 3 spaces. Left 45
            ' and Top 120 give " 45120".
            kolejnekarty = kolejnekarty & Space(3 - Len(x(k1).ToString)) & x(k1).ToString & Space(3 - Len(w(k1).ToString)) & w(k1).ToString
            ' Each meaning takes a 64-character slot, right-aligned, so the nth meaning can be
            ' found by its offset alone.
            znaczeniekart = znaczeniekart & Space(64 - Len(toolcik(k1))) & toolcik(k1)
        Next
        'tu mam juz nowy uklad kart a wiec trzeba go zapisac
        dataproj = Now.Year.ToString & "." & Mid(ng, 2 * Now.Month + 1, 2) & "." & Mid(ng, 2 * Now.Day + 1, 2)
        ' Str puts a leading space before a positive number, and Right keeps two characters: 5
        ' gives " 5" and 12 gives "12".
        ilekart = Microsoft.VisualBasic.Right(Str(iloscznakow), 2)
        ' The name is trimmed and then right-aligned in 24 characters. The list entries below
        ' store it trimmed again.
        ukladkart = Space(24 - Len(Trim(txtNazwa.Text))) & Trim(txtNazwa.Text)
        ' Width and height come from the text boxes as typed, each right-aligned in 3 characters.
        rozmiarkart = Space(3 - Len(txtWidth.Text)) & txtWidth.Text & Space(3 - Len(txtHeight.Text)) & txtHeight.Text
        ' The signifier code depends on the meaning given to card 1. Only code U stores a real
        ' signifier number, right-aligned in 3 characters; every other code stores "  0".
        If horoskop = "projektkarty" Then
            ' Only the first character of talia is kept, so "24" is stored as "2".
            taliakart = Microsoft.VisualBasic.Left(talia, 1)
            If toolcik(1) = "Sygnifikator Własny" Then
                sygnifik = "Y"
                sygnifi = "  0"
            ElseIf toolcik(1) = "Sygnifikator Układu" Then
                sygnifik = "U"
                sygnifi = Space(3 - Len(syg.ToString)) & syg.ToString
            Else
                sygnifik = "R"
                sygnifi = "  0"
            End If
        ElseIf horoskop = "projekttarot" Then
            taliakart = Microsoft.VisualBasic.Left(talia, 1)
            ' Code A needs card 1 to be the own signifier and card 2 the partner signifier. An own
            ' signifier without the partner on card 2 gets code Y instead.
            If toolcik(1) = "Sygnifikator Własny" And toolcik(2) <> "Sygnifikator Partnera" Then
                sygnifik = "Y"
                sygnifi = "  0"
            ElseIf toolcik(1) = "Sygnifikator Układu" Then
                sygnifik = "U"
                sygnifi = Space(3 - Len(sygk.ToString)) & sygk.ToString
            ElseIf toolcik(1) = "Sygnifikator Własny" And toolcik(2) = "Sygnifikator Partnera" Then
                sygnifik = "A"
                sygnifi = "  0"
            Else
                sygnifi = "  0"
                sygnifik = "R"
            End If
        ElseIf horoskop = "projektruny" Then
            ' Rune layouts always get code P, and no deck or signifier number is set, because the
            ' rune record takes neither.
            sygnifik = "P"
        End If
        ' kartynum is shared with the close handler, which closes it again, so it is reset to 0
        ' after each use.
        kartynum = FreeFile()
        If horoskop = "projektkarty" Then
            If talia = "24" Then
                If IO.File.Exists(Application.StartupPath & "\Archiwum\ProjektKarty24.dat") Then
                    ' The record count is the file length divided by the record length, for
                    ' example 3 × L / L = 3. The new record is then written at position 4 with id
                    ' "  4", after the last one. A missing file starts at 0.
                    LastRecord = CType(FileLen(Application.StartupPath & "\Archiwum\ProjektKarty24.dat") / Len(ProjektKarty24), Short)
                Else
                    LastRecord = 0
                End If
                'rekordow o jeden wiecej
                id = Space(3 - Len((LastRecord + 1).ToString)) & (LastRecord + 1).ToString
                FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektKarty24.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty24))
                FilePut(kartynum, New ProjektKarty24Info(id, dataproj, ilekart, ukladkart, taliakart, kolejnekarty, rozmiarkart, znaczeniekart, sygnifik, sygnifi), LastRecord + 1)
                ' The name list grows by one, keeping earlier entries, so that its index matches
                ' the record number in the file. projektK24max holds that highest index.
                ReDim Preserve projektK24(LastRecord + 1)
                projektK24(LastRecord + 1) = Trim(ukladkart)
                projektK24max = CType(LastRecord + 1, Byte)
            ElseIf talia = "32" Then
                If IO.File.Exists(Application.StartupPath & "\Archiwum\ProjektKarty32.dat") Then
                    LastRecord = CType(FileLen(Application.StartupPath & "\Archiwum\ProjektKarty32.dat") / Len(ProjektKarty32), Short)
                Else
                    LastRecord = 0
                End If
                'rekordow o jeden wiecej
                id = Space(3 - Len((LastRecord + 1).ToString)) & (LastRecord + 1).ToString
                FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektKarty32.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty32))
                FilePut(kartynum, New ProjektKarty32Info(id, dataproj, ilekart, ukladkart, taliakart, kolejnekarty, rozmiarkart, znaczeniekart, sygnifik, sygnifi), LastRecord + 1)
                ReDim Preserve projektK32(LastRecord + 1)
                projektK32(LastRecord + 1) = Trim(ukladkart)
                projektK32max = CType(LastRecord + 1, Byte)
            ElseIf talia = "52" Then
                If IO.File.Exists(Application.StartupPath & "\Archiwum\ProjektKarty52.dat") Then
                    LastRecord = CType(FileLen(Application.StartupPath & "\Archiwum\ProjektKarty52.dat") / Len(ProjektKarty52), Short)
                Else
                    LastRecord = 0
                End If
                'rekordow o jeden wiecej
                id = Space(3 - Len((LastRecord + 1).ToString)) & (LastRecord + 1).ToString
                FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektKarty52.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektKarty52))
                FilePut(kartynum, New ProjektKarty52Info(id, dataproj, ilekart, ukladkart, taliakart, kolejnekarty, rozmiarkart, znaczeniekart, sygnifik, sygnifi), LastRecord + 1)
                ReDim Preserve projektK52(LastRecord + 1)
                projektK52(LastRecord + 1) = Trim(ukladkart)
                projektK52max = CType(LastRecord + 1, Byte)
            End If
        ElseIf horoskop = "projekttarot" Then
            ' For tarot the deck is picked by the first letter of talia, in either case. The
            ' letter "c" writes to the ProjektTarotT file.
            If LCase(Microsoft.VisualBasic.Left(talia, 1)) = "d" Then
                If IO.File.Exists(Application.StartupPath & "\Archiwum\ProjektTarotD.dat") Then
                    LastRecord = CType(FileLen(Application.StartupPath & "\Archiwum\ProjektTarotD.dat") / Len(ProjektTarotD), Short)
                Else
                    LastRecord = 0
                End If
                'rekordow o jeden wiecej
                id = Space(3 - Len((LastRecord + 1).ToString)) & (LastRecord + 1).ToString
                FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektTarotD.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotD))
                FilePut(kartynum, New ProjektTarotDInfo(id, dataproj, ilekart, ukladkart, taliakart, kolejnekarty, rozmiarkart, znaczeniekart, sygnifik, sygnifi), LastRecord + 1)
                ReDim Preserve projektTD(LastRecord + 1)
                projektTD(LastRecord + 1) = Trim(ukladkart)
                projektTDmax = CType(LastRecord + 1, Byte)
            ElseIf LCase(Microsoft.VisualBasic.Left(talia, 1)) = "m" Then
                If IO.File.Exists(Application.StartupPath & "\Archiwum\ProjektTarotM.dat") Then
                    LastRecord = CType(FileLen(Application.StartupPath & "\Archiwum\ProjektTarotM.dat") / Len(ProjektTarotM), Short)
                Else
                    LastRecord = 0
                End If
                'rekordow o jeden wiecej
                id = Space(3 - Len((LastRecord + 1).ToString)) & (LastRecord + 1).ToString
                FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektTarotM.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotM))
                FilePut(kartynum, New ProjektTarotMInfo(id, dataproj, ilekart, ukladkart, taliakart, kolejnekarty, rozmiarkart, znaczeniekart, sygnifik, sygnifi), LastRecord + 1)
                ReDim Preserve projektTM(LastRecord + 1)
                projektTM(LastRecord + 1) = Trim(ukladkart)
                projektTMmax = CType(LastRecord + 1, Byte)
            ElseIf LCase(Microsoft.VisualBasic.Left(talia, 1)) = "c" Then
                If IO.File.Exists(Application.StartupPath & "\Archiwum\ProjektTarotT.dat") Then
                    LastRecord = CType(FileLen(Application.StartupPath & "\Archiwum\ProjektTarotT.dat") / Len(ProjektTarotT), Short)
                Else
                    LastRecord = 0
                End If
                'rekordow o jeden wiecej
                id = Space(3 - Len((LastRecord + 1).ToString)) & (LastRecord + 1).ToString
                FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektTarotT.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektTarotT))
                FilePut(kartynum, New ProjektTarotTInfo(id, dataproj, ilekart, ukladkart, taliakart, kolejnekarty, rozmiarkart, znaczeniekart, sygnifik, sygnifi), LastRecord + 1)
                ReDim Preserve projektTT(LastRecord + 1)
                projektTT(LastRecord + 1) = Trim(ukladkart)
                projektTTmax = CType(LastRecord + 1, Byte)
            End If
        ElseIf horoskop = "projektruny" Then
            If IO.File.Exists(Application.StartupPath & "\Archiwum\ProjektRuny.dat") Then
                LastRecord = CType(FileLen(Application.StartupPath & "\Archiwum\ProjektRuny.dat") / Len(ProjektRuny), Short)
            Else
                LastRecord = 0
            End If
            'rekordow o jeden wiecej
            id = Space(3 - Len((LastRecord + 1).ToString)) & (LastRecord + 1).ToString
            FileOpen(kartynum, Application.StartupPath & "\Archiwum\ProjektRuny.dat", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(ProjektRuny))
            ' The rune record has no deck or signifier-number fields, unlike the card and tarot
            ' records.
            FilePut(kartynum, New ProjektRunyInfo(id, dataproj, ilekart, ukladkart, kolejnekarty, rozmiarkart, znaczeniekart, sygnifik), LastRecord + 1)
            ReDim Preserve projektR(LastRecord + 1)
            projektR(LastRecord + 1) = Trim(ukladkart)
            projektRmax = CType(LastRecord + 1, Byte)
        End If
        ' One close serves every branch, because each branch opens the same file number kartynum.
        FileClose(kartynum)
        kartynum = 0
        If horoskop = "projektruny" Then
            MsgBox("Zaprojektowany rozkład run " & Trim(ukladkart) & " został zapisany", MsgBoxStyle.Information, "Projektowanie własnego rozkładu run")
        Else
            MsgBox("Zaprojektowany rozkład kart " & Trim(ukladkart) & " został zapisany", MsgBoxStyle.Information, "Projektowanie własnego rozkładu kart")
        End If
        ' After a successful save, the form is passed to czyscFormularz, ready for the next
        ' layout.
        czyscFormularz()
    End Sub

    ''' <summary>
    ''' Leaving the designer hides frmEzo while its caption and menu are rebuilt, and shows it again
    ''' at the end. FileClose is called once more on kartynum before the number is cleared.
    ''' </summary>
    Private Sub cmdZamknij_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZamknij.Click
        frmEzo.Hide()
        Me.Close()
        frmEzo.Text = "EZOTERYK 2.0 DEMO"
        wczytajMenu()
        FileClose(kartynum)
        kartynum = 0
        frmEzo.Show()
    End Sub
End Class
