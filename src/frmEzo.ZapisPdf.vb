' Prints the current chart or the frmDruk form to a PDF printer, either straight into a file or
' through the printer's own save flow, and also opens frmKopie as an MDI child. The click handler
' first looks for a printer whose name contains "pdf". It keeps the current printer if that name
' matches. It then picks a print document by the aktywna flag and sets the drawing flags and ink
' before Print. The shared form fields (atrament, lupka, pdf, drukuj, drukujPoziom) are saved or
' cleared again at the end of the handler.
Imports System.Drawing.Printing

Partial Public Class frmEzo
    Inherits System.Windows.Forms.Form

    Private Sub imgPDF_Click(sender As System.Object, e As System.EventArgs) Handles imgPDF.Click
        ' The ink colour and lupka are saved here and restored at the end; the ink is forced to
        ' black while printing.
        Dim tmpColor As Color = atrament
        Dim tmpname As String = frm1.PrintDocument1.PrinterSettings.PrinterName
        Dim pdfname As String = frm1.PrintDocument1.PrinterSettings.PrinterName
        Dim defaultname As String = DefaultPrintername()
        Dim tmplupka As Boolean = lupka
        atrament = Color.Black
        pdf = False : drukuj = False : kopiaakt = 0 : drukujPoziom = False
        ' Case-insensitive search for "pdf" in each 3-character window. For example, a
        ' 22-character name ending in "PDF" matches at position 20. Names shorter than 3
        ' characters give no iterations.
        For licznik As Short = 1 To Len(tmpname) - 2
            wyraz = Mid(tmpname, licznik, 3)
            If LCase(wyraz) = "pdf" Then
                pdfname = tmpname
                pdf = True
                Exit For
            End If
        Next
        ' Runs only when the current printer is not a PDF one. It takes the first installed
        ' printer with "pdf" in its name and offers to make it the default if it is not already.
        If pdf = False Then
            For Each printer As String In PrinterSettings.InstalledPrinters
                For licznik As Short = 1 To Len(printer) - 2
                    wyraz = Mid(printer, licznik, 3)
                    If LCase(wyraz) = "pdf" Then
                        If printer <> defaultname Then
                            If MsgBox("Znaleziono drukarkę PDF, czy chcesz ustawić ją jako domyslną aby zapisywać obrazy horoskopów w lepszym jakościowo formacie pdf ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Zmiana drukarki PDF na domyślną") = vbYes Then
                                SetDefaultPrinter(printer)
                            End If
                        End If
                        pdfname = printer
                        pdf = True
                        Exit For
                    End If
                Next licznik
                ' The Exit For above leaves only the character loop; this line stops the printer
                ' loop.
                If pdf Then Exit For
            Next
        End If
        If aktywna Then
            If pdf Then
                ' lupka chooses landscape output: drukujPoziom and the page's Landscape follow it,
                ' and drukuj is its opposite.
                drukuj = Not lupka
                drukujPoziom = lupka
                With frm1.PrintDocument1
                    .PrinterSettings.PrinterName = pdfname
                    .PrinterSettings.DefaultPageSettings.Landscape = lupka
                    ' With zapisPDF set, output goes without a dialog to the file named by
                    ' sciezynka, read after sciezkaPDF() runs. Otherwise the PDF printer handles
                    ' the file name, with the save dialog starting in Obrazy_Pdf.
                    If pdf And zapisPDF Then
                        sciezkaPDF()
                        .PrinterSettings.PrintToFile = True
                        .PrinterSettings.PrintFileName = sciezynka
                        .Print()
                        MsgBox("Wykreślony obraz zapisano w pliku " & sciezynka, MsgBoxStyle.Information, "Zapis do pliku PDF")

                    Else
                        frm1.SaveFileDialog1.InitialDirectory = Application.StartupPath & "\Obrazy_Pdf\"

                        .PrinterSettings.PrintToFile = True
                        ' StandardPrintController prints without the printing-progress dialog.
                        .PrintController = New System.Drawing.Printing.StandardPrintController
                        ' Assigning a whole PrinterSettings object replaces the PrinterName,
                        ' Landscape and PrintToFile values set just above; the PDF printer and
                        ' the orientation are set again.
                        .PrinterSettings = frm1.PrintDialog1.PrinterSettings
                        .PrinterSettings.PrinterName = pdfname
                        .PrinterSettings.DefaultPageSettings.Landscape = lupka
                        .Print()
                    End If
                End With
            Else
                MsgBox("Nie znaleziono drukarki PDF", MsgBoxStyle.Exclamation, "Zapis do pliku PDF")
            End If
        Else
            ' When aktywna is False, the same steps run on frmDruk's print document, and frmDruk
            ' is closed once Print returns.
            If pdf = True Then
                drukuj = Not lupka
                drukujPoziom = lupka
                If zapisPDF Then
                    sciezkaPDF()
                Else
                    frmDruk.SaveFileDialog1.InitialDirectory = Application.StartupPath & "\Obrazy_Pdf\"
                End If
                With frmDruk.PrintDocument1
                    .PrinterSettings.PrinterName = pdfname
                    .PrinterSettings.DefaultPageSettings.Landscape = lupka
                    If pdf And zapisPDF Then
                        .PrinterSettings.PrintToFile = True
                        .PrinterSettings.PrintFileName = sciezynka
                        .Print()
                        MsgBox("Obraz formularza zapisano w pliku " & sciezynka, MsgBoxStyle.Information, "Zapis do pliku PDF")
                    Else
                        .PrintController = New System.Drawing.Printing.StandardPrintController
                        .PrinterSettings = frmDruk.PrintDialog1.PrinterSettings
                        .PrinterSettings.PrinterName = pdfname
                        .PrinterSettings.DefaultPageSettings.Landscape = lupka
                        .Print()
                    End If
                End With
                frmDruk.Close()
            Else
                MsgBox("Nie znaleziono drukarki PDF", MsgBoxStyle.Exclamation, "Zapis do pliku PDF")
            End If
        End If
        ' Flags are cleared and saved values restored on every path, including when no PDF printer
        ' was found.
        drukuj = False : pdf = False : drukujPoziom = False : lupka = tmplupka
        atrament = tmpColor
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub ListaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaToolStripMenuItem.Click
        ' The form and its menu are hidden while frmKopie opens, then the form is shown again and
        ' the wait cursor is cleared.
        Cursor = Cursors.WaitCursor
        Me.Hide()
        horoskop = "lista"
        Me.Hide() : MenuEzo1.Hide()
        ' An MDI child before it is shown, as under Mono one made in its Load leaves a stray window.
        frmKopie.MdiParent = Me
        frmKopie.Show()
        MyBase.Show()
        Cursor = Cursors.Default
    End Sub

End Class
