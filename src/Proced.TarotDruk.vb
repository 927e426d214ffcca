' Renders a tarot spread onto a Graphics surface for print or preview, and also provides a
' calendar helper. TarotDruk reads and writes only module-level state. It first sets a card scale,
' then draws the title, question and date, places each card image with its label, writes the card
' descriptions from toolcik in flowing columns, adds optional notes from FrmUklad1, and finishes
' with a footer. Text is positioned through hlocate/hprint in row and column units. Page shifts
' use TranslateTransform, and bmtx/bmty mirror the offset in unscaled units; both are reset before
' the footer. verdat sets the Julian flag and the month length from the module's y, m and d.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Module Proced
	Public Sub TarotDruk(ByVal graph As Graphics)

        ' The scale is chosen before any coordinate below is computed, because the positions
        ' multiply by skalaX and skalaY.
        wybierzSkale()
        Dim lineAlign, btmToTop As Single
        Dim bokX, bokY, skalacialo, długoProjekta, wysokoProjekta As Single
        ' In the project layout, four hlindot calls outline the rectangle 0..640 by 66..452. The
        ' card scale follows rozmiarY; for example, rozmiarY = 332 gives 0.672 * 332 / 332 =
        ' 0.672.
        If horoskop = "projekttarot" Then
            hlindot(0, 66, 640, 66, graph)
            hlindot(0, 452, 640, 452, graph)
            hlindot(0, 66, 0, 452, graph)
            hlindot(640, 66, 640, 452, graph)
            długoProjekta = 0.672
            skalacialo = CSng(długoProjekta * rozmiarY / 332)

        Else
            ' Outside the project layout, the card scale shrinks as lp grows. For example, lp 1
            ' gives 0.68, lp 2 or 3 give 0.34, and any lp above 7 gives 0.11.
            If lp = 1 Then
                skalacialo = 0.68
            ElseIf lp = 2 Or lp = 3 Then
                skalacialo = 0.34
            ElseIf lp = 4 Then
                skalacialo = 0.26
            ElseIf lp = 5 Then
                skalacialo = 0.21
            ElseIf lp = 6 Then
                skalacialo = 0.17
            ElseIf lp = 7 Then
                skalacialo = 0.14
            Else
                skalacialo = 0.11
            End If
            If taliaTarota = "Z" Then
                bokY = CSng(228.14 * skalacialo / 14 - 0.5)
            Else
                bokY = CSng(187 * skalacialo / 14 - 0.5)
            End If
            bokX = CSng(332 * skalacialo / 5.5 - 0.5)
            długoProjekta = 0.65
            wysokoProjekta = 0.65
            lineAlign = 0

            btmToTop = 13.090909
        End If
        AktForm = 1
        menuDrukShow()

        hName("Arial")
        ' CShort(True) is -1 in VB, so a title longer than 28 characters gets size 12 instead of
        ' 14. That shrink does not apply when orient is set and drukuj is not, where the size
        ' stays 14.
        If orient And Not drukuj Then
            hSize(14)
        Else
            hSize(14 + 2 * CShort(Len(układTarota) > 28))
        End If
        hlocate(1, 7)
        poziomLogo = 0.5
        wstawLogo(graph)
        ' And binds tighter than Or, so the suffix appears when los is "W", or when archiwum is
        ' set and losik is "własne". Titles of 32 characters or more get the shortened suffix.
        If los = "W" Or archiwum And losik = "własne" Then
            If Len(układTarota) < 32 Then
                hprint(UCase(układTarota) & " - KARTY WŁASNE", graph)
            Else
                hprint(UCase(układTarota) & " - KARTY WŁ.", graph)
            End If
        Else
            hprint(UCase(układTarota), graph)
        End If
        hlocate(5.5, 1)
        hSize(9)
        If lj > 0 Then
            ' In VB, comparing a string with Nothing is also true for an empty string, so a blank
            ' question prints as "nie zadano".
            If pytanko = Nothing Then pytanko = "nie zadano"
            hprint("Pytanie: " & pytanko, graph)
        End If
        ' The date column is 74, or 74 + 84 = 158 when orient is set and drukuj is not. The date
        ' is the first 16 characters of Now.ToString, so its form follows the current culture.
        hlocate(1, 74 - 84 * CShort(orient And Not drukuj))
        hprint("Data: " & Left(Now.ToString, 16), graph)
        If lj = 14 And li = 23 Then
            RysujKółko(graph)
        End If
        Dim i, kk As Short
        ' This first pass draws every card image. Dividing by 5.5 and 7 turns the stored
        ' coordinates into the row and column units that hlocate also uses.
        For i = 1 To ikk
            If horoskop = "projekttarot" Then
                hObraz(sciezkaTarot(i), CSng((długoProjekta * yObr(i) + 66 - 5.5) / 5.5), CSng(długoProjekta * xObr(i) - 5) / 7, skalacialo, graph)
            Else
                hObraz(sciezkaTarot(i), CSng(wysokoProjekta * yObr(i) / 5.5) + btmToTop, CSng(długoProjekta * xObr(i) / 7) + lineAlign, skalacialo, graph)
            End If

        Next
        ' This second pass places each label past its card's lower-right offset. Row and column
        ' units differ, so bokX is corrected by skalaX / skalaY. When i - lz exceeds 9, the column
        ' moves half a unit left.
        For i = 1 To ikk
            If horoskop = "projekttarot" Then
                hlocate(CSng((długoProjekta * (yObr(i) + rozmiarY) + 58) / 5.5), CSng((długoProjekta * (xObr(i) + rozmiarX / 2) - 11) / 7))
            Else
                hlocate(CSng(CSng(wysokoProjekta * yObr(i) / 5.5) + btmToTop + bokX * skalaX / skalaY), CSng((długoProjekta * xObr(i) / 7 + lineAlign + bokY) + 0.5 * CShort(i - lz > 9)))
            End If
            ' Labelling scheme: with sygn set and no sygp, the first card is "S" and the rest
            ' count from 1; with sygk set, the first is "K"; with both sygn and sygp set, the
            ' first two are "S1" and "S2", moved half a column left of the located position, and
            ' numbering restarts at 1 from the third card; otherwise cards show their own index.
            If sygn <> 0 And sygp = 0 Then
                If i = 1 Then
                    hprint("S", graph)
                Else
                    hprint((i - 1).ToString, graph)
                End If
            ElseIf sygk <> 0 Then
                If i = 1 Then
                    hprint("K", graph)
                Else
                    hprint((i - 1).ToString, graph)
                End If
            ElseIf sygn <> 0 And sygp <> 0 Then
                If i = 1 Then
                    hlocate(wiersz, kolumna - 0.5)
                    hprint("S1", graph)
                ElseIf i = 2 Then
                    hlocate(wiersz, kolumna - 0.5)
                    hprint("S2", graph)
                Else
                    hprint((i - 2).ToString, graph)
                End If
            Else
                hprint(i.ToString, graph)
            End If
        Next
        If orient And Not drukuj Then
            graph.TranslateTransform(CSng(649 * skalaX), CSng(-470 * skalaY))
            bmtx = 649
            bmty = -470
        End If
        ' The logo's width and height are both scaled by skalaY, so its aspect does not depend on
        ' skalaX.
        graph.DrawImage(My.Resources.Logo, CInt(8 * skalaX), CInt(511 * skalaY), CInt(10 * skalaY), CInt(12 * skalaY))
        hSize(7)
        ' The credit line starts at column 1 for deck "P" and at column 3 otherwise. Decks other
        ' than P, L and Z get no credit text.
        hlocate(92, 3 + 2 * CInt(taliaTarota = "P"))
        If taliaTarota = "P" Then
            hprint("Użyty wzór kart ""Tarot Polski"" autorstwa Anny Kowalskiej, Copyright Wydawnictwo Przykład Sp.z o.o. ul.Przykładowa 1, 00-001 Miasto, www.wydawnictwo.example", graph)
        ElseIf taliaTarota = "L" Then
            hprint("Talia ""Tarot"" autorstwa Jana Nowaka, Copyright Studio Wzorcowe, Miasteczko 2006, www.studio.example", graph)
        ElseIf taliaTarota = "Z" Then
            hprint("Talia ""Złoty Tarot"" autorstwa tarocistki Ewy i wróżbity Lunara, Copyright Studio Wzorcowe, Miasteczko 2015, www.studio.example", graph)

        End If
        ' The separator rises to row 413 when lp is 1 and either orient is unset or drukuj is set;
        ' otherwise it sits at 513. Its right end is 584 when orient is set without drukuj, and
        ' 644 otherwise.
        hline(0, 513 + 100 * CShort((Not orient Or drukuj) And lp = 1), 644 + 60 * CShort(orient And Not drukuj), 513 + 100 * CShort((Not orient Or drukuj) And lp = 1), graph)

        AktForm = 2

        Dim wysigh As Single
        If lj = 1 And li = 23 Or lj = 10 And li = 9 Or lj = 14 And li = 23 Then
            wysigh = 6
        ElseIf lj = 3 And (li = 5 Or li = 11) Or lj = 13 And (li = 5 Or li = 16) Then
            wysigh = 7
        ElseIf lj = 1 And (li = 30 Or li = 42) Or lj = 2 And li = 36 Or lj = 3 And li = 1 Or lj = 10 And (li = 10 Or li = 17 Or li = 23 Or (li > 27 And li < 32) Or li = 37 Or li = 39 Or li = 43 Or li = 70) Or lj = 13 And (li = 1 Or li = 17) Then
            wysigh = 8
        ElseIf lj = 0 Or lj = 1 And (li = 1 Or li = 4 Or li = 22) Or lj = 2 And (li = 24 Or li = 29) Or lj = 3 And li = 8 Or lj = 9 And ((li > 5 And li < 9) Or li = 13) Or lj = 10 And (li = 1 Or li = 4 Or li = 12 Or li = 21) Or
                ((lj = 11 Or lj = 12) And li = 8) Or lj = 13 And (li = 8 Or li = 9 Or li = 26) Or lj = 15 And li = 6 Then
            wysigh = 9
        Else
            wysigh = 10
        End If
        hSize(wysigh)
        Dim prologkart, f As Short
        ' zet is the current description row and ok the column. The rows start at 4.3 - 6.3 = -2.0
        ' when lp is 1 and either orient is unset or drukuj is set, and at 4.3 otherwise.
        zet = 4.3 + 6.3 * CShort((Not orient Or drukuj) And lp = 1)
        ok = 1
        ' prologkart counts the leading entries that are printed whole, before alch indexing
        ' begins. It is 1 if sygn or sygk is set, plus 1 if sygp is set, so it ranges from 0 to 2.
        prologkart = -CShort(sygn <> 0 Or sygk <> 0) - CShort(sygp <> 0)
        For i = 1 To ikk
            'sygp:s,k,w,e
            'sygn:s,intro
            'sygk:s,karty
            If lj < 17 Then
                hlocate(2.72 * zet, ok)
                ' The 35-card layout (lj 14, li 23) prints each entry up to its first "]" and
                ' continues on the same row from kolumna + 1. It breaks the row after cards 6, 18
                ' and 30, and after 12, 24 and 35 it prints "-" and that group's caption. After
                ' card 35 it also prints the house key.
                If lj = 14 And li = 23 Then
                    For kk = 1 To Len(toolcik(i))
                        If Mid(toolcik(i), kk, 1) = "]" Then
                            hprint(Left(toolcik(i), kk) & " ", graph)
                            ok = kolumna + 1
                            If i = 6 Or i = 18 Or i = 30 Then
                                zet += 0.8
                                ok = 1
                                Exit For
                            ElseIf i = 12 Or i = 24 Or i = 35 Then
                                hprint("-", graph)
                                zet += 0.8
                                ok = 1
                                hlocate(2.72 * zet, ok)
                                Exit For
                            End If
                            Exit For
                        End If
                    Next kk
                    If i = 12 Then
                        hprint("- karty [ 1] - [12] - terazniejszość", graph)
                        zet += 0.8
                    ElseIf i = 24 Then
                        hprint("- karty [13] - [24] - przyczyny aktualnej sytuacji", graph)
                        zet += 0.8
                    ElseIf i = 35 Then
                        hprint("- karty [25] - [35] - przyszłość", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 1)
                        hprint("karty [ 1] [13] : dom 1 - Charakter osoby, zwyczaje, sposób postępowania i odnoszenie się. Początek spraw. Choroby twarzy, oczu, głowy, zębów.", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 1)
                        hprint("karty [ 2] [14] [25] : dom 2 - Sposób, rodzaj i warunki zarobkowania, bezpieczeństwo materialne, dobra ruchome. Choroby: skrofuły, owrzodzenie gardła.", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 1)
                        hprint("karty [ 3] [15] [26] : dom 3 - Warunki uczenia się i zdobywania ogólnego wykształcenia. Komunikowanie się z otoczeniem. Dokumenty, papiery, książki,", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 11)
                        hprint("korespondencja. Niedalekie podróże, rodzeństwo, krewni, sąsiedzi, znajomi. Choroby ramion, rąk, pleców, klatki piersiowej.", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 1)
                        hprint("karty [ 4] [16] [27] : dom 4 - Bliższa rodzina, przede wszystkim rodzice, dziadkowie, dom rodzinny i dom założony.", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 11)
                        hprint("Poczucie ciągłości i przynależności rodowej, majątek rodzinny, nieruchomości, legaty. Choroby żołądka i płuc, bronchit.", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 1)
                        hprint("karty [ 5] [17] [28] : dom 5 - Dzieci, ciąża kobiet, uczucia, przyjemności, namiętności, rozkosz, spekulacje, operacje finansowe, miłość, ekspresja", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 11)
                        hprint("twórcza, wychowanie i wykształcenie dzieci, kontakty z młodymi ludźmi, nauczycielami. Choroby serca, żołądka i pleców", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 1)
                        hprint("karty [ 6] [18] [29] : dom 6 - warunki pracy, możliwości i skłonność do wykonywania określonych zajęć. Przełożeni, podwładni, współpracownicy i pomocnicy.", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 11)
                        hprint("Warunki zdrowotne, choroby: wieku starczego, nerek, układu trawiennego, zawodowe, o ostrym przebiegu, ale uleczalne.", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 1)
                        hprint("karty [ 7] [19] [30] : dom 7 - Przyjaźń, małżeństwo, wspólnicy. Jawni wrogowie, procesy sądowe. Choroby nerek, narządów płciowych, pęcherza, jelit.", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 1)
                        hprint("karty [ 8] [20] [31] : dom 8 - Spadki, darowizny, pożyczki i długi, podatki. Śmierć - jej rodzaj, warunki i termin, śmiertelne choroby i wydarzenia ", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 11)
                        hprint("niebezpieczne dla życia. Okultyzm, życiowe tajemnice. Choroby kręgosłupa odbytnicy, narządów płciowych zewnętrznych.", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 1)
                        hprint("karty [ 9] [21] [32] : dom 9 - Religia, filozofia, wiara, aspiracje, wyższe studia, zasady moralne, dalekie podróże, także mentalne. Możliwości umysłowe,", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 11)
                        hprint("twórczość intelektualna, sprawy związane z wymiarem sprawiedliwości, kontakty z cudzoziemcami. Choroby ud i bioder.", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 1)
                        hprint("karty [ 10] [22] [33] : dom 10 - Pozycja społeczna, honory, stanowiska, zakres odpowiedzialności, panowanie. Osiągnięcia zawodowe i sukces życiowy.", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 12)
                        hprint("Przebieg realizacji planów, wyniki działań i wysiłków. Rodzice, szczególnie matka. Choroby kolan i kości.", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 1)
                        hprint("karty [ 11] [23] [34] : dom 11 - Plany i dążenia, stosunki przyjacielskie i towarzyskie. Zamożni protektorzy albo przyjaciele, nadzieje na przyszłość, pragnienia,", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 12)
                        hprint("owoce pracy. Współżycie społeczne, wzajemna pomoc i współpraca. Przywiązanie, wierność, sława. Choroby łydek.", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 1)
                        hprint("karty [ 12] [24] [35] : dom 12 - Podświadomość, działania nieracjonalne, inspiracja mistyczna i artystyczna, iluzje, empatia. Ukryci wrogowie, oszuści.", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 12)
                        hprint("Nieuchronne wydarzenia, nienawiść, smutek, samotność i bieda. Zmęczenie, ukryte działania, ruina finansowa, moralna, uczuciowa", graph)
                        zet += 0.8 : hlocate(2.72 * zet, 12)
                        hprint("uzależnienia, zdrada, więzienie, szpital. Choroby stóp, psychiczne, będące skutkiem trudnego porodu i uzależnień, chroniczne.", graph)
                    End If
                ElseIf lj = 0 Then
                    hprint(toolcik(i), graph)
                    ok = 1 : zet += 1
                ElseIf i <= prologkart Then
                    hprint(toolcik(i), graph)
                    ok = 1 : zet += 1
                ElseIf alch(lj, li, i - prologkart) = Nothing And Right(toolcik(i), 1) = "]" Then
                    hprint(Left(toolcik(i), Len(toolcik(i)) - 33 + CShort(Mid(toolcik(i), Len(toolcik(i)) - 6, 1) = "[")), graph)
                    ok = kolumna + 1
                ElseIf alch(lj, li, i - prologkart) = "  " And Right(toolcik(i), 1) = "]" Then
                    hprint(Left(toolcik(i), Len(toolcik(i)) - 35 + CShort(Mid(toolcik(i), Len(toolcik(i)) - 6, 1) = "[")), graph)
                    ok = 1 : zet += 1
                ElseIf alch(lj, li, i - prologkart) = " " And Right(toolcik(i), 1) = "]" Then
                    hprint(Left(toolcik(i), Len(toolcik(i)) - 34 + CShort(Mid(toolcik(i), Len(toolcik(i)) - 6, 1) = "[")), graph)
                    ok = 1 : zet += 1
                ElseIf (alch(lj, li, i - prologkart - 1) = "" Or alch(lj, li, i - prologkart - 1) = "  ") And i - prologkart - 1 > 0 Then
                    For kk = 1 To Len(toolcik(i))
                        If Mid(toolcik(i), kk, 1) = "]" Then
                            hprint(Left(toolcik(i), kk) & " - ", graph)
                            Exit For
                        End If
                    Next kk
                    ok = 1 : zet += 1
                    hlocate(2.72 * zet, ok)
                    hprint(Mid(toolcik(i), kk + 1, Len(toolcik(i)) - kk), graph)
                    k = 1
                    ' Trailing spaces in alch add blank rows. An entry ending in two spaces
                    ' advances by 2, three spaces by 3, four by 4, and eight by 1 + 3 + 4 = 8.
                    zet = zet + 1 - CShort(Right(alch(lj, li, i - prologkart), 2) = "  ") - CShort(Right(alch(lj, li, i - prologkart), 3) = "   ") - CShort(Right(alch(lj, li, i - prologkart), 4) = "    ") - 4 * CShort(Right(alch(lj, li, i - prologkart), 8) = "        ")
                Else
                    hprint(toolcik(i), graph)
                    ok = 1
                    zet = zet + 1 - CShort(Right(alch(lj, li, i - prologkart), 2) = "  ") - CShort(Right(alch(lj, li, i - prologkart), 3) = "   ") - CShort(Right(alch(lj, li, i - prologkart), 4) = "    ") - 4 * CShort(Right(alch(lj, li, i - prologkart), 8) = "        ")
                End If
                ' When the row reaches 30.3 or 56.3, for example 4.3 plus 26 rows, output
                ' continues in a new column block. The block is shifted right by 204 units when lj
                ' is 0, by 308 units otherwise, or by 260 units when lj is above 0 and the size is
                ' 6, and it moves back up by 388. przesun records the shift so the transform is
                ' reset later.
                If Not (lj = 14 And li = 23) And (zet = 30.3 Or zet = 56.3) Then
                    If Not orient Or drukuj Then przesun = True
                    graph.TranslateTransform(CSng((204 - 104 * CShort(lj > 0) + 48 * CShort(wysigh = 6)) * skalaX), CSng(-388 * skalaY))
                    bmtx = CShort(bmtx + 204 - 104 * CShort(lj > 0) + 48 * CShort(wysigh = 6))
                    bmty = bmty - 388
                End If
            Else
                hlocate(2.72 * zet, ok)
                hprint(toolcik(i), graph)
                ok = 1 : zet += 1
            End If
        Next i

        ' Notes typed in FrmUklad1 are wrapped here, reusing prologkart as the text length. A line
        ' breaks at a space once more than 120 characters are pending (100 when orient is set and
        ' drukuj is not), or at any line feed. After a break, the rest is taken again from the
        ' untouched copy wyraz0.
        If horoskop = "tarot" And forma = "Uklad1" Then
            hSize(8)
            hlocate(wiersz + 4, 1)
            wyraz = FrmUklad1.txtOpis.Text
            prologkart = Len(wyraz)
            f = 1
            wyraz0 = wyraz
            For i = 1 To prologkart
                If Mid(wyraz, f, 1) = " " And f > 120 + 20 * CShort(orient And Not drukuj) Or Mid(wyraz, f, 1) = (vbLf) Then
                    hprint(Left(wyraz, f), graph)
                    hprint("", graph)
                    wyraz = Right(wyraz0, prologkart - i)
                    f = 0
                End If
                f = f + 1
            Next i
            ' f above 1 means characters remain after the last break, so the remainder is printed.
            If f > 1 Then
                hprint(wyraz, graph)
            End If
            hprint("", graph)
        End If

        AktForm = 1
        ' The footer is written in untranslated coordinates, so any column shift or orientation
        ' shift is cleared first. Its row is 167.5, or 94.5 when orient is set and drukuj is not.
        If przesun Or orient And Not drukuj Then
            graph.ResetTransform()
            bmtx = 0
            bmty = 0
            przesun = False
        End If
        hlocate(167.5 + 73 * CShort(orient And Not drukuj), 1)
        barwa = Color.Black
        hSize(6.5)
        hprint(copy, graph)
        menuTak()
        ' The cursor and the wloz and wyrazTarot state are reset after drawing completes.
        frmEzo.Cursor = System.Windows.Forms.Cursors.Default
        wloz = False
        wyrazTarot = ""
    End Sub

    ''' <summary>
    ''' juld is computed first because the February length depends on it. Dates up to 4 October 1582
    ''' count as Julian, where every fourth year is a leap year; later dates apply the Gregorian
    ''' century rules.
    ''' </summary>
    Public Sub verdat()
        If y > 1582 Or y = 1582 And m > 10 Or y = 1582 And m = 10 And d > 4 Then
            juld = False
        Else
            juld = True
        End If
        ' CShort(True) is -1, and Not on a Short is bitwise, so Not 0 gives -1 and Not -1 gives 0.
        ' Even months from 8 on and odd months below 8 get 31 days. February is 30 minus the sum
        ' of the leap-year flags plus 2: 2023 gives 28, 2024 gives 29, Gregorian 1900 gives 28,
        ' and 2000 gives 29.
        wd = CByte(30 + CShort(m / 2 = Int(m / 2)) * CShort(m >= 8) + CShort(m = 2) * (CShort(y / 4 = Int(y / 4)) - CShort(y / 100 = Int(y / 100) And Not juld) + CShort(y / 400 = Int(y / 400) And Not juld) + 2) + CShort(m < 8) * (Not CShort(m / 2 = Int(m / 2))))
    End Sub

End Module
