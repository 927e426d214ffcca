' Supports the program's forms by loading the numerology list, building the main window title,
' drawing the logo, choosing drawing scales, pulling one section out of an encoded text file,
' finishing the Marseille triangle, sorting number pairs, saving settings and reading the clock.
' The procedures take no inputs beyond the graphics surface for the logo; they share module-level
' fields (file numbers numerNum and spisnum, wyraz and wyraz1, j and i, iDruk, skalaX, skalaY and
' skalaF, linia1) that callers must set before calling and read afterwards. wybierzSkale fills
' skalaX and skalaY, which wstawLogo then reads. WczytajTlo and WczytajTloK copy their choice into
' iDruk, which ZapiszUstawienia writes out.
Partial Module Proced
    Public Sub WczytSpisNumer()

        ' A nonzero numerNum means the list file is still open from an earlier call, so it is
        ' closed and its number reused; otherwise a new number is taken.
        If numerNum > 0 Then
            FileClose(numerNum)
        Else
            numerNum = FreeFile()
        End If

        bazadat = Application.StartupPath & "\Osoby\" & spistemat(0) & ".dat"
        FileOpen(numerNum, bazadat, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 238)

        ' Records are fixed at 238 bytes, so the record count is file length divided by 238; a
        ' 2380-byte file gives 10 records.
        OstatniRecord = CShort(FileLen(bazadat) / 238)
        ' On an empty file the message goes into the combo text and numerNum is reset to 0, so the
        ' next call takes a fresh file number.
        If OstatniRecord = 0 Then
            Beep()
            frmNumer.cboNumer.Text = " baza danych numerologicznych jest pusta !"
            FileClose(numerNum)
            numerNum = 0
            Exit Sub
        End If

        ObecnyRecord = 1
        Dim tekścboNum As String
        frmNumer.cboNumer.Items.Clear()
        frmNumer.cboNumer.Text = "  wczytuję spis danych numerologicznych"
        ' Records are 1-based. The file stays open after the loop, and numerNum keeps its number.
        While ObecnyRecord <= OstatniRecord
            FileGet(numerNum, objN, ObecnyRecord)
            Numerol = CType(objN, NumerolInfo)
            Dim m1, m2 As String
            m1 = ""
            ' Characters 4 to 6 of Uzywka pick which surnames to show and characters 1 to 3 pick
            ' which first names; with none picked, the first one is used. Uzywka "101100" gives
            ' Nazwisko1 then Imie1 Imie3.
            If Mid(Numerol.Uzywka, 4, 1) = "1" Then m1 = m1 & Trim(Numerol.Nazwisko1) & " "
            If Mid(Numerol.Uzywka, 5, 1) = "1" Then m1 = m1 & Trim(Numerol.Nazwisko2) & " "
            If Mid(Numerol.Uzywka, 6, 1) = "1" Then m1 = m1 & Trim(Numerol.Nazwisko3) & " "
            If m1 = "" Then m1 = Trim(Numerol.Nazwisko1) & " "

            m2 = ""
            If Mid(Numerol.Uzywka, 1, 1) = "1" Then m2 = m2 & Trim(Numerol.Imie1) & " "
            If Mid(Numerol.Uzywka, 2, 1) = "1" Then m2 = m2 & Trim(Numerol.Imie2) & " "
            If Mid(Numerol.Uzywka, 3, 1) = "1" Then m2 = m2 & Trim(Numerol.Imie3) & " "
            If m2 = "" Then m2 = Trim(Numerol.Imie1) & " "

            ' Each entry ends with the record number in brackets, e.g. "... 5.3.1980  [7]".
            tekścboNum = m1 & m2 & " " & Trim(Numerol.Dzien1) & "." & Trim(Numerol.Miesiac1) & "." & Trim(Numerol.Rok1) & "  [" & ObecnyRecord.ToString & "]"
            frmNumer.cboNumer.Items.Add(tekścboNum)

            ' For the "postaci" and "demo" lists, each record's day and month select two-character
            ' pairs from ng, and the year is added after them. The result must match datawzor.
            ' Postaci starts at index 0 and demo at index 16 (record 1 + 15). A mismatch only
            ' shows a message; loading goes on.
            If LCase(spistemat(0)) = "postaci" Then
                wyraz = Mid(ng, (2 * Val(Trim(Numerol.Dzien1)) + 1), 2) & Mid(ng, (2 * Val(Trim(Numerol.Miesiac1)) + 1), 2) & Val(Trim(Numerol.Rok1))
                If datawzor(ObecnyRecord - 1) <> wyraz Then MsgBox("Błędny spis Postaci", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Sprawdzanie spisu " & spistemat(0))
            ElseIf LCase(spistemat(0)) = "demo" Then
                wyraz = Mid(ng, (2 * Val(Trim(Numerol.Dzien1)) + 1), 2) & Mid(ng, (2 * Val(Trim(Numerol.Miesiac1)) + 1), 2) & Val(Trim(Numerol.Rok1))
                If datawzor(ObecnyRecord + 15) <> wyraz Then MsgBox("Błędny spis Demo", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Sprawdzanie spisu " & spistemat(0))
            End If

            ObecnyRecord = CShort(ObecnyRecord + 1)
        End While

        ' Item 0 exists here, because the empty-file case has already returned.
        frmNumer.cboNumer.Text = frmNumer.cboNumer.Items.Item(0).ToString

        Exit Sub
    End Sub

    Public Sub WczytajTlo()

        ' Only 1 to 6 pick a colour; any other value leaves wybraneTlo unchanged, yet iDruk(7)
        ' still receives tlo and ZapiszUstawienia saves it.
        If tlo = 1 Then
            wybraneTlo = Color.DarkGreen
        ElseIf tlo = 2 Then
            wybraneTlo = Color.FromArgb(0, 64, 0)
        ElseIf tlo = 3 Then
            wybraneTlo = Color.MidnightBlue
        ElseIf tlo = 4 Then
            wybraneTlo = Color.FromArgb(0, 0, 64)
        ElseIf tlo = 5 Then
            wybraneTlo = Color.FromArgb(64, 64, 64)
        ElseIf tlo = 6 Then
            wybraneTlo = Color.Black

        End If
        iDruk(7) = tlo.ToString
    End Sub
    Public Sub WczytajTloK()

        ' Same mapping as WczytajTlo, for the second background, stored in iDruk(10).
        If tloK = 1 Then
            wybraneTloK = Color.DarkGreen
        ElseIf tloK = 2 Then
            wybraneTloK = Color.FromArgb(0, 64, 0)
        ElseIf tloK = 3 Then
            wybraneTloK = Color.MidnightBlue
        ElseIf tloK = 4 Then
            wybraneTloK = Color.FromArgb(0, 0, 64)
        ElseIf tloK = 5 Then
            wybraneTloK = Color.FromArgb(64, 64, 64)
        ElseIf tloK = 6 Then
            wybraneTloK = Color.Black

        End If
        iDruk(10) = tloK.ToString
    End Sub

    Public Sub wpiszTytuł()
        Dim horost As String = Nothing

        ' Tests run in order: runes, then tarot, then the throw forms, then numerology by l0. If
        ' nothing matches, horost stays Nothing and the title is only the fixed prefix.
        If horoskop = "runy" Then
            horost = "R U N Y      " & UCase(układ)
        ' A reading restored from the archive is drawn from its spread's form (forma "Uklad2" and
        ' the like): it keeps the tarot's title.
        ElseIf forma = "Tarot" Or horoskop = "tarot" Then
            Dim nazwatalii As String = UCase(układTarota)
            ' Writes back to the shared pytanko, so later uses also see "nie zadano".
            If pytanko = vbNullString Then pytanko = "nie zadano"
            horost = "T A R O T      " & nazwatalii & "   Pytanie: " & pytanko & "   Data: " & datadew
            If wlasny Or los = "W" Then horost = horost & " - KARTY WŁASNE"
        ' The analysis (frmIcing) has the title of its throws.
        ElseIf forma = "Iching" Or forma = "Icing" Then
            ' An aw code outside these lists leaves horost Nothing.
            If aw = "ze" Then
                horost = "Z E G A R"
            ElseIf aw = "zg" Then
                horost = " D Y W I N A C J A   Z E G A R O W A"
            ElseIf aw = "km" Or aw = "im" Or aw = "tm" Then
                horost = "R Z U T Y   T R Z E M A   M O N E T A M I"
            ElseIf aw = "kl" Or aw = "tl" Then
                horost = "L I C Z E N I E   Ł O D Y G   K R W A W N I K A"
            End If
        ElseIf horoskop = "numer" Then
            horost = "N U M E R O L O G I A      "
            If l0 = 1 Then
                horost = horost & "INDYWIDUALNA KARTA NUMEROLOGICZNA"
            ElseIf l0 = 2 Then
                horost = horost & "PARTNERSKA KARTA NUMEROLOGICZNA"
            ElseIf l0 = 3 Then
                horost = horost & "INDYWIDUALNE TRANZYTY NUMEROLOGICZNE"
            ElseIf l0 = 4 Then
                horost = horost & "NUMEROLOGICZNY PROGRAM ŻYCIA"
            ElseIf l0 = 5 Then
                horost = horost & "WYBÓR IMION DZIECKA"
            ElseIf l0 = 6 Then
                horost = horost & "DOBÓR PODPISU I PSEUDONIMU"
            ElseIf l0 = 7 Then
                horost = horost & "WYBÓR IMION BIERZMOWANIA"
            ElseIf l0 = 8 Then
                horost = horost & "ANALIZA IMIENIA"
            ElseIf l0 = 9 Then
                horost = horost & "TRÓJKĄT MARSYLIAŃSKI"
            End If

        End If

        frmEzo.Text = "EZOTERYK 2.0 DEMO      " & horost
    End Sub

    Public Sub wstawLogo(ByVal graph As Graphics)

        Dim xoo, yoo, fonto As Single
        Dim foant As String
        Dim skalaXoY As Double

        ' The logo is drawn relative to the current wiersz and kolumna position. The font and
        ' position are saved here and restored at the end, so the caller's text continues where it
        ' was.
        xoo = wiersz
        yoo = kolumna
        fonto = fontSize
        foant = fontName
        hObraz(Application.StartupPath + "/Ezoteryk.ico", xoo - 1 + poziomLogo, yoo - 5, 0.1, graph)

        skalaXoY = skalaX / skalaY
        hName("Arial")
        hSize(5)
        fontStyl = FontStyle.Italic
        hName("Arial Narrow")
        ' Letters are placed one by one along a curve; horizontal offsets are multiplied by
        ' skalaX/skalaY, so the curve keeps its shape when the two scales differ.
        hlocate(CSng(xoo + poziomLogo + (1.75 * skalaXoY)), CSng(yoo - 5.7))
        hprint("E", graph)
        hlocate(CSng(xoo + poziomLogo + (2.025 * skalaXoY)), CSng(yoo - 5.2))
        hprint("z", graph)
        hlocate(CSng(xoo + poziomLogo + (2.3 * skalaXoY)), CSng(yoo - 4.775))
        hprint("o", graph)
        hlocate(CSng(xoo + poziomLogo + (2.375 * skalaXoY)), CSng(yoo - 4.25))
        hprint("t", graph)
        hlocate(CSng(xoo + poziomLogo + (2.475 * skalaXoY)), CSng(yoo - 3.95))
        hprint("e", graph)
        hlocate(CSng(xoo + poziomLogo + (2.55 * skalaXoY)), CSng(yoo - 3.45))
        hprint("r", graph)
        hlocate(CSng(xoo + poziomLogo + (2.4 * skalaXoY)), CSng(yoo - 3.1))
        hprint("y", graph)
        hlocate(CSng(xoo + poziomLogo + (2.35 * skalaXoY)), CSng(yoo - 2.65))
        hprint("k", graph)
        hlocate(CSng(xoo + poziomLogo + (2.2 * skalaXoY)), CSng(yoo - 2.2))
        hprint("2", graph)
        hlocate(CSng(xoo + poziomLogo + (2.0 * skalaXoY)), CSng(yoo - 1.75))
        hprint(".", graph)
        hlocate(CSng(xoo + poziomLogo + (1.75 * skalaXoY)), CSng(yoo - 1.65))
        hprint("0", graph)
        fontStyl = FontStyle.Regular
        hSize(CSng(fonto / skalaF))
        hName(foant)
        hlocate(CSng(xoo), CSng(yoo))
        ' poziomLogo is cleared, so a horizontal shift applies to one logo only.
        poziomLogo = 0
        Exit Sub
    End Sub

    Public Sub wybierzSkale()

        wMax = frmEzo.Width - 12
        ' CType(True, Integer) is -1, so a visible menu subtracts 27: Height - 62 instead of
        ' Height - 35.
        hMax = frmEzo.Height + 27 * CType(frmEzo.MenuForm.Visible, Integer) - 35
        If lupka Then
            orient = True
            If drukujPoziom = True Then
                If pdf Then
                    skalaX = 824.3 / 895.2
                    ' "And" binds tighter than "Or", so the test is (numerology except l0 3 and 9)
                    ' or runes. True gives -1, so the base becomes 540 + 142 = 682; for PDF that
                    ' is 824/682 ≈ 1.21, otherwise 824/540.
                    skalaY = 824 / (540 - 142 * CType(horoskop = "numer" And l0 <> 3 And l0 <> 9 Or horoskop = "runy", Integer))
                Else
                    skalaX = 756.3 / 895.2
                    skalaY = 756 / (540 - 142 * CType(horoskop = "numer" And l0 <> 3 And l0 <> 9 Or horoskop = "runy", Integer))
                End If
            Else
                skalaX = wMax / 1262
                skalaY = hMax / (540 - 42 * CType(horoskop = "numer" And l0 <> 3 And l0 <> 9 Or horoskop = "runy", Integer))
            End If
            ' skalaF takes the smaller scale, so text fits both directions.
            If skalaX > skalaY Then
                skalaF = skalaY
            Else
                skalaF = skalaX
            End If
        Else
            orient = lupOrient
            skalaF = 1
            skalaX = 1
            skalaY = 1
        End If
        Exit Sub
    End Sub

    Public Sub wyszukajOpis()
        Dim wn As String = Nothing
        Dim i As Integer
        Dim c As String
        Dim omak As Integer
        Dim znak As Integer
        Dim k As Integer
        Dim n As Integer

        ' Sections are found by header: lines are read from spisnum until one decodes to naglowek.
        ' The lines after it are decoded and appended to linia1 until the next header line or end
        ' of file. linia1 is never cleared here, so the caller must reset it.
        If Trim(nazwisko) <> "Marek Lisowski" And Trim(nazwisko) <> "O R I O N" Then On Error Resume Next
        frmEdytor.optKobieta.Visible = True
        frmEdytor.optMezczyzna.Visible = True
        pisz = 0
nastwial:
        linia = ""
        c = LineInput(spisnum)
        ' Empty lines are skipped in both phases.
        If c = "" Then GoTo sprawdzkoniec
        If pisz = 1 Then GoTo nadnaglowkiem

        i = Asc(c)
        ' A line starting with "&" gets Chr(10) prepended, so its first code becomes 10 and it is
        ' treated as a header line.
        If i <> 38 Then GoTo nienowalinia
        c = Chr(10) & c
        i = Asc(c)
nienowalinia:
        ' Only header lines whose first code equals Len(naglowek) are decoded; others are skipped
        ' without work.
        If i >= 32 Or i <> Len(naglowek) Then GoTo sprawdzkoniec

        ' The second character's code is the offset of the encoded text. Each character code has
        ' (its position Mod 11) subtracted: a code of 70 at position 3 becomes 67, while position
        ' 11 is unchanged.
        omak = Asc(Mid(c, 2, 1))
        For n = omak + 1 To i + omak
            znak = Asc(Mid(c, n, 1)) - (n Mod 11)
            linia = linia & Chr(znak)
        Next
        ' Matching the header switches to collecting (pisz = 1). pisz1 = 1 marks that the next
        ' non-blank line is the subtitle.
        If linia = naglowek Then
            pisz = 1
            pisz1 = 1
            k = 0
            linia = ""
        End If

        GoTo sprawdzkoniec

nadnaglowkiem:
        i = Asc(c)
        If i <> 38 Then GoTo nienowalinia2
        c = Chr(10) & c
        i = Asc(c)
nienowalinia2:
        ' While collecting, the next header line ends the section. The file is not closed here.
        If Asc(c) < 32 Then GoTo Exit_line_input_spis2

        For n = 1 To Len(c)
            i = Asc(Mid(c, n, 1)) - (n Mod 11)
            linia = linia & Chr(i)
        Next
        ' In the KwadMant files, when naglowek ends in a number below 4, each line is set off by
        ' line breaks.
        If (Microsoft.VisualBasic.Right(spisRPT, 21) = "Interpre\KwadMant.num" Or Microsoft.VisualBasic.Right(spisRPT, 21) = "Interpre\KwadMant.nuK") And Val(Microsoft.VisualBasic.Right(naglowek, 2)) < 4 Then
            linia1 = linia1 & vbNewLine & linia & vbNewLine
        ElseIf (Microsoft.VisualBasic.Right(spisRPT, 20) = "Interpre\Warunki.num" Or Microsoft.VisualBasic.Right(spisRPT, 20) = "Interpre\Warunki.nuk") And k = 0 Then
            k = 1
            Select Case ij
                Case 256 To 264
                    linia = linia & " - do" & Str(n11) & " lat życia"
                Case 265 To 282
                    linia = linia & " - od" & Str(n11) & " do" & Str(n12) & " lat życia"
                Case 283 To 300
                    linia = linia & " - od" & Str(n12) & " do" & Str(n13) & " lat życia"
                Case 301 To 318
                    linia = linia & " - od" & Str(n13) & " lat życia"
            End Select
        End If
        ' pisz1 = 1 holds the first line in wn; a 7-character "linia X" becomes "Linia zmienna X".
        ' pisz1 = 2 writes wn and the second line together. pisz1 = 0 is a plain append.
        If Trim(linia) <> "" Or pisznaglowek = 1 Then
            If pisz1 = 1 Then
                wn = linia
                If Len(wn) = 7 And Microsoft.VisualBasic.Left(wn, 6) = "linia " Then wn = "Linia zmienna " & Microsoft.VisualBasic.Right(wn, 1)
                pisz1 = 2
            ElseIf pisz1 = 2 Then
                pisz1 = 0
                linia1 = linia1 & vbNewLine & wn & vbNewLine & linia & vbNewLine
            Else
                linia1 = linia1 & linia & vbNewLine
            End If
        End If

sprawdzkoniec:
        If EOF(spisnum) = False Then GoTo nastwial

Exit_line_input_spis2:
        ' If the whole file passed with no header found, spisRPT is reopened on spisnum and
        ' searched once more with pisz = 2. A second miss leaves pisz at 2, so there are at most
        ' two passes.
        If pisz = 0 Then
            FileClose(spisnum)
            FileOpen(spisnum, spisRPT, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
            pisz = 2
            GoTo nastwial
        End If

        ' pisz still 2 means both passes failed, and spisRPT is cleared.
        If pisz = 2 Then spisRPT = Nothing
        Exit Sub

    End Sub

    Public Sub ZakończMarsylski()
        Dim obecny As Short

        ' Positions 13 to 24 come from tar(1..12). Each value goes through NumerujKarty, is kept
        ' in tasup, then shifted by its index and wrapped to 1..22. With j = 10 at position 13: 11
        ' Mod 22 + 1 = 12.
        For obecny = 13 To 24
            j = tar(obecny - 12)
            NumerujKarty()
            tasup(obecny - 12) = j
            j = CType(j + obecny - 12, Short)
            j = CType(j - 22 * Int(j / 22) + 1, Short)
            tas(obecny) = j
            i = obecny
            j = i
            RozłóżKarty()
        Next obecny
        ' Positions 25 to 35 sum each adjacent tasup pair and wrap it to 1..22 in the same way.
        For obecny = 25 To 35
            j = CType(tasup(obecny - 24) + tasup(obecny - 23), Short)
            j = CType(j - 22 * Int(j / 22) + 1, Short)
            tas(obecny) = j
            i = obecny
            j = i
            RozłóżKarty()
        Next obecny
        ' i is left at 36, the position after the last card laid out.
        i = 36
    End Sub

    Public Sub zamiana()
        Dim n1 As Integer
        Dim nn As Short
        Dim n As Short

        wyraz1 = Nothing
        ' Selection sort of the two-digit groups in wyraz, ascending. Each used group is
        ' overwritten with "FF" and skipped later, so wyraz ends up all "FF". Ties take the first
        ' group because the test is strict "<".
        For n = 1 To (Len(wyraz) / 2)
            If Mid(wyraz, 2 * n - 1, 2) = "FF" Then n1 = 100 Else n1 = Val(Mid(wyraz, 2 * n - 1, 2))
            j = n
            For nn = 1 To (Len(wyraz) / 2)
                If Mid(wyraz, 2 * nn - 1, 2) = "FF" Then GoTo Wyjdz
                l1 = Val(Mid(wyraz, 2 * nn - 1, 2))
                If l1 < n1 Then n1 = l1 : j = nn
Wyjdz:
            Next
            ' Str puts a leading space on positives, so one-digit values come out as " 5".
            ' "120507" gives " 5 712".
            wyraz1 = wyraz1 + Microsoft.VisualBasic.Right(Str(n1), 2)
            Mid(wyraz, 2 * j - 1, 2) = "FF"
        Next
    End Sub

    Public Sub ZapiszUstawienia()

        ' Overwrites ustaw.txt with iDruk(1) to iDruk(23) joined by commas on one line; iDruk_num
        ' is reset to 0 after the file is closed.
        iDruk_num = FreeFile()
        FileOpen(iDruk_num, Application.StartupPath & "\ustaw.txt", OpenMode.Output, OpenAccess.Write, OpenShare.Shared, -1)
        Print(iDruk_num, iDruk(1) & "," & iDruk(2) & "," & iDruk(3) & "," & iDruk(4) & "," & iDruk(5) & "," & iDruk(6) & "," & iDruk(7) & "," & iDruk(8) & "," & iDruk(9) & "," & iDruk(10) & "," & iDruk(11) & "," & iDruk(12) & "," & iDruk(13) & "," & iDruk(14) & "," & iDruk(15) & "," & iDruk(16) & "," & iDruk(17) & "," & iDruk(18) & "," & iDruk(19) & "," & iDruk(20) & "," & iDruk(21) & "," & iDruk(22) & "," & iDruk(23))
        FileClose(iDruk_num)
        iDruk_num = 0
    End Sub

    Public Sub zegdata()
        ' Now is read once, so the day, month, year, hour and minute all come from the same
        ' instant, even if the minute changes during the call.
        Dim teraz As Date = Microsoft.VisualBasic.DateAndTime.Now
        d = teraz.Day
        m = teraz.Month
        y = teraz.Year
        g = teraz.Hour
        f = teraz.Minute
    End Sub

End Module
