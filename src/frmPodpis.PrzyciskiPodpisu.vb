' Lets the user drag characters into the signature slots lblPodpis16 to lblPodpis23, then turns
' the slot texts into numbers that are handed to frmPseudonim. A MouseDown on a slot stores its
' text in zn and its slot number in l2, and the key lblPodpisC9 also records its row in l1 and its
' column in l0. A MouseEnter on a slot while zn is set writes zn into that slot and clears it, and
' a MouseMove on a slot without the left button held also clears zn. Each text change on these
' slots calls ObliczPodpis. txtObecnyPodpis_TextChanged rates the current number with
' JakośćPodpisu and paints gold every key whose digit would rate top. cmdAkceptuj1 reduces the 24
' characters through ObliczNumerBis and numereczek, sets odkryj and Akcept, then shows
' frmPseudonim.
Partial Class frmPodpis
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blanks the slot to a single space rather than an empty string, so it still adds one
    ''' character to the concatenation in cmdAkceptuj1_Click. Clearing zn stops a pending drag from
    ''' dropping into the next slot entered.
    ''' </summary>
    Private Sub lblPodpis16_DoubleClick(sender As Object, e As EventArgs) Handles lblPodpis16.DoubleClick
        lblPodpis16.Text = " "
        zn = Nothing
    End Sub

    ''' <summary>
    ''' Restores the idle colours only when no drag is pending, so a slot that started a drag stays
    ''' red after the pointer leaves it.
    ''' </summary>
    Private Sub lblPodpis16_MouseLeave(sender As Object, e As EventArgs) Handles lblPodpis16.MouseLeave
        If zn = Nothing Then
            lblPodpis16.BackColor = wybraneMiasta
            lblPodpis16.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Checks the form's live MouseButtons state rather than e.Button, so any movement with the
    ''' left button up cancels whatever drag zn holds, including one started on another label.
    ''' </summary>
    Private Sub lblPodpis16_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis16.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing
    End Sub

    ''' <summary>
    ''' zn still equals this slot's text only if nothing dropped or cancelled the drag since
    ''' MouseDown, for example a press and release in place; then the red marking is undone.
    ''' </summary>
    Private Sub lblPodpis16_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpis16.MouseUp
        If zn = lblPodpis16.Text Then
            lblPodpis16.BackColor = wybraneMiasta
            lblPodpis16.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' The value 17 is this slot's own number, its index 16 plus one. MouseEnter compares it to
    ''' tell a drop back onto the source slot from a drop coming from elsewhere.
    ''' </summary>
    Private Sub lblPodpis16_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpis16.MouseDown
        lblPodpis16.BackColor = Color.Red
        lblPodpis16.ForeColor = Color.White
        l2 = 17
        zn = lblPodpis16.Text
    End Sub

    ''' <summary>
    ''' Performs the drop. Example: pressing lblPodpis17 while it shows "A" sets l2 = 18 and zn =
    ''' "A". Entering lblPodpis16 then writes "A" here, and because 18 &lt;&gt; 17 it calls
    ''' wycofajZnak. Clearing zn afterwards keeps later slots the pointer crosses from being
    ''' overwritten too.
    ''' </summary>
    Private Sub lblPodpis16_MouseEnter(sender As Object, e As EventArgs) Handles lblPodpis16.MouseEnter
        If zn <> Nothing Then
            lblPodpis16.Text = zn
            lblPodpis16.BackColor = Color.Red
            lblPodpis16.ForeColor = Color.White
            ' On re-entry into the slot where the drag began, l2 equals 17, so wycofajZnak is
            ' skipped and only the text and colours are set again.
            If l2 <> 17 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Fires for drops, double-click blanking and cmdZeruj resets alike, so every way a slot's text
    ''' changes triggers a recount.
    ''' </summary>
    Private Sub lblPodpis16_TextChanged(sender As Object, e As EventArgs) Handles lblPodpis16.TextChanged
        ObliczPodpis()
    End Sub

    ''' <summary>
    ''' Same drag-and-drop handlers as lblPodpis16, with 18 as this slot's number.
    ''' </summary>
    Private Sub lblPodpis17_DoubleClick(sender As Object, e As EventArgs) Handles lblPodpis17.DoubleClick
        lblPodpis17.Text = " "
        zn = Nothing
    End Sub
    Private Sub lblPodpis17_MouseLeave(sender As Object, e As EventArgs) Handles lblPodpis17.MouseLeave
        If zn = Nothing Then
            lblPodpis17.BackColor = wybraneMiasta
            lblPodpis17.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis17_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis17.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing
    End Sub
    Private Sub lblPodpis17_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpis17.MouseUp
        If zn = lblPodpis17.Text Then
            lblPodpis17.BackColor = wybraneMiasta
            lblPodpis17.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis17_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpis17.MouseDown
        lblPodpis17.BackColor = Color.Red
        lblPodpis17.ForeColor = Color.White
        ' The number 18 is index 17 plus one, matched in lblPodpis17_MouseEnter.
        l2 = 18
        zn = lblPodpis17.Text
    End Sub
    Private Sub lblPodpis17_MouseEnter(sender As Object, e As EventArgs) Handles lblPodpis17.MouseEnter
        If zn <> Nothing Then
            lblPodpis17.Text = zn
            lblPodpis17.BackColor = Color.Red
            lblPodpis17.ForeColor = Color.White
            If l2 <> 18 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis17_TextChanged(sender As Object, e As EventArgs) Handles lblPodpis17.TextChanged
        ObliczPodpis()
    End Sub

    ''' <summary>
    ''' Same handlers for the slot at index 18, numbered 19.
    ''' </summary>
    Private Sub lblPodpis18_DoubleClick(sender As Object, e As EventArgs) Handles lblPodpis18.DoubleClick
        lblPodpis18.Text = " "
        zn = Nothing
    End Sub
    Private Sub lblPodpis18_MouseLeave(sender As Object, e As EventArgs) Handles lblPodpis18.MouseLeave
        If zn = Nothing Then
            lblPodpis18.BackColor = wybraneMiasta
            lblPodpis18.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis18_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis18.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing
    End Sub
    Private Sub lblPodpis18_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpis18.MouseUp
        If zn = lblPodpis18.Text Then
            lblPodpis18.BackColor = wybraneMiasta
            lblPodpis18.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis18_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpis18.MouseDown
        lblPodpis18.BackColor = Color.Red
        lblPodpis18.ForeColor = Color.White
        ' The number 19 is checked in lblPodpis18_MouseEnter so a drop back onto itself skips
        ' wycofajZnak.
        l2 = 19
        zn = lblPodpis18.Text
    End Sub
    Private Sub lblPodpis18_MouseEnter(sender As Object, e As EventArgs) Handles lblPodpis18.MouseEnter
        If zn <> Nothing Then
            lblPodpis18.Text = zn
            lblPodpis18.BackColor = Color.Red
            lblPodpis18.ForeColor = Color.White
            If l2 <> 19 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis18_TextChanged(sender As Object, e As EventArgs) Handles lblPodpis18.TextChanged
        ObliczPodpis()
    End Sub

    ''' <summary>
    ''' Same handlers for index 19, numbered 20.
    ''' </summary>
    Private Sub lblPodpis19_DoubleClick(sender As Object, e As EventArgs) Handles lblPodpis19.DoubleClick
        lblPodpis19.Text = " "
        zn = Nothing
    End Sub
    Private Sub lblPodpis19_MouseLeave(sender As Object, e As EventArgs) Handles lblPodpis19.MouseLeave
        If zn = Nothing Then
            lblPodpis19.BackColor = wybraneMiasta
            lblPodpis19.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis19_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis19.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing
    End Sub
    Private Sub lblPodpis19_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpis19.MouseUp
        If zn = lblPodpis19.Text Then
            lblPodpis19.BackColor = wybraneMiasta
            lblPodpis19.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis19_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpis19.MouseDown
        lblPodpis19.BackColor = Color.Red
        lblPodpis19.ForeColor = Color.White
        l2 = 20
        zn = lblPodpis19.Text
    End Sub
    Private Sub lblPodpis19_MouseEnter(sender As Object, e As EventArgs) Handles lblPodpis19.MouseEnter
        If zn <> Nothing Then
            lblPodpis19.Text = zn
            lblPodpis19.BackColor = Color.Red
            lblPodpis19.ForeColor = Color.White
            If l2 <> 20 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis19_TextChanged(sender As Object, e As EventArgs) Handles lblPodpis19.TextChanged
        ObliczPodpis()
    End Sub

    ''' <summary>
    ''' Same handlers for index 20, numbered 21.
    ''' </summary>
    Private Sub lblPodpis20_DoubleClick(sender As Object, e As EventArgs) Handles lblPodpis20.DoubleClick
        lblPodpis20.Text = " "
        zn = Nothing
    End Sub
    Private Sub lblPodpis20_MouseLeave(sender As Object, e As EventArgs) Handles lblPodpis20.MouseLeave
        If zn = Nothing Then
            lblPodpis20.BackColor = wybraneMiasta
            lblPodpis20.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis20_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis20.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing
    End Sub
    Private Sub lblPodpis20_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpis20.MouseUp
        If zn = lblPodpis20.Text Then
            lblPodpis20.BackColor = wybraneMiasta
            lblPodpis20.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis20_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpis20.MouseDown
        lblPodpis20.BackColor = Color.Red
        lblPodpis20.ForeColor = Color.White
        l2 = 21
        zn = lblPodpis20.Text
    End Sub
    Private Sub lblPodpis20_MouseEnter(sender As Object, e As EventArgs) Handles lblPodpis20.MouseEnter
        If zn <> Nothing Then
            lblPodpis20.Text = zn
            lblPodpis20.BackColor = Color.Red
            lblPodpis20.ForeColor = Color.White
            If l2 <> 21 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis20_TextChanged(sender As Object, e As EventArgs) Handles lblPodpis20.TextChanged
        ObliczPodpis()
    End Sub

    ''' <summary>
    ''' Same handlers for index 21, numbered 22.
    ''' </summary>
    Private Sub lblPodpis21_DoubleClick(sender As Object, e As EventArgs) Handles lblPodpis21.DoubleClick
        lblPodpis21.Text = " "
        zn = Nothing
    End Sub
    Private Sub lblPodpis21_MouseLeave(sender As Object, e As EventArgs) Handles lblPodpis21.MouseLeave
        If zn = Nothing Then
            lblPodpis21.BackColor = wybraneMiasta
            lblPodpis21.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis21_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis21.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing
    End Sub
    Private Sub lblPodpis21_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpis21.MouseUp
        If zn = lblPodpis21.Text Then
            lblPodpis21.BackColor = wybraneMiasta
            lblPodpis21.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis21_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpis21.MouseDown
        lblPodpis21.BackColor = Color.Red
        lblPodpis21.ForeColor = Color.White
        l2 = 22
        zn = lblPodpis21.Text
    End Sub
    Private Sub lblPodpis21_MouseEnter(sender As Object, e As EventArgs) Handles lblPodpis21.MouseEnter
        If zn <> Nothing Then
            lblPodpis21.Text = zn
            lblPodpis21.BackColor = Color.Red
            lblPodpis21.ForeColor = Color.White
            If l2 <> 22 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis21_TextChanged(sender As Object, e As EventArgs) Handles lblPodpis21.TextChanged
        ObliczPodpis()
    End Sub

    ''' <summary>
    ''' Same handlers for index 22, numbered 23.
    ''' </summary>
    Private Sub lblPodpis22_DoubleClick(sender As Object, e As EventArgs) Handles lblPodpis22.DoubleClick
        lblPodpis22.Text = " "
        zn = Nothing
    End Sub
    Private Sub lblPodpis22_MouseLeave(sender As Object, e As EventArgs) Handles lblPodpis22.MouseLeave
        If zn = Nothing Then
            lblPodpis22.BackColor = wybraneMiasta
            lblPodpis22.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis22_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis22.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing
    End Sub
    Private Sub lblPodpis22_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpis22.MouseUp
        If zn = lblPodpis22.Text Then
            lblPodpis22.BackColor = wybraneMiasta
            lblPodpis22.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis22_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpis22.MouseDown
        lblPodpis22.BackColor = Color.Red
        lblPodpis22.ForeColor = Color.White
        l2 = 23
        zn = lblPodpis22.Text
    End Sub
    Private Sub lblPodpis22_MouseEnter(sender As Object, e As EventArgs) Handles lblPodpis22.MouseEnter
        If zn <> Nothing Then
            lblPodpis22.Text = zn
            lblPodpis22.BackColor = Color.Red
            lblPodpis22.ForeColor = Color.White
            If l2 <> 23 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis22_TextChanged(sender As Object, e As EventArgs) Handles lblPodpis22.TextChanged
        ObliczPodpis()
    End Sub

    ''' <summary>
    ''' Same handlers for the last slot, index 23, numbered 24.
    ''' </summary>
    Private Sub lblPodpis23_DoubleClick(sender As Object, e As EventArgs) Handles lblPodpis23.DoubleClick
        lblPodpis23.Text = " "
        zn = Nothing
    End Sub
    Private Sub lblPodpis23_MouseLeave(sender As Object, e As EventArgs) Handles lblPodpis23.MouseLeave
        If zn = Nothing Then
            lblPodpis23.BackColor = wybraneMiasta
            lblPodpis23.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis23_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis23.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing
    End Sub
    Private Sub lblPodpis23_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpis23.MouseUp
        If zn = lblPodpis23.Text Then
            lblPodpis23.BackColor = wybraneMiasta
            lblPodpis23.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis23_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpis23.MouseDown
        lblPodpis23.BackColor = Color.Red
        lblPodpis23.ForeColor = Color.White
        ' The number 24 is the highest a slot uses in these handlers. lblPodpisC9 uses 25, so its
        ' drops never count as a return to the source.
        l2 = 24
        zn = lblPodpis23.Text
    End Sub
    Private Sub lblPodpis23_MouseEnter(sender As Object, e As EventArgs) Handles lblPodpis23.MouseEnter
        If zn <> Nothing Then
            lblPodpis23.Text = zn
            lblPodpis23.BackColor = Color.Red
            lblPodpis23.ForeColor = Color.White
            If l2 <> 24 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis23_TextChanged(sender As Object, e As EventArgs) Handles lblPodpis23.TextChanged
        ObliczPodpis()
    End Sub


    ''' <summary>
    ''' Moving over the frame while zn is still set ends a drag that was not dropped on a slot. The
    ''' key at row l1 and column l0 gets its idle colours back: wybraneMiasta for row A and
    ''' wybraneDane for rows B to F. Example: after lblPodpisC9_MouseDown, l1 = 2 and l0 = 9 select
    ''' lblPC(9), which is lblPodpisC9. The rows differ in length: D has 9 keys, E has 5 and F has
    ''' 4. An l0 past the end of its row raises an index exception.
    ''' </summary>
    Private Sub fraPodpis_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles fraPodpis.MouseMove
        Dim lblPA() As Label = {lblPodpisA0, lblPodpisA1, lblPodpisA2, lblPodpisA3, lblPodpisA4, lblPodpisA5, lblPodpisA6, lblPodpisA7, lblPodpisA8, lblPodpisA9}
        Dim lblPB() As Label = {lblPodpisB0, lblPodpisB1, lblPodpisB2, lblPodpisB3, lblPodpisB4, lblPodpisB5, lblPodpisB6, lblPodpisB7, lblPodpisB8, lblPodpisB9}
        Dim lblPC() As Label = {lblPodpisC0, lblPodpisC1, lblPodpisC2, lblPodpisC3, lblPodpisC4, lblPodpisC5, lblPodpisC6, lblPodpisC7, lblPodpisC8, lblPodpisC9}
        Dim lblPD() As Label = {lblPodpisD0, lblPodpisD1, lblPodpisD2, lblPodpisD3, lblPodpisD4, lblPodpisD5, lblPodpisD6, lblPodpisD7, lblPodpisD8}
        ' Rows E and F are listed in key order, as their MouseDown handlers count l0: E2 gives 1,
        ' E4 gives 2, F7 gives 3.
        Dim lblPE() As Label = {lblPodpisE0, lblPodpisE2, lblPodpisE4, lblPodpisE5, lblPodpisE7}
        Dim lblPF() As Label = {lblPodpisF0, lblPodpisF2, lblPodpisF4, lblPodpisF7}

        ' With no drag pending, nothing changes. With an l1 outside 0 to 5, zn is still cleared
        ' but no key is recoloured.
        If zn <> Nothing Then
            zn = Nothing
            If l1 = 0 Then
                lblPA(l0).BackColor = wybraneMiasta
                lblPA(l0).ForeColor = wybraneMiasta_tekst

            ElseIf l1 = 1 Then
                lblPB(l0).BackColor = wybraneDane
                lblPB(l0).ForeColor = wybraneDane_tekst

            ElseIf l1 = 2 Then
                lblPC(l0).BackColor = wybraneDane
                lblPC(l0).ForeColor = wybraneDane_tekst

            ElseIf l1 = 3 Then
                lblPD(l0).BackColor = wybraneDane
                lblPD(l0).ForeColor = wybraneDane_tekst

            ElseIf l1 = 4 Then
                lblPE(l0).BackColor = wybraneDane
                lblPE(l0).ForeColor = wybraneDane_tekst

            ElseIf l1 = 5 Then
                lblPF(l0).BackColor = wybraneDane
                lblPF(l0).ForeColor = wybraneDane_tekst
            End If
        End If
    End Sub


    ''' <summary>
    ''' Leaves Akcept untouched, which sets it apart from cmdAkceptuj1_Click. frmEzo is hidden with
    ''' this form and shown again only after frmPseudonim.Show.
    ''' </summary>
    Private Sub cmdAnuluj1_Click(sender As Object, e As EventArgs) Handles cmdAnuluj1.Click
        odkryj = "podpis"    ' sygnał dla niżej frmPseudonim.Show
        frmEzo.Hide()
        Me.Hide()
        frmPseudonim.Show()
        frmEzo.Show()
    End Sub


    ''' <summary>
    ''' Each slot that changes to " " raises its TextChanged and so runs ObliczPodpis. Clearing
    ''' txtObecnyPodpis runs its handler with blank text, which returns without touching
    ''' txtPrzyszłość or the gold key colours.
    ''' </summary>
    Private Sub cmdZeruj_Click(sender As Object, e As EventArgs) Handles cmdZeruj.Click
        Dim lblPodp() As Label = {lblPodpis0, lblPodpis1, lblPodpis2, lblPodpis3, lblPodpis4, lblPodpis5, lblPodpis6, lblPodpis7, lblPodpis8, lblPodpis9, lblPodpis10, lblPodpis11, lblPodpis12, lblPodpis13, lblPodpis14, lblPodpis15, lblPodpis16, lblPodpis17, lblPodpis18, lblPodpis19, lblPodpis20, lblPodpis21, lblPodpis22, lblPodpis23}
        For ii As Byte = 0 To 23
            lblPodp(ii).Text = " "
        Next
        txtObecnyPodpis.Text = Nothing
        txtJakość.Text = Nothing
    End Sub

    Private Sub cmdAkceptuj1_Click(sender As Object, e As EventArgs) Handles cmdAkceptuj1.Click
        Dim lblPodp() As Label = {lblPodpis0, lblPodpis1, lblPodpis2, lblPodpis3, lblPodpis4, lblPodpis5, lblPodpis6, lblPodpis7, lblPodpis8, lblPodpis9, lblPodpis10, lblPodpis11, lblPodpis12, lblPodpis13, lblPodpis14, lblPodpis15, lblPodpis16, lblPodpis17, lblPodpis18, lblPodpis19, lblPodpis20, lblPodpis21, lblPodpis22, lblPodpis23}
        odkryj = "podpis"    ' sygnał dla niżej frmPseudonim.Show
        ' The shared field wyraz is reset first. Because & treats Nothing as empty text, the first
        ' pass yields just the text of lblPodpis0. Slots holding "A", "B" and then spaces give
        ' "AB" followed by those spaces.
        wyraz = Nothing
        For ii As Byte = 0 To 23
            wyraz = wyraz & lblPodp(ii).Text
        Next
        Podpis = wyraz

        ' n1 accumulates the value ObliczNumerBis leaves in n0 for each 1-based character
        ' position. An empty Podpis skips the loop and leaves n1 = 0. The Byte loop variable
        ' limits the count to 255 positions.
        n1 = 0
        For ii As Byte = 1 To Len(Podpis)
            ObliczNumerBis(ii)
            n1 += n0
        Next
        ' numereczek works in place on n1, as each call site loads n1 before and reads it after.
        ' ObecnyPodpis receives one reduction of the sum, and podpisik a second reduction of that
        ' result.
        numereczek()    ' (n1/)
        ObecnyPodpis = n1

        numereczek()    ' (n1/)
        podpisik = n1

        ' DrogaŻycia is reduced again here, because txtDrogaŻycia_TextChanged sets DrogaŻ only
        ' when the typed value exceeds 9.
        n1 = DrogaŻycia
        numereczek()    '    (n1/)

        DrogaŻ = n1
        ' Przeznaczenie is the reduction of DrogaŻ plus podpisik.
        n1 = DrogaŻ + podpisik
        numereczek()    '    (n1/)
        Przeznaczenie = n1
        ' Copies whatever rating txtJakość shows: the one txtObecnyPodpis_TextChanged last wrote,
        ' or empty text after cmdZeruj.
        jakosc = txtJakość.Text
        frmEzo.Hide()
        Me.Hide()
        ' Set only after both forms are hidden and before frmPseudonim.Show, alongside odkryj.
        Akcept = True    ' sygnał dla niżej frmPseudonim.Show
        frmPseudonim.Show()
        frmEzo.Show()
    End Sub

    ''' <summary>
    ''' Keeps the box at a single digit and updates DrogaŻycia on every edit.
    ''' </summary>
    Private Sub txtDrogaŻycia_TextChanged(sender As Object, e As EventArgs) Handles txtDrogaŻycia.TextChanged
        ' CShort raises InvalidCastException on empty or non-numeric text, for example when the
        ' box is cleared.
        DrogaŻycia = CShort(txtDrogaŻycia.Text)
        ' A value of 9 or less is kept as typed, and DrogaŻ is not updated here.
        If DrogaŻycia > 9 Then
            n1 = DrogaŻycia
            numereczek()    '    (n1/)
            DrogaŻ = n1
            ' Writing the reduced value back re-enters this handler, which overwrites DrogaŻycia
            ' with it. The nested call's If ends the recursion once that value is 9 or less.
            txtDrogaŻycia.Text = CStr(DrogaŻ)
        End If
    End Sub

    ''' <summary>
    ''' These arrays are indexed by digit minus one, unlike the compact arrays in
    ''' fraPodpis_MouseMove. Nothing fills the digits that have no key in rows E and F.
    ''' </summary>
    Private Sub txtObecnyPodpis_TextChanged(sender As Object, e As EventArgs) Handles txtObecnyPodpis.TextChanged
        Dim lblPA() As Label = {lblPodpisA0, lblPodpisA1, lblPodpisA2, lblPodpisA3, lblPodpisA4, lblPodpisA5, lblPodpisA6, lblPodpisA7, lblPodpisA8, lblPodpisA9}
        Dim lblPB() As Label = {lblPodpisB0, lblPodpisB1, lblPodpisB2, lblPodpisB3, lblPodpisB4, lblPodpisB5, lblPodpisB6, lblPodpisB7, lblPodpisB8, lblPodpisB9}
        Dim lblPC() As Label = {lblPodpisC0, lblPodpisC1, lblPodpisC2, lblPodpisC3, lblPodpisC4, lblPodpisC5, lblPodpisC6, lblPodpisC7, lblPodpisC8}
        Dim lblPD() As Label = {lblPodpisD0, lblPodpisD1, lblPodpisD2, lblPodpisD3, lblPodpisD4, lblPodpisD5, lblPodpisD6, lblPodpisD7, lblPodpisD8}
        Dim lblPE() As Label = {lblPodpisE0, Nothing, lblPodpisE2, Nothing, lblPodpisE4, lblPodpisE5, Nothing, lblPodpisE7}
        Dim lblPF() As Label = {lblPodpisF0, Nothing, lblPodpisF2, Nothing, lblPodpisF4, Nothing, Nothing, lblPodpisF7}

        ' Blank text skips everything, so the previous rating, future value and colours stay as
        ' they were.
        If Trim(txtObecnyPodpis.Text) <> "" Then
            ' CByte accepts only numeric text from 0 to 255. Anything else raises an exception.
            podpisik = CByte(txtObecnyPodpis.Text)
            ' txtPrzyszłość shows the reduction of podpisik plus the unreduced DrogaŻycia.
            n1 = podpisik + DrogaŻycia  '  przyszłość podpisu
            numereczek()    '    (n1/)
            txtPrzyszłość.Text = n1.ToString
            ' Only the first character of JakośćPodpisu's result is used: a result of 27 gives "2"
            ' and so "dobry". A leading digit other than 0 to 3 leaves txtJakość unchanged.
            If CByte(Strings.Left(JakośćPodpisu(DrogaŻ, podpisik).ToString, 1)) = 0 Then
                txtJakość.Text = "zły"
            ElseIf CByte(Strings.Left(JakośćPodpisu(DrogaŻ, podpisik).ToString, 1)) = 1 Then
                txtJakość.Text = "możliwy"
            ElseIf CByte(Strings.Left(JakośćPodpisu(DrogaŻ, podpisik).ToString, 1)) = 2 Then
                txtJakość.Text = "dobry"
            ElseIf CByte(Strings.Left(JakośćPodpisu(DrogaŻ, podpisik).ToString, 1)) = 3 Then
                txtJakość.Text = "doskonały"
            End If

            ' For each digit 1 to 9, the column at index ii - 1 is first reset to its idle colour,
            ' so gold from an earlier number does not persist.
            For ii As Short = 1 To 9
                lblPA(ii - 1).BackColor = wybraneMiasta
                lblPB(ii - 1).BackColor = wybraneDane
                lblPC(ii - 1).BackColor = wybraneDane
                lblPD(ii - 1).BackColor = wybraneDane
                ' Only these digits have labels in rows E and F: 1, 3, 5 and 8 map to indexes 0,
                ' 2, 4 and 7 in both rows, and 6 maps to index 5 (E5) in row E only. Skipping
                ' every other digit avoids touching the Nothing entries.
                If ii = 1 Or ii = 3 Or ii = 5 Or ii = 8 Then
                    lblPE(ii - 1).BackColor = wybraneDane
                    lblPF(ii - 1).BackColor = wybraneDane
                ElseIf ii = 6 Then
                    lblPE(ii - 1).BackColor = wybraneDane
                End If

                wyraz = Trim(txtObecnyPodpis.Text) & ii.ToString
                ' Tests the number the signature would have with digit ii added. Example: text "4"
                ' and ii = 5 give n1 = 9 before numereczek.
                n1 = CByte(txtObecnyPodpis.Text) + ii
                numereczek()    '    (n1/)
                ' A leading digit of 3 is the rating shown as "doskonały" above, so gold marks
                ' each key whose digit would reach that rating. Only BackColor changes, and
                ' ForeColor is untouched.
                If CByte(Strings.Left(JakośćPodpisu(DrogaŻ, CShort(n1)).ToString, 1)) = 3 Then
                    lblPA(ii - 1).BackColor = Color.Gold
                    lblPB(ii - 1).BackColor = Color.Gold
                    lblPC(ii - 1).BackColor = Color.Gold
                    lblPD(ii - 1).BackColor = Color.Gold
                    If ii = 1 Or ii = 3 Or ii = 5 Or ii = 8 Then
                        lblPE(ii - 1).BackColor = Color.Gold
                        lblPF(ii - 1).BackColor = Color.Gold
                    ElseIf ii = 6 Then
                        lblPE(ii - 1).BackColor = Color.Gold
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' This key supplies "." rather than its label text. l1 = 2 and l0 = 9 let fraPodpis_MouseMove
    ''' find it as lblPC(9). Its l2 of 25 differs from every slot number from 17 to 24, so dropping
    ''' it onto any of those slots calls wycofajZnak.
    ''' </summary>
    Private Sub lblPodpisC9_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisC9.MouseDown
        l0 = 9
        l1 = 2
        l2 = 25
        lblPodpisC9.BackColor = Color.Red
        lblPodpisC9.ForeColor = Color.White
        zn = "."
    End Sub

    ''' <summary>
    ''' Unlike the slots, this restores its colours unconditionally. zn keeps "." until a slot drop,
    ''' a slot MouseMove without the left button, or fraPodpis_MouseMove clears it.
    ''' </summary>
    Private Sub lblPodpisC9_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisC9.MouseUp
        lblPodpisC9.BackColor = wybraneDane
        lblPodpisC9.ForeColor = wybraneDane_tekst
    End Sub

End Class
