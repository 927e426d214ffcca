' Handles the mouse and control events of the spread design form: per-card handlers let the user
' drag card images, remove them by double-click and, in read mode, show stored descriptions as
' tooltips. Each image imgKartaN is paired with slot N+1 of tas, toolcik and numKarta, while the
' shared field index names the card last pressed or entered. MouseDown records index and the grab
' offset, MouseMove calls przesunKarte while przesun(index) stays set, and MouseUp clears it and
' copies the card's position into txtX and txtY, whose handlers flag positions outside the allowed
' area. A resize handler rescales the whole layout from stored base coordinates when the form is
' shown in read mode.
Partial Public Class frmProjekt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tooltip is set only on the first move after MouseEnter raised the ToolTip flag, so
    ''' SetToolTip is not repeated on every pixel of movement; the text comes from slot 27, one
    ''' above the control's number.
    ''' </summary>
    Private Sub imgKarta26_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta26.MouseMove
        If (ToolTip And toolcik(27) <> Nothing) Then
            Me.ToolTip1.SetToolTip(imgKarta26, toolcik(27))
            ToolTip = False
        End If

        ' Dragging happens only outside read mode and only while the card named by the shared
        ' index still has its przesun flag; index is set by MouseDown, so this follows the pressed
        ' card, not necessarily the one under the pointer.
        If (Not trybOdczyt And przesun(index)) Then przesunKarte()
    End Sub
    ''' <summary>
    ''' Ends the drag for whichever card index names and shows this card's final Left/Top; writing
    ''' txtX and txtY triggers their range checks.
    ''' </summary>
    Private Sub imgKarta26_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta26.MouseUp
        przesun(index) = False
        txtX.Text = imgKarta26.Left.ToString
        txtY.Text = imgKarta26.Top.ToString
    End Sub

    ''' <summary>
    ''' Unless wlasny is set, double-click removes the card: the image is cleared and hidden, and
    ''' tas(28) is used as the index into tarwla before it is zeroed, so swapping those two lines
    ''' would clear tarwla(0) instead; numKarta then moves to 28 and the slot's description is
    ''' dropped.
    ''' </summary>
    Private Sub imgKarta27_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta27.DoubleClick
        If Not (wlasny) Then
            imgKarta27.Image = Nothing
            imgKarta27.Visible = False
            tarwla(tas(28)) = False
            tas(28) = 0
            numKarta.Value = 28
            toolcik(28) = Nothing
        End If
    End Sub
    Private Sub imgKarta27_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta27.MouseDown
        index = 27
        przesun(index) = True
        ' x1 and y1 keep the pointer's offset inside the card, measured from frmEzo's position;
        ' e.g. pointer X 500, frmEzo.Left 100 and card Left 250 give x1 = 150.
        x1 = MousePosition.X - frmEzo.Left - imgKarta27.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta27.Top
    End Sub
    ''' <summary>
    ''' Only in read mode does entering a card select it, arm the one-shot tooltip for the next
    ''' MouseMove and call wyswietlKarte for the index just set.
    ''' </summary>
    Private Sub imgKarta27_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta27.MouseEnter
        If (trybOdczyt) Then
            index = 27
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub
    Private Sub imgKarta27_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta27.MouseMove
        If (ToolTip And toolcik(28) <> Nothing) Then
            Me.ToolTip1.SetToolTip(imgKarta27, toolcik(28))
            ToolTip = False
        End If

        If (Not trybOdczyt And przesun(index)) Then przesunKarte()
    End Sub
    Private Sub imgKarta27_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta27.MouseUp
        przesun(index) = False
        txtX.Text = imgKarta27.Left.ToString
        txtY.Text = imgKarta27.Top.ToString
    End Sub

    ''' <summary>
    ''' The handlers for imgKarta28 to imgKarta31 repeat the same pattern, each pairing control N
    ''' with slot N+1.
    ''' </summary>
    Private Sub imgKarta28_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta28.DoubleClick
        If Not (wlasny) Then
            imgKarta28.Image = Nothing
            imgKarta28.Visible = False
            tarwla(tas(29)) = False
            tas(29) = 0
            numKarta.Value = 29
            toolcik(29) = Nothing
        End If
    End Sub
    Private Sub imgKarta28_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta28.MouseDown
        index = 28
        przesun(index) = True
        x1 = MousePosition.X - frmEzo.Left - imgKarta28.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta28.Top
    End Sub
    Private Sub imgKarta28_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta28.MouseEnter
        If (trybOdczyt) Then
            index = 28
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub
    Private Sub imgKarta28_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta28.MouseMove
        If (ToolTip And toolcik(29) <> Nothing) Then
            Me.ToolTip1.SetToolTip(imgKarta28, toolcik(29))
            ToolTip = False
        End If

        If (Not trybOdczyt And przesun(index)) Then przesunKarte()
    End Sub
    Private Sub imgKarta28_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta28.MouseUp
        przesun(index) = False
        txtX.Text = imgKarta28.Left.ToString
        txtY.Text = imgKarta28.Top.ToString
    End Sub

    Private Sub imgKarta29_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta29.DoubleClick
        If Not (wlasny) Then
            imgKarta29.Image = Nothing
            imgKarta29.Visible = False
            tarwla(tas(30)) = False
            tas(30) = 0
            numKarta.Value = 30
            toolcik(30) = Nothing
        End If
    End Sub
    Private Sub imgKarta29_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta29.MouseDown
        index = 29
        przesun(index) = True
        x1 = MousePosition.X - frmEzo.Left - imgKarta29.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta29.Top
    End Sub
    Private Sub imgKarta29_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta29.MouseEnter
        If (trybOdczyt) Then
            index = 29
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub
    Private Sub imgKarta29_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta29.MouseMove
        If (ToolTip And toolcik(30) <> Nothing) Then
            Me.ToolTip1.SetToolTip(imgKarta29, toolcik(30))
            ToolTip = False
        End If

        If (Not trybOdczyt And przesun(index)) Then przesunKarte()
    End Sub
    Private Sub imgKarta29_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta29.MouseUp
        przesun(index) = False
        txtX.Text = imgKarta29.Left.ToString
        txtY.Text = imgKarta29.Top.ToString
    End Sub

    Private Sub imgKarta30_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta30.DoubleClick
        If Not (wlasny) Then
            imgKarta30.Image = Nothing
            imgKarta30.Visible = False
            tarwla(tas(31)) = False
            tas(31) = 0
            numKarta.Value = 31
            toolcik(31) = Nothing
        End If
    End Sub
    Private Sub imgKarta30_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta30.MouseDown
        index = 30
        przesun(index) = True
        x1 = MousePosition.X - frmEzo.Left - imgKarta30.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta30.Top
    End Sub
    Private Sub imgKarta30_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta30.MouseEnter
        If (trybOdczyt) Then
            index = 30
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub
    Private Sub imgKarta30_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta30.MouseMove
        If (ToolTip And toolcik(31) <> Nothing) Then
            Me.ToolTip1.SetToolTip(imgKarta30, toolcik(31))
            ToolTip = False
        End If

        If (Not trybOdczyt And przesun(index)) Then przesunKarte()
    End Sub
    Private Sub imgKarta30_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta30.MouseUp
        przesun(index) = False
        txtX.Text = imgKarta30.Left.ToString
        txtY.Text = imgKarta30.Top.ToString
    End Sub

    Private Sub imgKarta31_DoubleClick(sender As Object, e As EventArgs) Handles imgKarta31.DoubleClick
        If Not (wlasny) Then
            imgKarta31.Image = Nothing
            imgKarta31.Visible = False
            tarwla(tas(32)) = False
            tas(32) = 0
            numKarta.Value = 32
            toolcik(32) = Nothing
        End If
    End Sub
    Private Sub imgKarta31_MouseDown(sender As Object, e As MouseEventArgs) Handles imgKarta31.MouseDown
        index = 31
        przesun(index) = True
        x1 = MousePosition.X - frmEzo.Left - imgKarta31.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta31.Top
    End Sub
    Private Sub imgKarta31_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta31.MouseEnter
        If (trybOdczyt) Then
            index = 31
            ToolTip = True
            wyswietlKarte()
        End If
    End Sub
    Private Sub imgKarta31_MouseMove(sender As Object, e As MouseEventArgs) Handles imgKarta31.MouseMove
        If (ToolTip And toolcik(32) <> Nothing) Then
            Me.ToolTip1.SetToolTip(imgKarta31, toolcik(32))
            ToolTip = False
        End If

        If (Not trybOdczyt And przesun(index)) Then przesunKarte()
    End Sub
    Private Sub imgKarta31_MouseUp(sender As Object, e As MouseEventArgs) Handles imgKarta31.MouseUp
        przesun(index) = False
        txtX.Text = imgKarta31.Left.ToString
        txtY.Text = imgKarta31.Top.ToString
    End Sub

    Private Sub txtIndex_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIndex.TextChanged
        ' Feeds numZnaczenie, which cmdAkceptuj uses to pick the toolcik slot; the text must
        ' convert to an integer inside numZnaczenie's Minimum..Maximum, otherwise the conversion
        ' or the assignment throws.
        numZnaczenie.Value = CInt(txtIndex.Text)
    End Sub
    Private Sub frmProjekt_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        ' Entering the form hides the preview window of the current project type chosen by
        ' horoskop, but only if it is visible; the three modes exclude each other.
        If ((horoskop = "projektkarty") And frmKarta.Visible) Then
            frmKarta.Hide()
        Else
            If ((horoskop = "projekttarot") And frmArkan.Visible) Then
                frmArkan.Hide()
            Else
                If ((horoskop = "projektruny") And frmKamien.Visible) Then
                    frmKamien.Hide()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flags X outside 18..970, e.g. 15 or 975 shows imgError. The Y handler writes the same
    ''' imgError, so the coordinate changed last decides: after MouseUp sets both, the Y result
    ''' stands unless txtY's text was unchanged and raised no event.
    ''' </summary>
    Private Sub txtX_TextChanged(sender As Object, e As EventArgs) Handles txtX.TextChanged
        If (txtX.Text <> Nothing) Then
            imgError.Visible = (CInt(txtX.Text) < 18 Or CInt(txtX.Text) > 970)
        End If
    End Sub
    Private Sub txtY_TextChanged(sender As Object, e As EventArgs) Handles txtY.TextChanged
        If (txtY.Text <> Nothing) Then
            ' Same check for Y, with bounds 18..590.
            imgError.Visible = (CInt(txtY.Text) < 18 Or CInt(txtY.Text) > 590)
        End If
    End Sub

    ''' <summary>
    ''' Sygnif and Układ exclude each other, and cmdKarta is enabled while either is checked;
    ''' unchecking Sygnif also unchecks Partner, which depends on it.
    ''' </summary>
    Private Sub chkSygnif_CheckedChanged(sender As Object, e As EventArgs) Handles chkSygnif.CheckedChanged
        cmdKarta.Enabled = (chkSygnif.Checked Or chkUkład.Checked)
        If (chkSygnif.Checked) Then
            chkUkład.Checked = False
        Else
            chkPartner.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Checking Układ unchecks Sygnif, which re-enters chkSygnif_CheckedChanged and recomputes
    ''' cmdKarta.Enabled with both flags current.
    ''' </summary>
    Private Sub chkUkład_CheckedChanged(sender As Object, e As EventArgs) Handles chkUkład.CheckedChanged
        cmdKarta.Enabled = (chkSygnif.Checked Or chkUkład.Checked)
        If (chkUkład.Checked) Then
            chkSygnif.Checked = False
            chkPartner.Checked = False
        End If
    End Sub
    Private Sub chkPartner_CheckedChanged(sender As Object, e As EventArgs) Handles chkPartner.CheckedChanged
        ' Checking Partner forces Sygnif on, which in turn unchecks Układ through its handler.
        If (chkPartner.Checked) Then chkSygnif.Checked = True
    End Sub

    Private Sub frmProjekt_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Unlike MouseEnter, every move over the form's own surface calls Hide without checking
        ' visibility; moves over a card go to that card's handler instead.
        If (horoskop = "projektruny") Then
            frmKamien.Hide()
        Else
            If (horoskop = "projekttarot") Then
                frmArkan.Hide()
            Else
                If (horoskop = "projektkarty") Then
                    frmKarta.Hide()
                End If
            End If
        End If
    End Sub

    Private Sub fraKarta_Resize(sender As Object, e As EventArgs) Handles fraKarta.Resize

    End Sub
    Private Sub panKarty_Resize(sender As Object, e As EventArgs) Handles panKarty.Resize

    End Sub
    Private Sub frmProjekt_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Holds the four labels followed by imgKarta0..imgKarta77, 82 controls in all; positions
        ' 0..81 match the kartaL, kartaT, kartaW, kartaH and kartaF arrays, so the order must not
        ' change.
        Dim wektor As Control() = New Control() {lblPytanie, lblUklad, lblData, lblCartamundi,
                                                 imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5, imgKarta6, imgKarta7, imgKarta8,
                                                 imgKarta9, imgKarta10, imgKarta11, imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, imgKarta17,
                                                 imgKarta18, imgKarta19, imgKarta20, imgKarta21, imgKarta22, imgKarta23, imgKarta24, imgKarta25, imgKarta26,
                                                 imgKarta27, imgKarta28, imgKarta29, imgKarta30, imgKarta31, imgKarta32, imgKarta33, imgKarta34, imgKarta35,
                                                 imgKarta36, imgKarta37, imgKarta38, imgKarta39, imgKarta40, imgKarta41, imgKarta42, imgKarta43, imgKarta44,
                                                 imgKarta45, imgKarta46, imgKarta47, imgKarta48, imgKarta49, imgKarta50, imgKarta51,
                                                 imgKarta52, imgKarta53, imgKarta54, imgKarta55, imgKarta56, imgKarta57, imgKarta58, imgKarta59, imgKarta60,
                                                 imgKarta61, imgKarta62, imgKarta63, imgKarta64, imgKarta65, imgKarta66, imgKarta67, imgKarta68, imgKarta69,
                                                 imgKarta70, imgKarta71, imgKarta72, imgKarta73, imgKarta74, imgKarta75, imgKarta76, imgKarta77}
        Dim i As Short

        ' Design-only elements are hidden in read mode on every resize.
        lblBelka.Visible = Not (trybOdczyt)
        panKarty.Visible = Not (trybOdczyt)

        ' Rescaling happens only for the Projekt form in read mode; otherwise controls keep their
        ' current positions.
        If ((forma = "Projekt") And trybOdczyt) Then
            With frmEzo
                If (.WindowState = FormWindowState.Maximized) Then
                    ' When frmEzo is maximized the form fills it less a margin, with scales taken
                    ' against the 990 x 609 base layout; e.g. frmEzo 1600 x 900 gives 1580 x 830,
                    ' skalaX about 1.596 and skalaY about 1.363.
                    Me.Width = .Width - 20
                    Me.Height = .Height - 70
                    skalaX = Me.Width / 990
                    skalaY = Me.Height / 609
                Else
                    Me.Width = 990
                    Me.Height = 609
                    skalaX = 1
                    skalaY = 1
                End If
            End With

            If (skalaX <> 0 And skalaY <> 0) Then
                ' blokuj skips repositioning while set; the zero check keeps controls from
                ' collapsing to size 0.
                If Not (blokuj) Then
                    For i = 0 To 81 Step 1
                        wektor(i).Left = CInt(kartaL(i) * skalaX)
                        wektor(i).Top = CInt(kartaT(i) * skalaY)
                        ' Labels stretch with skalaX, but cards scale their width by skalaY like
                        ' their height, keeping their aspect ratio; with skalaY 1.363 a 60-pixel
                        ' card becomes CInt(81.78) = 82 wide.
                        If (i < 4) Then
                            wektor(i).Width = CInt(kartaW(i) * skalaX)
                        Else
                            wektor(i).Width = CInt(kartaW(i) * skalaY)
                        End If
                        wektor(i).Height = CInt(kartaH(i) * skalaY)

                        ' Only the labels get a new font, sized by skalaY so text follows the row
                        ' height.
                        If (i < 4) Then
                            wektor(i).Font = New System.Drawing.Font(wektor(i).Font.Name,
                                                                     CSng(kartaF(i) * skalaY),
                                                                     wektor(i).Font.Style,
                                                                     wektor(i).Font.Unit)
                        End If
                    Next

                    ' picAstro keeps a fixed base place near the bottom-left corner and, like the
                    ' cards, takes its width from skalaY.
                    If (picAstro.Visible) Then
                        picAstro.Left = CInt(6 * skalaX)
                        picAstro.Top = CInt(593 * skalaY)
                        picAstro.Width = CInt(12 * skalaY)
                        picAstro.Height = CInt(15 * skalaY)
                    End If

                    ' lblCartamundi, already placed by the loop as wektor(3), is placed again
                    ' here. CShort(True) is -1, so for taliaTarota "P" the left edge is (20 - 14)
                    ' * skalaX = 6 * skalaX, otherwise 20 * skalaX; the top is anchored 15 scaled
                    ' pixels above the form's bottom.
                    lblCartamundi.Left = CInt((20 + 14 * CShort(taliaTarota = "P")) * skalaX)
                    lblCartamundi.Top = Me.Height - CInt(15 * skalaY)
                    lblCartamundi.Width = CInt(532 * skalaX)
                    lblCartamundi.Height = CInt(12 * skalaY)
                    lblCartamundi.Font = New System.Drawing.Font(lblCartamundi.Font.Name,
                                                                 CSng(8 * skalaY),
                                                                 lblCartamundi.Font.Style,
                                                                 lblCartamundi.Font.Unit)
                End If
            End If
        End If
    End Sub

    Private Sub cmdAkceptuj_Click(sender As Object, e As EventArgs) Handles cmdAkceptuj.Click
        ' Stores the edited description in the toolcik slot chosen by numZnaczenie; this is the
        ' text the card MouseMove handlers show as a tooltip, so slot N feeds control
        ' imgKarta(N-1).
        toolcik(CInt(numZnaczenie.Value)) = txtZnaczenie.Text

    End Sub

End Class
