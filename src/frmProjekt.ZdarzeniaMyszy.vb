' Handles mouse input on the card picture boxes imgKarta10 to imgKarta26, and trybOdczyt switches
' between a read mode and an edit mode. In read mode, MouseEnter stores the card number in the
' shared index, raises the ToolTip flag and calls wyswietlKarte; the next MouseMove on that card
' then attaches its toolcik text once. In edit mode, MouseDown stores index, sets przesun(index)
' and records the grab offset in x1/y1; MouseMove calls przesunKarte while that flag stays set,
' and MouseUp clears it and writes the card's Left/Top into txtX/txtY. When wlasny is False, a
' double-click empties a card and frees its tas/tarwla entry. In every handler here, imgKartaN
' uses slot N+1 in tas, toolcik and numKarta, while index and przesun use N.
Partial Public Class frmProjekt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each mouse move over card 10 and does two jobs: the one-shot tooltip hookup and the
    ''' per-move drag step. Both depend on flags left by the MouseEnter and MouseDown handlers.
    ''' </summary>
    Private Sub imgKarta10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta10.MouseMove

        ' The ToolTip flag is raised on MouseEnter and cleared here, so SetToolTip runs once per
        ' entry, not on every move. Card 10 reads toolcik(11) because tooltip slots sit one above
        ' the card number. And evaluates both sides, so toolcik(11) is read even when the flag is
        ' down.
        If ToolTip = True And toolcik(11) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta10, toolcik(11))
            ToolTip = False
        End If

        ' Tests przesun(index), not przesun(10): index is whichever card last received MouseDown,
        ' or MouseEnter in read mode, so this line follows the shared state rather than this
        ' control.
        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    ''' <summary>
    ''' Ends a drag and reports where the card stopped.
    ''' </summary>
    Private Sub imgKarta10_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta10.MouseUp

        ' Clears the flag for the shared index. Without this, every later MouseMove in edit mode
        ' would keep calling przesunKarte.
        przesun(index) = False

        ' Left and Top are in the coordinates of the card's parent control, so txtX/txtY show the
        ' final position relative to that parent.
        txtX.Text = imgKarta10.Left.ToString
        txtY.Text = imgKarta10.Top.ToString

    End Sub

    ''' <summary>
    ''' Removes card 11 from the layout. Card 11 owns slot 12 in tas, toolcik and numKarta.
    ''' </summary>
    Private Sub imgKarta11_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta11.DoubleClick

        ' With wlasny True, the double-click has no effect at all.
        If wlasny = False Then

            imgKarta11.Image = Nothing
            imgKarta11.Visible = False

            ' tarwla is indexed by the value stored in tas(12), so it must be cleared before
            ' tas(12) is zeroed. Swapping the two lines would clear tarwla(0) and leave the old
            ' entry True. Example: if tas(12) = 7, tarwla(7) becomes False and then tas(12)
            ' becomes 0. If tas(12) is already 0, tarwla(0) is cleared.
            tarwla(tas(12)) = False
            tas(12) = 0

            ' Points numKarta at the slot just freed, which is 12 for card 11.
            numKarta.Value = 12
            ' With the text set to Nothing, the MouseMove check on toolcik(12) fails, so no
            ' tooltip is attached on later entries.
            toolcik(12) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Starts a drag in either mode. Only MouseMove checks trybOdczyt, so in read mode the flag
    ''' gets set but przesunKarte never runs.
    ''' </summary>
    Private Sub imgKarta11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta11.MouseDown

        ' index must be set first, because przesun(index) here and every MouseMove and MouseUp
        ' handler read it.
        index = 11
        przesun(index) = True

        ' x1/y1 hold the cursor's offset from the card's corner: the screen MousePosition minus
        ' frmEzo's Left/Top minus the card's Left/Top. Example: cursor X 500, frmEzo.Left 100 and
        ' card Left 300 give x1 = 100.
        x1 = MousePosition.X - frmEzo.Left - imgKarta11.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta11.Top

    End Sub

    ''' <summary>
    ''' Acts only in read mode: it makes card 11 current, arms the one-shot tooltip and calls
    ''' wyswietlKarte. In edit mode, entering changes nothing, so index stays on the last card
    ''' pressed.
    ''' </summary>
    Private Sub imgKarta11_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta11.MouseEnter

        If trybOdczyt = True Then
            index = 11
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

    Private Sub imgKarta11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta11.MouseMove

        ' Attaches toolcik(12) once after a read-mode MouseEnter. Nothing is attached while that
        ' slot is Nothing, for example after a double-click cleared it.
        If ToolTip = True And toolcik(12) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta11, toolcik(12))
            ToolTip = False
        End If

        ' Same drag step as card 10, driven by the shared index.
        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    ''' <summary>
    ''' Clears the drag flag for index and shows card 11's resting Left/Top.
    ''' </summary>
    Private Sub imgKarta11_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta11.MouseUp

        przesun(index) = False

        txtX.Text = imgKarta11.Left.ToString
        txtY.Text = imgKarta11.Top.ToString

    End Sub

    ''' <summary>
    ''' Empties card 12 and frees slot 13. tarwla(tas(13)) is cleared before tas(13) is zeroed, then
    ''' numKarta is set to 13.
    ''' </summary>
    Private Sub imgKarta12_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta12.DoubleClick

        If wlasny = False Then

            imgKarta12.Image = Nothing
            imgKarta12.Visible = False

            tarwla(tas(13)) = False
            tas(13) = 0

            numKarta.Value = 13
            toolcik(13) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Sets index = 12 for the following MouseMove and MouseUp, and measures x1/y1 against frmEzo
    ''' and card 12's corner.
    ''' </summary>
    Private Sub imgKarta12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta12.MouseDown

        index = 12
        przesun(index) = True

        x1 = MousePosition.X - frmEzo.Left - imgKarta12.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta12.Top

    End Sub

    ''' <summary>
    ''' In read mode, makes card 12 current and arms its tooltip before calling wyswietlKarte.
    ''' </summary>
    Private Sub imgKarta12_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta12.MouseEnter

        If trybOdczyt = True Then
            index = 12
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

    Private Sub imgKarta12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta12.MouseMove

        ' Card 12's tooltip text is stored in toolcik(13), one slot above its number.
        If ToolTip = True And toolcik(13) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta12, toolcik(13))
            ToolTip = False
        End If

        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    ''' <summary>
    ''' Stops the drag of the card in index and shows card 12's position.
    ''' </summary>
    Private Sub imgKarta12_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta12.MouseUp

        przesun(index) = False

        txtX.Text = imgKarta12.Left.ToString
        txtY.Text = imgKarta12.Top.ToString

    End Sub

    ''' <summary>
    ''' Empties card 13 and frees slot 14. The same order applies: tarwla(tas(14)) first, then
    ''' tas(14) = 0.
    ''' </summary>
    Private Sub imgKarta13_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta13.DoubleClick

        If wlasny = False Then

            imgKarta13.Image = Nothing
            imgKarta13.Visible = False

            ' If tas(14) held 5, tarwla(5) is released here.
            tarwla(tas(14)) = False
            tas(14) = 0

            numKarta.Value = 14
            toolcik(14) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Drag start for card 13: index = 13 and przesun(13) = True until a MouseUp resets it.
    ''' </summary>
    Private Sub imgKarta13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta13.MouseDown

        index = 13
        przesun(index) = True

        x1 = MousePosition.X - frmEzo.Left - imgKarta13.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta13.Top

    End Sub

    Private Sub imgKarta13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta13.MouseEnter

        If trybOdczyt = True Then
            index = 13
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

    ''' <summary>
    ''' Shows toolcik(14) once per read-mode entry, then drives the drag through the shared index.
    ''' </summary>
    Private Sub imgKarta13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta13.MouseMove

        If ToolTip = True And toolcik(14) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta13, toolcik(14))
            ToolTip = False
        End If

        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    Private Sub imgKarta13_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta13.MouseUp

        przesun(index) = False

        txtX.Text = imgKarta13.Left.ToString
        txtY.Text = imgKarta13.Top.ToString

    End Sub

    ''' <summary>
    ''' Empties card 14 and frees slot 15. numKarta ends at 15 and toolcik(15) is cleared.
    ''' </summary>
    Private Sub imgKarta14_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta14.DoubleClick

        If wlasny = False Then

            imgKarta14.Image = Nothing
            imgKarta14.Visible = False

            tarwla(tas(15)) = False
            tas(15) = 0

            numKarta.Value = 15
            toolcik(15) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Grab offset for card 14. The cursor position is taken from the screen MousePosition, not
    ''' from e.
    ''' </summary>
    Private Sub imgKarta14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta14.MouseDown

        index = 14
        przesun(index) = True

        x1 = MousePosition.X - frmEzo.Left - imgKarta14.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta14.Top

    End Sub

    ''' <summary>
    ''' Read-mode entry for card 14 sets index to 14 even though no button is down.
    ''' </summary>
    Private Sub imgKarta14_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta14.MouseEnter

        If trybOdczyt = True Then
            index = 14
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

    ''' <summary>
    ''' Tooltip slot for card 14 is toolcik(15).
    ''' </summary>
    Private Sub imgKarta14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta14.MouseMove

        If ToolTip = True And toolcik(15) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta14, toolcik(15))
            ToolTip = False
        End If

        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    Private Sub imgKarta14_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta14.MouseUp

        przesun(index) = False

        txtX.Text = imgKarta14.Left.ToString
        txtY.Text = imgKarta14.Top.ToString

    End Sub

    ''' <summary>
    ''' Empties card 15 and frees slot 16, releasing tarwla(tas(16)) before zeroing tas(16).
    ''' </summary>
    Private Sub imgKarta15_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta15.DoubleClick

        If wlasny = False Then

            imgKarta15.Image = Nothing
            imgKarta15.Visible = False

            tarwla(tas(16)) = False
            tas(16) = 0

            numKarta.Value = 16
            toolcik(16) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Starts dragging card 15. The offset x1/y1 is overwritten on each press.
    ''' </summary>
    Private Sub imgKarta15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta15.MouseDown

        index = 15
        przesun(index) = True

        x1 = MousePosition.X - frmEzo.Left - imgKarta15.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta15.Top

    End Sub

    Private Sub imgKarta15_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta15.MouseEnter

        If trybOdczyt = True Then
            index = 15
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

    ''' <summary>
    ''' Uses toolcik(16) for card 15, attached once while the ToolTip flag is up.
    ''' </summary>
    Private Sub imgKarta15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta15.MouseMove

        If ToolTip = True And toolcik(16) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta15, toolcik(16))
            ToolTip = False
        End If

        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    ''' <summary>
    ''' Resets przesun(index) and shows card 15's Left/Top.
    ''' </summary>
    Private Sub imgKarta15_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta15.MouseUp

        przesun(index) = False

        txtX.Text = imgKarta15.Left.ToString
        txtY.Text = imgKarta15.Top.ToString

    End Sub

    ''' <summary>
    ''' Empties card 16 and frees slot 17. numKarta becomes 17.
    ''' </summary>
    Private Sub imgKarta16_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta16.DoubleClick

        If wlasny = False Then

            imgKarta16.Image = Nothing
            imgKarta16.Visible = False

            ' The tas(17) value selects the tarwla entry, so this read must come before tas(17) is
            ' zeroed.
            tarwla(tas(17)) = False
            tas(17) = 0

            numKarta.Value = 17
            toolcik(17) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Drag start for card 16 with index = 16.
    ''' </summary>
    Private Sub imgKarta16_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta16.MouseDown

        index = 16
        przesun(index) = True

        x1 = MousePosition.X - frmEzo.Left - imgKarta16.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta16.Top

    End Sub

    Private Sub imgKarta16_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta16.MouseEnter

        If trybOdczyt = True Then
            index = 16
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

    ''' <summary>
    ''' Card 16's tooltip comes from toolcik(17). After a double-click on card 16 that slot is
    ''' Nothing, so no tooltip is attached.
    ''' </summary>
    Private Sub imgKarta16_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta16.MouseMove

        If ToolTip = True And toolcik(17) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta16, toolcik(17))
            ToolTip = False
        End If

        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    Private Sub imgKarta16_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta16.MouseUp

        przesun(index) = False

        txtX.Text = imgKarta16.Left.ToString
        txtY.Text = imgKarta16.Top.ToString

    End Sub

    ''' <summary>
    ''' Empties card 17 and frees slot 18 in tas, tarwla and toolcik, and sets numKarta to 18.
    ''' </summary>
    Private Sub imgKarta17_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta17.DoubleClick

        If wlasny = False Then

            imgKarta17.Image = Nothing
            imgKarta17.Visible = False

            tarwla(tas(18)) = False
            tas(18) = 0

            numKarta.Value = 18
            toolcik(18) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Drag start for card 17. Example: cursor Y 400, frmEzo.Top 50 and card Top 200 give y1 = 150.
    ''' </summary>
    Private Sub imgKarta17_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta17.MouseDown

        index = 17
        przesun(index) = True

        x1 = MousePosition.X - frmEzo.Left - imgKarta17.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta17.Top

    End Sub

    Private Sub imgKarta17_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta17.MouseEnter

        If trybOdczyt = True Then
            index = 17
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

    ''' <summary>
    ''' Card 17 reads toolcik(18). The drag step still follows the shared index.
    ''' </summary>
    Private Sub imgKarta17_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta17.MouseMove

        If ToolTip = True And toolcik(18) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta17, toolcik(18))
            ToolTip = False
        End If

        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    ''' <summary>
    ''' Shows card 17's final position once the drag flag is cleared.
    ''' </summary>
    Private Sub imgKarta17_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta17.MouseUp

        przesun(index) = False

        txtX.Text = imgKarta17.Left.ToString
        txtY.Text = imgKarta17.Top.ToString

    End Sub

    ''' <summary>
    ''' Empties card 18 and frees slot 19, with numKarta set to 19.
    ''' </summary>
    Private Sub imgKarta18_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta18.DoubleClick

        If wlasny = False Then

            imgKarta18.Image = Nothing
            imgKarta18.Visible = False

            tarwla(tas(19)) = False
            tas(19) = 0

            numKarta.Value = 19
            toolcik(19) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Drag start for card 18 with index = 18.
    ''' </summary>
    Private Sub imgKarta18_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta18.MouseDown

        index = 18
        przesun(index) = True

        x1 = MousePosition.X - frmEzo.Left - imgKarta18.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta18.Top

    End Sub

    Private Sub imgKarta18_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta18.MouseEnter

        If trybOdczyt = True Then
            index = 18
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

    ''' <summary>
    ''' Tooltip for card 18 comes from toolcik(19).
    ''' </summary>
    Private Sub imgKarta18_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta18.MouseMove

        If ToolTip = True And toolcik(19) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta18, toolcik(19))
            ToolTip = False
        End If

        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    Private Sub imgKarta18_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta18.MouseUp

        przesun(index) = False

        txtX.Text = imgKarta18.Left.ToString
        txtY.Text = imgKarta18.Top.ToString

    End Sub

    ''' <summary>
    ''' Empties card 19 and frees slot 20. tarwla is released through tas(20) before tas(20) is set
    ''' to 0.
    ''' </summary>
    Private Sub imgKarta19_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta19.DoubleClick

        If wlasny = False Then

            imgKarta19.Image = Nothing
            imgKarta19.Visible = False

            tarwla(tas(20)) = False
            tas(20) = 0

            numKarta.Value = 20
            toolcik(20) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Drag start for card 19. przesun(19) stays True until some MouseUp clears przesun(index).
    ''' </summary>
    Private Sub imgKarta19_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta19.MouseDown

        index = 19
        przesun(index) = True

        x1 = MousePosition.X - frmEzo.Left - imgKarta19.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta19.Top

    End Sub

    ''' <summary>
    ''' Read-mode entry for card 19 calls wyswietlKarte with index = 19.
    ''' </summary>
    Private Sub imgKarta19_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta19.MouseEnter

        If trybOdczyt = True Then
            index = 19
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

    ''' <summary>
    ''' Card 19 uses toolcik(20) for its one-shot tooltip.
    ''' </summary>
    Private Sub imgKarta19_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta19.MouseMove

        If ToolTip = True And toolcik(20) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta19, toolcik(20))
            ToolTip = False
        End If

        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    Private Sub imgKarta19_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta19.MouseUp

        przesun(index) = False

        txtX.Text = imgKarta19.Left.ToString
        txtY.Text = imgKarta19.Top.ToString

    End Sub

    ''' <summary>
    ''' Empties card 20 and frees slot 21. numKarta becomes 21.
    ''' </summary>
    Private Sub imgKarta20_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta20.DoubleClick

        If wlasny = False Then

            imgKarta20.Image = Nothing
            imgKarta20.Visible = False

            tarwla(tas(21)) = False
            tas(21) = 0

            numKarta.Value = 21
            toolcik(21) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Drag start for card 20 with index = 20.
    ''' </summary>
    Private Sub imgKarta20_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta20.MouseDown

        index = 20
        przesun(index) = True

        x1 = MousePosition.X - frmEzo.Left - imgKarta20.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta20.Top

    End Sub

    Private Sub imgKarta20_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta20.MouseEnter

        If trybOdczyt = True Then
            index = 20
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

    ''' <summary>
    ''' Tooltip slot for card 20 is toolcik(21).
    ''' </summary>
    Private Sub imgKarta20_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta20.MouseMove

        If ToolTip = True And toolcik(21) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta20, toolcik(21))
            ToolTip = False
        End If

        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    ''' <summary>
    ''' Clears the drag flag and shows card 20's Left/Top in txtX/txtY.
    ''' </summary>
    Private Sub imgKarta20_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta20.MouseUp

        przesun(index) = False

        txtX.Text = imgKarta20.Left.ToString
        txtY.Text = imgKarta20.Top.ToString

    End Sub

    ''' <summary>
    ''' Empties card 21 and frees slot 22, clearing tarwla before tas.
    ''' </summary>
    Private Sub imgKarta21_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta21.DoubleClick

        If wlasny = False Then

            imgKarta21.Image = Nothing
            imgKarta21.Visible = False

            tarwla(tas(22)) = False
            tas(22) = 0

            numKarta.Value = 22
            toolcik(22) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Drag start for card 21, recording its grab offset.
    ''' </summary>
    Private Sub imgKarta21_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta21.MouseDown

        index = 21
        przesun(index) = True

        x1 = MousePosition.X - frmEzo.Left - imgKarta21.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta21.Top

    End Sub

    Private Sub imgKarta21_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta21.MouseEnter

        If trybOdczyt = True Then
            index = 21
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

    ''' <summary>
    ''' Card 21 reads toolcik(22).
    ''' </summary>
    Private Sub imgKarta21_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta21.MouseMove

        If ToolTip = True And toolcik(22) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta21, toolcik(22))
            ToolTip = False
        End If

        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    Private Sub imgKarta21_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta21.MouseUp

        przesun(index) = False

        txtX.Text = imgKarta21.Left.ToString
        txtY.Text = imgKarta21.Top.ToString

    End Sub

    ''' <summary>
    ''' Empties card 22 and frees slot 23, with numKarta set to 23.
    ''' </summary>
    Private Sub imgKarta22_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta22.DoubleClick

        If wlasny = False Then

            imgKarta22.Image = Nothing
            imgKarta22.Visible = False

            tarwla(tas(23)) = False
            tas(23) = 0

            numKarta.Value = 23
            toolcik(23) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Drag start for card 22 with index = 22.
    ''' </summary>
    Private Sub imgKarta22_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta22.MouseDown

        index = 22
        przesun(index) = True

        x1 = MousePosition.X - frmEzo.Left - imgKarta22.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta22.Top

    End Sub

    ''' <summary>
    ''' Read-mode entry makes card 22 current and arms its tooltip.
    ''' </summary>
    Private Sub imgKarta22_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta22.MouseEnter

        If trybOdczyt = True Then
            index = 22
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

    ''' <summary>
    ''' Card 22's tooltip text is toolcik(23).
    ''' </summary>
    Private Sub imgKarta22_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta22.MouseMove

        If ToolTip = True And toolcik(23) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta22, toolcik(23))
            ToolTip = False
        End If

        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    Private Sub imgKarta22_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta22.MouseUp

        przesun(index) = False

        txtX.Text = imgKarta22.Left.ToString
        txtY.Text = imgKarta22.Top.ToString

    End Sub

    ''' <summary>
    ''' Empties card 23 and frees slot 24. The tas(24) value picks which tarwla entry becomes False.
    ''' </summary>
    Private Sub imgKarta23_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta23.DoubleClick

        If wlasny = False Then

            imgKarta23.Image = Nothing
            imgKarta23.Visible = False

            tarwla(tas(24)) = False
            tas(24) = 0

            numKarta.Value = 24
            toolcik(24) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Drag start for card 23 with index = 23.
    ''' </summary>
    Private Sub imgKarta23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta23.MouseDown

        index = 23
        przesun(index) = True

        x1 = MousePosition.X - frmEzo.Left - imgKarta23.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta23.Top

    End Sub

    Private Sub imgKarta23_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta23.MouseEnter

        If trybOdczyt = True Then
            index = 23
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

    ''' <summary>
    ''' Card 23 uses toolcik(24).
    ''' </summary>
    Private Sub imgKarta23_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta23.MouseMove

        If ToolTip = True And toolcik(24) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta23, toolcik(24))
            ToolTip = False
        End If

        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    ''' <summary>
    ''' Resets przesun(index) and shows card 23's position.
    ''' </summary>
    Private Sub imgKarta23_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta23.MouseUp

        przesun(index) = False

        txtX.Text = imgKarta23.Left.ToString
        txtY.Text = imgKarta23.Top.ToString

    End Sub

    ''' <summary>
    ''' Empties card 24 and frees slot 25, with numKarta set to 25.
    ''' </summary>
    Private Sub imgKarta24_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta24.DoubleClick

        If wlasny = False Then

            imgKarta24.Image = Nothing
            imgKarta24.Visible = False

            tarwla(tas(25)) = False
            tas(25) = 0

            numKarta.Value = 25
            toolcik(25) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Drag start for card 24, storing x1/y1 relative to frmEzo and the card.
    ''' </summary>
    Private Sub imgKarta24_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta24.MouseDown

        index = 24
        przesun(index) = True

        x1 = MousePosition.X - frmEzo.Left - imgKarta24.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta24.Top

    End Sub

    Private Sub imgKarta24_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta24.MouseEnter

        If trybOdczyt = True Then
            index = 24
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

    ''' <summary>
    ''' Card 24's tooltip is toolcik(25).
    ''' </summary>
    Private Sub imgKarta24_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta24.MouseMove

        If ToolTip = True And toolcik(25) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta24, toolcik(25))
            ToolTip = False
        End If

        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    Private Sub imgKarta24_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta24.MouseUp

        przesun(index) = False

        txtX.Text = imgKarta24.Left.ToString
        txtY.Text = imgKarta24.Top.ToString

    End Sub

    ''' <summary>
    ''' Empties card 25 and frees slot 26, releasing tarwla(tas(26)) before zeroing tas(26).
    ''' </summary>
    Private Sub imgKarta25_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta25.DoubleClick

        If wlasny = False Then

            imgKarta25.Image = Nothing
            imgKarta25.Visible = False

            tarwla(tas(26)) = False
            tas(26) = 0

            numKarta.Value = 26
            toolcik(26) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Drag start for card 25 with index = 25.
    ''' </summary>
    Private Sub imgKarta25_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta25.MouseDown

        index = 25
        przesun(index) = True

        x1 = MousePosition.X - frmEzo.Left - imgKarta25.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta25.Top

    End Sub

    ''' <summary>
    ''' Read-mode entry for card 25 makes it current for wyswietlKarte.
    ''' </summary>
    Private Sub imgKarta25_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta25.MouseEnter

        If trybOdczyt = True Then
            index = 25
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

    ''' <summary>
    ''' Card 25 reads toolcik(26) and then applies the shared drag step.
    ''' </summary>
    Private Sub imgKarta25_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta25.MouseMove

        If ToolTip = True And toolcik(26) <> Nothing Then
            Me.ToolTip1.SetToolTip(imgKarta25, toolcik(26))
            ToolTip = False
        End If

        If trybOdczyt = False And przesun(index) = True Then przesunKarte()

    End Sub

    ''' <summary>
    ''' Clears the drag flag and shows card 25's resting Left/Top.
    ''' </summary>
    Private Sub imgKarta25_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta25.MouseUp

        przesun(index) = False

        txtX.Text = imgKarta25.Left.ToString
        txtY.Text = imgKarta25.Top.ToString

    End Sub

    ''' <summary>
    ''' Empties card 26 and frees slot 27, the highest slot touched in these handlers. numKarta is
    ''' set to 27.
    ''' </summary>
    Private Sub imgKarta26_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta26.DoubleClick

        If wlasny = False Then

            imgKarta26.Image = Nothing
            imgKarta26.Visible = False

            ' Example: if tas(27) = 3, tarwla(3) becomes False and then tas(27) becomes 0.
            tarwla(tas(27)) = False
            tas(27) = 0

            numKarta.Value = 27
            toolcik(27) = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Drag start for card 26. index = 26 is the highest value these handlers store, so przesun
    ''' must have room for it.
    ''' </summary>
    Private Sub imgKarta26_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta26.MouseDown

        index = 26
        przesun(index) = True

        x1 = MousePosition.X - frmEzo.Left - imgKarta26.Left
        y1 = MousePosition.Y - frmEzo.Top - imgKarta26.Top

    End Sub

    ''' <summary>
    ''' Read-mode entry for card 26 sets index = 26, raises the ToolTip flag and calls
    ''' wyswietlKarte.
    ''' </summary>
    Private Sub imgKarta26_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta26.MouseEnter

        If trybOdczyt = True Then
            index = 26
            ToolTip = True
            wyswietlKarte()
        End If

    End Sub

End Class
