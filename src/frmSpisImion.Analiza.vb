' Builds a numerological analysis of one name, or of every name from 1 to LastIk or LastIm, and
' writes it into a new Word document saved under the program's Imiona_Word folder; when Word
' output is off, it hides this form and shows frm1 inside frmEzo instead. For each name the
' handler calls imionka, falka, numerek and ObliczNumerBis, then reads shared module state
' (ksiega, sumsam, sumspg, suma, wyraz, z1, n0) and lays it out either as Word tables or as
' monospaced text. The record, vibration and name fields are saved first and restored at the end,
' because the loop writes each processed name into them.
Imports System.IO
Imports VB = Microsoft.VisualBasic
Imports Word = Microsoft.Office.Interop.Word

Partial Public Class frmSpisImion
    Inherits System.Windows.Forms.Form

#Region "CMDANALIZA"
    Private Sub cmdAnaliza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnaliza.Click
        ' Column index into the Word tables, declared outside the loop. After the letter loop it
        ' holds the name's length, and the trailing "=" and sum cells are placed relative to it.
        Dim kol As Byte
        ' Zapamiętaj bieżącą partię rekordów
        zapRecord = txtRecord.Text
        ' These copies are needed because the loop below overwrites txtRecord, txtWibracja and
        ' cboImiona for every name it processes; lines at the end put them back.
        zapWibracja = txtWibracja.Text
        zapImiona = cboImiona.Text
        ' Female mode stops here with a message unless the combo holds exactly "Marcelina". Male
        ' mode below does the same for "Klaudiusz", so nothing else is analysed in either mode.
        If optAnalizaK.Checked And zapImiona <> "Marcelina" Then
            MsgBox("W wersji DEMO analizować można tylko imię żeńskie Marcelina", MsgBoxStyle.Information, "Analiza imion żeńskich")
            Exit Sub
        End If
        If optAnalizaM.Checked And zapImiona <> "Klaudiusz" Then
            MsgBox("W wersji DEMO analizować można tylko imię męskie Klaudiusz", MsgBoxStyle.Information, "Analiza imion męskich")
            Exit Sub

        End If

        ' --- Analiza imienia z zapisem do Word ---

        Me.Cursor = Cursors.WaitCursor
        ' With Word output checked, the analysis goes to a document. Otherwise the else branch
        ' hides this form and shows the interactive view in frm1.
        If chkWord.Checked Then
            ' Any exception raised anywhere in this block, not only a failure to start Word,
            ' reaches the Catch below and shows the same message.
            Try
                Dim lp, lk, lpi, i As Short
                Dim WordApp As Object
                Dim objWorkBook As Object
                Dim objContent As Object
                ' Word is reached by late binding through CreateObject, so every call on WordApp,
                ' objWorkBook and objContent is resolved at run time.
                WordApp = CreateObject("Word.Application")
                objWorkBook = WordApp.Documents.Add()
                objContent = objWorkBook.Content.Paragraphs.Add()
                'Dodajemy folder macierzysy programu dla wydruków
                If Not Directory.Exists(Application.StartupPath + "\Imiona_Word") Then
                    ' Creates the output folder next to the executable before the document is
                    ' saved into it.
                    My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\Imiona_Word")
                End If
                ' The document is saved right away to fix its name and format. A single name gives
                ' "Analiza imienia <name>", while book mode gives one dictionary file for the
                ' female or male list.
                If chkKsiazka.Checked = False Then
                    l = txtRecord.Text
                    ' iDruk(23) = "T" picks .docx with FileFormat 12, which is Word's XML document
                    ' format. Any other value picks .odt with FileFormat 23, which is OpenDocument
                    ' Text.
                    If iDruk(23) = "T" Then
                        WordApp.ActiveDocument.SaveAs(FileName:=Application.StartupPath + "\Imiona_Word\" & "Analiza imienia " & imie(l) & ".docx", FileFormat:=12)
                    Else
                        WordApp.ActiveDocument.SaveAs(FileName:=Application.StartupPath + "\Imiona_Word\" & "Analiza imienia " & imie(l) & ".odt", FileFormat:=23)
                    End If
                Else
                    If optAnalizaK.Checked = True Then
                        If iDruk(23) = "T" Then
                            WordApp.ActiveDocument.SaveAs(FileName:=Application.StartupPath + "\Imiona_Word\Słownik imion kobiecych.docx", FileFormat:=12)
                        Else
                            WordApp.ActiveDocument.SaveAs(FileName:=Application.StartupPath + "\Imiona_Word\Słownik imion kobiecych.odt", FileFormat:=23)
                        End If

                    Else
                        If iDruk(23) = "T" Then
                            WordApp.ActiveDocument.SaveAs(FileName:=Application.StartupPath + "\Imiona_Word\Słownik imion męskich.docx", FileFormat:=12)
                        Else
                            WordApp.ActiveDocument.SaveAs(FileName:=Application.StartupPath + "\Imiona_Word\Słownik imion męskich.odt", FileFormat:=23)
                        End If
                    End If
                End If

                ' Petla dla kazdego sprawdzonego imienia

                If chkKsiazka.Checked Then
                    ' In book mode the loop runs over the whole list, from record 1 to LastIk for
                    ' female names or LastIm for male names. Otherwise lp and lk are both the
                    ' current record, so the loop body runs once.
                    lp = 1
                    If optAnalizaK.Checked Then
                        lk = LastIk
                    Else
                        lk = LastIm
                    End If
                Else
                    lp = CInt(txtRecord.Text)
                    lk = lp
                End If
                Dim r0 As Word.Range
                ' Each iteration sets l, the shared index used by imie() and the analysis
                ' routines, and shows the current record and name in the form while the loop runs.
                For i = lp To lk
                    l = i
                    txtRecord.Text = i.ToString
                    cboImiona.Text = imie(l)

                    ' Właściwości czcionki dla początku imienia
                    objContent.Range.Font.Name = "Times New Roman"
                    ' The heading is written in 14-point bold, and the font is then dropped to 12
                    ' regular for the body.
                    objContent.Range.Font.Size = 14
                    objContent.range.Font.Bold = True

                    ' Dodaj sformatowany tekst do pliku
                    objContent.Range.Text = objContent.Range.Text & Str(l) & ".  " & UCase(imie(l)) & vbCrLf

                    ' Właściwości czcionki dla dalszej części tekstu
                    objContent.Range.Font.Size = 12
                    objContent.Range.Font.Bold = False

                    ' ksiazka is set to 1 and ksiega(1) to ksiega(3) and kod are cleared before
                    ' imionka(graph) runs; the steps that follow then read ksiega, sumsam, sumspg,
                    ' suma, kod and wyraz.
                    ksiazka = 1
                    ksiega(1) = Nothing
                    ksiega(2) = Nothing
                    ksiega(3) = Nothing
                    kod = Nothing
                    imionka(graph)

                    ' Jeżeli są samogłoski, to to je analizuj
                    If sumsam > 0 Then
                        ' The vowel paragraph is written only when sumsam is above zero.
                        ' samogłoski(kod) runs first, and the paragraph then prints wyrazsam,
                        ' wyrazkolor, wyrazkod and wyrazAnioł.
                        samogłoski(kod)
                        objContent.Range.Font.Name = "Times New Roman"
                        objContent.range.text = "Świetlista siła samogłosek w tym imieniu pobudza do pracy czakram " & wyrazsam & vbCrLf
                        objContent.range.text = "Zestawienie samogłosek rozświetla wibracje aury w kolorach " & wyrazkolor & "." & vbCrLf & "Kod samogłosek: " & wyrazkod & vbCrLf
                        objContent.range.text = "Przewodnikami grupy anielskiej wspierającej to imię są: " & wyrazAnioł & "." & vbCrLf & vbCrLf ' Dodajemy dwa znaki akapitu
                    End If
                    ' zacznij od poczatku tekstu od lewej
                    r0 = objContent.Range
                    If chkTabele.Checked Then
                        Dim T1 As Word.Table
                        ' Dodajemy tabele z zawartością postaci diamentowej (romb)
                        T1 = objWorkBook.Tables.Add(Range:=r0, NumRows:=3, NumColumns:=Len(imie(l)) + 4)
                        With T1
                            .Borders.Enable = True
                            .Range.Cells.Height = 10
                            .Range.Cells.Width = 20
                            .LeftPadding = 6
                            .TopPadding = 10

                            For x As Byte = 1 To Len(imie(l))
                                ' Rows 1 to 3 take the x-th character of ksiega(1), ksiega(2) and
                                ' ksiega(3), so these three strings line up letter by letter with
                                ' the name.
                                .Cell(1, x).Range.Text = Mid(ksiega(1), x, 1)
                                .Cell(2, x).Range.Text = Mid(ksiega(2), x, 1)
                                .Cell(3, x).Range.Text = Mid(ksiega(3), x, 1)
                                kol = x
                            Next x
                            .Cell(1, kol + 1).Range.Text = "="
                            .Cell(2, kol + 3).Range.Text = "="
                            .Cell(3, kol + 1).Range.Text = "="
                            ' Two-digit sums are shown with their reduction. For sumsam = 38, j1 =
                            ' 3+8 = 11, so n1 = 11 goes through numereczek and the cell reads "38
                            ' = 11 = n1". For sumsam = 23, j1 = 5, but n1 is set to 23 itself and
                            ' the cell reads "23 = n1".
                            If sumsam > 9 Or sumspg > 9 Then
                                j1 = 0
                                j2 = 0
                                If sumsam > 9 Then
                                    ' Only the first two characters of the number are summed.
                                    j1 = CInt(Mid(sumsam, 1, 1)) + CInt(Mid(sumsam, 2, 1))
                                    If j1 > 9 Then
                                        n1 = j1
                                        numereczek()
                                        .Cell(1, kol + 2).Range.Text = sumsam.ToString + " = " & j1.ToString + " = " & n1.ToString
                                    Else
                                        n1 = sumsam
                                        numereczek()
                                        .Cell(1, kol + 2).Range.Text = sumsam.ToString + " = " & n1.ToString
                                    End If
                                Else
                                    ' A single-digit sum is written as it stands, while the other
                                    ' row may still need reducing.
                                    .Cell(1, kol + 2).Range.Text = sumsam
                                End If
                                If sumspg > 9 Then
                                    j2 = CInt(Mid(sumspg, 1, 1)) + CInt(Mid(sumspg, 2, 1))
                                    If j2 > 9 Then
                                        n1 = j2
                                        numereczek()
                                        .Cell(3, kol + 2).Range.Text = sumspg.ToString + " = " & j2.ToString + " = " & n1.ToString
                                    Else
                                        n1 = sumspg
                                        numereczek()
                                        .Cell(3, kol + 2).Range.Text = sumspg.ToString + " = " & n1.ToString
                                    End If
                                Else
                                    .Cell(3, kol + 2).Range.Text = sumspg
                                End If
                                ' A True comparison converts to -1 in VB arithmetic. So the sum
                                ' column is 45 - 25 * -1 = 70 points wide when either digit sum
                                ' exceeds 9, and 45 points wide otherwise.
                                .Cell(1, kol + 2).Width = 45 - 25 * (j1 > 9 Or j2 > 9)
                                .Cell(2, kol + 2).Width = 45 - 25 * (j1 > 9 Or j2 > 9)
                                .Cell(3, kol + 2).Width = 45 - 25 * (j1 > 9 Or j2 > 9)
                                ' A cell's Range.Text includes Word's two-character end-of-cell
                                ' marker. Length 3 therefore means a single digit, and length 8 a
                                ' six-character text such as "23 = 5". The left padding moves
                                ' these shorter texts toward the middle of the wider cell.
                                If .Cell(1, kol + 2).Width = 45 Then
                                    If Len(.Cell(1, kol + 2).Range.Text) = 3 Then
                                        .Cell(1, kol + 2).LeftPadding = 20
                                    End If
                                    If Len(.Cell(3, kol + 2).Range.Text) = 3 Then
                                        .Cell(3, kol + 2).LeftPadding = 20
                                    End If
                                Else
                                    If Len(.Cell(1, kol + 2).Range.Text) = 3 Then
                                        .Cell(1, kol + 2).LeftPadding = 32
                                    ElseIf Len(.Cell(1, kol + 2).Range.Text) = 8 Then
                                        .Cell(1, kol + 2).LeftPadding = 20
                                    End If
                                    If Len(.Cell(3, kol + 2).Range.Text) = 3 Then
                                        .Cell(3, kol + 2).LeftPadding = 32
                                    ElseIf Len(.Cell(3, kol + 2).Range.Text) = 8 Then
                                        .Cell(3, kol + 2).LeftPadding = 20
                                    End If
                                End If
                            Else
                                ' Gdy suma samogłosek i spółgłosek nie przekracza liczby 9
                                .Cell(1, kol + 2).Width = 20
                                .Cell(2, kol + 2).Width = 20
                                .Cell(3, kol + 2).Width = 20

                                .Cell(1, kol + 2).Range.Text = sumsam
                                .Cell(3, kol + 2).Range.Text = sumspg
                            End If
                            ' The total in row 2 is reduced the same way. For suma = 47, j = 11,
                            ' so the column is 70 wide and the cell reads "47 = 11 = n1". For suma
                            ' = 23 the column is 45 wide and the cell reads "23 = n1".
                            If suma > 9 Then
                                j = CInt(Mid(suma, 1, 1)) + CInt(Mid(suma, 2, 1))
                                .Cell(1, kol + 4).Width = 45 - 25 * (j > 9)
                                .Cell(2, kol + 4).Width = 45 - 25 * (j > 9)
                                .Cell(3, kol + 4).Width = 45 - 25 * (j > 9)
                                If j > 9 Then
                                    n1 = j
                                    numereczek()
                                    .Cell(2, kol + 4).Range.Text = suma.ToString + " = " & j.ToString + " = " & n1.ToString
                                Else
                                    n1 = suma
                                    numereczek()
                                    .Cell(2, kol + 4).Range.Text = suma.ToString + " = " & n1.ToString
                                End If
                            Else
                                .Cell(1, kol + 4).Width = 20
                                .Cell(2, kol + 4).Width = 20
                                .Cell(3, kol + 4).Width = 20
                                .Cell(2, kol + 4).Range.Text = suma
                            End If
                        End With
                        ' A paragraph is added after the table so the text that follows does not
                        ' land inside it.
                        objContent.Range.InsertParagraphAfter()
                    Else
                        ' Without tables, the three rows are written in Courier New, a monospaced
                        ' font, so their characters stay in the same columns as the letters.
                        objContent.range.Font.Name = "Courier New"
                        objContent.range.text = ksiega(1) & vbCrLf
                        objContent.range.text = ksiega(2) & vbCrLf
                        objContent.range.text = ksiega(3) & vbCrLf
                    End If

                    ' Wartość wibracji imienia
                    txtWibracja.Text = Trim(wyraz)
                    objContent.Range.Font.Name = "Times New Roman"
                    objContent.range.font.bold = True
                    objContent.Range.text = "Wartość wibracji imienia: " & wyraz & vbCrLf
                    objContent.range.font.bold = False
                    objContent.Range.text = ksiega(0) & vbCrLf

                    ' Dodajemy napis: "Fala imienia:"
                    objContent.range.font.bold = True
                    objContent.range.text = "Fala imienia:" & vbCrLf
                    objContent.range.font.bold = False
                    ' falka(graph) runs before the wave output; ksiega(4) and ksiega(5) are read
                    ' from here on.
                    falka(graph)

                    If chkTabele.Checked Then
                        ' Tabele do 20 poziomo
                        k = Len(ksiega(4)) / 3
                        lp = k
                        If lp > 20 Then
                            k = 20
                        Else
                            k = lp
                        End If
                        ' lk counts positions already written, and lp counts positions left. For
                        ' 25 positions the first table covers 1 to 20; lp then drops to 5, the
                        ' second table covers 21 to 25, and lp becomes -15, which ends the loop.
                        lk = 0
                        Do While lp > 0
                            r0 = objContent.Range
                            Dim T2 As Word.Table
                            T2 = objWorkBook.Tables.Add(Range:=r0, NumRows:=2, NumColumns:=k)
                            With T2
                                .Borders.Enable = True
                                .Range.Cells.Height = 10
                                .Range.Cells.Width = 23
                                .TopPadding = 10
                                kol = 0
                                ' x is a Byte, so positions run from 1 to 255 at most.
                                For x As Byte = lk + 1 To lk + k
                                    kol = kol + 1
                                    ' Single-digit position numbers get left padding 5 - 3 * -1 =
                                    ' 8, and two-digit ones get 5, which keeps the numbers
                                    ' visually centred.
                                    .Cell(1, kol).LeftPadding = 5 - 3 * (x < 10)
                                    .Cell(1, kol).Range.Text = x.ToString
                                    .Cell(2, kol).LeftPadding = 8
                                    ' The wave character for position x is the middle character of
                                    ' its three-character slot in ksiega(5), at offset 3x-1.
                                    .Cell(2, kol).Range.Text = Mid(ksiega(5), 3 * x - 1, 1)
                                    lk = x
                                Next
                            End With
                            lp = lp - 20
                            ' The last table's width shrinks to the remaining count only when
                            ' fewer than 20 positions are left; otherwise k stays at 20.
                            If lp < 20 Then
                                k = lp
                            End If
                            objContent.Range.InsertParagraphAfter()
                        Loop

                    End If

                    ' Dodajemy zwarcie: analiza wibracji, fala imienia itp.
                    objContent.Range.Font.Name = "Times New Roman"
                    ' ksiega(6) is not cleared with the other entries above. Here it is extended
                    ' with wyraz and regulka before it is written.
                    ksiega(6) = ksiega(6) & wyraz & vbCrLf & regulka & vbCrLf
                    If chkTabele.Checked Then
                        objContent.range.Text = ksiega(6)
                        objContent.range.Font.Bold = True
                        objContent.range.Text = "Kwadrat mantyczny:" & vbCrLf
                        objContent.range.Font.Bold = False
                    Else
                        objContent.Range.Font.Name = "Courier New"
                        ' Without tables, the wave is printed in 60-character chunks of ksiega(4)
                        ' with the matching chunk of ksiega(5) under each. For example, a length
                        ' of 100 gives one line of 60 and one of 40. From 121 characters up, the
                        ' third chunk takes everything after position 120.
                        If Len(ksiega(4)) < 61 Then
                            objContent.range.Text = ksiega(4) & vbCrLf & ksiega(5) & vbCrLf
                        ElseIf Len(ksiega(4)) < 121 Then
                            objContent.range.Text = VB.Left(ksiega(4), 60) & vbCrLf & VB.Left(ksiega(5), 60) & vbCrLf
                            ' Pozostałe 60 lub mniej znaków
                            objContent.range.Text = Mid(ksiega(4), 61, Len(ksiega(4)) - 60) & vbCrLf & Mid(ksiega(5), 61, Len(ksiega(5)) - 60) & vbCrLf
                        Else
                            objContent.range.Text = VB.Left(ksiega(4), 60) & vbCrLf & VB.Left(ksiega(5), 60) & vbCrLf
                            objContent.range.Text = Mid(ksiega(4), 61, 60) & vbCrLf & Mid(ksiega(5), 61, 60) & vbCrLf
                            objContent.range.Text = Mid(ksiega(4), 121, Len(ksiega(4)) - 120) & vbCrLf & Mid(ksiega(5), 121, Len(ksiega(5)) - 120) & vbCrLf
                        End If
                        objContent.Range.Font.Name = "Times New Roman"
                        objContent.range.Text = ksiega(6)
                        objContent.range.Font.Bold = True
                        objContent.range.Text = "Kwadrat mantyczny:" & vbCrLf
                        objContent.range.Font.Bold = False
                    End If
                    ' numerek("", graph) runs before the square; z1(1) to z1(9) are read after it.
                    numerek("", graph)

                    ' Ustalamy ilość znaków dla jednej kolumny
                    j = 0
                    ' Entries of "0" are blanked first, so a zero prints as an empty cell. j
                    ' becomes the width of the longest entry, which is used to pad the text
                    ' version into even columns.
                    For lpi = 1 To 9
                        If z1(lpi) = "0" Then z1(lpi) = ""
                        If Len(z1(lpi)) > j Then
                            j = Len(z1(lpi))
                        End If
                    Next
                    If chkTabele.Checked Then
                        ' Tabela 3 x 3
                        Dim T3 As Word.Table
                        r0 = objContent.Range
                        ' The grid places 3 6 9 on top, 2 5 8 in the middle and 1 4 7 at the
                        ' bottom, so 1 sits bottom-left.
                        T3 = objWorkBook.Tables.Add(Range:=r0, NumRows:=3, NumColumns:=3)
                        With T3
                            .Borders.Enable = True
                            .Rows.Height = 10
                            .Range.Rows.Height = 10
                            .Range.Cells.Height = 10
                            .Columns.Width = 100
                            .LeftPadding = 6
                            .TopPadding = 10
                            .Cell(1, 1).Range.Text = "3 = " & z1(3)
                            .Cell(1, 2).Range.Text = "6 = " & z1(6)
                            .Cell(1, 3).Range.Text = "9 = " & z1(9)
                            .Cell(2, 1).Range.Text = "2 = " & z1(2)
                            .Cell(2, 2).Range.Text = "5 = " & z1(5)
                            .Cell(2, 3).Range.Text = "8 = " & z1(8)
                            .Cell(3, 1).Range.Text = "1 = " & z1(1)
                            .Cell(3, 2).Range.Text = "4 = " & z1(4)
                            .Cell(3, 3).Range.Text = "7 = " & z1(7)
                        End With
                    Else
                        ' Operujemy w zwarciu: analiza wibracji, fala imienia itp.
                        objContent.range.font.name = "Courier New"
                        ' Each of the first two columns is padded to width j. With j = 3 and z1(3)
                        ' = "1", two spaces follow so that "6 =" lines up in every row.
                        objContent.range.Text = "3 = " & z1(3) & Space(j - Len(z1(3))) & "  6 = " & z1(6) & Space(j - Len(z1(6))) & "  9 = " & z1(9)
                        objContent.range.Text = objContent.range.Text & "2 = " & z1(2) & Space(j - Len(z1(2))) & "  5 = " & z1(5) & Space(j - Len(z1(5))) & "  8 = " & z1(8)
                        objContent.range.Text = objContent.range.Text & "1 = " & z1(1) & Space(j - Len(z1(1))) & "  4 = " & z1(4) & Space(j - Len(z1(4))) & "  7 = " & z1(7) & vbLf
                    End If

                    objContent.Range.Font.Name = "Times New Roman"
                    objContent.range.Text = ksiega(7) & vbCrLf & vbCrLf ' Dodajemy dwa znaki akapitu

                    ' Dodajemy napis: "Trójkąt Marsyliański:" 
                    objContent.range.font.bold = True
                    objContent.range.text = "Trójkąt Marsyliański:" & vbCrLf
                    objContent.range.font.bold = False
                    objContent.range.font.name = "Courier New"
                    ' The triangle is written in Courier New so that its offset rows line up
                    ' character by character.
                    objContent.range.font.size = "12"
                    ' Pętla wyszukuje liczbe przy ktorej jest dany rząd
                    Dim rzLitery As String = Nothing
                    Dim rzCyfry As String = Nothing
                    Dim rz1, rz2, rz3, rz4, rz5, rz6, rz7, rz8 As String
                    ' Row rzN starts with N spaces, so each higher row is shifted one column
                    ' right, which centres every sum between the two digits it comes from.
                    rz1 = Space(1) : rz2 = Space(2) : rz3 = Space(3) : rz4 = Space(4) : rz5 = Space(5) : rz6 = Space(6) : rz7 = Space(7) : rz8 = Space(8)
                    Dim g1 As String = Nothing
                    ' Only the first nine letters are used, giving at most eight rows above the
                    ' digit row. A 12-letter name is cut to its first nine.
                    If Len(imie(l)) > 9 Then
                        wyraz = VB.Left(imie(l), 9)
                    Else
                        wyraz = imie(l)
                    End If
                    For lpi = 1 To Len(wyraz)
                        ' ObliczNumerBis(lpi) is called for each letter, and n0 is read after it
                        ' as that letter's digit. In rzCyfry, digit i sits at position 2i-1,
                        ' followed by a space.
                        ObliczNumerBis(lpi)
                        rzLitery = rzLitery & Mid(imie(l), lpi, 1) & " "
                        rzCyfry = rzCyfry & n0.ToString & " "
                    Next
                    For lpi = 1 To Len(wyraz) - 1
                        ' Each row holds the sums of neighbouring pairs in the row below, passed
                        ' through numereczek. For digits 1 2 3 4, rz1 is built from 3, 5 and 7,
                        ' each after numereczek.
                        n1 = Val(Mid(rzCyfry, 2 * lpi - 1, 1)) + (Val(Mid(rzCyfry, 2 * lpi + 1, 1)))
                        numereczek()
                        rz1 = rz1 & n1.ToString & " "
                    Next
                    For lpi = 1 To Len(wyraz) - 2
                        ' In row k, the i-th entry sits at position k + 2i - 1. The offsets in
                        ' each loop follow that rule, and since Mid reads one character, every
                        ' entry must be one character wide for them to hold.
                        n1 = Val(Mid(rz1, 2 * lpi, 1)) + Val(Mid(rz1, 2 * lpi + 2, 1))
                        numereczek()
                        rz2 = rz2 & n1.ToString & " "
                    Next
                    For lpi = 1 To Len(wyraz) - 3
                        n1 = Val(Mid(rz2, 2 * lpi + 1, 1)) + Val(Mid(rz2, 2 * lpi + 3, 1))
                        numereczek()
                        rz3 = rz3 & n1.ToString & " "
                    Next
                    For lpi = 1 To Len(wyraz) - 4
                        n1 = Val(Mid(rz3, 2 * lpi + 2, 1)) + Val(Mid(rz3, 2 * lpi + 4, 1))
                        numereczek()
                        rz4 = rz4 & n1.ToString & " "
                    Next
                    For lpi = 1 To Len(wyraz) - 5
                        n1 = Val(Mid(rz4, 2 * lpi + 3, 1)) + Val(Mid(rz4, 2 * lpi + 5, 1))
                        numereczek()
                        rz5 = rz5 & n1.ToString & " "
                    Next
                    For lpi = 1 To Len(wyraz) - 6
                        n1 = Val(Mid(rz5, 2 * lpi + 4, 1)) + Val(Mid(rz5, 2 * lpi + 6, 1))
                        numereczek()
                        rz6 = rz6 & n1.ToString & " "
                    Next
                    For lpi = 1 To Len(wyraz) - 7
                        n1 = Val(Mid(rz6, 2 * lpi + 5, 1)) + Val(Mid(rz6, 2 * lpi + 7, 1))
                        numereczek()
                        rz7 = rz7 & n1.ToString & " "
                    Next
                    For lpi = 1 To Len(wyraz) - 8
                        n1 = Val(Mid(rz7, 2 * lpi + 6, 1)) + Val(Mid(rz7, 2 * lpi + 8, 1))
                        numereczek()
                        rz8 = rz8 & n1.ToString & " "
                    Next
                    ' Rows are printed from the top down. For a name of L letters, row L-1 holds a
                    ' single entry: it is printed bold, its digit goes into n1, and the row below
                    ' it goes into g1. A one-letter name builds no rows, so n1 and g1 keep their
                    ' earlier values.
                    If Trim(rz8) <> Nothing Then
                        If Len(Trim(rz8)) = 1 Then
                            objContent.range.Font.Bold = True
                            n1 = Trim(rz8)
                            g1 = rz7
                        End If
                        objContent.range.Text = rz8 & vbCrLf
                        objContent.range.Font.Bold = False
                    End If
                    If Trim(rz7) <> Nothing Then
                        If Len(Trim(rz7)) = 1 Then
                            objContent.range.Font.Bold = True
                            n1 = Trim(rz7)
                            g1 = rz6
                        End If
                        objContent.range.Text = rz7 & vbCrLf
                        objContent.range.Font.Bold = False
                    End If
                    If Trim(rz6) <> Nothing Then
                        If Len(Trim(rz6)) = 1 Then
                            objContent.range.Font.Bold = True
                            n1 = Trim(rz6)
                            g1 = rz5
                        End If
                        objContent.range.Text = rz6 & vbCrLf
                        objContent.range.Font.Bold = False
                    End If
                    If Trim(rz5) <> Nothing Then
                        If Len(Trim(rz5)) = 1 Then
                            objContent.range.Font.Bold = True
                            n1 = Trim(rz5)
                            g1 = rz4
                        End If
                        objContent.range.Text = rz5 & vbCrLf
                        objContent.range.Font.Bold = False
                    End If
                    If Trim(rz4) <> Nothing Then
                        If Len(Trim(rz4)) = 1 Then
                            objContent.range.Font.Bold = True
                            n1 = Trim(rz4)
                            g1 = rz3
                        End If
                        objContent.range.Text = rz4 & vbCrLf
                        objContent.range.Font.Bold = False
                    End If
                    If Trim(rz3) <> Nothing Then
                        If Len(Trim(rz3)) = 1 Then
                            objContent.range.Font.Bold = True
                            n1 = Trim(rz3)
                            g1 = rz2
                        End If
                        objContent.range.Text = rz3 & vbCrLf
                        objContent.range.Font.Bold = False
                    End If
                    If Trim(rz2) <> Nothing Then
                        If Len(Trim(rz2)) = 1 Then
                            objContent.range.Font.Bold = True
                            n1 = Trim(rz2)
                            g1 = rz1
                        End If
                        objContent.range.Text = rz2 & vbCrLf
                        objContent.range.Font.Bold = False
                    End If
                    If Trim(rz1) <> Nothing Then
                        If Len(Trim(rz1)) = 1 Then
                            objContent.range.Font.Bold = True
                            n1 = Trim(rz1)
                            g1 = rzCyfry
                        End If
                        objContent.range.Text = rz1 & vbCrLf
                        objContent.range.Font.Bold = False
                    End If
                    ' g1 becomes the two digits under the apex, joined. For a row "  1 3 ", Left
                    ' of the trimmed text gives "1" and the trimmed Right(2) gives "3", which
                    ' yields "13".
                    g1 = VB.Left(Trim(g1), 1) & Trim(VB.Right(g1, 2))
                    objContent.range.Text = rzCyfry & vbCrLf
                    objContent.range.Font.Bold = True
                    objContent.range.Text = rzLitery & vbCrLf
                    objContent.range.Font.Bold = False
                    objContent.range.Font.Name = "Times New Roman"

                    ' Wypisujemy tył mocy imienia
                    If n1 = 1 Then
                        wyraz = "1 - Sukces, który jest pewny, może przyjść później niż się go spodziewamy ale jest zapewniony."
                    ElseIf n1 = 2 Then
                        wyraz = "2 - Do sukcesu potrzebne są działania międzynarodowe, przyjaciele za granicą podają pomocną dłoń."
                    ElseIf n1 = 3 Then
                        wyraz = "3 - Radość z dnia codziennego i z życia, ułatwienia w realizacji planów przez przychylność przyjaciół."
                    ElseIf n1 = 4 Then
                        wyraz = "4 - Konsekwencja w działaniu, zdolności manualne, doskonały rzemieślnik, talent administracyjny i organizacyjny."
                        If g1 = "22" Then
                            wyraz = wyraz & vbCrLf & "4 z 22 - Sukces międzynarodowy i korzystne wyjazdy za granicę."
                        ElseIf g1 = "13" Then
                            wyraz = wyraz & vbCrLf & "4 z 13 - Spowolnienia finansowe i nieoczekiwane wydatki."
                        End If
                    ElseIf n1 = 5 Then
                        wyraz = "5 - Zmysł handlowy, genialny zmysł obserwatora oraz zdolności do energoterapii i pracy z energią."
                        If g1 = "14" Then
                            wyraz = wyraz & vbCrLf & "5 z 14 - Konflikty z otoczeniem, może skierować doświadczenia na konfrontację z używkami, hazardem i rozwiązłością, ma tendencje do zniewolenia."
                        End If
                    ElseIf n1 = 6 Then
                        wyraz = "6 - Dobre zarządzanie, ważna jest rodzina, sukces to ciepło ogniska domowego i działania artystyczne po cichu, talent kopisty i projektanta."
                        If g1 = "33" Then
                            wyraz = wyraz & vbCrLf & "6 z 33 - Energia pochodzi z wcieleń proroka, duża nadwrażliwość emocjonalna na niskie wibracje, rozwija połączenia intuicji i serca z wiedzą i mądrością życia."
                        End If
                    ElseIf n1 = 7 Then
                        wyraz = "7 - Wybitna inteligencja, samouk, intuicja 10 często prowadzenie przez siły wyższe, indywidualność pochodzenia szlacheckiego, zdolności filozoficzne i wynalazcze."
                        If g1 = "16" Then
                            wyraz = wyraz & vbCrLf & "7 z 16 - Uczy doceniania siebie, akceptacji rodziny z której pochodzi, taką jaka ona jest oraz wyboru odpowiedniego partnera do życia."
                        End If
                    ElseIf n1 = 8 Then
                        wyraz = "8 - Wybitne zdolności przywódcze na poziomie generała, zdolności taktyczne i wysoka odporność psychiczna i fizyczna, talenty wojownika i szamana uzdrowiciela."
                        If g1 = "17" Then
                            wyraz = wyraz & vbCrLf & "8 z 17 - Znajduje się pod szczególną opieką sił wyższych i z każdej sytuacji losowej potrafi wyjść obronną ręką."
                        ElseIf g1 = "26" Then
                            wyraz = wyraz & vbCrLf & "8 z 26 - Powinno się szanować swoje ciało, dbać o odpowiednie pożywienie, dbać o ruch dla zdrowia i o swoją sprawność fizyczną."
                        End If
                    ElseIf n1 = 9 Then
                        wyraz = "9 - Przewodnik, który inicjuje innych do działania, dając im zadania i inspiracje, przekazuje etykę w którą wierzy, posiada talenty do szeroko pojętej fizjoterapii i fizykoterapii ciała."
                        If g1 = "27" Then
                            wyraz = wyraz & vbCrLf & "9 z 27 - Posiada dorobek duszy: Wielką Moc Duchową przez kontakt z naturą, medytacje i modlitwy, podróże poza ciało i osobisty kontakt z przewodnikami duchowymi, może wnosić dobro i światłość w życie innych ludzi."
                        ElseIf g1 = "36" Then
                            wyraz = wyraz & vbCrLf & "9 z 36 - Wybitny artysta obdarzony talentem rytmicznym i tanecznym, zdolny odnieść sukces artystyczny i transformować ludzką świadomość na wyższą, adekwatnie do posiadanej własnej świadomości i etyki działania."
                        ElseIf g1 = "63" Then
                            wyraz = wyraz & vbCrLf & "9 z 63 - Wybitny artysta obdarzony talentem rytmicznym i tanecznym, zdolny odnieść sukces artystyczny i transformować ludzką świadomość na wyższą, adekwatnie do posiadanej własnej świadomości i etyki działania."
                        End If
                    End If

                    objContent.range.Font.Bold = False
                    ' The heading for the apex meaning differs only in that single-name mode adds
                    ' an attribution after the text.
                    If chkKsiazka.Checked Then
                        objContent.range.text = "Znaczenie cyfry " & n1.ToString & " na szczycie piramidy:" & vbLf
                    Else
                        objContent.range.text = "Znaczenie cyfry " & n1.ToString & " na szczycie piramidy wg Janiny Przykładowej:" & vbLf
                    End If
                    objContent.range.text = wyraz
                    objContent.Range.InsertParagraphAfter()
                Next i ' Koniec analizy 

                ' Italic applies to the text written after the loop, which is the closing line in
                ' single-name mode.
                objContent.range.font.italic = True

                If chkKsiazka.Checked = False Then
                    objContent.Range.InsertParagraphAfter()
                    objContent.range.text = "Analiza imienia w oparciu o Słownik Imion Numerologicznych Janiny Przykładowej"
                End If
                WordApp.Visible = False
                ' Alerts are turned off on the hidden Word instance before the document is closed
                ' and the reference dropped.
                WordApp.Displayalerts = False
                WordApp.ActiveDocument.Close()
                WordApp = Nothing
                ' ksiazka goes back to 0, the value it held before the loop set it to 1.
                ksiazka = 0
                Me.Cursor = Cursors.Default
                ' The file name in the message is built from imie(l) and the extension that
                ' iDruk(23) picks, matching the single-name save above.
                If iDruk(23) = "T" Then
                    MsgBox("Analiza imienia " & imie(l) & " została zapisana w pliku " + Application.StartupPath + "\Imiona_Word\" & "Analiza imienia " & imie(l) & ".docx", MsgBoxStyle.Information, "Analiza imion")
                Else
                    MsgBox("Analiza imienia " & imie(l) & " została zapisana w pliku " + Application.StartupPath + "\Imiona_Word\" & "Analiza imienia " & imie(l) & ".odt", MsgBoxStyle.Information, "Analiza imion")
                End If
                Exit Try

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox("Microsoft Word nie jest zainstalowany lub dostępny. Nie można zapisać pliku.", MsgBoxStyle.Critical)
                Exit Try
            End Try
        Else
            Me.Cursor = Cursors.Default
            ksiazka = 0
            ' Without Word output, l is set to the current record and l0, wyrazObraz and partra
            ' are assigned before this form is hidden and frm1 is shown.
            l = txtRecord.Text
            l0 = 8
            wyrazObraz = "1"
            partra = ""
            Me.Hide()
            Call menuHide()
            ' Archiwum, left in the menu by a Yi Jing chart before Menu (menuHide keeps it), is hidden:
            ' the analysis has no archive, and chosen here it hid frmEzo and the analysis.
            frmEzo.mnuArch.Visible = False
            frmEzo.Hide()
            wloz = True
            ' frm1's parent is set before its window exists: set in its Load, it recreates the
            ' window, and under Mono the closed form then still gets the old window's messages.
            frm1.MdiParent = frmEzo
            frm1.Show()
            aktywna = True
            frmEzo.Show()
            ' Under Mono frm1, once hidden, stays hidden when shown while frmEzo is hidden: it is
            ' shown again now.
            frm1.Show()
        End If
        ' The fields saved at the start are restored here, overwriting whatever the loop or frm1
        ' setup left in them. CurrentRecord follows the restored record.
        txtRecord.Text = zapRecord
        txtWibracja.Text = zapWibracja
        cboImiona.Text = zapImiona
        CurrentRecord = txtRecord.Text
    End Sub
#End Region
End Class
