' A text editor form for interpretation descriptions, built on RichTextBox1, that loads and saves
' plain text files through Visual Basic file numbers, finds and replaces with red highlighting,
' prints through PrintDocument1 and exports to a word-processor document. When korekta is 1 the
' edited text is not saved as its own file; mnuFileSave writes it back into the report file
' spisRPT in place of the entry under the heading naglowek. Much of its state is shared with other
' forms through module globals such as linia, linia1, korekta, CurrentFileName and edytuj. Find
' and replace share index, iloscZmian and temp. A replacement sets byłaZmiana, and mnuEditEnd then
' offers to save. Printing keeps the wrapped text in sr from the first page to the last.
Imports System.IO
Imports System
Imports System.Drawing.Printing
Imports System.Windows.Forms

Public Class frmEdytor
    ''' <summary>
    ''' Counters for the page-range pass started by cmdOK: nrStrony is the current page, ileWierszy
    ''' the lines counted on it, strona1..strona2 the requested range, and dlStrony the line count
    ''' at which zmienStrone turns the page.
    ''' </summary>
    Dim dlStrony As Integer
    Dim docIndex As Integer
    Dim edytnum As Integer
    Dim ileWierszy As Integer
    Dim lineIndex As Integer
    Dim nrStrony As Integer
    Dim savenum As Integer
    Dim strona1 As Integer
    Dim strona2 As Integer
    Dim wload As Integer

    ''' <summary>
    ''' printLine is the line reformatDoc builds. sciezka2 is the folder Save As records for its
    ''' FileOk handler. sr holds the wrapped print text between PrintPage calls, and Nothing means
    ''' the next page starts a new job and rebuilds it.
    ''' </summary>
    Dim printLine As String
    Private sciezka2 As String
    Dim sr As StringReader = Nothing

    ''' <summary>
    ''' index is where the next search starts in RichTextBox1.Text, and iloscZmian counts matches or
    ''' replacements. Both are shared by all the find and replace handlers and set back to 0 after
    ''' each run and when txtFind changes.
    ''' </summary>
    Dim index As Integer
    Dim iloscZmian As Integer

    ''' <summary>
    ''' Taken from frm1 when the form is built and updated by the colour menus, so the find handlers
    ''' can restore the user's background after clearing the red marks.
    ''' </summary>
    Dim kolorTła As System.Drawing.Color = frm1.BackColor
    Dim kolorTekstu As System.Drawing.Color = frm1.ForeColor

    ''' <summary>
    ''' temp is the copy of the text taken when marks are cleared; mnuEditEnd puts it back when a
    ''' replacement is not kept. byłaZmiana is set by the replace handlers.
    ''' </summary>
    Dim temp As String
    Dim nazwapliku As String
    Dim byłaZmiana As Boolean

    ''' <summary>
    ''' While True, QueryPageSettings forces fixed margins and portrait; mnuUstawienia clears it so
    ''' the page setup dialog's choices stay, and mnuUstawStandard sets it again.
    ''' </summary>
    Dim ustawMarginesy As Boolean = True

    Private Shared Function CzytajPlikTekstowy(ByVal nazwaPliku As String) As String()
        Dim lista As New List(Of String)()
        Try
            Return lista.ToArray()
        Catch ex As Exception
            MessageBox.Show("Błąd odczytu pliku " + nazwaPliku + " (" + ex.Message + ")")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Walks the global linia one character at a time into printLine, with docIndex 1-based as Mid
    ''' needs, then counts the finished line toward the page. ileWierszy reaching dlStrony turns the
    ''' page through zmienStrone.
    ''' </summary>
    Private Sub reformatDoc()

        docIndex = 1
        lineIndex = 0

        Dim znak As String
        Dim position As Integer = 0

        printLine = ""

        Do While docIndex <= Len(linia)
            znak = Mid(linia, docIndex, 1)   'get it
            position = position

            If position > 10000 Then
                truncateLine()
                Dim c As Integer = nrStrony
                Dim s As Integer = strona1
                printLine = ""
                lineIndex = 0
                position = 0
                ileWierszy += 1
                If ileWierszy >= dlStrony Then
                    Call zmienStrone()
                End If
                ' Once the count has passed the last requested page there is nothing more to go
                ' through.
                If nrStrony > strona2 Then Exit Do
                Continue Do
            End If

            printLine = printLine + znak
            lineIndex = lineIndex + 1

            docIndex = docIndex + 1
        Loop

        ' The line just read counts as one more line only while the count is still inside the
        ' requested range.
        If nrStrony <= strona2 Then

            Dim c As Integer = nrStrony
            Dim s As Integer = strona1
            ileWierszy += 1
            If ileWierszy >= dlStrony Then
                Call zmienStrone()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Each character of linia is raised by its 1-based position Mod 11 (Mod binds before +).
    ''' Example: "AA" gives codes 65+1 and 65+2, so "BC"; the 11th character is shifted by 0.
    ''' mnuFileSave undoes the same shift when it reads a heading.
    ''' </summary>
    Sub szyfruj() 'szyfruje linia
        Dim i As Integer
        ' This local shadows the field temp, so the copy mnuEditEnd relies on is left alone.
        Dim temp As String
        Dim la As Integer
        temp = ""
        ' An empty line is left as it is.
        If linia = "" Then Exit Sub
        Dim x As Integer = Len(linia)
        la = 1
        Do While la <= x
            i = Asc(Mid(linia, la, 1)) + la Mod 11
            temp = temp + Chr(i)
            la = la + 1
        Loop
        linia = temp
    End Sub

    ''' <summary>
    ''' Steps lineIndex and docIndex back together to the last space in printLine, so the characters
    ''' after that space are read again by reformatDoc for the next line.
    ''' </summary>
    Private Sub truncateLine()

        Dim znak As String = Mid(printLine, lineIndex, 1)

        'searching backwards...
        While znak <> " "
            lineIndex = lineIndex - 1
            docIndex = docIndex - 1

            znak = Mid(printLine, lineIndex, 1)
        End While

    End Sub
    Private Sub ZapiszDoPlikuTekstowego(ByVal nazwaPliku As String, ByVal tekst As String())
        ' zapis pliku
    End Sub
    ''' <summary>
    ''' Starts a new page: the line count on the page goes back to 0 and the page number goes up by
    ''' one.
    ''' </summary>
    Sub zmienStrone()
        ileWierszy = 0
        nrStrony = nrStrony + 1

        Dim c As Integer = nrStrony - 1
        Dim s As Integer = strona1
    End Sub
    ''' <summary>
    ''' Prepares for switching to a description list: leaving report editing also drops the file
    ''' name, and the current text is kept in linia1.
    ''' </summary>
    Public Sub zrodlo()

        If korekta = 1 Then
            CurrentFileName = ""
            mnuFileSave.Enabled = True
        End If
        korekta = 0
        mnuFileSave.Enabled = True
        cboNumer.Visible = False
        cboIching.Visible = False
        ' linia1 keeps the text as it stands before the list is shown.
        linia1 = RichTextBox1.Text
    End Sub
    ''' <summary>
    ''' Writes the text to the chosen name, with ".txt" added when the name lacks it. The file is
    ''' then read back line by line and written again, each line ending in vbCrLf.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk

        ' wywołanie po pliku zapisu

        If Microsoft.VisualBasic.Right(SaveFileDialog1.FileName, 4) = ".txt" Then
            CurrentFileName = SaveFileDialog1.FileName
            savenum = FreeFile()
            FileOpen(savenum, CurrentFileName, OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
        Else
            savenum = FreeFile()
            FileOpen(savenum, SaveFileDialog1.FileName & ".txt", OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
        End If
        Me.Text = "EZOTERYK 2.0 DEMO      Opis  " & CurrentFileName
        Print(savenum, RichTextBox1.Text)
        FileClose(savenum)
        Me.Text = "EZOTERYK 2.0 DEMO      " & SaveFileDialog1.FileName
        CurrentFileName = SaveFileDialog1.FileName
        ' Only a Windows path starts with a drive letter; elsewhere there is no drive to change.
        If Mid(sciezka2, 2, 1) = ":" Then ChDrive(Microsoft.VisualBasic.Left(sciezka2, 1))
        ' The current directory becomes the folder Save As recorded in sciezka2.
        ChDir(sciezka2)
        FileOpen(savenum, CurrentFileName, OpenMode.Input)
        linia1 = ""
        ' LineInput drops line endings, so vbCrLf is added back to each line. The loop reads
        ' before its first EOF test, so the file needs at least one line; Save As refuses an empty
        ' text, so there is one.
        Do
            linia1 = linia1 & LineInput(savenum) & vbCrLf
        Loop Until EOF(savenum)
        FileClose(savenum)
        ' The file is removed and written again from linia1, the line-by-line copy.
        Kill(CurrentFileName)
        FileOpen(savenum, CurrentFileName, OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
        Print(savenum, linia1)
        FileClose(savenum)
    End Sub
    ''' <summary>
    ''' Shows the find controls and hides the rename ones; cmdFind sits at 535 here and at 469 in
    ''' the rename layout.
    ''' </summary>
    Private Sub mnuFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditFind.Click
        optKobieta.Visible = False
        optMezczyzna.Visible = False
        lblFind.Visible = True
        txtFind.Visible = True
        txtRename.Visible = False
        chkFind.Visible = True
        cmdFind.Left = 535
        cmdFind.Visible = True
        cmdRename.Visible = False
        cmdRenameAll.Visible = False
        cmdFindAll.Visible = True
        txtFind.Focus()
    End Sub
    Private Sub optOdDo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOdDo.Click
        txtOd.Focus()
    End Sub

    Private Sub cboIcing_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboIching.Leave
        cboIching.Visible = False
    End Sub

    ''' <summary>
    ''' Counts pages over a temporary copy of the text for the range chosen in fraDruk. Example:
    ''' "all" gives 1..100; "from 0 to 0" becomes 1..100; "from 5 to 3" stops at once.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' drukowanie strony 
        fraDruk.Visible = False
        ' An empty text has no line to read and no page to go through.
        If RichTextBox1.Text = "" Then Exit Sub
        If optCałość.Checked Then
            strona1 = 1
            strona2 = 100
        Else
            strona1 = Convert.ToInt32(txtOd.Value)
            strona2 = Convert.ToInt32(txtDo.Value)
            If strona1 < 1 Then strona1 = 1
            If strona2 < 1 Then strona2 = 100
            If strona1 > strona2 Then Exit Sub
        End If

        ' Any file still open under the old number is closed before the number is taken again.
        FileClose(druknum)
        druknum = FreeFile()
        ' The text is written to druk.prn and read back, so LineInput can hand over one line at a
        ' time.
        FileOpen(druknum, "druk.prn", OpenMode.Output)
        Print(druknum, RichTextBox1.Text)
        FileClose(druknum)
        FileOpen(druknum, "druk.prn", OpenMode.Input)
        nrStrony = 1
        ileWierszy = 0

        Do
            linia = LineInput(druknum)

            ' A line starting with 23 spaces within three lines of the page end starts a new page
            ' instead of being split across two.
            If ileWierszy >= dlStrony - 3 And Microsoft.VisualBasic.Left(linia, 23) = Space(23) Then
                Call zmienStrone()
            End If

            reformatDoc()
        Loop While nrStrony <= strona2 AndAlso Not EOF(druknum)
        If nrStrony <= strona2 Then

            For k As Integer = 1 To dlStrony - ileWierszy
                Dim m As Integer
                m = k Mod 30
            Next
            Dim c As Integer = nrStrony
            Dim s As Integer = strona1

        End If
        ' The temporary file is closed and deleted, and the cursor goes back to the default.
        FileClose(druknum)
        Kill("druk.prn")
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Anuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Anuluj.Click
        fraDruk.Visible = False
    End Sub

    ''' <summary>
    ''' Report editing (korekta = 1) merges the text into spisRPT through a temporary file;
    ''' otherwise the text is written to nazwapliku, which mnuFile_Click makes sure is set before
    ''' Save is offered.
    ''' </summary>
    Private Sub mnuFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSave.Click

        If RichTextBox1.Text <> "" Then
            If korekta = 1 Then
                Me.Cursor = Cursors.WaitCursor
                ' pisz is the merge state. 0 copies lines until the heading is met, 1 writes the
                ' edited text, 2 drops the old entry until the next control-character line, and 3
                ' copies the rest.
                pisz = 0
                Dim x2 As Integer
                Dim przesuniecie As Integer
                Dim x1 As Integer
                Dim i As Integer
                Dim naglowek1 As String
                naglowek1 = ""

                ' A number above 0 marks a file still open from an earlier run; the numbers are
                ' zeroed after closing below.
                If spisnum > 0 Then FileClose(spisnum)
                spisnum = FreeFile()
                FileOpen(spisnum, "druk.prn", OpenMode.Output)
                Print(spisnum, RichTextBox1.Text)
                FileClose(spisnum)
                FileOpen(spisnum, "druk.prn", OpenMode.Input)
                If spisnum1 > 0 Then FileClose(spisnum1)
                spisnum1 = FreeFile()
                FileOpen(spisnum1, spisRPT, OpenMode.Input)
                If spisnum2 > 0 Then FileClose(spisnum2)
                spisnum2 = FreeFile()
                FileOpen(spisnum2, Application.StartupPath & "\interpre\temp.txt", OpenMode.Output)
                Do
                    linia = LineInput(spisnum1)

                    ' Empty lines of spisRPT are dropped in every state.
                    If linia = "" Then
                    ElseIf pisz = 0 Then
                        ' Lines before the entry are copied as stored, stored headings included.
                        Print(spisnum2, linia & vbCrLf)
                        x1 = Asc(linia)
                        ' A stored heading starts with its length as a character code below 32,
                        ' and its second character gives the offset of the shifted text. Example:
                        ' length 3, offset 2 reads characters 3 to 5 and subtracts 3, 4 and 5 from
                        ' their codes.
                        If x1 < 32 And x1 = Len(naglowek) Then
                            przesuniecie = Asc(Mid(linia, 2, 1))
                            naglowek1 = ""
                            For i = przesuniecie + 1 To x1 + przesuniecie
                                x2 = Asc(Mid(linia, i, 1)) - i Mod 11
                                naglowek1 = naglowek1 & Chr(x2)
                            Next
                            linia = naglowek1
                        End If
                        ' The decoded heading matching naglowek marks the start of the entry being
                        ' replaced.
                        If linia = naglowek Then
                            pisz = 1
                        End If
                    ElseIf pisz = 1 Then
                        ' All of druk.prn is written, each line shifted by szyfruj, except a line
                        ' that is the heading itself.
                        Do
                            linia = LineInput(spisnum)
                            If Trim(linia) <> naglowek Then
                                szyfruj()
                                Print(spisnum2, linia & vbCrLf)
                            End If
                        Loop Until EOF(spisnum)
                        pisz = 2
                    ElseIf pisz = 2 Then
                        ' Old entry lines are skipped until one starts with a control character,
                        ' the next heading, which is kept.
                        If Asc(linia) < 32 Then
                            Print(spisnum2, linia & vbCrLf)
                            pisz = 3
                        End If
                    Else
                        Print(spisnum2, linia & vbCrLf)
                    End If
                Loop Until EOF(spisnum1)
                ' The numbers are closed together and zeroed so the next save does not close them
                ' again.
                FileClose(spisnum, spisnum1, spisnum2)
                spisnum = 0
                spisnum1 = 0
                spisnum2 = 0
                Kill(spisRPT)
                Kill("druk.prn")
                ' The temporary file takes the place of the old spisRPT.
                Rename(Application.StartupPath & "\interpre\temp.txt", spisRPT)
                Me.Cursor = Cursors.Default
            Else
                savenum = FreeFile()
                FileOpen(savenum, nazwapliku, OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
                Print(savenum, RichTextBox1.Text)
                FileClose(savenum)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fits the text box to the form and marks the editor as active; FormClosed clears edytuj.
    ''' </summary>
    Private Sub frmEdytor_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        RichTextBox1.Width = Me.Width - 48
        RichTextBox1.Left = 18
        RichTextBox1.Top = 50
        RichTextBox1.Height = Me.Height - 100
        edytuj = True
    End Sub

    ''' <summary>
    ''' Clears the editing state and brings back the form that opened the editor: frm1 when wyrazik
    ''' is "frm1", otherwise frmIcing or frmIching by forma.
    ''' </summary>
    Private Sub frmEdytor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        cboNumer.Visible = False
        cboIching.Visible = False
        CurrentFileName = ""
        linia1 = ""
        korekta = 0
        RichTextBox1.Text = ""
        ' frmEzo is hidden during the switch and shown again at full opacity at the end.
        frmEzo.Hide()
        Me.Hide()
        If wyrazik = "frm1" Then
            wyrazik = "edytor"
            frm1.Show()
            aktywna = True
            Call przyciski()
            Call menuDrukShow()
            frm1.Opacity = 1
        ElseIf forma = "Icing" Then
            wyrazik = "edytor"
            frmIcing.Show()
            frmIcing.Opacity = 1
        ElseIf forma = "Iching" Then
            wyrazik = "edytor"
            frmIching.Show()
            frmIching.Opacity = 1
        End If
        edytuj = False
        Call menuTak()
        frmEzo.Show()
        frmEzo.Opacity = 1
    End Sub

    Private Sub frmEdytor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = frm1.BackColor
        RichTextBox1.BackColor = frm1.BackColor
        RichTextBox1.ForeColor = frm1.ForeColor
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\Opisy"
        ' The headings of the numerological and Yi Jing descriptions that cboNumer and cboIching
        ' list.
        SpisNumer()
        SpisIching()

        mnuOpisy.Visible = False
        ' When l0 is 1 and the birth date fields match one of two fixed values, the matching
        ' sample description is loaded, its sex option is set and the other one is disabled.
        If l0 = 1 And ybior = 1985 And mbior = 4 And dbior = 14 Then
            nazwapliku = Application.StartupPath & "\Opisy\Kowalski Klaudiusz.txt"
            optMezczyzna.Checked = True
            optKobieta.Checked = False
            optKobieta.Enabled = False
            edytnum = FreeFile()
            FileOpen(edytnum, nazwapliku, OpenMode.Input)
            linia1 = ""
            Do
                linia1 = linia1 & LineInput(edytnum) & vbCrLf
            Loop Until EOF(edytnum)
            RichTextBox1.Text = linia1
            FileClose(edytnum)

        ElseIf l0 = 1 And ybior = 1988 And mbior = 7 And dbior = 1 Then
            nazwapliku = Application.StartupPath & "\Opisy\Malinowska Marcelina.txt"
            optKobieta.Checked = True
            optMezczyzna.Checked = False
            optMezczyzna.Enabled = False
            edytnum = FreeFile()
            FileOpen(edytnum, nazwapliku, OpenMode.Input)
            linia1 = ""
            Do
                linia1 = linia1 & LineInput(edytnum) & vbCrLf
            Loop Until EOF(edytnum)
            RichTextBox1.Text = linia1
            FileClose(edytnum)

        End If
        ' A sample description loaded above is the file of the text, as an opened one is.
        CurrentFileName = nazwapliku
        ' The menus end up visible; the first settings are overridden just below.
        mnuFile.Visible = True
        mnuNumer.Visible = False
        mnuNumerologiczne.Visible = False
        frmEzo.Opacity = 0.8

        mnuFile.Visible = True
        mnuNumer.Visible = True
        mnuNumerologiczne.Visible = True

        mnuIching.Visible = True
        mnuIchingowe.Visible = True
        If forma = "Iching" Then
            ' For Yi Jing, przemiana takes whether frmEzo's mnuPo item is visible.
            przemiana = frmEzo.mnuPo.Visible
        End If
        Call menuNie()

        Me.Left = frmEzo.Left
        frmEzo.Opacity = 0.8


    End Sub

    Private Sub mnuEditCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditCopy.Click

        ' The clipboard is emptied first, so copying with no selection leaves it empty.
        ' Clipboard.SetText does not accept an empty string, hence the check.
        Clipboard.Clear()
        If RichTextBox1.SelectedText <> "" Then Clipboard.SetText(RichTextBox1.SelectedText)

    End Sub

    Private Sub mnuEditCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditCut.Click
        RichTextBox1.Cut()
    End Sub

    Private Sub mnuEditPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditPaste.Click
        RichTextBox1.Paste()
    End Sub

    ''' <summary>
    ''' Starts an empty text and shows the sex options.
    ''' </summary>
    Private Sub mnuFileNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileNew.Click
        optKobieta.Visible = True
        optMezczyzna.Visible = True
        RichTextBox1.Text = ""
        Me.Text = "EZOTERYK 2.0 DEMO      E D Y T O R"
        CurrentFileName = ""
        ' The new text has no file yet: Zapisz is not offered until Zapisz jako gives it one.
        nazwapliku = ""
        mnuFileSave.Enabled = False
        byłaZmiana = False
        korekta = 0
        linia1 = ""
    End Sub

    ''' <summary>
    ''' Leaving report editing clears the text and disables Save As. The dialog's FileOk handler
    ''' loads the file before ShowDialog returns.
    ''' </summary>
    Private Sub mnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOpen.Click
        optKobieta.Visible = False
        optMezczyzna.Visible = False
        If korekta = 1 Then
            mnuFileSaveAs.Enabled = False
            RichTextBox1.Text = ""
        Else
            mnuFileSaveAs.Enabled = True
        End If

        CurrentFileName = ""
        korekta = 0
        linia1 = ""

        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = Application.StartupPath & "\opisy"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' if file was chosen:
            nazwapliku = OpenFileDialog1.FileName

            ' The person's name is taken from between the last slash and ".txt". Example:
            ' "C:\Opisy\ab cd.txt" scans back from "d", counts k = 5 and stops at the slash at j =
            ' 9, giving "ab cd".
            If Microsoft.VisualBasic.Right(nazwapliku, 3) = "txt" Then
                k = 0
                For i2 As Int16 = Len(nazwapliku) - 4 To 1 Step -1
                    wyraz = Mid(nazwapliku, i2, 1)
                    If wyraz = "\" Or wyraz = "/" Then
                        j = i2
                        Exit For
                    Else : k += 1
                    End If
                Next i2
                osobabior = Mid(nazwapliku, j + 1, k)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads the chosen file, with vbCrLf after each line. The loop reads before its first EOF
    ''' test, so the file needs at least one line.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        edytnum = FreeFile()
        FileOpen(edytnum, OpenFileDialog1.FileName, OpenMode.Input)
        CurrentFileName = OpenFileDialog1.FileName
        byłaZmiana = False
        linia1 = ""
        Do
            linia1 = linia1 & LineInput(edytnum) & vbCrLf
        Loop Until EOF(edytnum)
        RichTextBox1.Text = linia1
        FileClose(edytnum)
        Me.Text = "EZOTERYK 2.0 DEMO      Opis  " & CurrentFileName
    End Sub

    ''' <summary>
    ''' Lays out the text box and keeps the form at 800 by 600 or more. Setting Height or Width here
    ''' raises Resize again.
    ''' </summary>
    Private Sub frmEdytor_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        RichTextBox1.Width = Me.Width - 48
        RichTextBox1.Left = 18
        RichTextBox1.Top = 50
        RichTextBox1.Height = Me.Height - 104

        If Me.Height < 600 Then
            Me.Height = 600
        End If

        If Me.Width < 800 Then
            Me.Width = 800
        End If

        Me.Refresh()

    End Sub

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        cboNumer.Visible = False
        cboIching.Visible = False
        CurrentFileName = ""

        linia1 = ""
        korekta = 0
        RichTextBox1.Text = ""
        ' With frm1 hidden the editor is not closed; frmEzo's timer is started and the handler
        ' returns. Only the Close branch goes on below.
        If Not frm1.Visible Then
            wyraz = "edytor"
            frmEzo.Timer1.Start()
            frmEzo.Opacity = 1
            Exit Sub
        Else
            Me.Close()
            frmEzo.Opacity = 1
        End If
        edytuj = False
        Call menuTak()
        Exit Sub

    End Sub

    Private Sub cboNumer_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNumer.Leave
        cboNumer.Visible = False
    End Sub

    ''' <summary>
    ''' Deleting a selection also drops linia1.
    ''' </summary>
    Private Sub mnuDeleteFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditDelete.Click
        If RichTextBox1.SelectedText <> "" Then
            RichTextBox1.SelectedText = ""
            linia1 = ""
        End If
    End Sub

    ''' <summary>
    ''' Unless horoskop is "edytor", the sex option follows the suffix of spisRPT: "nuk" checks the
    ''' woman option and "num" the man option, and any other suffix clears both before cbnumer runs.
    ''' </summary>
    Private Sub cboNumer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNumer.SelectedIndexChanged

        ' dla wybranych numerow ustawiane są odpowiednie dane w polu tekstowym

        If horoskop <> "edytor" Then
            If Microsoft.VisualBasic.Right(spisRPT, 3) = "nuk" Then
                optKobieta.Checked = True
            ElseIf Microsoft.VisualBasic.Right(spisRPT, 3) = "num" Then
                optMezczyzna.Checked = True
            Else
                optKobieta.Checked = False
                optMezczyzna.Checked = False
            End If
        End If
        cbnumer()
        Exit Sub
    End Sub

    Private Sub cboIcing_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboIching.SelectedIndexChanged
        cbIcing()
    End Sub


    ''' <summary>
    ''' Prints at once with the current printer settings, without a dialog.
    ''' </summary>
    Private Sub imgFilePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgFilePrint.Click
        PrintDocument1.Print()
    End Sub

    Private Sub mnuFilePreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePreview.Click
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub mnuFilePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePrint.Click
        If RichTextBox1.Text <> "" Then
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                'wydruk strony 

                PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
                PrintDocument1.DocumentName = Me.Text
                PrintDocument1.Print()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the page setup dialog and stops QueryPageSettings from forcing the margins.
    ''' </summary>
    Private Sub mnuUstawienia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUstawienia.Click

        PageSetupDialog1.ShowDialog()
        Dim ustawienia As New PageSetupDialog
        ustawienia.Document = PrintDocument1
        ustawMarginesy = False
    End Sub

    ''' <summary>
    ''' Draws as many wrapped lines as fit on the page. The wrapped text is built once, on the first
    ''' page of a job, and then read from sr page by page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Wydruk linijek z pola tekstowego

        Dim drukFont = RichTextBox1.Font
        ' The font height in the page's units, rounded to a whole number. Example: a margin height
        ' of 900 with 15 per line gives 60 lines.
        Dim lineHeight As Integer = drukFont.GetHeight(e.Graphics)

        Dim linesPerPage As Integer = e.MarginBounds.Height \ lineHeight

        If IsNothing(sr) Then
            ' Piszemy do bufora - sra (ang. string reader)
            Dim sra As String = ""

            Dim wierszeTekstu As String() = RichTextBox1.Lines

            For Each w As String In wierszeTekstu

                Dim rozmiarWiersza As Single = e.Graphics.MeasureString(w, drukFont).Width

                If rozmiarWiersza < e.MarginBounds.Width Then
                    sra += w + ControlChars.CrLf
                Else

                    Dim proporcja As Single = rozmiarWiersza / (w.Length)

                    Dim ileZnakowWierszu As Integer = e.MarginBounds.Width / proporcja

                    Dim tekstWiersza As String = w

                    While True
                        ' ile mamy zmniejszyc aktualna linie

                        Dim searchText As String
                        ' jak mamy za duzo znaków nie mieszczących się w jednej linii to obcinamy je
                        searchText = tekstWiersza

                        ' przeszukujemy je do tyłu (funkcja LastIndexOf), aby obciąć jak najmniej znaków

                        Dim i As Integer = searchText.Substring(0,
                      Math.Min(ileZnakowWierszu, searchText.Length)
                      ).LastIndexOf(" ")

                        ' With no space in reach the line is cut hard. The minimum of 1 makes
                        ' every pass shorten the line.
                        If i < 0 Then
                            i = Math.Max(1, Math.Min(searchText.Length, ileZnakowWierszu))
                        End If

                        ' return the truncated line
                        sra += tekstWiersza.Substring(0, i) + ControlChars.CrLf

                        ' pobieramy pozostałą nie obciętą część tekstu
                        tekstWiersza = tekstWiersza.Substring(i).TrimStart(" ")

                        ' jesli pozostało cos co po obcięciu się nie mieści,
                        ' idziemy od początku i obcinamy
                        ' w przeciwnym razie przerywamy obcinanie
                        If tekstWiersza.Length <= ileZnakowWierszu Then
                            Exit While
                        End If

                    End While

                    ' dopisujemy pozostałą część wiersza

                    sra += tekstWiersza + ControlChars.CrLf
                End If
            Next

            ' ustawiamy wreszcie strumień tekstowy z buforu zrobionego przez nas do tej pory
            sr = New IO.StringReader(sra)

        End If

        ' Set to True when there is more text to print.
        e.HasMorePages = True

        ' csiągamy z tekstu tyle ile daje się wydrukowac na strone
        For i As Integer = 1 To linesPerPage
            ' ReadLine returns Nothing at the end of the text. sr is then dropped so the next
            ' print or preview builds the text anew.
            Dim line As String = sr.ReadLine()
            If IsNothing(line) Then
                e.HasMorePages = False
                sr = Nothing
                Exit For
            Else
                ' With i starting at 1, the first line is drawn one line height below the top
                ' margin.
                e.Graphics.DrawString(line, drukFont, Brushes.Black,
                      e.MarginBounds.Left,
                      e.MarginBounds.Top + i * lineHeight)


            End If
        Next

    End Sub

    Private Sub mnuEditUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditUndo.Click
        RichTextBox1.Undo()
    End Sub

    Private Sub mnuEditRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditRedo.Click
        RichTextBox1.Redo()
    End Sub

    Private Sub mnuFileSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSelectAll.Click
        RichTextBox1.SelectAll()
    End Sub

    ''' <summary>
    ''' Keeps the font unless the dialog returns OK. The box height is made a whole number of lines.
    ''' Example: a form height of 695 with font height 20 gives 600 \ 20 = 30 lines, so 600.
    ''' </summary>
    Private Sub mnuFont_Click_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFont.Click

        Dim oryginalnaCzcionka As Font = RichTextBox1.Font
        FontDialog1.Font = RichTextBox1.Font
        If FontDialog1.ShowDialog() = DialogResult.OK Then
            RichTextBox1.Font = FontDialog1.Font
        End If

        ' Ustawia wysokosc pola tekstowego proporcjonalnie do czcionki
        RichTextBox1.Height = RichTextBox1.Font.Height * ((Me.Height - 95) \ RichTextBox1.Font.Height)

        RichTextBox1.Width = Me.Width - 48
        RichTextBox1.Left = 16
        RichTextBox1.Refresh()

    End Sub

    ''' <summary>
    ''' The chosen background is also kept in kolorTła, which the find handlers restore after
    ''' clearing marks.
    ''' </summary>
    Private Sub KolorTłaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKolorTła.Click
        ColorDialog1.Color = RichTextBox1.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            RichTextBox1.BackColor = ColorDialog1.Color
            kolorTła = RichTextBox1.BackColor
        End If
    End Sub

    ''' <summary>
    ''' The chosen text colour is kept in kolorTekstu.
    ''' </summary>
    Private Sub KolorCzcionkiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKolorTekstu.Click
        ColorDialog1.Color = RichTextBox1.ForeColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            RichTextBox1.ForeColor = ColorDialog1.Color
            kolorTekstu = RichTextBox1.ForeColor
        End If
    End Sub

    ''' <summary>
    ''' Sets white, black and the default italic font again and updates both colour fields.
    ''' </summary>
    Private Sub PowróćDoDomyślnejToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDomyuśłne.Click
        RichTextBox1.BackColor = Color.White
        kolorTła = RichTextBox1.BackColor
        RichTextBox1.ForeColor = Color.Black
        kolorTekstu = RichTextBox1.ForeColor
        RichTextBox1.Font = New Font("Arial", 9.75, FontStyle.Italic)
    End Sub

    ''' <summary>
    ''' An empty Text equals Nothing in a Visual Basic string comparison, so an empty text is
    ''' refused. The dialog's FileOk handler writes the file before ShowDialog returns OK.
    ''' </summary>
    Private Sub mnuFileSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSaveAs.Click
        If RichTextBox1.Text = Nothing Then
            MsgBox("Brak opisu interpretacyjnego do zapisania ", MsgBoxStyle.Exclamation, "Opis interpretacyjny karty numerologicznej")
            Exit Sub
        Else
            SaveFileDialog1.FileName = Nothing
            sciezka2 = Application.StartupPath & "\Opisy"
            If IO.Directory.Exists(sciezka2) = False Then
                My.Computer.FileSystem.CreateDirectory(sciezka2)
            End If
            SaveFileDialog1.InitialDirectory = sciezka2
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                nazwapliku = SaveFileDialog1.FileName
                ' After FileOk changed into sciezka2, the current directory is that folder, so it
                ' is recorded again.
                sciezka2 = CurDir()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the find and rename controls together and moves cmdFind to 469.
    ''' </summary>
    Private Sub mnuRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditRename.Click
        optKobieta.Visible = False
        optMezczyzna.Visible = False
        lblFind.Visible = True
        txtFind.Visible = True
        chkFind.Visible = False
        cmdFind.Left = 469
        cmdFind.Visible = True
        lblRename.Visible = True
        txtRename.Visible = True
        cmdRename.Visible = True
        cmdFindAll.Visible = False
        cmdRenameAll.Visible = True
        txtFind.Focus()
    End Sub

    ''' <summary>
    ''' gFlag is 2 while a search runs and goes back to 0 when it ends or has nothing to look for.
    ''' </summary>
    Private Sub cmdFind_Click_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        If txtFind.Text = "" Then
            gFlag = 0
            Exit Sub
        Else
            gFlag = 2
        End If
        ' A new search (index 0) clears the old red marks by setting the text again and restores
        ' the user's background.
        If index <= 0 Then

            temp = RichTextBox1.Text
            RichTextBox1.Text = ""
            RichTextBox1.Text = temp
            RichTextBox1.BackColor = kolorTła

            iloscZmian = 0
        End If
        ' Each pass selects the next match from index and moves index just past its start.
        ' Example: in "ab ab" LastIndexOf("ab") is 3. The passes hit 0, then 3, index becomes 4,
        ' and the loop stops with both matches marked. In "ab" alone the one pass hits 0.
        Do While index <= RichTextBox1.Text.LastIndexOf(txtFind.Text)

            RichTextBox1.Select(RichTextBox1.Find(txtFind.Text, index, RichTextBox1.TextLength, 0), Len(txtFind.Text))
            RichTextBox1.SelectionBackColor = Color.Red
            index = RichTextBox1.Text.IndexOf(txtFind.Text, index) + 1
            iloscZmian += 1
            RichTextBox1.Focus()
            If iloscZmian = 0 And index = 0 Then
                gFlag = 0
                Exit Sub
            End If
        Loop

        If iloscZmian = 0 Then
            MsgBox("Nie znaleziono szukanego tekstu.", MsgBoxStyle.Information, "Szukany tekst: " + Chr(34) & txtFind.Text & Chr(34))
        Else
            MsgBox("Zakończono przeszukiwanie tekstu.", MsgBoxStyle.Information, "Szukany tekst: " & Chr(34) & txtFind.Text & Chr(34))
        End If

        ' Resets for the next search, which starts from the top again.
        gFlag = 0
        index = 0
        iloscZmian = 0

    End Sub

    ''' <summary>
    ''' Marks every match in red and reports the count. With chkFind checked the match ignores case;
    ''' otherwise it runs the same loop as cmdFind.
    ''' </summary>
    Private Sub cmdFindAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindAll.Click
        ' An empty search finds nothing, as in cmdFind.
        If txtFind.Text = "" Then Exit Sub
        iloscZmian = 0
        index = 0
        RichTextBox1.SelectionLength = 0
        RichTextBox1.BackColor = kolorTła
        temp = RichTextBox1.Text
        RichTextBox1.Text = ""
        RichTextBox1.Text = temp

        RichTextBox1.BackColor = Color.White
        If chkFind.Checked Then


            Dim s As String = UCase(txtFind.Text)
            Dim zaznaczony As String
            Dim dlugosc As Integer
            dlugosc = Len(s)
            Dim lp As Long
            lp = Len(RichTextBox1.Text)
            ' Case-insensitive search moves a window as long as the search text over every
            ' position and compares both sides in upper case.
            For i As Integer = RichTextBox1.SelectionStart To lp

                RichTextBox1.SelectionStart = i
                RichTextBox1.SelectionLength = dlugosc
                zaznaczony = RichTextBox1.SelectedText
                If chkFind.Checked Then zaznaczony = UCase(zaznaczony)
                If zaznaczony = s Then

                    ' wykrywamy szukane miejsce i "malujemy" je na czerwono
                    RichTextBox1.SelectionBackColor = System.Drawing.Color.Red
                    iloscZmian += 1
                End If
            Next
        Else

            ' zmiana wyszukanego systemu na podświetlony
            Dim s As String = txtFind.Text
            Do While index <= RichTextBox1.Text.LastIndexOf(s)
                RichTextBox1.Select(RichTextBox1.Find(s, index, RichTextBox1.TextLength, 0), Len(s))
                RichTextBox1.SelectionBackColor = Color.Red
                iloscZmian += 1
                index = RichTextBox1.Text.IndexOf(s, index) + 1
            Loop
        End If

        'jeśli nie znajdzie słowa, wówczas bierze się pod uwagę ewentualności
        If iloscZmian = 0 Then
            MsgBox("Nie znaleziono szukanego tekstu.", MsgBoxStyle.Information, "Szukany tekst: " + Chr(34) & txtFind.Text & Chr(34))
        ElseIf iloscZmian = 1 Then
            MsgBox("Znaleziono " + iloscZmian.ToString + " miejsce z szukanym tekstem", MsgBoxStyle.Information, "Szukany tekst: " + Chr(34) & txtFind.Text + Chr(34))
        ElseIf iloscZmian Mod 10 = 2 Or iloscZmian Mod 10 = 3 Or iloscZmian Mod 10 = 4 Then
            MsgBox("Znaleziono " + iloscZmian.ToString + " miejsca z szukanym tekstem", MsgBoxStyle.Information, "Szukany tekst: " & Chr(34) & txtFind.Text + Chr(34))
        Else
            MsgBox("Znaleziono " + iloscZmian.ToString + " miejsc z szukanym tekstem.", MsgBoxStyle.Information, "Szukany tekst: " & Chr(34) & txtFind.Text + Chr(34))
        End If
        iloscZmian = 0
        index = 0
        RichTextBox1.Focus()
    End Sub

    Private Sub cmdRenameAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRenameAll.Click
        ' An empty search changes nothing, as in cmdFind.
        If txtFind.Text = "" Then Exit Sub
        index = 0
        iloscZmian = 0
        RichTextBox1.SelectionLength = 0
        RichTextBox1.BackColor = kolorTła
        ' temp keeps the text before any replacement; mnuEditEnd puts it back when the changes are
        ' not kept.
        temp = RichTextBox1.Text
        RichTextBox1.Text = ""
        RichTextBox1.Text = temp
        ' Find selects the match on Windows but not under Mono, so the match is selected here.
        ' The search goes on just past the inserted text, so every match is replaced once.
        Do While index <= RichTextBox1.Text.LastIndexOf(txtFind.Text)
            RichTextBox1.Select(RichTextBox1.Find(txtFind.Text, index, RichTextBox1.TextLength, 0), Len(txtFind.Text))
            RichTextBox1.SelectionBackColor = Color.Red
            RichTextBox1.SelectedText = txtRename.Text
            ' After SelectedText is set, SelectionStart sits just past the inserted text, so the
            ' next search starts there.
            index = RichTextBox1.SelectionStart
            iloscZmian += 1
        Loop
        If iloscZmian = 0 Then
            MsgBox("Nie znaleziono tekstu do zmiany.", MsgBoxStyle.Information, "Zamiana tekstu " & Chr(34) & txtFind.Text & Chr(34) & " na " & Chr(34) & txtRename.Text & Chr(34))
        ElseIf iloscZmian = 1 Then
            MsgBox("Dokonano " + iloscZmian.ToString + " zmianę.", MsgBoxStyle.Information, "Zamiana tekstu " & Chr(34) & txtFind.Text & Chr(34) & " na " & Chr(34) & txtRename.Text & Chr(34))
        ElseIf iloscZmian Mod 10 = 2 Or iloscZmian Mod 10 = 3 Or iloscZmian Mod 10 = 4 Then
            MsgBox("Dokonano " + iloscZmian.ToString + " zmiany.", MsgBoxStyle.Information, "Zamiana tekstu " & Chr(34) & txtFind.Text & Chr(34) & " na " & Chr(34) & txtRename.Text & Chr(34))
        Else
            MsgBox("Dokonano " + iloscZmian.ToString + " zmian.", MsgBoxStyle.Information, "Zamiana tekstu " & Chr(34) & txtFind.Text & Chr(34) & " na " & Chr(34) & txtRename.Text & Chr(34))
        End If
        ' Any replacement makes mnuEditEnd offer to save.
        If iloscZmian > 0 Then byłaZmiana = True Else byłaZmiana = False
        index = 0
        iloscZmian = 0
        RichTextBox1.Focus()
    End Sub

    ''' <summary>
    ''' A changed search text starts the next search from the top with a fresh count.
    ''' </summary>
    Private Sub txtFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.TextChanged
        index = 0
        iloscZmian = 0
    End Sub

    ''' <summary>
    ''' Exports the text through a late-bound word-processor automation object. iDruk(23) = "T"
    ''' gives a .docx file (format 12), otherwise .odt (format 23), named after osobabior in
    ''' Opisy_Word.
    ''' </summary>
    Private Sub mnuWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWord.Click
        ' Z tekstu tworzony jest dokument Word lub Writter   
        If RichTextBox1.Text = Nothing Then
            MsgBox("Brak opisu interpretacyjnego do zapisania ", MsgBoxStyle.Exclamation, "Opis interpretacyjny karty numerologicznej")
            Exit Sub
        Else

            Me.Cursor = Cursors.WaitCursor
            Try
                Dim ap As Object
                Dim docum As Object
                Dim doc As Object

                'Utworzenie nowego obiektu
                ap = CreateObject("Word.Application")

                docum = ap.Documents.Add
                doc = docum.Content.Paragraphs.Add

                'Sprawdzenie, czy folder istnieje
                If Not IO.Directory.Exists(Application.StartupPath & "\Opisy_Word") Then
                    My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\Opisy_Word")
                End If

                'zapis dokumentu do pliku

                If iDruk(23) = "T" Then
                    ap.ActiveDocument.SaveAs(FileName:=Application.StartupPath & "\Opisy_Word\" & osobabior & ".docx", FileFormat:=12)
                Else
                    ap.ActiveDocument.SaveAs(FileName:=Application.StartupPath & "\Opisy_Word\" & osobabior & ".odt", FileFormat:=23)
                End If


                ' zapis do dokumentu
                doc.range.font.Name = "Arial"
                doc.range.font.Size = 12
                doc.range.Text = RichTextBox1.Text
                doc.range.Font.Underline = False
                doc.range.font.Bold = False
                ap.Visible = False
                ap.Displayalerts = False

                ap.ActiveDocument.Close()
                ' The last word of the name is put in front for the message. Example: "ab cd"
                ' finds the space at 3 and gives "cd ab".
                For i As Int16 = Len(osobabior) To 1 Step -1
                    If Mid(osobabior, i, 1) = " " Then
                        wyraz = Mid(osobabior, i + 1, Len(osobabior) - i) & " " & Mid(osobabior, 1, i - 1)
                        Exit For
                    End If
                Next i
                Me.Cursor = Cursors.Default
                If iDruk(23) = "T" Then
                    MsgBox("Opis interpretacyjny karty numerologicznej osoby " & wyraz & " został zapisany w pliku " & Application.StartupPath & "\Opisy_Word\" & wyraz & ".docx", MsgBoxStyle.Information, "Opis interpretacyjny karty numerologicznej")
                Else
                    MsgBox("Opis interpretacyjny karty numerologicznej osoby " & wyraz & " został zapisany w pliku " & Application.StartupPath & "\Opisy_Word\" & wyraz & ".odt", MsgBoxStyle.Information, "Opis interpretacyjny karty numerologicznej")
                End If

                ap = Nothing
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox("Microsoft Word nie jest zainstalowany lub dostępny. Nie można zapisać pliku.", MsgBoxStyle.Critical)
            End Try


        End If
    End Sub

    Private Sub mnuEditEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditEnd.Click
        ' Without a replacement the text is set anew as it stands, which clears the red marks of
        ' the last find and keeps any edits made since.
        If byłaZmiana = False Then
            temp = RichTextBox1.Text
            RichTextBox1.Text = ""
            RichTextBox1.Text = temp
        ElseIf MsgBox("Czy chcesz zapisać wprowadzone zmiany ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Zakończenie edycji opisu") = MsgBoxResult.Yes Then
            ' A text of no file yet (a new one, a description) is first given one by Zapisz jako;
            ' cancelled, nothing is saved and the replacement stays recorded.
            If CurrentFileName = "" Then mnuFileSaveAs_Click(sender, e)
            If CurrentFileName = "" Then Exit Sub
            savenum = FreeFile()
            ' Saving goes to the file of the text (opened, saved or the sample description), and
            ' the text is then reloaded from disk.
            FileOpen(savenum, CurrentFileName, OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
            Print(savenum, RichTextBox1.Text)
            FileClose(savenum)
            RichTextBox1.Text = ""
            edytnum = FreeFile()
            FileOpen(edytnum, CurrentFileName, OpenMode.Input)
            linia1 = ""
            Do
                linia1 = linia1 & LineInput(edytnum) & vbCrLf
            Loop Until EOF(edytnum)
            RichTextBox1.Text = linia1
            FileClose(edytnum)
        Else
            ' Not saving puts back the copy in temp, last taken when a find or replace cleared the
            ' marks.
            RichTextBox1.Text = temp
        End If
        ' The replacement is saved or undone: a later end of editing asks only after a new one.
        byłaZmiana = False
        index = 0
        iloscZmian = 0
    End Sub

    ''' <summary>
    ''' Replaces whatever is selected, such as the match cmdFind last marked, and records the change
    ''' for mnuEditEnd.
    ''' </summary>
    Private Sub cmdRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRename.Click

        If RichTextBox1.SelectedText <> Nothing Then
            RichTextBox1.SelectedText = txtRename.Text
            byłaZmiana = True
        End If
        RichTextBox1.Focus()

    End Sub

    Private Sub mnuStrony_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStrony.Click
        fraDruk.Visible = True
    End Sub

    ''' <summary>
    ''' The page-range option is the default each time the print frame is shown.
    ''' </summary>
    Private Sub fraDruk_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraDruk.VisibleChanged
        If fraDruk.Visible = True Then
            optOdDo.Checked = True
            txtOd.Focus()
        End If
    End Sub

    Private Sub mnuFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile.Click
        ' Comparing with Nothing is also true for "", so Save is offered only with a file name or
        ' in report editing.
        mnuFileSave.Enabled = ((nazwapliku <> Nothing) Or korekta = 1)
    End Sub

    ''' <summary>
    ''' Shows the numerological list with the current text kept.
    ''' </summary>
    Private Sub mnuNumer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNumer.Click
        Call zrodlo()
        Call numerowySpis()
    End Sub

    Private Sub mnuIching_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIching.Click
        Call zrodlo()
        Call ichingowySpis()
    End Sub

    ''' <summary>
    ''' Enters report editing: the text and file name are cleared before the list is shown, and Save
    ''' then merges into spisRPT.
    ''' </summary>
    Private Sub mnuNumerologiczne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNumerologiczne.Click
        Call zrodlo()
        korekta = 1
        linia1 = ""
        RichTextBox1.Text = ""
        CurrentFileName = ""
        Call numerowySpis()
    End Sub

    Private Sub mnuIchingowe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIchingowe.Click
        Call zrodlo()
        korekta = 1
        linia1 = ""
        RichTextBox1.Text = ""
        CurrentFileName = ""
        Call ichingowySpis()
    End Sub

    ''' <summary>
    ''' Margins are in hundredths of an inch, so 72 gives 0.72 inch on each side, applied only while
    ''' ustawMarginesy is True.
    ''' </summary>
    Private Sub PrintDocument1_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
        If ustawMarginesy = True Then
            e.PageSettings.Margins.Left = 72
            e.PageSettings.Margins.Top = 72
            e.PageSettings.Margins.Right = 72
            e.PageSettings.Margins.Bottom = 72
            e.PageSettings.Landscape = False 'orientation (Landscape = True)
        End If
    End Sub

    Private Sub mnuUstawStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUstawStandard.Click

        ustawMarginesy = True
    End Sub

    ''' <summary>
    ''' The description lists are hidden while the find controls are in use.
    ''' </summary>
    Private Sub txtFind_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.VisibleChanged
        If txtFind.Visible Then
            cboIching.Visible = False
            cboNumer.Visible = False
        End If

    End Sub
End Class
