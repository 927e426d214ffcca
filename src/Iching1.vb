''' <summary>
''' Builds a 64-by-7 table of hexagram and line labels, then uses it to look up interpretation text
''' in a plain-text report file and show the result in the editor form. The report file is one of
''' two, picked by the gender option. interpretujIching writes a heading and the present situation.
''' Then, except in clock mode, it adds the changing lines and the situation after the change.
''' cbIcing does a single lookup for the label chosen in the combo box, which ichingowySpis fills.
''' Each lookup sets naglowek, with the file open under spisnum, before calling wyszukajOpis.
''' </summary>
Module Iching1
    Public Sub SpisIching()
        For wiersz As Byte = 1 To 64
            Ichin(wiersz, 0) = "hex." & wiersz.ToString
            For kolumna As Byte = 1 To 6
                ' Str(3) gives " 3" with a leading space, and Right keeps only the digit, so row
                ' 5, column 3 becomes "hex.5 linia 3".
                Ichin(wiersz, kolumna) = Ichin(wiersz, 0) & " linia " & Microsoft.VisualBasic.Right(Str(kolumna), 1)
            Next
        Next

    End Sub
    Public Sub naglowekIching()
        If frmEdytor.optKobieta.Checked = True Then
            spisRPT = "interpre\iching.k"
        Else
            spisRPT = "interpre\iching.m"
        End If

    End Sub
    Public Sub interpretujIching()
        Dim aw1 As String


        On Error GoTo bladiching

        CurrentFileName = Nothing
        ' Closes any file still open under the old number before a fresh number is taken.
        If spisnum > 0 Then
            FileClose(spisnum)
        End If
        spisnum = FreeFile()

        If forma = "Icing" Then
            frmIcing.Opacity = 0.5
        ElseIf forma = "Iching" Then
            frmIching.Opacity = 0.5
        Else
            frm1.Opacity = 0.5
        End If


        frmEdytor.Show()

        ' An aw code not listed here leaves aw1 unassigned in the heading.
        If aw = "ze" Then aw1 = "zegar - czas komputerowy"
        If aw = "zg" Then aw1 = "dywinacja zegarowa"
        If aw = "kl" Then aw1 = "liczenie komputerowe łodyg krwawnika"
        If aw = "tl" Then aw1 = "liczenie własne łodyg krwawnika"
        If aw = "km" Then aw1 = "rzuty komputerowe trzema monetami"
        If aw = "im" Then aw1 = "rzuty inicjowane trzema monetami"
        If aw = "tm" Then aw1 = "rzuty własne trzema monetami"

        If pytanko = vbNullString Then
            linia1 = vbCrLf & Space(21) & "Y I   J I N G   " & UCase(aw1) & vbCrLf & "Data: " & datadew & vbCrLf & vbCrLf
        Else
            linia1 = vbCrLf & Space(21) & "Y I   J I N G   " & UCase(aw1) & vbCrLf & "Pytanie: " & pytanko & vbCrLf & "Data: " & datadew & vbCrLf & vbCrLf
        End If

        linia1 = linia1 & Space(21) & "O B E C N A   S Y T U A C J A:" & vbCrLf & vbCrLf

        frmEdytor.RichTextBox1.Text = vbNullString
        frmEdytor.RichTextBox1.Refresh()

        naglowekIching()
        FileClose(spisnum)
        FileOpen(spisnum, spisRPT, OpenMode.Input)

        ' Slot 0 of opisic is the present hexagram, slots 1–6 are the changing lines and slot 7 is
        ' the hexagram after the change.
        naglowek = opisic(0)
        wyszukajOpis()

        If aw = "ze" Then
            For n As Byte = 1 To 6
                If opisic(n) <> vbNullString Then
                    naglowek = opisic(n)
                    wyszukajOpis()
                End If
            Next
            ' Clearing slot 7 makes clock mode skip the change section, so its lines follow the
            ' present situation directly.
            opisic(7) = vbNullString
        End If

        If opisic(7) <> vbNullString Then
            linia1 = linia1 & vbCrLf & Space(21) & "P R Z Y C Z Y N Y   Z M I A N Y   S Y T U A C J I:" & vbCrLf & vbCrLf
            For n As Byte = 1 To 6
                If opisic(n) <> vbNullString Then
                    naglowek = opisic(n)
                    wyszukajOpis()
                End If
            Next
            ' Input mode only reads forward, so the file is reopened to search for the resulting
            ' hexagram from the start.
            FileClose(spisnum)
            FileOpen(spisnum, spisRPT, OpenMode.Input)
            linia1 = linia1 & vbCrLf & Space(21) & "S Y T U A C J A   P O   P R Z E M I A N I E:" & vbCrLf & vbCrLf
            naglowek = opisic(7)
            wyszukajOpis()
        End If

        FileClose(spisnum)
        ' Resetting spisnum to zero makes the next spisnum > 0 check skip FileClose.
        spisnum = Nothing
        frmEdytor.Text = "Edytor   "
        frmEdytor.RichTextBox1.Text = linia1

        Exit Sub
bladiching:
        błąd()
    End Sub
    Public Sub ichingowySpis()
        frmEdytor.cboIching.Visible = True
        ' Fills the list only while the combo shows its placeholder text, adding 64 × 7 = 448
        ' labels.
        If frmEdytor.cboIching.Text = "spis Yi Jing" Then
            For wiersz4 As Byte = 1 To 64
                frmEdytor.cboIching.Items.Add(Ichin(wiersz4, 0))
                For kolumna4 As Byte = 1 To 6
                    Ichin(wiersz4, kolumna4) = Ichin(wiersz4, 0) & " linia " & Microsoft.VisualBasic.Right(Str(kolumna4), 1)
                    frmEdytor.cboIching.Items.Add(Ichin(wiersz4, kolumna4))
                Next
            Next
        End If
    End Sub
    Public Sub cbIcing()
        On Error GoTo blad

        ' A korekta of 1 clears earlier output, so only the chosen entry is shown.
        If korekta = 1 Then
            linia1 = vbNullString
            frmEdytor.RichTextBox1.Text = vbNullString
        End If

        For wiersz6 As Byte = 1 To 64
            For kolumna6 As Byte = 0 To 6
                If frmEdytor.cboIching.Text = Ichin(wiersz6, kolumna6) Then
                    naglowekIching()
                    If spisnum > 0 Then FileClose(spisnum)
                    spisnum = FreeFile()
                    FileOpen(spisnum, spisRPT, OpenMode.Input)
                    ' The key is the row plus the column digit, padded to three characters: row 5,
                    ' column 2 gives "52", then "052", and row 12, column 0 gives "120".
                    naglowek = wiersz6.ToString & Microsoft.VisualBasic.Right(Str(kolumna6), 1)
                    If Len(naglowek) < 3 Then naglowek = "0" & naglowek
                    wyszukajOpis()
                    FileClose(spisnum)
                    spisnum = Nothing
                    ' Only the inner loop is left; the outer loop keeps scanning, but no other
                    ' label can match because every label is distinct.
                    Exit For
                End If

            Next

        Next

        frmEdytor.RichTextBox1.Text = linia1

        Exit Sub
blad:
        błąd()
    End Sub

End Module
