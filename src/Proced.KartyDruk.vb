' Renders a card-spread page onto a Graphics surface and holds two helpers: one starts drawing
' further cards and one cleans up at exit. KartyDruk lays out the page in fixed order: header,
' card images, per-card labels, a legend of card descriptions that can spill into further columns
' by shifting the transform, an optional free-text description, then the footer. Layout depends on
' shared module state (horoskop, lp, lj, li, syg, orient, drukuj). The offsets bmtx and bmty
' mirror every TranslateTransform and are zeroed with ResetTransform. Booleans used in arithmetic
' count True as -1.
Imports System.IO

Partial Module Proced

    Sub KartyDruk(ByVal graph As Graphics)
        wybierzSkale()
        frm1.BackColor = Color.FromArgb(192, 192, 255)
        Dim rozmiarYY, gg, ww, espace, offsetY, offsetX, współczynnik As Single
        If horoskop = "projektkarty" Then
            hlindot(0, 66, 640, 66, graph)
            hlindot(0, 452, 640, 452, graph)
            hlindot(0, 66, 0, 452, graph)
            hlindot(640, 66, 640, 452, graph)
            współczynnik = 0.672F
            rozmiarYY = współczynnik * rozmiarY / 685
        Else
            ' Picks the card scale from lp. Any other lp leaves rozmiarYY at 0. For lp = 1 the
            ' offsets become 187*0.68/14 ≈ 9.08 and 332*0.68/5.5 ≈ 41.05, and then the scale is
            ' halved to 0.34.
            If lp = 1 Then rozmiarYY = 0.68 Else If lp = 3 Then rozmiarYY = 0.34 Else If lp = 4 Then rozmiarYY = 0.26 Else If lp = 5 Then rozmiarYY = 0.21 Else If lp = 7 Then rozmiarYY = 0.14
            współczynnik = 0.65
            offsetY = 187 * rozmiarYY / 14
            offsetX = 332 * rozmiarYY / 5.5
            gg = 0.7
            ww = 0
            espace = 13.0909090909091
            rozmiarYY = rozmiarYY / 2
        End If
        AktForm = 1
        menuDrukShow()
        hName("Arial")
        hSize(14)
        hlocate(1, 7)
        poziomLogo = 0.5 * Deklar.skalaY
        wstawLogo(graph)
        ' The own-cards suffix appears for a live own draw (los = "W") or for an archived one
        ' marked as own.
        If los = "W" Or (archiwum = True And losik = "własne") Then hprint(UCase(układTarota) & " - KARTY WŁASNE", graph) Else hprint(UCase(układTarota), graph)
        hlocate(5.5, 1)
        hSize(9)
        If pytanko = vbNullString Then pytanko = "nie zadano"
        hprint("Pytanie: " & pytanko, graph)
        ' When orient is set and not printing, the row is 74 + 84 = 158.
        hlocate(1, 74 - 84 * (orient And Not drukuj))
        hprint("Data: " & Left(Microsoft.VisualBasic.Now.ToString, 16), graph)
        If horoskop = "projektkarty" Then li = 1
        For j As Short = 1 To ikk
            If horoskop = "projektkarty" Then hObraz(sciezkaTarot(j), (współczynnik * yObr(j) + 66 - 5.5) / 5.5, (współczynnik * xObr(j) - 5) / 7, rozmiarYY, graph) _
         Else hObraz(sciezkaTarot(j), (gg * yObr(j)) / 5.5 + espace, współczynnik * xObr(j) / 7 + ww, rozmiarYY, graph)
        Next
        For i As Short = 1 To ikk
            ' The 0.5 term is -0.5 for labels past the ninth card or for a significator, which
            ' moves wider labels up half a step.
            If horoskop = "projektkarty" Then hlocate((współczynnik * (yObr(i) + rozmiarY) + 58) / 5.5, (współczynnik * (xObr(i) + rozmiarX / 2) - 11) / 7) Else hlocate((gg * yObr(i)) / 5.5 + espace + offsetX * skalaX / skalaY + 0.4, (współczynnik * xObr(i)) / 7 + ww + offsetY + 0.5 * (i - lz > 9 Or (i = 1 And syg <> 0)))
            ' With a significator, card 1 gets S or K and the rest are numbered from 1. When lj =
            ' 4 and li = 0, cards 2 to 4 get A, B and C instead.
            If syg <> 0 Then
                If i = 1 Then
                    If Right(toolcik(1), 6) = "Własny" Then hprint("S", graph) Else If Right(toolcik(1), 6) = "Układu" Then hprint("K", graph)
                Else
                    If lj = 4 And li = 0 Then
                        If i = 2 Then hprint("A", graph) Else If i = 3 Then hprint("B", graph) Else If i = 4 Then hprint("C", graph) Else hprint((i - 4).ToString, graph)
                    Else
                        hprint((i - 1).ToString, graph)
                    End If
                End If
            ElseIf ikk > 1 Then
                hprint(i.ToString, graph)
            End If
        Next i
        ' Both branches shift the drawing, but only the non-lupka branch records the shift in bmtx
        ' and bmty.
        If (orient And Not drukuj) Then
            If lupka Then
                graph.TranslateTransform(649 * skalaX, -470 * skalaY)
            Else
                graph.TranslateTransform(649 * skalaX, -470 * skalaY)
                bmtx = 649 : bmty = -470
            End If
        End If
        hSize(7)
        hlocate(92 + 6 * (lj = 4 And (Not orient Or drukuj)), 1)
        hprint("Użyty wzór kart jest własnością Cartamundi Polska sp. z o.o., ul. Półłanki 18, 30-740 Kraków, www.cartamundi.com/pl", graph)
        hline(0, 513 + 33 * (lj = 4 And (Not orient Or drukuj)), 644 + 60 * (orient And Not drukuj), 513 + 33 * (lj = 4 And (Not orient Or drukuj)), graph)
        AktForm = 2
        Dim put As Single
        If lj = 4 Then put = 6 Else If lj = 7 Then put = 8 Else If lj = 2 Or lj = 9 Then put = 9 Else put = 10
        hSize(put)
        ' Legend start row. If the flags are Boolean, each true term subtracts 2 or adds 1.7.
        zet = 4.3 + 2 * (lj = 4 And Not orient Or drukuj) - 1.7 * drukuj
        ok = 1
        Dim t As Short
        ' t is 1 when a significator occupies card 1 and 0 otherwise. It keeps alc indexed by
        ' spread position.
        t = -(syg <> 0)
        For i As Short = 1 To ikk
            hlocate(2.72 * zet, ok)
            If li = 0 Then
                If lj = 0 Then
                    hprint(toolcik(i), graph) : ok = 1 : zet = zet + 1
                ElseIf i <= t Then
                    hprint(toolcik(i), graph) : ok = 1 : zet = zet + 1
                ElseIf alc(lj, i - t) = vbNullString And Right(toolcik(i), 1) = "]" Then
                    ' Trims a fixed-length trailing bracket block. The trim is one char longer
                    ' when position len-6 is "[". For a 50-char entry that keeps 17 chars, or 16
                    ' with the bracket.
                    hprint(Left(toolcik(i), Len(toolcik(i)) - 33 + CShort(Mid(toolcik(i), Len(toolcik(i)) - 6, 1) = "[")), graph) : ok = kolumna + 1
                ElseIf alc(lj, i - t) = "  " And Right(toolcik(i), 1) = "]" Then
                    hprint(Left(toolcik(i), Len(toolcik(i)) - 35 + CShort(Mid(toolcik(i), Len(toolcik(i)) - 6, 1) = "[")), graph) : ok = 1 : zet = zet + 1
                ElseIf alc(lj, i - t) = " " And Right(toolcik(i), 1) = "]" Then
                    hprint(Left(toolcik(i), Len(toolcik(i)) - 34 + CShort(Mid(toolcik(i), Len(toolcik(i)) - 6, 1) = "[")), graph) : ok = 1 : zet = zet + 1
                ElseIf (alc(lj, i - t - 1) = vbNullString Or alc(lj, i - t - 1) = "  ") And i - t - 1 > 0 Then
                    Dim e As Short
                    For e = 1 To Len(toolcik(i))
                        If Mid(toolcik(i), e, 1) = "]" Then hprint(Left(toolcik(i), e) & " - ", graph) : Exit For
                    Next
                    ok = 1 : zet = zet + 1
                    hlocate(2.72 * zet, ok)
                    hprint(Mid(toolcik(i), e + 1, Len(toolcik(i)) - e), graph)
                    ' Each trailing run of 2, 3 or 4 spaces in alc adds a blank row, and 8 spaces
                    ' adds 4 more. An entry ending in 8 spaces therefore advances zet by 1+1+1+1+4
                    ' = 8.
                    k = 1 : zet = zet + 1 - CShort(Right(alc(lj, i - t), 2) = "  ") - CShort(Right(alc(lj, i - t), 3) = "   ") - CShort(Right(alc(lj, i - t), 4) = "    ") - 4 * CShort(Right(alc(lj, i - t), 8) = "        ")
                Else
                    hprint(toolcik(i), graph) : ok = 1 : zet = zet + 1 - CShort(Right(alc(lj, i - t), 2) = "  ") - CShort(Right(alc(lj, i - t), 3) = "   ") - CShort(Right(alc(lj, i - t), 4) = "    ") - 4 * CShort(Right(alc(lj, i - t), 8) = "        ")
                End If
                ' Starts a new column when zet reaches 30.3 or 56.3. The shift is 204 units right,
                ' plus 104 when lj > 0, minus 48 for size 6. For example, lj > 0 with put = 6
                ' gives 260. The column also moves up 388.
                If Not (lj = 4 And orient) And (zet = 30.3 Or zet = 56.3) Then
                    If Not orient Or drukuj Then przesun = True
                    graph.TranslateTransform((204 - 104 * CShort(lj > 0) + 48 * CShort(put = 6)) * skalaX, -388 * skalaY)
                    bmtx = bmtx + 204 - 104 * CShort(lj > 0) + 48 * CShort(put = 6) : bmty = bmty - 388
                End If
            Else
                hprint(toolcik(i), graph) : ok = 1 : zet = zet + 1
            End If
        Next
        If (horoskop = "karty" And forma = "Karty1") Then
            hlocate(wiersz + 4, 1)
            wyraz = frmKarty1.txtOpis.Text
            Dim d, b As Short
            b = Len(wyraz)
            d = 1 : wyraz0 = wyraz
            For i As Short = 1 To b
                ' Wraps the description at each line feed or at the first space past column 95.
                ' The limit is 80 when orient is set and not printing.
                If Mid(wyraz, d, 1) = vbLf Or (Mid(wyraz, d, 1) = " " And d > 95 + 15 * (orient And Not drukuj)) Then
                    hprint(Left(wyraz, d), graph) : hprint("", graph) : wyraz = Right(wyraz0, b - i) : d = 0
                End If
                d = d + 1
            Next i
            ' Prints any remainder left after the last break.
            If d > 1 Then hprint(wyraz, graph)
            hprint("", graph)
        End If
        AktForm = 1
        ' Undoes every column or landscape shift so the footer is placed in page coordinates.
        If przesun Or (orient And Not drukuj) Then graph.ResetTransform() : bmtx = 0 : bmty = 0 : przesun = False
        hlocate(167.5 + 73 * (orient And Not drukuj), 1)
        barwa = Color.Black
        hSize(7.5)
        hprint(copy, graph)
        If orient And Not drukuj Then
            hlocate(94.5, 94)
            hprint("Użyty wzór kart jest własnością Cartamundi Polska sp. z o.o. , ul. Półłanki 18, 30-740 Kraków, www.cartamundi.com/pl", graph)
        End If
        menuTak()
        frmEzo.Cursor = Cursors.Default
        ' Clears the draw flags. In lupka mode the saved orientation is restored.
        wloz = False : wyrazTarot = "" : If lupka Then orient = lupOrient
    End Sub

    Sub KolejneClick()
        ' Disables the draw menus so a second draw cannot start while the timer runs.
        frmEzo.mnuCiagnij.Enabled = False : frmEzo.mnuLosuj.Enabled = False : frmEzo.mnuKolejne.Enabled = False : If lj = 0 Then frmEzo.mnuZapisz.Visible = False
        wyrazTarot = "kolejne"
        If wlasny = False Then los = "K" Else los = "W"
        ' Sets the shared index to the card after k1, where the timer-driven draw continues.
        i = 1 + k1
        If horoskop = "tarot" Or horoskop = "projekttarot" Then frmCiagnij.Timer1.Start() Else frmCiagnijKarty.Timer1.Start()
    End Sub

    Sub koniec()
        On Error GoTo wyjscie
        ' Saves settings only when plik.dat is exactly 500 bytes and fal is 0.
        If File.Exists(Application.StartupPath & "\plik.dat") And fal = 0 Then If FileLen(Application.StartupPath & "\plik.dat") = 500 Then ZapiszUstawienia()
        ' Reuses an already open file number by closing it first. Otherwise it takes a free one.
        If FileNum > 0 Then FileClose(FileNum) Else FileNum = CByte(FreeFile())
        FileOpen(FileNum, Application.StartupPath & "\Osoby\Spisy.txt", OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
        Print(FileNum, spistemat(0))
        ' Called without arguments, FileClose closes every open file.
        FileClose()
        ' Deletes the print spool files numbered 0 through kopia.
        For j As Short = 0 To kopia
            If File.Exists(Application.StartupPath & "\druk" & j.ToString & ".prn") Then Kill(Application.StartupPath & "\druk" & j.ToString & ".prn")
        Next
        If File.Exists(Application.StartupPath & "\biezacy.dat") Then Kill(Application.StartupPath & "\biezacy.dat")
        ' A wyraz of formularz or stylXP means a restart was requested. Any other value sets wyraz
        ' to meta and ends the program.
        If wyraz = "formularz" Or wyraz = "stylXP" Then
            Application.Restart() : Exit Sub
        Else
            wyraz = "meta" : End
        End If
        Exit Sub
' Any failure in the cleanup above jumps here and shows the error text.
wyjscie:
        MsgBox("Usuwanie plików tymczasowych" & vbCrLf & ErrorToString())
    End Sub
End Module
