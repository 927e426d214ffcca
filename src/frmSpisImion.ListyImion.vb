' Exports the name list to Word documents and puts the record fields into an add mode, working on
' module-level state shared with the rest of the program. Both export handlers score every name
' the same way. Each letter's digit is looked up by its position in alfabet and litera, and is
' added to a vowel or a consonant total depending on samogloska. Each total passes through
' numereczek by way of the shared variable n1, and one line per name is then written into a Word
' document created through COM late binding. While the export runs, the record text boxes show
' progress; the handler saves their values first and restores them at the end. optAnalizaK picks
' the female or the male file name, and iDruk(23) picks the .docx or the .odt form.
Partial Public Class frmSpisImion
    Inherits System.Windows.Forms.Form

    Private Sub cmdDodaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDodaj.Click

        ' Add mode can be entered only when the combo box has one of these two background colours.
        ' The green set just below matches neither, so a second click while already adding only
        ' beeps.
        If cboImiona.BackColor <> Color.FromArgb(192, 192, 255) And cboImiona.BackColor <> Color.FromArgb(255, 192, 192) Then

            Beep() : Exit Sub

        End If

        frmEzo.Text = "D O D A W A N I E   I M I E N I A"
        txtRecord.BackColor = Color.FromArgb(192, 255, 192)
        txtWibracja.BackColor = Color.FromArgb(192, 255, 192)
        cboImiona.BackColor = Color.FromArgb(192, 255, 192)

        ' The new entry is numbered one past LastRecord, so with LastRecord = 250 the field shows
        ' 251.
        txtRecord.Text = (LastRecord + 1).ToString
        txtWibracja.Text = ""
        cboImiona.Text = ""

        MsgBox("Aby dodać imię do bazy imion wpisz imię i naciśnij przycisk Potwierdź" & vbCrLf & "Aby zrezygnować z dodania imienia naciśnij przycisk Anuluj.", MsgBoxStyle.Information, "DODAWANIE IMIENIA")
        cboImiona.Focus()
    End Sub

    Private Sub cmdPowrót_Click(sender As Object, e As EventArgs) Handles cmdPowrót.Click
        ' frmEzo is hidden with this form and shown before frmNumer: Mono leaves hidden a child shown
        ' again while its parent is hidden.
        Me.Hide()
        frmEzo.Hide()

        frmEzo.Show()
        frmNumer.Show()
    End Sub

    Private Sub cmdLista_Click(sender As Object, e As EventArgs) Handles cmdLista.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim last As Short, x As Short, At As Short, i As Short, j As Short, wordApp, wordDoc

            wordApp = CreateObject("Word.Application")
            ' wordDoc holds the paragraph added to the new document's content, not the document
            ' itself. Later font and text assignments go through its range.
            wordDoc = wordApp.Documents.Add.Content.Paragraphs.add


            ' The file is named and saved here, before any text is written. Both this branch and
            ' the one below follow the same pattern.
            If optAnalizaK.Checked = True Then


                ' If iDruk(23) is "T" the .docx file name is used, and any other value gives the
                ' .odt name. Each branch passes the FileFormat that matches its extension.
                If iDruk(23) = "T" Then
                    wordApp.ActiveDocument.SaveAs(FileName:=Application.StartupPath + "\Numerologia\ALFABETYCZNA LISTA ŻEŃSKICH IMION.docx", FileFormat:=12)
                Else
                    wordApp.ActiveDocument.SaveAs(FileName:=Application.StartupPath + "\Numerologia\ALFABETYCZNA LISTA ŻEŃSKICH IMION.odt", FileFormat:=23)
                End If

            Else

                If iDruk(23) = "T" Then
                    wordApp.ActiveDocument.SaveAs(FileName:=Application.StartupPath + "\Numerologia\ALFABETYCZNA LISTA MĘSKICH IMION.docx", FileFormat:=12)
                Else
                    wordApp.ActiveDocument.SaveAs(FileName:=Application.StartupPath + "\Numerologia\ALFABETYCZNA LISTA MĘSKICH IMION.odt", FileFormat:=23)
                End If

            End If

            last = LastRecord

            ' The font, underline and bold settings are applied before the heading is written,
            ' then underline and bold are switched off so the per-name lines that follow appear
            ' plain.
            wordDoc.range.font.Name = "Courier New"
            wordDoc.range.font.size = 11
            wordDoc.range.font.Underline = True
            wordDoc.range.font.bold = True
            If optAnalizaK.Checked = True Then
                wordDoc.range.Text = "ALFABETYCZNA LISTA IMION KOBIECYCH" & vbCrLf
            Else
                wordDoc.range.Text = "ALFABETYCZNA LISTA IMION MĘSKICH" & vbCrLf
            End If
            wordDoc.range.Font.Underline = False
            wordDoc.range.font.bold = False

            ' The loop below overwrites the three text boxes to show progress, so their current
            ' values are kept here and put back after the loop.
            zapRecord = txtRecord.Text
            zapWibracja = txtWibracja.Text
            zapImiona = cboImiona.Text

            ' This export walks records 1 to LastRecord, whereas cmdSort takes its count from
            ' LastIk or LastIm.
            For At = 1 To last

                ij = Len(imie(At))
                sumsam = 0 : sumspg = 0 : liczba = 0

                For x = 1 To ij

                    wyraz = Mid(imie(At), x, 1)

                    ' The character is searched for in the first 35 positions of alfabet, and its
                    ' digit is read from the same position in litera. A character found nowhere
                    ' adds nothing to either total.
                    For i = 1 To 35

                        If wyraz = Mid(alfabet, i, 1) Then

                            ' liczba is assigned a one-character string here and is then used in
                            ' addition, so the code relies on implicit conversion of that digit
                            ' character to a number.
                            liczba = Mid(litera, i, 1)

                            For j = 1 To 8

                                If wyraz = Mid(samogloska, j, 1) Then Exit For

                            Next

                            ' When no match is found among the first 8 characters of samogloska,
                            ' the loop leaves j at 9. So j < 9 means the letter counted as a
                            ' vowel, and its digit goes to sumsam; otherwise it goes to sumspg.
                            If j < 9 Then

                                sumsam = sumsam + liczba

                            Else

                                sumspg = sumspg + liczba

                            End If

                            suma = sumsam + sumspg

                            ' Only the first position where the character appears in alfabet is
                            ' used.
                            Exit For

                        End If

                    Next

                Next

                ' numereczek takes its input from n1 and hands its result back in n1, so each
                ' value is passed in and copied back one at a time. The order of these three lines
                ' does not matter, because suma was already summed before any reduction.
                n1 = sumsam : numereczek() : sumsam = n1
                n1 = sumspg : numereczek() : sumspg = n1
                n1 = suma : numereczek() : suma = n1

                ' Str puts a leading space before non-negative numbers. For example, At = 3 with
                ' totals 5, 2 and 7 gives " 3. NAME  5 + 2 = 7".
                wordDoc.range.Text = Str(At) & ". " & UCase(imie(At)) & " " & Str(sumsam) & " +" & Str(sumspg) & " =" & Str(suma) & vbCrLf

                txtRecord.Text = At.ToString
                txtWibracja.Text = suma.ToString
                cboImiona.Text = UCase(imie(At))

            Next

            ' Alerts are turned off before the document is closed, so Word does not raise a dialog
            ' while it runs hidden.
            wordApp.Visible = False
            wordApp.Displayalerts = False

            txtRecord.Text = zapRecord
            txtWibracja.Text = zapWibracja
            cboImiona.Text = zapImiona
            ' CurrentRecord is taken from the restored text box, so it points again at the record
            ' that was shown before the export.
            CurrentRecord = txtRecord.Text
            wordApp.ActiveDocument.Close()
            wordApp = Nothing
            Me.Cursor = Cursors.Default

            If optAnalizaK.Checked = True Then

                If iDruk(23) = "T" Then
                    MsgBox("Alfabetyczny spis imion żeńskich został zapisany w pliku " +
                       Application.StartupPath & "\Numerologia\ALFABETYCZNA LISTA ŻEŃSKICH IMION.docx",
                       vbInformation, "Alfabetyczny spis imion żeńskich")
                Else
                    MsgBox("Alfabetyczny spis imion żeńskich został zapisany w pliku " +
                       Application.StartupPath & "\Numerologia\ALFABETYCZNA LISTA ŻEŃSKICH IMION.odt",
                       vbInformation, "Alfabetyczny spis imion żeńskich")
                End If


            Else
                If iDruk(23) = "T" Then
                    MsgBox("Alfabetyczny spis imion męskich został zapisany w pliku " +
                       Application.StartupPath & "\Numerologia\ALFABETYCZNA LISTA MĘSKICH IMION.docx",
                       vbInformation, "Alfabetyczny spis imion męskich")
                Else
                    MsgBox("Alfabetyczny spis imion męskich został zapisany w pliku " +
                           Application.StartupPath & "\Numerologia\ALFABETYCZNA LISTA MĘSKICH IMION.odt",
                           vbInformation, "Alfabetyczny spis imion męskich")
                End If

            End If
        Catch ex As Exception
            ' Any exception raised anywhere in the Try block, not only a failure to create the
            ' Word object, ends up here with the same message.
            Me.Cursor = Cursors.Default
            MsgBox("Microsoft Word nie jest zainstalowany lub dostępny. Nie można zapisać pliku.",
                   MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub cmdSort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSort.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' This handler declares no local i, so the running line number assigned below is the
            ' shared i.
            Dim At As Short, wordApp As Object, wordDoc As Object, n As Short, m As Short, x As Short, k As Short, j As Short

            wordApp = CreateObject("Word.Application")
            wordDoc = wordApp.Documents.Add.Content.Paragraphs.add

            wordDoc.range.font.Name = "Courier New"
            wordDoc.range.font.size = 11
            wordDoc.range.font.bold = True
            wordDoc.range.font.underline = True

            If optAnalizaK.Checked = True Then

                If iDruk(23) = "T" Then
                    wordApp.ActiveDocument.SaveAs(FileName:=Application.StartupPath + "\Numerologia\SORT KOBIECYCH IMION WG WIBRACJI.docx", FileFormat:=12)
                Else
                    wordApp.ActiveDocument.SaveAs(FileName:=Application.StartupPath + "\Numerologia\SORT KOBIECYCH IMION WG WIBRACJI.odt", FileFormat:=23)
                End If

                wordDoc.range.Text = "LISTA POSORTOWANYCH IMION KOBIECYCH WG WIBRACJI" & vbCrLf

            Else

                If iDruk(23) = "T" Then
                    wordApp.ActiveDocument.SaveAs(FileName:=Application.StartupPath + "\Numerologia\SORT MĘSKICH IMION WG WIBRACJI.docx", FileFormat:=12)
                Else
                    wordApp.ActiveDocument.SaveAs(FileName:=Application.StartupPath + "\Numerologia\SORT MĘSKICH IMION WG WIBRACJI.odt", FileFormat:=23)
                End If

                wordDoc.range.Text = "LISTA POSORTOWANYCH IMION MĘSKICH WG WIBRACJI" & vbCrLf

            End If

            wordDoc.range.Font.bold = False
            wordDoc.range.font.underline = False

            ' In arithmetic, True converts to -1 and False to 0, so negating each product selects
            ' the count for the checked option. For example, with optAnalizaK checked and LastIk =
            ' 120, the result is -120 * -1 - LastIm * 0 = 120.
            lk = -LastIk * optAnalizaK.Checked - LastIm * optAnalizaM.Checked

            ' i numbers the output lines in the order they are written, separately from each
            ' name's record position.
            i = 1 : zapRecord = txtRecord.Text : zapWibracja = txtWibracja.Text : zapImiona = cboImiona.Text

            ' Every name is rescored on each pass of these two loops, 90 passes in all. A name is
            ' written only in the pass where its reduced vowel total equals n and its consonant
            ' total equals m. The output is therefore grouped by vowel total from 0 to 9, then by
            ' consonant total from 1 to 9. A name whose totals fall outside those ranges is not
            ' listed.
            For n = 0 To 9

                For m = 1 To 9

                    For At = 1 To lk

                        ij = Len(imie(At))
                        sumsam = 0 : sumspg = 0 : liczba = 0

                        For x = 1 To ij

                            wyraz = Mid(imie(At), x, 1)

                            For k = 1 To 35

                                If wyraz = Mid(alfabet, k, 1) Then

                                    liczba = Mid(litera, k, 1)

                                    For j = 1 To 8

                                        If wyraz = Mid(samogloska, j, 1) Then Exit For

                                    Next

                                    ' As in cmdLista, j reaches 9 only when the letter was not
                                    ' found among the vowels.
                                    If j < 9 Then

                                        sumsam = sumsam + liczba

                                    Else

                                        sumspg = sumspg + liczba

                                    End If

                                    suma = sumsam + sumspg

                                    Exit For

                                End If

                            Next

                        Next

                        n1 = sumsam : numereczek() : sumsam = n1
                        n1 = sumspg : numereczek() : sumspg = n1
                        n1 = suma : numereczek() : suma = n1

                        If sumsam = n And sumspg = m Then

                            wordDoc.range.Text = Str(i) & ". " & UCase(imie(At)) & " " & Str(sumsam) & " +" & Str(sumspg) & " =" & Str(suma) & vbCrLf
                            ' The text boxes show the line number just written rather than the
                            ' record number. They are restored after the loops finish.
                            txtRecord.Text = i.ToString : txtWibracja.Text = suma.ToString : cboImiona.Text = UCase(imie(At))
                            i += 1

                        End If

                    Next

                Next

            Next

            wordApp.Visible = False
            wordApp.DisplayAlerts = False

            txtRecord.Text = zapRecord : txtWibracja.Text = zapWibracja : cboImiona.Text = zapImiona
            CurrentRecord = txtRecord.Text
            wordApp.ActiveDocument.Close()
            wordApp = Nothing
            Me.Cursor = Cursors.Default

            If optAnalizaK.Checked = True Then
                If iDruk(23) = "T" Then
                    MsgBox("Spis imion żeńskich według ich wibracji został zapisany w pliku " +
                           Application.StartupPath & "\Numerologia\SORT KOBIECYCH IMION WG WIBRACJI.docx",
                           vbInformation, "Alfabetyczny spis imion żeńskich")
                Else
                    MsgBox("Spis imion żeńskich według ich wibracji został zapisany w pliku " +
                           Application.StartupPath & "\Numerologia\SORT KOBIECYCH IMION WG WIBRACJI.odt",
                           vbInformation, "Alfabetyczny spis imion żeńskich")
                End If
            Else
                If iDruk(23) = "T" Then
                    MsgBox("Spis imion męskich według ich wibracji został zapisany w pliku " +
                           Application.StartupPath & "\Numerologia\SORT MĘSKICH IMION WG WIBRACJI.docx",
                           vbInformation, "Alfabetyczny spis imion męskich")
                Else
                    MsgBox("Spis imion męskich według ich wibracji został zapisany w pliku " +
                           Application.StartupPath & "\Numerologia\SORT MĘSKICH IMION WG WIBRACJI.odt",
                           vbInformation, "Alfabetyczny spis imion męskich")
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Microsoft Word nie jest zainstalowany lub dostępny. Nie można zapisać pliku.",
                   MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
