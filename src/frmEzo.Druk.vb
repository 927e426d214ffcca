' Menu and toolbar handlers for the main form set up the Yi Jing casting modes, print or save the
' current window image, open numbered copy windows, and step the display along. They talk to the
' other forms mostly through shared variables: aw picks the casting mode, forma and horoskop pick
' the save folder, aktywna chooses between frm1 and frmDruk as the print source, and drukuj,
' drukujPoziom, pdf and atrament steer printing. Both print handlers save lupka and atrament
' first, force black ink, and restore both at the end, so printing never leaves the display state
' changed.
Partial Public Class frmEzo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up hand-thrown three-coin casting: aw "tm", i reset to 0, and an empty editable
    ''' question box. The coin panel is shown and the stalk panels are hidden. This form is hidden
    ''' and shown again around the frmIching.Show call, with the new caption set before it comes
    ''' back.
    ''' </summary>
    Private Sub mnuDewRzutyWla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDewRzutyWla.Click

        i = 0
        aw = "tm"
        frmIching.cmdOK.Enabled = True
        frmIching.txtPytanie.Enabled = True
        frmIching.txtPytanie.ReadOnly = False
        frmIching.txtPytanie.Text = ""
        frmIching.txtLodygi1.Visible = False
        frmIching.txtLodygi2.Visible = False
        frmIching.panMonety.Visible = True
        frmIching.panLodygi.Visible = False
        frmIching.cmdOK.Visible = True
        frmIching.lblPytanie.Visible = True
        frmIching.txtPytanie.Focus()
        Me.Hide()
        MenuEzo1.Hide()
        MenuForm.Show()
        menuHide()
        frmIching.Show()
        Me.Text = "EZOTERYK 2.0 DEMO      Y I   J I N G   -   T R A D Y C Y J N E   R Z U T Y   T R Z E M A   M O N E T A M I"
        Me.Show()
    End Sub
    ''' <summary>
    ''' Same setup as the hand-thrown coin mode, but with aw "im" for the initiated coin casting; it
    ''' also makes txtPytanie visible explicitly.
    ''' </summary>
    Private Sub mnuDewRzutyKompIni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDewRzutyKompIni.Click

        i = 0
        aw = "im"
        frmIching.cmdOK.Enabled = True
        frmIching.txtPytanie.Enabled = True
        frmIching.txtPytanie.ReadOnly = False
        frmIching.txtPytanie.Text = ""
        frmIching.txtLodygi1.Visible = False
        frmIching.txtLodygi2.Visible = False
        frmIching.panMonety.Visible = True
        frmIching.panLodygi.Visible = False
        frmIching.txtPytanie.Visible = True
        frmIching.cmdOK.Visible = True
        frmIching.lblPytanie.Visible = True
        frmIching.txtPytanie.Focus()
        Me.Hide()
        MenuEzo1.Hide()
        MenuForm.Show()
        menuHide()
        frmIching.Show()
        Me.Text = "EZOTERYK 2.0 DEMO      Y I   J I N G   -   I N I C J O W A N E   R Z U T Y   T R Z E M A   M O N E T A M I"
        Me.Show()

    End Sub
    ''' <summary>
    ''' Computer yarrow-stalk counting (aw "kl") shows panLodygi instead of the coin panel and hides
    ''' txtInfo and both stalk text boxes.
    ''' </summary>
    Private Sub mnuDewLiczKomp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDewLiczKomp.Click

        i = 0
        aw = "kl"
        frmIching.cmdOK.Enabled = True
        frmIching.txtPytanie.Enabled = True
        frmIching.txtPytanie.ReadOnly = False
        frmIching.txtPytanie.Text = ""
        frmIching.panMonety.Visible = False
        frmIching.txtInfo.Visible = False
        frmIching.panLodygi.Visible = True
        frmIching.panMonety.Visible = False
        frmIching.txtLodygi1.Visible = False
        frmIching.txtLodygi2.Visible = False
        frmIching.txtPytanie.Visible = True
        frmIching.cmdOK.Visible = True
        frmIching.lblPytanie.Visible = True
        frmIching.txtPytanie.Focus()
        Me.Hide()
        MenuEzo1.Hide()
        MenuForm.Show()
        menuHide()
        frmIching.Show()
        Me.Text = "EZOTERYK 2.0 DEMO      Y I   J I N G   -   K O M P U T E R O W E   L I C Z E N I E   Ł O D Y G   K R W A W N I K A"
        Me.Show()
    End Sub

    ''' <summary>
    ''' Manual yarrow-stalk counting (aw "tl") hides both panels and shows txtLodygi1 and txtLodygi2
    ''' instead, which is the only one of the four casting modes that makes them visible.
    ''' </summary>
    Private Sub mnuDewLiczWla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDewLiczWla.Click

        i = 0
        aw = "tl"
        frmIching.cmdOK.Enabled = True
        frmIching.txtPytanie.Enabled = True
        frmIching.txtPytanie.ReadOnly = False
        frmIching.txtPytanie.Text = ""
        frmIching.txtInfo.Visible = False
        frmIching.panLodygi.Visible = False
        frmIching.panMonety.Visible = False
        frmIching.txtLodygi1.Visible = True
        frmIching.txtLodygi2.Visible = True
        frmIching.lblPytanie.Visible = True
        frmIching.cmdOK.Visible = True
        frmIching.txtPytanie.Visible = True
        frmIching.txtPytanie.Focus()
        Me.Hide()
        MenuEzo1.Hide()
        MenuForm.Show()
        menuHide()
        frmIching.Show()
        Me.Text = "EZOTERYK 2.0 DEMO       Y I   J I N G   -   T R A D Y C Y J N E   L I C Z E N I E   Ł O D Y G   K R W A W N I K A"
        Me.Show()
    End Sub

    ''' <summary>
    ''' Opens frmIching in mode "ze" as an MDI child of this form, with the result panel and info
    ''' box hidden. Unlike the casting modes, it does not reset i, the question box or the caption.
    ''' </summary>
    Private Sub mnuZegar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuZegar.Click

        ' Assigning MdiParent before Show makes frmIching open inside this form's client area.
        frmIching.MdiParent = Me
        aw = "ze"
        frmIching.panWynik.Visible = False
        frmIching.txtInfo.Visible = False
        Me.Hide()
        MenuEzo1.Hide()
        frmIching.Show()
        Me.Show()
    End Sub
    ''' <summary>
    ''' Together with the MouseMove handler this gives a hover effect: black while the pointer moves
    ''' over the item, gold again once it leaves.
    ''' </summary>
    Private Sub mnuIcing_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuIcing.MouseLeave

        mnuIcing.ForeColor = Color.Gold
    End Sub
    Private Sub mnuIcing_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mnuIcing.MouseMove

        mnuIcing.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Prints the current image straight to the system default printer with no dialog. The source
    ''' document comes from frm1 when aktywna is set, and from frmDruk otherwise. When lupka is set,
    ''' drukujPoziom is True and the page is landscape; when it is not, drukuj is True and the page
    ''' is portrait.
    ''' </summary>
    Private Sub imgDruk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgDruk.Click
        Dim nazwa As String, lup As Boolean, atrm As Color
        ' nazwa is read here but never used afterwards; the printer actually used is PDFPrinter.
        nazwa = frm1.PrintDocument1.PrinterSettings.PrinterName
        Dim PDFPrinter As String = DefaultPrintername()
        ' lupka and atrament are saved so that the last two lines can restore them after printing
        ' changes them.
        lup = lupka
        atrm = atrament
        Dim sciezkaobrazu As String = Application.StartupPath & "\Obrazy_Pdf\"

        formDruk = "Karty_Tarot_Runy"
        atrament = Color.Black
        pdf = False
        drukuj = Not lupka
        drukujPoziom = lupka
        kopiaakt = 0
        ' The printer counts as PDF when any three consecutive characters of its name equal "pdf",
        ' ignoring case. For the name "MyPdf" (length 5), d runs 1 to 3 and Mid(…, 3, 3) gives
        ' "Pdf", so it matches. A name shorter than three characters gives an empty loop, and pdf
        ' stays False.
        For d As Int16 = 1 To Len(PDFPrinter) - 2
            wyraz = Mid(PDFPrinter, d, 3)
            If LCase(wyraz) = "pdf" Then
                pdf = True
                Exit For
            End If
        Next d
        ' sciezkaPDF is called only when the printer is a PDF one and saving to a PDF file is
        ' switched on; the later file branches read sciezynka after this call.
        If pdf = True And zapisPDF = True Then
            Call sciezkaPDF()
        End If
        If aktywna Then
            ' A new PrintDocument is created for each print, and its settings are then copied from
            ' PrintDialog1. The printer name is still forced to the default printer, so any
            ' earlier dialog choice of printer is overridden.
            frm1.PrintDocument1 = New System.Drawing.Printing.PrintDocument
            With frm1.PrintDocument1

                .PrinterSettings = frm1.PrintDialog1.PrinterSettings
                .PrinterSettings.PrinterName = PDFPrinter
                .PrinterSettings.DefaultPageSettings.Landscape = drukujPoziom
                ' With file saving on, output goes to the file named by sciezynka, and that path
                ' is also used as the document name shown to the spooler.
                If pdf And zapisPDF = True Then
                    .PrinterSettings.PrintToFile = True
                    .DocumentName = sciezynka
                    .PrinterSettings.PrintFileName = sciezynka
                    .Print()
                    MsgBox("Obraz formularza zapisano w pliku " & sciezynka, MsgBoxStyle.Information, "Drukarka domyślna " & PDFPrinter & " - zapis do pliku PDF ")
                Else
                    If pdf = True Then
                        ' StandardPrintController prints without the progress window that
                        ' PrintDocument shows by default.
                        .PrintController = New System.Drawing.Printing.StandardPrintController
                        frm1.SaveFileDialog1.Filter = "plik pdf (*.pdf)|*.pdf"
                        frm1.SaveFileDialog1.InitialDirectory = Application.StartupPath & "\Obrazy_Pdf\"
                        .Print()
                    Else
                        .PrintController = New System.Drawing.Printing.StandardPrintController
                        .Print()
                    End If
                End If
            End With
        Else
            ' In the frmDruk branch the document starts from a fresh PrintDocument's default
            ' settings; the settings from frmDruk.PrintDialog1 are copied in only in the two
            ' non-file cases below.
            drukujPoziom = lupka
            frmDruk.PrintDocument1 = New System.Drawing.Printing.PrintDocument
            With frmDruk.PrintDocument1
                .PrinterSettings.PrinterName = PDFPrinter
                .PrinterSettings.DefaultPageSettings.Landscape = drukujPoziom
                If pdf And zapisPDF = True Then
                    .PrinterSettings.PrintToFile = True
                    .DocumentName = sciezynka
                    .PrinterSettings.PrintFileName = sciezynka
                    .Print()
                    MsgBox("Obraz formularza zapisano w pliku " & sciezynka, MsgBoxStyle.Information, "Drukarka domyślna " & PDFPrinter & " - zapis do pliku PDF ")
                Else
                    If pdf = True Then
                        .PrintController = New System.Drawing.Printing.StandardPrintController
                        ' Replacing PrinterSettings discards the name and orientation set above,
                        ' so both are applied again straight after.
                        .PrinterSettings = frmDruk.PrintDialog1.PrinterSettings
                        .PrinterSettings.PrinterName = PDFPrinter
                        .PrinterSettings.DefaultPageSettings.Landscape = drukujPoziom
                        frmDruk.SaveFileDialog1.Filter = "plik pdf (*.pdf)|*.pdf"
                        frmDruk.SaveFileDialog1.InitialDirectory = Application.StartupPath & "\Obrazy_Pdf\"
                        .Print()
                    Else
                        .PrintController = New System.Drawing.Printing.StandardPrintController
                        .PrinterSettings = frmDruk.PrintDialog1.PrinterSettings
                        .PrinterSettings.PrinterName = PDFPrinter
                        .PrinterSettings.DefaultPageSettings.Landscape = drukujPoziom
                        .Print()
                    End If
                End If
            End With
        End If
        ' The print flags are cleared and lupka and atrament restored on every path, including
        ' when no PDF printer was found.
        drukuj = False
        pdf = False
        drukujPoziom = False
        lupka = lup
        atrament = atrm
    End Sub
    ''' <summary>
    ''' Prints through a printer the user picks in frm1.PrintDialog1. If the dialog is cancelled
    ''' nothing prints, but the flags are still reset and the saved values restored at the end.
    ''' </summary>
    Private Sub mnuDruk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDruk.Click
        Dim nazwa As String, lup As Boolean, atrm As Color
        nazwa = frm1.PrintDocument1.PrinterSettings.PrinterName
        lup = lupka
        atrm = atrament
        drukuj = False
        drukujPoziom = False
        atrament = Color.Black
        kopiaakt = 0
        pdf = False
        If frm1.PrintDialog1.ShowDialog = DialogResult.OK Then
            nazwa = frm1.PrintDialog1.PrinterSettings.PrinterName
            ' The PDF check here uses the printer name chosen in the dialog, and sciezkaPDF is
            ' called once for each "pdf" match, since the loop does not exit on a match.
            For d As Int16 = 1 To Len(nazwa) - 2
                wyraz = Mid(nazwa, d, 3)
                If LCase(wyraz) = "pdf" Then
                    pdf = True
                    If zapisPDF = True Then
                        Call sciezkaPDF()
                    End If
                End If
            Next d
            ' For the frm1 source, orientation follows this form's window state: maximized gives
            ' landscape (drukujPoziom True); any other state gives portrait with drukuj True.
            If aktywna Then
                drukuj = Not Me.WindowState = FormWindowState.Maximized
                drukujPoziom = Me.WindowState = FormWindowState.Maximized
                frm1.PrintDocument1.PrinterSettings = frm1.PrintDialog1.PrinterSettings
                With frm1.PrintDocument1
                    .PrinterSettings.DefaultPageSettings.Landscape = drukujPoziom
                    .PrinterSettings = frm1.PrintDialog1.PrinterSettings
                    If pdf And zapisPDF = True Then
                        .PrinterSettings.PrintToFile = True
                        .DocumentName = sciezynka
                        .PrinterSettings.PrintFileName = sciezynka
                        ' Without the status dialog, which under Mono asks for the file again.
                        .PrintController = New System.Drawing.Printing.StandardPrintController
                        .Print()
                        MsgBox("Obraz formularza zapisano w pliku " & sciezynka, MsgBoxStyle.Information, "Drukarka " & nazwa & " - zapis do pliku PDF ")
                    Else
                        If pdf = True Then
                            .PrintController = New System.Drawing.Printing.StandardPrintController
                            frm1.SaveFileDialog1.Filter = "plik pdf (*.pdf)|*.pdf"
                            frm1.SaveFileDialog1.InitialDirectory = Application.StartupPath & "\Obrazy_Pdf\"
                            .Print()
                        Else
                            .PrintController = New System.Drawing.Printing.StandardPrintController
                            .Print()
                        End If
                    End If
                End With
            Else
                ' The frmDruk source always prints landscape, using the dialog's settings with the
                ' chosen printer name reapplied. frmDruk is closed after printing.
                With frmDruk.PrintDocument1
                    .PrinterSettings = frm1.PrintDialog1.PrinterSettings
                    .PrinterSettings.PrinterName = nazwa
                    .PrinterSettings.DefaultPageSettings.Landscape = True
                    If pdf And zapisPDF = True Then
                        .PrinterSettings.PrintToFile = True
                        .DocumentName = sciezynka
                        .PrinterSettings.PrintFileName = sciezynka
                        .Print()
                        MsgBox("Obraz formularza zapisano w pliku " & sciezynka, MsgBoxStyle.Information, "Drukarka " & nazwa & " - zapis do pliku PDF ")
                    Else
                        If pdf = True Then
                            .PrintController = New System.Drawing.Printing.StandardPrintController
                            frmDruk.SaveFileDialog1.Filter = "plik pdf (*.pdf)|*.pdf"
                            frmDruk.SaveFileDialog1.InitialDirectory = Application.StartupPath & "\Obrazy_Pdf\"
                            .Print()
                        Else
                            .PrintController = New System.Drawing.Printing.StandardPrintController
                            .Print()
                        End If
                    End If
                End With
                frmDruk.Close()
            End If
        End If
        drukuj = False
        pdf = False
        drukujPoziom = False
        lupka = lup
        atrament = atrm
    End Sub

    ' znacznik14
    Private Sub mnuObraz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuObraz.Click

        Dim image As Bitmap = GetDecoratedFormImage()
        kopiaakt = 0
        pdf = False
        If zapisPDF = True Then
            Call sciezkaPDF()
            image.Save(sciezynka, System.Drawing.Imaging.ImageFormat.Png)
            MsgBox("Obraz zapisano w pliku " & sciezynka, MsgBoxStyle.Information, "Zapis obrazu")
            image.Dispose()
            Exit Sub
        End If

        ' The folder depends on forma. For example, forma "Tarot2" has Left 5 equal to "Tarot",
        ' which gives …\Obrazy\Tarot\. The "Karty" prefix is tested before "Tarot". Any unmatched
        ' forma, or "Projekt" with an unmatched horoskop, leaves the base Obrazy folder.
        sciezynka = Application.StartupPath & "\Obrazy\"

        If forma = "Numer" Or forma = "SpisImion" Then
            sciezynka = sciezynka & "Numerologia\"
        ElseIf forma = "Iching" Or forma = "Icing" Then
            sciezynka = sciezynka & "Yi Jing\"
        ElseIf Microsoft.VisualBasic.Left(forma, 5) = "Karty" Then
            sciezynka = sciezynka & "Karty klasyczne\"
        ElseIf Microsoft.VisualBasic.Left(forma, 5) = "Tarot" Then
            sciezynka = sciezynka & "Tarot\"
        ElseIf Microsoft.VisualBasic.Left(forma, 4) = "Runy" Then
            sciezynka = sciezynka & "Runy\"
        ElseIf Microsoft.VisualBasic.Left(forma, 4) = "Arch" Then
            sciezynka = sciezynka & "Archiwum\"
        ElseIf forma = "Projekt" Then
            If horoskop = "projektkarty" Then
                sciezynka = sciezynka & "Projekt kart klasycznych\"
            ElseIf horoskop = "projekttarot" Then
                sciezynka = sciezynka & "Projekt kart Tarota\"
            ElseIf horoskop = "projektruny" Then
                sciezynka = sciezynka & "Projekt run\"
            End If
        End If

        With frm1.SaveFileDialog1
            .Filter = "mapa bitowa (*.png)|*.png|(*.bmp)|*.bmp"
            .InitialDirectory = sciezynka
            .FileName = "Obraz"
            If frm1.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The format follows the last three characters of the chosen name, compared
                ' case-sensitively. "a.png" is saved as PNG, while "a.PNG" or any other ending is
                ' saved as BMP.
                If Microsoft.VisualBasic.Right(.FileName, 3) = "png" Then
                    image.Save(frm1.SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Png)
                Else
                    image.Save(frm1.SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
                End If
            End If
        End With
        image.Dispose()
    End Sub
    ''' <summary>
    ''' Starts over: hides this form and frm1, clears aktywna and odkryj, and closes the editor if
    ''' it is open. When centruj is set, the window goes back to MeX/MeY. In numerology mode
    ''' frmNumer reopens with l0 set to 1 before this form is shown again.
    ''' </summary>
    Private Sub mnuNowy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNowy.Click

        Me.Hide()
        frm1.Hide()
        aktywna = False
        If frmEdytor.Visible = True Then
            frmEdytor.Close()
        End If
        menuHide()
        If centruj Then
            Me.Left = MeX
            Me.Top = MeY
        End If
        odkryj = Nothing
        If horoskop = "numer" Then
            l0 = 1
            frmNumer.Show()
        End If
        Me.Show()
    End Sub
    ' znacznik15
    Private Sub mnuInterpretuj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInterpretuj.Click
        ' The editor opens only when odkryj is "numer" and y/m/d match exactly one of the two
        ' listed dates. Otherwise, outside the "icing" mode, any file held under FileNum is closed
        ' and FileNum ends at 0.
        If (odkryj = "numer") And (((y = 1985) And (m = 4) And (d = 14)) Or ((y = 1988) And (m = 7) And (d = 1))) Then
            frmEdytor.Show()
        Else
            If Not odkryj = "icing" Then
                If FileNum > 0 Then
                    FileClose(FileNum)
                End If
                FileNum = FreeFile()
                If FileNum > 0 Then
                    FileClose(FileNum)
                    FileNum = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens a numbered, non-resizable copy window of the current view, up to 255 copies. kopia
    ''' runs 1, 2, … 255, and each number also indexes kopiaHor, which stores the path in sciezynka
    ''' after sciezkaPDF. blokResize is held True while the copy is created and cleared on both
    ''' paths.
    ''' </summary>
    Private Sub mnuKopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKopia.Click

        If kopia < 255 Then
            kopia = kopia + 1
            blokResize = True
            ' Karty, Tarot and Runy each get a copy of their own form type with a fixed 3D border
            ' and no maximize box. Any other forma uses frmMala, with kopiuj set first.
            If forma = "Karty" Then
                Dim frmKopia As New frmKarty()
                With frmKopia
                    .ControlBox = True
                    .MaximizeBox = False
                    .Icon = New Drawing.Icon(Application.StartupPath & "\Ezo.ico")
                    .FormBorderStyle = FormBorderStyle.Fixed3D
                    ' The caption is the copy number, three spaces, then this form's caption, e.g.
                    ' "3   " followed by the current title.
                    .Text = kopia & "   " & Me.Text
                    .Show()
                    .MdiParent = Nothing ' UWAGA - UNIKAĆ BŁĘDU
                End With
            ElseIf forma = "Tarot" Then
                Dim frmKopia As New frmTarot()
                With frmKopia
                    .ControlBox = True
                    .MaximizeBox = False
                    .Icon = New Drawing.Icon(Application.StartupPath & "\Ezo.ico")
                    .FormBorderStyle = FormBorderStyle.Fixed3D
                    .Text = kopia & "   " & Me.Text
                    .Show()
                    .MdiParent = Nothing ' UWAGA - UNIKAĆ BŁĘDU
                End With
            ElseIf forma = "Runy" Then
                Dim frmKopia As New frmRuny()
                With frmKopia
                    .ControlBox = True
                    .MaximizeBox = False
                    .Icon = New Drawing.Icon(Application.StartupPath & "\Ezo.ico")
                    .FormBorderStyle = FormBorderStyle.Fixed3D
                    .Text = kopia & "   " & Me.Text
                    .Show()
                    .MdiParent = Nothing ' UWAGA - UNIKAĆ BŁĘDU
                End With

            Else
                Dim frmKopia As New frmMala()
                kopiuj = True
                frmKopia.Text = kopia & "   " & Me.Text
                frmKopia.Show()
            End If
            ' These lines run only when a copy window is opened, so at the limit kopiaHor slot 255
            ' keeps its path.
            kopiaakt = kopia

            Call sciezkaPDF()
            kopiaHor(kopiaakt) = sciezynka
            Me.Cursor = Cursors.Default
        Else
            ' Once 255 copies exist, the menu item is disabled, so this message appears only once
            ' per run of the limit.
            mnuKopia.Enabled = False
            MsgBox("Można wykonać maksymalnie 255 kopii ekranu", MsgBoxStyle.Exclamation, "Kopia ekranu")
        End If
        blokResize = False

    End Sub
    ''' <summary>
    ''' Moves the display on one step: the menus are switched by menuNie, drukuj is cleared, wloz is
    ''' set, and gFlag goes up by one. All of this happens before frm1.Refresh, which repaints frm1
    ''' at once.
    ''' </summary>
    Private Sub mnuKontynuacja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuKontynuacja.Click

        menuNie()
        drukuj = False
        ' Only in the name-list mode at step 8 is wyrazObraz set to "2" before the repaint.
        If forma = "SpisImion" And l0 = 8 Then
            wyrazObraz = "2"
        End If
        wloz = True
        gFlag = gFlag + 1
        frm1.Refresh()
    End Sub

End Class
