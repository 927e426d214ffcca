''' <summary>
''' Child window of frmEzo that checks the screen on each activation, sizes itself and draws its
''' content either through kopiaFormy or by rebuilding it through glowka, which also renders the
''' printed page. Activation first compares pixX and pixY with the current screen bounds and the
''' 1280 by 720 minimum, may flip the saved orientation, and only then sets the size. Paint picks
''' its path from the shared flags wloz, lupka and odkryj, and resets wloz afterwards. Mouse
''' movement maps the cursor to frmEzo-relative coordinates, hit-tests fixed rectangles and shows a
''' matching caption in lblLeon.
''' </summary>
Public Class frm1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Const SRCCOPY As Integer = &HCC0020
    Dim iform As Integer
    ''' <summary>
    ''' Declared with upper bound 100, so each of these arrays holds 101 elements, indices 0 to 100.
    ''' </summary>
    Dim odchylka(100) As Double
#Disable Warning BC42016 ' Konwersja z elementu „Double” na element „String”.
    Dim wyraz1Astro(100) As String
#Enable Warning BC42016 ' Konwersja z elementu „Double” na element „String”.
#Disable Warning BC42016 ' Konwersja z elementu „Double” na element „String”.
    Dim wyraz2Astro(100) As String
#Enable Warning BC42016 ' Konwersja z elementu „Double” na element „String”.
    Dim x1astro As Single
    Dim y1astro As Single
    Dim z1Astro As Single
    Private Declare Auto Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, _
    ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, _
    ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, _
    ByVal dwRop As Integer) As Boolean

    Private Declare Auto Function GetWindowDC Lib "user32" (ByVal hwnd As IntPtr) As IntPtr

    ''' <summary>
    ''' Each size check ends in Exit Sub after koniec, so a failed check never reaches the sizing
    ''' code below.
    ''' </summary>
    Private Sub frm1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        WczytajTlo()

        wyrazik = "frm1"
        frmEzo.MenuForm.BackColor = Color.White

        If pixY <> My.Computer.Screen.Bounds.Height _
        Or pixX <> My.Computer.Screen.Bounds.Width Then
            MsgBox("Zmieniono rozdzielczość ekranu" & vbCrLf & _
            "Program zostanie uruchomiony ponownie", MsgBoxStyle.Exclamation _
            , "Zmiana rozdzielczości ekranu")
            wyraz = "formularz"
            koniec()
            Exit Sub
        End If
        If pixX < 1280 Or pixY < 720 Then
            MsgBox("Rozmiar tekstu w ustawieniach ekranowych <> 100 % lub " & _
            "zbyt mała rozdzielczość ekranu: " _
            & vbCrLf & "pionowa: " & pixY.ToString & " pixeli (minimum 720 pixeli)" _
            & vbCrLf & "pozioma: " & pixX.ToString & " pixeli (minimum 1280 pixeli)" _
            & vbCrLf & "Sprawdź rozmiar tekstu. Program Ezoteryk zostanie zamknęty" _
            , MsgBoxStyle.Critical, "Rozdzielczość ekranu")
            wyraz = "meta"
            koniec()
            Exit Sub
        ElseIf pixY < 1000 And (orient = False Or (orient = True And lupOrient = False)) And pixX >= 1280 Then
            orient = True
            lupOrient = True
            orientacja = "H"
            iDruk(14) = "H"
            ZapiszUstawienia()
            MsgBox("Rozmiar tekstu w ustawieniach ekranowych <> 100 % lub " & _
            "mała rozdzielczość pionowa ekranu: " _
            & vbCrLf & pixY.ToString & " pixeli (wymagane 1000 pixeli)" _
            & vbCrLf & "Sprawdź rozmiar tekstu. Zmieniono orientację na poziomą" _
            , MsgBoxStyle.Exclamation, "Zmiana orientacji formularzy")
        ElseIf pixX < 1280 And orient = True And lupOrient = True And pixY >= 1000 Then
            orient = False
            lupOrient = False
            orientacja = "V"
            iDruk(14) = "V"
            ZapiszUstawienia()
            MsgBox("Rozmiar tekstu w ustawieniach ekranowych <> 100 % lub " & _
            "mała rozdzielczość pozioma ekranu: " _
            & vbCrLf & pixY.ToString & " pixeli (wymagane 1280 pixeli)" _
            & vbCrLf & "Sprawdź rozmiar tekstu. Zmieniono orientację na pionową" _
            , MsgBoxStyle.Exclamation, "Zmiana orientacji formularzy")
        End If

        Me.Left = 0
        Me.Top = 0
        If Not lupka Then
            ' With lupka off, the vertical layout needs more than 1000 pixels of height; every
            ' other case gets the wide, short window.
            If Not orient And pixY > 1000 Then
                Me.Width = 790
                Me.Height = 940
            Else
                Me.Width = 1270
                ' CShort(True) is -1, so the condition adds 42: the height is 582 when it holds
                ' and 540 otherwise.
                Me.Height = 540 - 42 * CShort((horoskop = "numer" And l0 <> 3 And l0 <> 9) Or (horoskop = "runy"))
            End If
        Else 'cala app
            ' With lupka on, the window fills the parent, minus a border and caption allowance.
            Me.Width = frmEzo.Width - 12
            Me.Height = frmEzo.Height - 62
        End If
    End Sub

    Private Sub frm1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If frmEdytor.Visible = False Then
            If (e.Button = Windows.Forms.MouseButtons.Right) Then
                ' The doubled quotes wrap the batch path in quotes, so a startup folder containing
                ' spaces still works. Right-clicks are ignored while frmEdytor is visible.
                Shell("""" & Application.StartupPath & "\pomoc.bat""")
            End If
        End If
    End Sub

    Private Sub frm1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The quick path runs only in a normal window state with neither wloz nor lupka set;
        ' otherwise the content is rebuilt unless odkryj holds "kontynuacja".
        If wloz = False And lupka = False And Me.WindowState = FormWindowState.Normal Then
            kopiaakt = 0
            drukuj = False
            kopiaFormy(e.Graphics)
        Else
            If odkryj <> "kontynuacja" Then
                drukuj = False
                kopiuj = False
                ' An earlier handle is closed before druk0.prn is reopened, so output is rewritten
                ' from the start; a free file number is taken only the first time.
                If druknum1 > 0 Then
                    FileClose(druknum1)
                Else
                    druknum1 = FreeFile()
                End If
                FileOpen(druknum1, Application.StartupPath & "\druk0.prn", _
                OpenMode.Output, OpenAccess.Write, OpenShare.Shared)

                frmEzo.Cursor = Cursors.WaitCursor
                If lupka = False Then
                    menuHide()
                End If
                przyciski()
                menuNie()
                frmEzo.MenuForm.Refresh()
                ' A window narrower than 800 pixels always forces vertical layout, whatever orient
                ' says.
                If Me.Width < 800 Then
                    orientacja = "V"
                Else
                    If orient = True Then
                        orientacja = "H"
                    End If
                End If
                glowka(e.Graphics)
                frmEzo.Cursor = Cursors.Default
                menuTak()
                ' Clearing wloz sends the next Paint down the kopiaFormy path unless something
                ' sets it again.
                wloz = False
                gFlag = 1
                wyrazik = "frm1"
            End If
        End If
    End Sub

    Private Sub frm1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MdiParent = frmEzo
        WczytajTlo()
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        ' A fresh PageSettings discards settings left from an earlier print job before the
        ' orientation is set from drukujPoziom.
        Dim ps As New System.Drawing.Printing.PageSettings
        PrintDocument1.DefaultPageSettings = ps
        PrintPreviewDialog1.Document = PrintDocument1
        PrintDocument1.DefaultPageSettings.Landscape = drukujPoziom

    End Sub

    Public Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim tloakt As Byte

        ' For monochrome output, tlo is set to 0 and the background reloaded just for this page,
        ' then both are restored so the screen is unchanged.
        If wydruk_mono Then
            tloakt = tlo
            tlo = 0
            WczytajTlo()
        End If
        glowka(e.Graphics)
        If wydruk_mono Then
            tlo = tloakt
            WczytajTlo()
        End If

        ' Everything is drawn on a single page.
        e.HasMorePages = False

    End Sub

    Private Sub frm1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        kopiaakt = 0
    End Sub

    Private Sub frm1_MenuStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MenuStart
        przyciski()

    End Sub

    Private Sub PrintDocument1_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
        ' Margin values are in hundredths of an inch, so these give 0.72 inch left and 0.96 inch
        ' top. This handler runs for each page, after BeginPrint.
        e.PageSettings.Margins.Left = 72
        e.PageSettings.Margins.Top = 96
    End Sub

    Private Sub frm1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

    End Sub


    Private Sub frm1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        ' CShort(True) is -1, so these terms subtract 63 when orient is off and 625 when l0 = 2
        ' with orient on. Example: cursor X 400, frmEzo.Left 100, orient off gives 400 - 100 - 63
        ' = 237.
        x1 = Control.MousePosition.X - frmEzo.Left + 63 * CShort(Not orient) + 625 * CShort(l0 = 2 And orient)
        ' With l0 = 2, y1 grows by 11, plus 272 more when orient is on.
        y1 = Control.MousePosition.Y - frmEzo.Top - 11 * CShort(l0 = 2) - 272 * CShort(l0 = 2 And orient)
        Dim txt As String = Nothing
        ' The 625 and 272 shifts are undone here, so the label follows the cursor rather than the
        ' shifted hit-test coordinates, placed 40 pixels above it.
        lblLeon.Left = CInt(x1) - 625 * CShort(l0 = 2 And orient)
        lblLeon.Top = CInt(y1) - 40 + 272 * CShort(l0 = 2 And orient)

        ' And binds tighter than Or, so each test accepts the main band or, only when l0 = 2, a
        ' second band 192 pixels lower. The first match wins; x1 = 237 with y1 = 480 picks the
        ' second cycle.
        If x1 > 130 And x1 < 190 And (y1 > 475 And y1 < 495 Or l0 = 2 And y1 > 667 And y1 < 687) Then 'AC I Ak t 
            txt = "Cykl Formujący"
        ElseIf x1 > 195 And x1 < 255 And (y1 > 475 And y1 < 495 Or l0 = 2 And y1 > 667 And y1 < 687) Then 'AC II Aupau
            txt = "Cykl Twórczy"
        ElseIf x1 > 260 And x1 < 320 And (y1 > 475 And y1 < 495 Or l0 = 2 And y1 > 667 And y1 < 687) Then 'AC III Akalot
            txt = "Cykl Żniwny"
        ElseIf x1 > 150 And x1 < 200 And (y1 > 445 And y1 < 470 Or l0 = 2 And y1 > 637 And y1 < 662) Then 'I Ac astru
            txt = "Warunki Zewnętrzne I"
        ElseIf x1 > 250 And x1 < 300 And (y1 > 445 And y1 < 470 Or l0 = 2 And y1 > 637 And y1 < 662) Then 'II Ac oms
            txt = "Warunki Zewnętrzne II"
        ElseIf x1 > 200 And x1 < 250 And (y1 > 430 And y1 < 455 Or l0 = 2 And y1 > 622 And y1 < 647) Then 'III Ac t enc
            txt = "Warunki Zewnętrzne III"
        ElseIf x1 > 200 And x1 < 250 And (y1 > 405 And y1 < 430 Or l0 = 2 And y1 > 597 And y1 < 622) Then 'IV Ac arma
            txt = "Warunki Zewnętrzne IV"
        ElseIf x1 > 150 And x1 < 200 And (y1 > 490 And y1 < 515 Or l0 = 2 And y1 > 682 And y1 < 707) Then 'Wyzwanie I
            txt = "Wyzwanie Pierwsze"
        ElseIf x1 > 250 And x1 < 300 And (y1 > 490 And y1 < 515 Or l0 = 2 And y1 > 682 And y1 < 707) Then 'Wyzwanie II
            txt = "Wyzwanie Drugie"
        ElseIf x1 > 200 And x1 < 250 And (y1 > 515 And y1 < 540 Or l0 = 2 And y1 > 707 And y1 < 732) Then 'Wyzwanie gl
            txt = "Wyzwanie Główne"
        ElseIf x1 > 200 And x1 < 250 And (y1 > 540 And y1 < 565 Or l0 = 2 And y1 > 732 And y1 < 757) Then 'Wyzwanie do
            txt = "Wyzwanie Dodatkowe"
        Else
            txt = Nothing
        End If

        lblLeon.Text = txt
        ' The caption appears only when a rectangle matched and the horoskop, l0 and iDruk(3)
        ' conditions all hold.
        lblLeon.Visible = (horoskop = "numer" And (l0 < 3 Or l0 = 5 Or l0 = 7) And iDruk(3) = "N" And txt <> Nothing)
    End Sub

End Class
