' Lays out the controls of four frames on the tarot form from fixed design coordinates, multiplied
' by the form-level scale factors skalaX (horizontal) and skalaY (vertical). Each frame's Resize
' handler places only that frame's controls, so a frame's layout is refreshed only when that frame
' itself resizes. Left, Width, Top and Height scale independently, while every font is rebuilt at
' 12 × skalaY. Both factors must hold their current values before a frame resizes.
Partial Public Class frmTarot
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Places the card panel on the left and, to its right, a checkbox above two columns of three
    ''' buttons. With skalaX = skalaY = 1.5, the panel lands at Left 30, Top 34.5, size 1015.5 ×
    ''' 262.5, before conversion to the integer properties.
    ''' </summary>
    Private Sub fraKarty_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraKarty.Resize

        panKarty.Left = 20 * skalaX
        panKarty.Width = 677 * skalaX
        panKarty.Top = 23 * skalaY
        panKarty.Height = 175 * skalaY

        ' The checkbox spans both button columns: 715 + 228 = 943, which equals the right edge of
        ' the second column (832 + 111).
        chkWspak.Left = 715 * skalaX
        chkWspak.Width = 228 * skalaX
        chkWspak.Top = 17 * skalaY
        chkWspak.Height = 26 * skalaY
        ' Only the size changes; name, style and unit are copied from the current font. CInt
        ' rounds 12 × skalaY to whole units, so skalaY 1.25 gives 15. A skalaY below about 0.042
        ' rounds to 0, which the Font constructor rejects with an exception.
        chkWspak.Font = New Font(chkWspak.Font.Name, CInt(12 * skalaY), chkWspak.Font.Style, chkWspak.Font.Unit)

        ' The three buttons in each column sit at Top 49, 100 and 151: each 46 high with a 5-unit
        ' gap, so rows step by 51.
        cmdTasuj.Left = 715 * skalaX
        cmdTasuj.Width = 111 * skalaX
        cmdTasuj.Top = 49 * skalaY
        cmdTasuj.Height = 46 * skalaY
        cmdTasuj.Font = New Font(cmdTasuj.Font.Name, CInt(12 * skalaY), cmdTasuj.Font.Style, cmdTasuj.Font.Unit)

        cmdOdwracanie.Left = 715 * skalaX
        cmdOdwracanie.Width = 111 * skalaX
        cmdOdwracanie.Top = 100 * skalaY
        cmdOdwracanie.Height = 46 * skalaY
        cmdOdwracanie.Font = New Font(cmdOdwracanie.Font.Name, CInt(12 * skalaY), cmdOdwracanie.Font.Style, cmdOdwracanie.Font.Unit)

        cmdMieszaj.Left = 715 * skalaX
        cmdMieszaj.Width = 111 * skalaX
        cmdMieszaj.Top = 151 * skalaY
        cmdMieszaj.Height = 46 * skalaY
        cmdMieszaj.Font = New Font(cmdMieszaj.Font.Name, CInt(12 * skalaY), cmdMieszaj.Font.Style, cmdMieszaj.Font.Unit)

        ' The second column starts at 832 = 715 + 111 + 6, leaving a 6-unit gap between the
        ' columns before scaling.
        cmdPrzełóż2.Left = 832 * skalaX
        cmdPrzełóż2.Width = 111 * skalaX
        cmdPrzełóż2.Top = 49 * skalaY
        cmdPrzełóż2.Height = 46 * skalaY
        cmdPrzełóż2.Font = New Font(cmdPrzełóż2.Font.Name, CInt(12 * skalaY), cmdPrzełóż2.Font.Style, cmdPrzełóż2.Font.Unit)

        cmdPrzełóż3.Left = 832 * skalaX
        cmdPrzełóż3.Width = 111 * skalaX
        cmdPrzełóż3.Top = 100 * skalaY
        cmdPrzełóż3.Height = 46 * skalaY
        cmdPrzełóż3.Font = New Font(cmdPrzełóż3.Font.Name, CInt(12 * skalaY), cmdPrzełóż3.Font.Style, cmdPrzełóż3.Font.Unit)

        cmdZłóż.Left = 832 * skalaX
        cmdZłóż.Width = 111 * skalaX
        cmdZłóż.Top = 151 * skalaY
        cmdZłóż.Height = 46 * skalaY
        cmdZłóż.Font = New Font(cmdZłóż.Font.Name, CInt(12 * skalaY), cmdZłóż.Font.Style, cmdZłóż.Font.Unit)

    End Sub
    ''' <summary>
    ''' Stacks two option buttons 23 units apart, equal to their height, so they touch. Two wide
    ''' buttons follow at the same Left.
    ''' </summary>
    Private Sub fraLosowo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraLosowo.Resize

        optLosowanie.Left = 20 * skalaX
        optLosowanie.Width = 134 * skalaX
        optLosowanie.Top = 18 * skalaY
        optLosowanie.Height = 23 * skalaY
        optLosowanie.Font = New Font(optLosowanie.Font.Name, CInt(12 * skalaY), optLosowanie.Font.Style, optLosowanie.Font.Unit)

        optCiągnięcie.Left = 20 * skalaX
        optCiągnięcie.Width = 134 * skalaX
        optCiągnięcie.Top = 41 * skalaY
        optCiągnięcie.Height = 23 * skalaY
        optCiągnięcie.Font = New Font(optCiągnięcie.Font.Name, CInt(12 * skalaY), optCiągnięcie.Font.Style, optCiągnięcie.Font.Unit)

        ' The buttons start at 70, a few units below the second option button's bottom edge (41 +
        ' 23 = 64), then step by 51 like the card buttons.
        cmdWybór1.Left = 20 * skalaX
        cmdWybór1.Width = 172 * skalaX
        cmdWybór1.Top = 70 * skalaY
        cmdWybór1.Height = 46 * skalaY
        cmdWybór1.Font = New Font(cmdWybór1.Font.Name, CInt(12 * skalaY), cmdWybór1.Font.Style, cmdWybór1.Font.Unit)

        cmdWybór1a.Left = 20 * skalaX
        cmdWybór1a.Width = 172 * skalaX
        cmdWybór1a.Top = 121 * skalaY
        cmdWybór1a.Height = 46 * skalaY
        cmdWybór1a.Font = New Font(cmdWybór1a.Font.Name, CInt(12 * skalaY), cmdWybór1a.Font.Style, cmdWybór1a.Font.Unit)

    End Sub
    ''' <summary>
    ''' Stacks three option buttons of equal size at Top 28, 79 and 130, using the same 46-high,
    ''' 51-step spacing as the button columns.
    ''' </summary>
    Private Sub fraWybór_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraWybór.Resize

        optTalia.Left = 11 * skalaX
        optTalia.Width = 111 * skalaX
        optTalia.Top = 28 * skalaY
        optTalia.Height = 46 * skalaY
        optTalia.Font = New Font(optTalia.Font.Name, CInt(12 * skalaY), optTalia.Font.Style, optTalia.Font.Unit)

        optDuże.Left = 11 * skalaX
        optDuże.Width = 111 * skalaX
        optDuże.Top = 79 * skalaY
        optDuże.Height = 46 * skalaY
        optDuże.Font = New Font(optDuże.Font.Name, CInt(12 * skalaY), optDuże.Font.Style, optDuże.Font.Unit)

        optMałe.Left = 11 * skalaX
        optMałe.Width = 111 * skalaX
        optMałe.Top = 130 * skalaY
        optMałe.Height = 46 * skalaY
        optMałe.Font = New Font(optMałe.Font.Name, CInt(12 * skalaY), optMałe.Font.Style, optMałe.Font.Unit)

    End Sub
    ''' <summary>
    ''' Labels form a left column at 16 and inputs a column at 131. The two full-width inputs end at
    ''' 131 + 685 = 816.
    ''' </summary>
    Private Sub fraRozkład_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraRozkład.Resize

        lblPytanie.Left = 16 * skalaX
        lblPytanie.Width = 60 * skalaX
        lblPytanie.Top = 28 * skalaY
        lblPytanie.Height = 18 * skalaY
        lblPytanie.Font = New Font(lblPytanie.Font.Name, CInt(12 * skalaY), lblPytanie.Font.Style, lblPytanie.Font.Unit)

        lblRozkład.Left = 16 * skalaX
        lblRozkład.Width = 97 * skalaX
        lblRozkład.Top = 51 * skalaY
        lblRozkład.Height = 42 * skalaY
        lblRozkład.Font = New Font(lblRozkład.Font.Name, CInt(12 * skalaY), lblRozkład.Font.Style, lblRozkład.Font.Unit)

        lblSzukaj.Left = 16 * skalaX
        lblSzukaj.Width = 103 * skalaX
        lblSzukaj.Top = 99 * skalaY
        lblSzukaj.Height = 18 * skalaY
        lblSzukaj.Font = New Font(lblSzukaj.Font.Name, CInt(12 * skalaY), lblSzukaj.Font.Style, lblSzukaj.Font.Unit)

        ' This label sits on the middle row between the two combo boxes: it starts at 421, 10
        ' units after cboRozkład ends (131 + 280 = 411).
        lblUklad.Left = 421 * skalaX
        lblUklad.Width = 81 * skalaX
        lblUklad.Top = 51 * skalaY
        lblUklad.Height = 42 * skalaY
        lblUklad.Font = New Font(lblUklad.Font.Name, CInt(12 * skalaY), lblUklad.Font.Style, lblUklad.Font.Unit)

        txtPytanie.Left = 131 * skalaX
        txtPytanie.Width = 685 * skalaX
        txtPytanie.Top = 25 * skalaY
        txtPytanie.Height = 26 * skalaY
        txtPytanie.Font = New Font(txtPytanie.Font.Name, CInt(12 * skalaY), txtPytanie.Font.Style, txtPytanie.Font.Unit)

        cboRozkład.Left = 131 * skalaX
        cboRozkład.Width = 280 * skalaX
        cboRozkład.Top = 59 * skalaY
        cboRozkład.Height = 26 * skalaY
        cboRozkład.Font = New Font(cboRozkład.Font.Name, CInt(12 * skalaY), cboRozkład.Font.Style, cboRozkład.Font.Unit)

        ' It ends at 508 + 307 = 815, one unit short of the full-width inputs' right edge.
        cboUkład.Left = 508 * skalaX
        cboUkład.Width = 307 * skalaX
        cboUkład.Top = 59 * skalaY
        cboUkład.Height = 26 * skalaY
        cboUkład.Font = New Font(cboUkład.Font.Name, CInt(12 * skalaY), cboUkład.Font.Style, cboUkład.Font.Unit)

        cboSzukaj.Left = 131 * skalaX
        cboSzukaj.Width = 685 * skalaX
        cboSzukaj.Top = 96 * skalaY
        cboSzukaj.Height = 26 * skalaY
        cboSzukaj.Font = New Font(cboSzukaj.Font.Name, CInt(12 * skalaY), cboSzukaj.Font.Style, cboSzukaj.Font.Unit)

    End Sub
End Class
