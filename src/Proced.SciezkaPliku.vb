' Builds output file paths, switches the default printer, and prepares and draws the printed or
' on-screen header, all through module-level state shared with the forms. sciezkaPDF reads flags
' such as forma, l0, aw, aktywna, pdf, zapisDOC and kopiaakt and leaves its result in sciezynka
' for the caller to use. glowka sets the coordinate offset for the current output mode, resets the
' shared drawing state (font, colour, cursor, AktForm), and then hands the Graphics to the drawing
' routine of the active form. hgumka relies on that AktForm value to place the lines it draws.
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Partial Module Proced
    '----------------------------------------------------------------------------
    '------------------Ścieżka pliku PDF, DOC, PNG-------------------------------
    '----------------------------------------------------------------------------
    Public Sub sciezkaPDF()
        Dim teraz As Date = Now
        ' The time stamp is built as the last two characters of the year, then month, day, hour,
        ' minute and second, each as a two-character slice of ng starting at 2n+1; for example
        ' minute 9 takes Mid(ng, 19, 2).
        Dim dat As String = Right(teraz.Year, 2) & Mid(ng, 2 * teraz.Month + 1, 2) & Mid(ng, 2 * teraz.Day + 1, 2) & "_" & Mid(ng, 2 * teraz.Hour + 1, 2) & Mid(ng, 2 * teraz.Minute + 1, 2) & Mid(ng, 2 * teraz.Second + 1, 2)
        ' The question goes into the file name without its "?", which a file name can't hold.
        Dim pytanie As String = Replace(pytanko, "?", "")
        ' Folder precedence is Word export first, then screen copy (kopiaakt > 0), then PDF, then
        ' plain images, so a set zapisDOC overrides the others.
        If zapisDOC Then
            sciezynka = Application.StartupPath & "\Opisy_Word\"
        ElseIf kopiaakt > 0 Then
            sciezynka = Application.StartupPath & "/Kopie ekranowe/"
        ElseIf pdf Then
            sciezynka = Application.StartupPath & "/Obrazy_Pdf/"
        Else
            sciezynka = Application.StartupPath & "/Obrazy/"
        End If
        ' When neither zapisPDF nor a screen copy is requested, sciezynka stays as the bare
        ' folder, with no file name or extension.
        If zapisPDF Or kopiaakt > 0 Then
            ' A forma that matches none of these branches adds no name, but the extension below is
            ' still appended.
            If forma = "Numer" Then
                sciezynka = sciezynka & "Numerologia_"
                ' With ksymena set, names are built from the chosen dates (y1bior, m1bior, d1bior
                ' and, for a couple, the second set) instead of personal names; an l0 not listed
                ' here adds nothing.
                If Not ksymena Then
                    If l0 = 1 Then
                        sciezynka = sciezynka & "Karta indywidualna_" & inn & "_" & DrogaŻycia.ToString
                    ElseIf l0 = 2 Then
                        sciezynka = sciezynka & "Karta partnerska_" & NazwiskoA & " & " & NazwiskoB & "_" & WDŻ.ToString
                    ElseIf l0 = 3 Then
                        sciezynka = sciezynka & "Tranzyty numerologiczne_" & wyrazObraz
                    ElseIf l0 = 5 Then
                        sciezynka = sciezynka & "Imiona Dziecka_" & inn
                    ElseIf l0 = 7 Then
                        sciezynka = sciezynka & "Imię Bierzmowania_" & inn
                    ElseIf l0 = 9 Then
                        sciezynka = sciezynka & "Trójkąt Marsyliański_" & wyrazObraz
                    End If
                Else
                    If l0 = 1 Then
                        ' The year is written in full, while month and day come from the same
                        ' two-character ng slices used for the time stamp.
                        sciezynka = sciezynka & "Karta indywidualna dla daty_" & y1bior.ToString & "_" & Mid(ng, 2 * m1bior + 1, 2) & "_" & Mid(ng, 2 * d1bior + 1, 2) & "_" & DrogaŻycia.ToString
                    ElseIf l0 = 2 Then
                        sciezynka = sciezynka & "Karta partnerska dla dat_" & y1bior.ToString & "_" & Mid(ng, 2 * m1bior + 1, 2) & "_" & Mid(ng, 2 * d1bior + 1, 2) & " & " & y2bior.ToString & "_" & Mid(ng, 2 * m2bior + 1, 2) & "_" & Mid(ng, 2 * d2bior + 1, 2) & "_" & WDŻ.ToString
                    ElseIf l0 = 9 Then
                        sciezynka = sciezynka & "Trójkąt Marsyliański_" & wyrazObraz
                    End If
                End If
            ElseIf forma = "Program" Then
                sciezynka = sciezynka & "Numerologia_Program życia_" & osobabior
            ElseIf forma = "SpisImion" Then
                ' On screen in orient mode the analysed word (wyrazObraz) is added; a printout
                ' omits it.
                If orient And Not drukuj Then
                    sciezynka = sciezynka & "Numerologia_Analiza imienia_" & frmSpisImion.cboImiona.Text & "_" & wyrazObraz
                Else
                    sciezynka = sciezynka & "Numerologia_Analiza imienia_" & frmSpisImion.cboImiona.Text
                End If
            ElseIf forma = "Chi" Then
                If tranzyty Then
                    ' Chi dates use plain Integer ToString, so month 3 appears as "3" with no
                    ' padding, unlike the ng-based stamps.
                    sciezynka = sciezynka & "Chi_Trygram tranzytowy_" & frmChi.txtDataTranzytu.Value.Year.ToString & "_" & frmChi.txtDataTranzytu.Value.Month.ToString & "_" & frmChi.txtDataTranzytu.Value.Day.ToString & " dla narodzin " & frmChi.txtDataUrodzenia.Value.Year.ToString & "_" & frmChi.txtDataUrodzenia.Value.Month.ToString & "_" & frmChi.txtDataUrodzenia.Value.Day.ToString
                Else
                    sciezynka = sciezynka & "Chi_Trygram indywidualny_" & frmChi.txtDataUrodzenia.Value.Year.ToString & "_" & frmChi.txtDataUrodzenia.Value.Month.ToString & "_" & frmChi.txtDataUrodzenia.Value.Day.ToString
                End If
            ElseIf forma = "Iching" Or forma = "Icing" Then
                sciezynka = sciezynka & "Yi Jing_"
                ' aw picks the divination method: "ze" clock, "zg" clock divination, and codes
                ' ending in "m" or "l" for coins or yarrow stalks.
                If aw = "ze" Then
                    If aktywna Then
                        If pdf Then
                            sciezynka = sciezynka & "Zegar_heksagram kołowy"
                        Else
                            sciezynka = sciezynka & "Zegar_wykreśl heksagram kołowy"
                        End If
                    Else
                        sciezynka = sciezynka & "Zegar"
                    End If
                ElseIf aw = "zg" Then
                    If aktywna Then
                        If forma = "Iching" Then
                            If pdf Then
                                sciezynka = sciezynka & "Dywinacja zegarowa_heksagramy kołowe"
                            Else
                                sciezynka = sciezynka & "Dywinacja zegarowa_wykreśl heksagramy kołowe"
                            End If
                        Else
                            If pdf Then
                                sciezynka = sciezynka & "Dywinacja zegarowa_heksagramy belkowe"
                            Else
                                sciezynka = sciezynka & "Dywinacja zegarowa_wykreśl heksagramy belkowe"
                            End If
                        End If
                    ElseIf forma = "Icing" Then
                        sciezynka = sciezynka & "Dywinacja zegarowa_analiza"
                    ElseIf przemiana Then
                        sciezynka = sciezynka & "Dywinacja zegarowa_po przemianie"
                    Else
                        sciezynka = sciezynka & "Dywinacja zegarowa_przed przemianą"
                    End If
                ElseIf Right(aw, 1) = "m" Or Right(aw, 1) = "l" Then
                    If aw = "km" Then
                        sciezynka = sciezynka & "Rzuty monetami komputerowe"
                    ElseIf aw = "im" Then
                        sciezynka = sciezynka & "Rzuty monetami inicjowane"
                    ElseIf aw = "tm" Then
                        sciezynka = sciezynka & "Rzuty monetami własne"
                    ElseIf aw = "kl" Then
                        sciezynka = sciezynka & "Liczenie łodyg krwawnika komputerowe"
                    ElseIf aw = "tl" Then
                        sciezynka = sciezynka & "Liczenie łodyg krwawnika tradycyje"
                    End If
                    ' An active window is named "before analysis" for "Iching" and "after
                    ' analysis" for "Icing"; the "wykreśl" forms are used when the output is
                    ' neither a PDF nor a screen copy.
                    If aktywna Then
                        If forma = "Iching" Then
                            If pdf Or kopiaakt > 0 Then
                                sciezynka = sciezynka & "_przed analizą"
                            Else
                                sciezynka = sciezynka & "_wykreśl przed analizą"
                            End If
                        Else
                            ' A screen copy is named as the print, as before the analysis.
                            If pdf Or kopiaakt > 0 Then
                                sciezynka = sciezynka & "_po analizie"
                            Else
                                sciezynka = sciezynka & "_wykreśl po analizie"
                            End If
                        End If
                    ElseIf forma = "Icing" Then
                        sciezynka = sciezynka & "_analiza"
                    End If
                    ' Yi Jing names end with datazeg, not with the time stamp dat built above.
                    sciezynka = sciezynka & "_" & datazeg
                End If
            ElseIf Left(forma, 5) = "Karty" Then
                sciezynka = sciezynka & "Karty klasyczne_"
                ' A reading restored from the archive takes its names from what Odtwórz left (talia,
                ' układTarota): frmKarty's lists don't show it (empty, or a new list's first entry).
                If archiwum Then
                    sciezynka = sciezynka & "Rozkłady Ezoteryka z " & talia & " kart_" & układTarota
                Else
                    ' The last four characters " [n]" are cut off using the trimmed length, then
                    ' the outer Trim is applied.
                    sciezynka = sciezynka & Trim(frmKarty.cboRozkład.Text) & "_" & _
                                Trim(Left(frmKarty.cboUkład.Text, Len(Trim(frmKarty.cboUkład.Text)) - 4))
                End If
                ' Same suffix rule as Tarot and Runy: an active window gets only the time stamp,
                ' prefixed "wykreśl " when neither PDF nor screen copy; otherwise the question
                ' without "?" precedes it.
                If aktywna Then
                    If pdf Or kopiaakt > 0 Then
                        sciezynka = sciezynka & "_" & dat
                    Else
                        sciezynka = sciezynka & "_wykreśl " & dat
                    End If
                Else
                    sciezynka = sciezynka & "_" & pytanie & "_" & dat
                End If
            ElseIf Left(forma, 5) = "Tarot" Or Left(forma, 5) = "Uklad" Or Left(forma, 5) = "Sygni" Then
                sciezynka = sciezynka & "Tarot_"
                ' A reading restored from the archive takes its names from uk (lj, li), as the
                ' archive shows them: frmTarot's lists don't show it (they are empty then).
                If archiwum Then
                    sciezynka = sciezynka & uk(lj, 0) & "_" & układTarota
                Else
                    ' Tarot names drop five trailing characters " [ n]" and keep any remaining
                    ' spaces, as no outer Trim is applied.
                    sciezynka = sciezynka & Left(frmTarot.cboRozkład.Text, Len(Trim(frmTarot.cboRozkład.Text)) - 5) & "_" & _
                                Left(frmTarot.cboUkład.Text, Len(Trim(frmTarot.cboUkład.Text)) - 5)
                End If
                If aktywna Then
                    If pdf Or kopiaakt > 0 Then
                        sciezynka = sciezynka & "_" & dat
                    Else
                        sciezynka = sciezynka & "_wykreśl " & dat
                    End If
                Else
                    sciezynka = sciezynka & "_" & pytanie & "_" & dat
                End If
            ElseIf Left(forma, 4) = "Runy" Then
                sciezynka = sciezynka & "Runy_"
                ' A reading restored from the archive takes its layout's name as the archive shows
                ' it (układRun); frmRuny's list doesn't show it. Otherwise the list's text
                ' is cut the same way as Tarot, five characters with no outer Trim.
                If archiwum Then
                    sciezynka = sciezynka & układRun
                Else
                    sciezynka = sciezynka & Left(frmRuny.cboUkłady.Text, Len(Trim(frmRuny.cboUkłady.Text)) - 5)
                End If
                If aktywna Then
                    If pdf Or kopiaakt > 0 Then
                        sciezynka = sciezynka & "_" & dat
                    Else
                        sciezynka = sciezynka & "_wykreśl " & dat
                    End If
                Else
                    sciezynka = sciezynka & "_" & pytanie & "_" & dat
                End If
            ElseIf Left(forma, 5) = "Arch_" Then
                sciezynka = sciezynka & "Archiwum_"
                If forma = "Arch_Numer" Then
                    sciezynka = sciezynka & "Numerologia"
                ElseIf forma = "Arch_YiJing" Then
                    sciezynka = sciezynka & "Yi_Jing"
                ElseIf forma = "Arch_Karty" Then
                    sciezynka = sciezynka & "Karty klasyczne"
                ElseIf forma = "Arch_Tarot" Then
                    sciezynka = sciezynka & "Tarot"
                ElseIf forma = "Arch_Runy" Then
                    sciezynka = sciezynka & "Runy"
                ElseIf forma = "Arch_Projekt" Then
                    sciezynka = sciezynka & "Rozkłady projektowane_" & frmArch_Projekt.cboBaza.Text
                End If
                sciezynka = sciezynka & "_" & dat & "_ rekordów_" & LastRecord.ToString
            ElseIf forma = "Projekt" Then
                ' Project names depend on horoskop; card and Tarot projects use układTarota while
                ' rune projects use układ.
                If horoskop = "projektkarty" Then
                    sciezynka = sciezynka & "Rozkład projektowany kart klasycznych_" & układTarota
                ElseIf horoskop = "projekttarot" Then
                    sciezynka = sciezynka & "Rozkład projektowany kart Tarota_" & układTarota
                ElseIf horoskop = "projektruny" Then
                    sciezynka = sciezynka & "Rozkład projektowany run_" & układ
                End If
            End If
            ' Word export writes .docx when iDruk(23) is "T", otherwise .odt.
            If zapisDOC Then
                If iDruk(23) = "T" Then
                    sciezynka = sciezynka & ".docx"
                Else
                    sciezynka = sciezynka & ".odt"
                End If
            ElseIf kopiaakt > 0 Then
                ' A screen copy is a PNG only in orient mode without grafik; in every other case
                ' it is a PDF.
                If orient And Not grafik Then
                    sciezynka = sciezynka & ".png"
                Else
                    sciezynka = sciezynka & ".pdf"
                End If
            ElseIf pdf Then
                sciezynka = sciezynka & ".pdf"
            Else
                sciezynka = sciezynka & ".png"
            End If
        End If
    End Sub
    '-------------------------------------------------------------
    '----ZMIANA DRUKARKI DOMYŚLNEJ W TRYBIE PORTRAIT/LANDSCAPE----
    '-------------------------------------------------------------
    Public Function SetDefaultPrinter(ByVal strPrinterName As String) As Boolean
        ' A new PrintDocument starts with the system default printer, so its name is kept for
        ' rolling back.
        Dim pd As PrintDocument = New PrintDocument()
        Dim s_OldPrinterName As String = pd.PrinterSettings.PrinterName
        ' Late-bound COM object of Windows Script Host; its SetDefaultPrinter call changes the
        ' user's default printer.
        Dim oPrinters As Object = CreateObject("WScript.Network")

        Try
            ' set the default printer 
            oPrinters.SetDefaultPrinter(strPrinterName)
            ' Setting the name and checking IsValid confirms that strPrinterName is an installed
            ' printer; if not, the previous default is restored and False returned.
            pd.PrinterSettings.PrinterName = strPrinterName
            If pd.PrinterSettings.IsValid = True Then
                Return True
            Else
                oPrinters.SetDefaultPrinter(s_OldPrinterName)
                Return False
            End If

        Catch ex As Exception
            ' Any exception from the COM call also restores the earlier default before returning
            ' False.
            oPrinters.SetDefaultPrinter(s_OldPrinterName)
            Return False
        Finally
            ' Only the references are dropped here; the function's result is already decided in
            ' Try or Catch.
            oPrinters = Nothing
            pd = Nothing
        End Try
    End Function

    '-------------------------------------------------------------
    '----USTAWIENIE KIERUNKU RYSOWANIA GŁÓWKI------------------------------------------------
    '-------------------------------------------------------------
    Public Sub glowka(ByVal graph As Graphics)
        ' Offsets are chosen in priority order: portrait print, landscape print, magnifier,
        ' orient, runes or name analysis, and finally screen or PDF. In landscape CInt(pdf =
        ' False) is -1 when not PDF, giving a shift of (25, 20); with PDF it is (5, 0).
        If drukuj Then
            graph.TranslateTransform(74, 96)
        ElseIf drukujPoziom Then
            'docelowo pozycja jest mierzona w trybie landscape..
            '...dlatego następuje translacja jeżeli pdf
            '......inaczej jest to błąd tracghnięcia kartki na wydruku
            graph.TranslateTransform(5 - 20 * CInt(pdf = False), -20 * CInt(pdf = False))
        ElseIf lupka Then
            'ResetTransform
            graph.ResetTransform()
        ElseIf orient Then
            ' Orient view needs only a small horizontal shift.
            graph.TranslateTransform(5, 0)
        ElseIf (horoskop = "runy") Or (horoskop = "numer" And l0 = 8) Then
            ' Runes and Numer with l0 = 8 use a narrower left margin than the default.
            graph.TranslateTransform(24, 0)
        Else
            'ekran & pdf
            graph.TranslateTransform(68, 0)
        End If

        ' Shared drawing state is reset before every header: origin, AktForm 1 (which hgumka uses
        ' for its vertical offset), Arial 10, colour 16, cursor at (1,1), regular style and gFlag.
        bmtx = 0 : bmty = 0
        AktForm = 1
        hSize(10) : hName("Arial") : kredka(16)
        hlocate(1, 1)
        fontStyl = FontStyle.Regular
        gFlag = 1

        ' Numer with l0 = 8 follows the same name-analysis path as the SpisImion form.
        If forma = "Numer" Then
            If l0 < 3 Or l0 = 5 Or l0 = 7 Then
                frmNumer.numer(graph)
            ElseIf l0 = 3 Then
                frmNumer.prognoza(graph)
            ElseIf l0 = 8 Then
                ' An empty partra draws the full analysis, and numerek("") is skipped only on
                ' screen in orient mode; a non-empty partra draws only numerek for that value.
                If partra = "" Then
                    frmSpisImion.imionka(graph)
                    frmSpisImion.falka(graph)
                    If Not orient Or drukuj Then
                        frmSpisImion.numerek("", graph)
                    End If
                Else
                    frmSpisImion.numerek(partra, graph)
                End If
            ElseIf l0 = 9 Then
                frmNumer.Marsylianski(graph)
            End If
        ElseIf forma = "SpisImion" Then
            If partra = "" Then
                frmSpisImion.imionka(graph)
                frmSpisImion.falka(graph)
                If Not orient Or drukuj Then
                    frmSpisImion.numerek("", graph)
                End If
            Else
                frmSpisImion.numerek(partra, graph)
            End If
        ElseIf forma = "Iching" Or forma = "Icing" Then
            DewiDruk(graph)
        ElseIf Left(forma, 4) = "Runy" Or (forma = "Projekt" And horoskop = "projektruny") Then
            RunyDruk(graph)
        ElseIf Left(forma, 5) = "Uklad" Or (forma = "Projekt" And horoskop = "projekttarot") Then
            TarotDruk(graph)
        ElseIf Left(forma, 5) = "Karty" Or (forma = "Projekt" And horoskop = "projektkarty") Then
            KartyDruk(graph)
        End If

        ' On screen in orient mode the transform and shared origin are cleared afterwards, so
        ' later drawing on the same Graphics starts unshifted.
        If orient And Not drukuj Then
            graph.ResetTransform()
            bmtx = 0 : bmty = 0 : trans = False
        End If

    End Sub

    '///////////////////////////////////////////////////////////////////////
    '--------------RYSOWANIE NA OBRAZIE GRUBĄ KREDKĄ-----------------------
    '-------------------------------------------------------------
    Public Sub hgumka(ByVal m1 As Single, ByVal n1 As Single, ByVal m2 As Single, ByVal n2 As Single, _
                      ByVal grubosc As Byte, ByVal graph As Graphics)
        ' Line colour follows the background tlo: white when kolor is 0 or tlo is below 2; tlo 2
        ' also forces kolor to 1. Any other tlo with a non-zero kolor keeps the previous barwa.
        If kolor = 0 Or tlo < 2 Then
            barwa = Color.White
        ElseIf tlo = 2 Then
            kolor = 1
            barwa = Color.FromArgb(192, 192, 255)
        ElseIf tlo = 3 Then
            barwa = Color.Navy
        ElseIf tlo = 4 Then
            barwa = Color.Silver
        ElseIf tlo = 5 Then
            barwa = Color.FromArgb(64, 64, 64)
        End If
        pisak = New Pen(barwa, CSng(grubosc))
        ' Coordinates get a fixed margin of 7 across and 11 down for AktForm 1 or 3; AktForm 2
        ' draws on the lower half, so n1 = 100 becomes 573.5. Other AktForm values get no vertical
        ' shift.
        m1 += 7 : m2 += 7
        If AktForm = 1 Or AktForm = 3 Then
            n1 += 11 : n2 += 11
        ElseIf AktForm = 2 Then
            n1 = n1 + 462.5 + 11 : n2 = n2 + 462.5 + 11
        End If
        pisak.Dispose()
        pisak = New Pen(barwa, CSng(grubosc))
        ' Draws with the shared pisak field at width grubosc, which is disposed right after
        ' drawing.
        graph.DrawLine(pisak, m1, n1, m2, n2)
        pisak.Dispose()
    End Sub


End Module
