' The partial class drives the rune form: it keeps the hint in txtUwagi in line with the chosen
' option, stores the trimmed question in pytanie, reloads the layout list when the layout set or
' the sort option changes, and rescales the controls when the form is resized. Positions and sizes
' come from design coordinates (kartaL, kartaT, kartaW and kartaH for the rune pictures, literal
' numbers for the other controls) multiplied by skalaX and skalaY. These are 1 unless lupka is
' set. The resize handler does nothing unless forma is "Runy".
Partial Public Class frmRuny
    Inherits System.Windows.Forms.Form

    Private Sub optZapis_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optZapis.CheckedChanged
        ' With the save option and the "Futhark starszy" layout, the handler switches back to
        ' optRozkład; if that changes its state, optRozkład's own handler writes the hint.
        If optZapis.Checked = True AndAlso cboUkłady.Text = "Futhark starszy" Then
            optRozkład.Checked = True
        Else
            ' Both a question and a layout are needed; if either is empty, the hint asks for them
            ' and the method leaves without mentioning the button.
            If txtPytanie.Text = vbNullString Or cboUkłady.Text = vbNullString Then txtUwagi.Text = "Zadaj pytanie, wpisz je do okienka tekstowego i wybierz układ run" : Exit Sub
            ' wlasny picks between the hints for a random and a user-made layout.
            If wlasny = False Then
                txtUwagi.Text = "Naciskając przycisk ""Rozłóż runy"" dokonasz losowego rozłożenia run"
            Else
                txtUwagi.Text = "Naciskając przycisk ""Rozłóż runy"" dokonasz własnego rozłożenia run"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same hint rules as in optZapis_CheckedChanged, without the Futhark check, so both texts
    ''' must be changed together.
    ''' </summary>
    Private Sub optRozkład_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRozkład.CheckedChanged
        If txtPytanie.Text = vbNullString Or cboUkłady.Text = vbNullString Then txtUwagi.Text = "Zadaj pytanie, wpisz je do okienka tekstowego i wybierz układ run" : Exit Sub
        If wlasny = False Then
            txtUwagi.Text = "Naciskając przycisk ""Rozłóż runy"" dokonasz losowego rozłożenia run"
        Else
            txtUwagi.Text = "Naciskając przycisk ""Rozłóż runy"" dokonasz własnego rozłożenia run"
        End If
    End Sub

    Private Sub txtPytanie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPytanie.TextChanged
        ' Clearing the box leaves pytanie holding the last non-empty question, because only
        ' non-empty text is trimmed and stored.
        If txtPytanie.Text = vbNullString Then Exit Sub
        pytanie = Trim$(txtPytanie.Text)
    End Sub
    Private Sub cboRozkłady_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRozkłady.SelectedIndexChanged
        ' Wczytanie układów run
        Dim Układ As String
        ' The layout list is emptied before either branch runs.
        cboUkłady.Items.Clear()
        If cboRozkłady.Text = "Rozkłady run Użytkownika" Then
            ' The chosen layout text is saved, cleared while the message box shows, and put back
            ' after the set name is reset.
            Układ = cboUkłady.Text
            cboUkłady.Text = vbNullString
            MsgBox("W wersji Demo nie można tworzyć własnych rozkładów run", vbInformation, "Rozkłady run Użytkownika")
            cboRozkłady.Text = "Rozkłady run Ezoteryka"
            cboUkłady.Text = Układ

        ElseIf cboRozkłady.Text = "Rozkłady run Ezoteryka" Then
            li = 0
            WczytajUkładyRunLocal()
        End If
    End Sub

    Private Sub chkSort_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSort.CheckedChanged
        ' Zmiana kolejności wyświetlania rozkładów
        cboUkłady.Sorted = chkSort.Checked
        ' Sorted is set before the reload, so the items are added in the new order.
        WczytajUkładyRunLocal()

    End Sub

    Private Sub frmRuny_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Each array index matches the number in the control's name, so kartaL(i) and the other
        ' tables line up with imgRuna i.
        Dim CP_Runy() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5, imgRuna6, imgRuna7, imgRuna8, imgRuna9, imgRuna10, imgRuna11, imgRuna12, imgRuna13, imgRuna14, imgRuna15, imgRuna16, imgRuna17, imgRuna18, imgRuna19, imgRuna20, imgRuna21, imgRuna22, imgRuna23, imgRuna24, imgRuna25, imgRuna26, imgRuna27, imgRuna28, imgRuna29, imgRuna30, imgRuna31, imgRuna32, imgRuna33, imgRuna34, imgRuna35, imgRuna36, imgRuna37, imgRuna38, imgRuna39, imgRuna40, imgRuna41, imgRuna42, imgRuna43, imgRuna44, imgRuna45, imgRuna46, imgRuna47, imgRuna48, imgRuna49, imgRuna50, imgRuna51, imgRuna52, imgRuna53, imgRuna54, imgRuna55, imgRuna56, imgRuna57, imgRuna58, imgRuna59, imgRuna60, imgRuna61, imgRuna62, imgRuna63, imgRuna64, imgRuna65, imgRuna66, imgRuna67, imgRuna68, imgRuna69, imgRuna70, imgRuna71, imgRuna72, imgRuna73, imgRuna74, imgRuna75, imgRuna76, imgRuna77, imgRuna78, imgRuna79, imgRuna80, imgRuna81, imgRuna82, imgRuna83}
        If forma <> "Runy" Then Exit Sub
        If lupka = True Then
            ' The reference size is 990 by 636; for example, a form 1485 wide and 954 high gives
            ' skalaX = 1.5 and skalaY = 1.5.
            skalaX = Me.Width / 990
            skalaY = Me.Height / 636
        Else
            skalaX = 1
            skalaY = 1
        End If
        ' With a zero scale, every control would collapse, and with a vertical scale so small that
        ' the smallest font (8) rounds to 0 a font size would be 0, which New Font rejects.
        If skalaX = 0 Or CInt(8 * skalaY) = 0 Then Exit Sub
        For i As Short = 1 To 83
            CP_Runy(i).Left = kartaL(i) * skalaX
            ' The width is multiplied by skalaY, like the height, so each picture keeps its design
            ' proportions when only the form's width grows.
            CP_Runy(i).Width = kartaW(i) * skalaY
            CP_Runy(i).Top = kartaT(i) * skalaY
            CP_Runy(i).Height = kartaH(i) * skalaY
        Next i
        lblPytanie.Left = 20 * skalaX
        lblPytanie.Top = 21 * skalaY
        ' Each font is rebuilt with the current font's name, style and unit, at 12 (8 for the
        ' check boxes) times skalaY, rounded by CInt; a skalaY of 1.5 gives 18.
        lblPytanie.Font = New Font(lblPytanie.Font.Name, CInt(12 * skalaY), lblPytanie.Font.Style, lblPytanie.Font.Unit)
        txtPytanie.Left = 89 * skalaX
        txtPytanie.Top = 18 * skalaY
        txtPytanie.Width = 519 * skalaX
        txtPytanie.Height = 26 * skalaY
        txtPytanie.Font = New Font(txtPytanie.Font.Name, CInt(12 * skalaY), txtPytanie.Font.Style, txtPytanie.Font.Unit)

        cboRozkłady.Left = 623 * skalaX
        cboRozkłady.Top = 18 * skalaY
        cboRozkłady.Width = 213 * skalaX
        cboRozkłady.Height = 26 * skalaY
        cboRozkłady.Font = New Font(cboRozkłady.Font.Name, CInt(12 * skalaY), cboRozkłady.Font.Style, cboRozkłady.Font.Unit)
        cboUkłady.Left = 623 * skalaX
        cboUkłady.Top = 46 * skalaY
        cboUkłady.Width = 213 * skalaX
        cboUkłady.Height = 26 * skalaY
        cboUkłady.Font = New Font(cboUkłady.Font.Name, CInt(12 * skalaY), cboUkłady.Font.Style, cboUkłady.Font.Unit)

        cmdRozloz.Left = 845 * skalaX
        cmdRozloz.Top = 18 * skalaY
        cmdRozloz.Width = 122 * skalaX
        cmdRozloz.Height = 30 * skalaY
        cmdRozloz.Font = New Font(cmdRozloz.Font.Name, CInt(12 * skalaY), cmdRozloz.Font.Style, cmdRozloz.Font.Unit)

        chkSort.Left = 436 * skalaX
        chkSort.Top = 52 * skalaY
        chkSort.Width = 174 * skalaX
        chkSort.Height = 18 * skalaY
        chkSort.Font = New Font(chkSort.Font.Name, CInt(8 * skalaY), chkSort.Font.Style, chkSort.Font.Unit)
        chkWspak.Left = 845 * skalaX
        chkWspak.Top = 52 * skalaY
        chkWspak.Width = 139 * skalaX
        chkWspak.Height = 18 * skalaY
        chkWspak.Font = New Font(chkWspak.Font.Name, CInt(8 * skalaY), chkWspak.Font.Style, chkWspak.Font.Unit)

        lblInfo.Left = 12 * skalaX
        lblInfo.Top = 584 * skalaY
        lblInfo.Font = New Font(lblInfo.Font.Name, CInt(12 * skalaY), lblInfo.Font.Style, lblInfo.Font.Unit)
        txtUwagi.Left = 113 * skalaX
        txtUwagi.Top = 582 * skalaY
        txtUwagi.Width = 555 * skalaX
        txtUwagi.Height = 23 * skalaY
        txtUwagi.Font = New Font(txtUwagi.Font.Name, CInt(12 * skalaY), txtUwagi.Font.Style, txtUwagi.Font.Unit)

        optRozkład.Left = 687 * skalaX
        optRozkład.Top = 569 * skalaY
        optRozkład.Width = 178 * skalaX
        optRozkład.Height = 22 * skalaY
        optRozkład.Font = New Font(optRozkład.Font.Name, CInt(12 * skalaY), optRozkład.Font.Style, optRozkład.Font.Unit)
        optZapis.Left = 687 * skalaX
        optZapis.Top = 588 * skalaY
        optZapis.Width = 132 * skalaX
        optZapis.Height = 22 * skalaY
        optZapis.Font = New Font(optZapis.Font.Name, CInt(12 * skalaY), optZapis.Font.Style, optZapis.Font.Unit)

        cmdWyjscie.Left = 875 * skalaX
        cmdWyjscie.Top = 575 * skalaY
        cmdWyjscie.Width = 92 * skalaX
        cmdWyjscie.Height = 30 * skalaY
        cmdWyjscie.Font = New Font(cmdWyjscie.Font.Name, CInt(12 * skalaY), cmdWyjscie.Font.Style, cmdWyjscie.Font.Unit)

        ' The background is also scaled by skalaY alone; it is then centred across the form's
        ' current width.
        picTlo.Top = 81 * skalaY
        picTlo.Width = 825 * skalaY
        picTlo.Height = 474 * skalaY
        ' With skalaY = 1 and a form width of 1025, the width is 825 and Left becomes 100.
        picTlo.Left = (Me.Width - picTlo.Width) / 2

        ' The form is finally sized to frmEzo less 20 and 43; when this changes its size, Resize
        ' fires again and the layout is worked out from the new size.
        Me.Width = frmEzo.Width - 20
        Me.Height = frmEzo.Height - 43
    End Sub

End Class
