' Shows a stored copy of a chart in a small window and exports it. Painting can first archive the
' current print file under the copy's number, then draws the copy through kopiaFormy, shifted
' sideways. Double-clicking saves the copy as a PNG grab of the client area or as a PDF sent
' through the default printer, chosen by orient. The first three characters of the caption are the
' copy's key into kopiaTab, kopiaHor and kopiaDruk, so every caption must start with them.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic

Partial Public Class frmMala
    Public Sub New()
        InitializeComponent()

    End Sub

    <DllImport("gdi32.dll", EntryPoint:="BitBlt", CharSet:=CharSet.Auto, SetLastError:=True)>
    Public Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As System.Int32) As Boolean
    End Function

    <DllImport("user32", EntryPoint:="GetWindowDC", CharSet:=CharSet.Auto, SetLastError:=True)>
    Public Shared Function GetWindowDC(ByVal hwnd As IntPtr) As IntPtr
    End Function

    <DllImport("user32", EntryPoint:="ReleaseDC", SetLastError:=True)>
    Private Shared Function ReleaseDC(ByVal hwnd As IntPtr, ByVal hdc As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' A new PrinterSettings starts on the system default printer, so its name is the default one.
    ''' Any failure yields an empty string, and the PDF check in ZapiszPDF then finds nothing.
    ''' </summary>
    Public Shared Function DefaultPrintername() As String
        '******************************************************************
        Dim aset = New PrinterSettings
        Try
            Return aset.PrinterName
        Catch ex As Exception
            Return ""
        Finally
            aset = Nothing
        End Try
    End Function
    Private Function GetDecoratedFormImage() As Bitmap
        Dim g = CreateGraphics()
        ' Creating the bitmap from g gives it the screen's resolution.
        Dim bm3 As New Bitmap(Me.Width - 20, Me.Height - 43, g)
        g.Dispose()
        Dim g2 As Graphics = Graphics.FromImage(bm3)
        Dim hdc = g2.GetHdc()
        Dim srcHdc = GetWindowDC(Me.Handle)
        ' Copying from the window DC at offset 10,33 leaves out the frame and title bar. The
        ' bitmap is 20 by 43 pixels smaller than the window to match.
        BitBlt(hdc, 0, 0, Me.Width, Me.Height,
               srcHdc, 10, 33, SRCCOPY)
        ' The window DC goes back to the system before the bitmap's HDC is released and its
        ' Graphics disposed, so no handle outlives this call.
        ReleaseDC(Me.Handle, srcHdc)
        g2.ReleaseHdc(hdc)
        g2.Dispose()
        Return bm3
    End Function
    Private Sub zapiszObraz()
        '******************************************************************
        Dim bm As Bitmap

        On Error GoTo blad
        pdf = False
        bm = GetDecoratedFormImage()
        ' sciezynka is used as given, so it must already carry the PNG name. Unlike ZapiszPDF,
        ' this method does not rename it.
        bm.Save(sciezynka, ImageFormat.Png)
        bm.Dispose()
        MsgBox("Obraz kopii zapisano w pliku " & sciezynka, MsgBoxStyle.Information, "Zapis bitmapy w formacie Png")
        Exit Sub
blad:   MsgBox("Błąd nr " & Err.Number & "   " & Err.Description)
    End Sub

    Private Sub ZapiszPDF()
        '******************************************************************
        Dim nazwa As String
        Dim kolor As Color
        Dim lupa As Boolean

        On Error GoTo blad
        nazwa = DefaultPrintername()
        ' Ink and lupka are saved here, and ink is forced to black for printing. Both are restored
        ' on the normal exit path and after an error.
        kolor = atrament : lupa = lupka
        pdf = False
        drukuj = False
        ' Landscape comes from column 1 of the copy's kopiaTab row, stored as the text of grafik
        ' ("True" or "False"). When lw is "v", the page is always landscape.
        If lw <> "v" Then
            drukujPoziom = kopiaTab(kopiaakt, 1)
        Else
            drukujPoziom = True
        End If
        atrament = Color.Black
        ' Every three-character window of the printer name is checked for "pdf", ignoring case.
        ' For a name like "Office PDF", i runs 1 to 8 and matches at 8. Names shorter than three
        ' characters skip the loop.
        For i As Short = 1 To Len(nazwa) - 2
            wyraz = Mid(nazwa, i, 3)
            If LCase(wyraz) = "pdf" Then
                pdf = True : Exit For
            End If
        Next
        If pdf = False Then
            MsgBox("Aby zapisywać kopie do PDF, ustaw drukarkę PDF jako drukarkę domyślną", MsgBoxStyle.Information, "Zapis do pliku PDF")
        Else
            drukuj = True
            ' For example, a path ending in x.png becomes x.pdf, so the printer writes a matching
            ' file name.
            If Strings.Right(sciezynka, 3) = "png" Then sciezynka = Strings.Left(sciezynka, Len(sciezynka) - 3) & "pdf"
            Dim DocumentToPrint As PrintDocument = frm1.PrintDocument1
            DocumentToPrint.PrinterSettings.PrinterName = nazwa
            DocumentToPrint.PrinterSettings.DefaultPageSettings.Landscape = drukujPoziom
            If pdf = True Then
                DocumentToPrint.PrinterSettings.PrintToFile = True
                ' Longer paths are cut to 254 characters to stay under the Windows path limit.
                If Len(sciezynka) > 259 Then sciezynka = Strings.Left(sciezynka, 254)
                DocumentToPrint.PrinterSettings.PrintFileName = sciezynka
                DocumentToPrint.Print()
                MsgBox("Obraz kopii zapisano w pliku " & sciezynka, MsgBoxStyle.Information, "Zapis do pliku PDF")
            Else
                DocumentToPrint.PrintController = New StandardPrintController()
                DocumentToPrint.PrinterSettings = frm1.PrintDialog1.PrinterSettings
                DocumentToPrint.Print()
            End If
            DocumentToPrint = Nothing
        End If
        drukuj = False
        pdf = False
        drukujPoziom = False
        lupka = lupa
        atrament = kolor
        Exit Sub
blad:   MsgBox("Błąd nr " & Err.Number & "   " & Err.Description)
        drukuj = False
        pdf = False
        drukujPoziom = False
        lupka = lupa
        atrament = kolor
    End Sub

    Private Sub frmMala_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '******************************************************************
        Dim ractrl As New SizeF(1, 1)
        Me.Scale(ractrl)
        Me.BackColor = frm1.BackColor
        Me.ForeColor = frm1.ForeColor
        Me.Width = frmEzo.Width
        ' The size follows frmEzo, less 27 pixels in height.
        Me.Height = frmEzo.Height - 27
    End Sub

    Private Sub frmMala_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

        '******************************************************************
        If kopiuj = True Then
            ' The open print file druknum1 is closed, and druk0.prn is duplicated for this copy,
            ' e.g. druk3.prn when kopia is 3. The copy's lw and grafik are then recorded in
            ' kopiaTab.
            FileClose(druknum1)
            FileCopy(Application.StartupPath & "\druk0.prn", Application.StartupPath & "\druk" & kopia & ".prn")
            kopiaTab(kopia, 0) = lw
            kopiaTab(kopia, 1) = grafik.ToString
        End If
        kopiuj = False
        ' With drukuj cleared here, the drukuj = False term in the shifts below is always true.
        drukuj = False
        kopiaakt = Text.Substring(0, 3)
        If kopiaTab(kopiaakt, 1) <> "True" Then
            ' And binds tighter than Or, so runy always takes the narrow shift, while numer needs
            ' l0 = 8. CShort of True is -1: with orient set and orientacja not V, the shift is 24
            ' - 19 = 5 or 68 - 63 = 5 pixels, otherwise 24 or 68.
            If (horoskop = "runy") Or (horoskop = "numer") And (l0 = 8) Then
                e.Graphics.TranslateTransform(24 + CShort((orient And drukuj = False And orientacja <> "V")) * 19, 0)
            Else
                e.Graphics.TranslateTransform(68 + CShort((orient And drukuj = False And orientacja <> "V")) * 63, 0)
            End If
        End If
        kopiaFormy(e.Graphics)
    End Sub

    Private Sub frmMala_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick

        '******************************************************************
        kopiaakt = Text.Substring(0, 3)
        sciezynka = Ezoteryk.kopiaHor(kopiaakt)
        kopiaOrient = orient
        ' Both save routines catch their own errors, so the copy is flagged in kopiaDruk even when
        ' saving failed.
        If orient Then zapiszObraz() Else ZapiszPDF()
        kopiaDruk(kopiaakt) = True

    End Sub

    ''' <summary>
    ''' The caption's first three characters are read as a byte, so they must be a number from 0 to
    ''' 255.
    ''' </summary>
    Private Sub frmMala_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        '******************************************************************

        kopiaHor(CByte(Text.Substring(0, 3))) = "usunięto z paska"
    End Sub
End Class
