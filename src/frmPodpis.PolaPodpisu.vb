Partial Public Class frmPodpis
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a hold. The slot turns red, its marker goes into l2, and its text goes into zn. The
    ''' text is copied, so the source label stays unchanged until wycofajZnak or a double-click
    ''' changes it.
    ''' </summary>
    Private Sub lblPodpis1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis1.MouseDown
        ' Red with white text marks the slot as the source of the hold. MouseDown never undoes
        ' this. The colours come back only through MouseUp, when zn still matches the text, or
        ' through MouseLeave, once zn is Nothing.
        lblPodpis1.BackColor = Color.Red : lblPodpis1.ForeColor = Color.White
        ' 2 is slot 1's marker. lblPodpis1_MouseEnter checks the same 2.
        l2 = 2
        ' zn and l2 are shared by all fifteen slots, so pressing any slot replaces a hold still
        ' pending from another. VB compares a Nothing string as equal to "", so a slot whose text
        ' is empty starts a hold that every MouseEnter treats as no hold at all.
        zn = lblPodpis1.Text
    End Sub
    ''' <summary>
    ''' Drop target for slot 1. It reads the zn and l2 left by whichever slot's MouseDown ran last.
    ''' It does nothing at all when zn compares equal to Nothing.
    ''' </summary>
    Private Sub lblPodpis1_MouseEnter(sender As Object, e As System.EventArgs) Handles lblPodpis1.MouseEnter
        ' A drop happens when any slot is entered while zn holds text. The entered slot takes the
        ' held text and lights red. Example: a hold from slot 3 (l2 = 4) entering slot 7 puts the
        ' text in slot 7, and because 8 <> 4, wycofajZnak runs.
        If zn <> Nothing Then
            ' Setting Text raises TextChanged right here, so ObliczPodpis runs before wycofajZnak
            ' and while zn is still set.
            lblPodpis1.Text = zn
            ' The target is lit the same way as a source. It keeps that look after zn is cleared
            ' below, until the pointer leaves it and MouseLeave sees zn as Nothing.
            lblPodpis1.BackColor = Color.Red : lblPodpis1.ForeColor = Color.White
            ' Re-entering the source slot copies its own text back and skips wycofajZnak, so a
            ' hold that only wanders off and back changes nothing.
            If l2 <> 2 Then wycofajZnak()
            ' Cleared last, so only one slot takes each hold. Once it is Nothing, MouseLeave on
            ' this slot restores its colours.
            zn = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Runs on every exit from slot 1. That includes an exit from a target right after a drop, and
    ''' since the drop has already cleared zn, such an exit always restores the colours.
    ''' </summary>
    Private Sub lblPodpis1_MouseLeave(sender As Object, e As System.EventArgs) Handles lblPodpis1.MouseLeave
        ' While a hold is active the colours are kept. This leaves the source slot red when the
        ' pointer moves off it mid-drag.
        If zn = Nothing Then
            ' wybraneMiasta and wybraneMiasta_tekst are read at the moment of restoring. A change
            ' to them therefore shows on a slot only the next time that slot is restored.
            lblPodpis1.BackColor = wybraneMiasta : lblPodpis1.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    ''' <summary>
    ''' MouseButtons is a flag value, so the test needs exactly the left button alone. With left and
    ''' right both down it reads Left Or Right, which is not Left, so the hold is dropped as well.
    ''' </summary>
    Private Sub lblPodpis1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis1.MouseMove
        ' Without the left button held, any pending hold is dropped. This stops a later hover from
        ' copying text after the button was released.
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing : Return
        ' Reached only while the left button alone is held. The hold is kept as it is while the
        ' pointer moves over the slot.
        Return
    End Sub
    ''' <summary>
    ''' After a drop elsewhere, zn is Nothing. The test then passes only if slot 1's text is empty,
    ''' because an empty string compares equal to Nothing. Otherwise the source stays red until
    ''' MouseLeave.
    ''' </summary>
    Private Sub lblPodpis1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis1.MouseUp
        ' A release on the same slot that still holds the text only restores the colours. zn stays
        ' set here and is cleared by the next MouseMove without the button.
        If zn = lblPodpis1.Text Then lblPodpis1.BackColor = wybraneMiasta : lblPodpis1.ForeColor = wybraneMiasta_tekst
    End Sub
    ''' <summary>
    ''' The call passes no argument, so ObliczPodpis is told neither which slot changed nor what its
    ''' text was before.
    ''' </summary>
    Private Sub lblPodpis1_TextChanged(sender As Object, e As System.EventArgs) Handles lblPodpis1.TextChanged
        ' Every text change on a slot, whether from a drop or a double-click, recalculates the
        ' whole signature, so one drag can trigger it once per slot it changes.
        ObliczPodpis()
    End Sub

    ''' <summary>
    ''' A cleared slot holds a single space, not an empty string, so it still counts as held text if
    ''' it is dragged later. zn is cleared because the second MouseDown of the double-click has
    ''' already loaded the old text. Without this, that text would be dropped onto the next slot
    ''' entered.
    ''' </summary>
    Private Sub lblPodpis2_DoubleClick(sender As Object, e As System.EventArgs) Handles lblPodpis2.DoubleClick
        ' After this, MouseUp finds zn different from " " and leaves the slot red. The colours
        ' come back on MouseLeave.
        lblPodpis2.Text = " " : zn = Nothing
    End Sub
    ''' <summary>
    ''' Same three steps as slot 1, in the same order: colours, marker, text. If this marker changed
    ''' without the matching value in lblPodpis2_MouseEnter, a hold from slot 2 dropped back on
    ''' itself would call wycofajZnak.
    ''' </summary>
    Private Sub lblPodpis2_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis2.MouseDown
        lblPodpis2.BackColor = Color.Red : lblPodpis2.ForeColor = Color.White
        ' 3 is slot 2's marker. lblPodpis2_MouseEnter checks the same 3.
        l2 = 3
        ' Example: slot 2 shows "B". After this line zn is "B", l2 is 3, and lblPodpis2 still
        ' shows "B". The next slot whose MouseEnter runs before zn is cleared receives "B".
        zn = lblPodpis2.Text
    End Sub
    Private Sub lblPodpis2_MouseEnter(sender As Object, e As System.EventArgs) Handles lblPodpis2.MouseEnter
        ' Example: a hold from slot 5 (l2 = 6) entering slot 2 writes slot 5's text here and
        ' raises slot 2's TextChanged. It then calls wycofajZnak because 6 <> 3.
        If zn <> Nothing Then
            lblPodpis2.Text = zn
            lblPodpis2.BackColor = Color.Red : lblPodpis2.ForeColor = Color.White
            ' A drop back onto slot 2 itself (l2 = 3) skips wycofajZnak.
            If l2 <> 3 Then wycofajZnak()
            ' From here on zn is Nothing for every slot, so passing over further slots in the same
            ' drag copies nothing more.
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis2_MouseLeave(sender As Object, e As System.EventArgs) Handles lblPodpis2.MouseLeave
        ' Example: right after a drop on slot 2, zn is Nothing, so leaving slot 2 returns it to
        ' the wybraneMiasta colours. While a hold is still pending, leaving it keeps the red.
        If zn = Nothing Then
            lblPodpis2.BackColor = wybraneMiasta : lblPodpis2.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis2_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis2.MouseMove
        ' Example: the pointer passes over slot 2 with no button down after a hold was left
        ' pending. MouseButtons is None, not Left, so zn is cleared before any later MouseEnter
        ' can drop it.
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing : Return
        Return
    End Sub
    Private Sub lblPodpis2_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis2.MouseUp
        ' Example: press slot 2 showing "B" and release without a drop. zn is "B", equal to the
        ' text, so the red is undone at once.
        If zn = lblPodpis2.Text Then lblPodpis2.BackColor = wybraneMiasta : lblPodpis2.ForeColor = wybraneMiasta_tekst
    End Sub
    Private Sub lblPodpis2_TextChanged(sender As Object, e As System.EventArgs) Handles lblPodpis2.TextChanged
        ObliczPodpis()
    End Sub

    Private Sub lblPodpis3_DoubleClick(sender As Object, e As System.EventArgs) Handles lblPodpis3.DoubleClick
        ' Example: slot 3 shows "X". The double-click's second MouseDown sets zn to "X" and l2 to
        ' 4. This line then sets the text to " ", whose TextChanged runs ObliczPodpis while zn is
        ' still "X", and only after that is zn cleared.
        lblPodpis3.Text = " " : zn = Nothing
    End Sub
    Private Sub lblPodpis3_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis3.MouseDown
        lblPodpis3.BackColor = Color.Red : lblPodpis3.ForeColor = Color.White
        ' 4 is slot 3's marker and must match lblPodpis3_MouseEnter.
        l2 = 4
        ' Markers 2 to 16 each belong to exactly one slot. If two slots shared a marker, a drop
        ' from one onto the other would skip wycofajZnak.
        zn = lblPodpis3.Text
    End Sub
    Private Sub lblPodpis3_MouseEnter(sender As Object, e As System.EventArgs) Handles lblPodpis3.MouseEnter
        If zn <> Nothing Then
            lblPodpis3.Text = zn
            lblPodpis3.BackColor = Color.Red : lblPodpis3.ForeColor = Color.White
            ' Example: holding slot 3 (l2 = 4) and entering slot 3 again rewrites its own text and
            ' skips wycofajZnak. It also ends the hold, so leaving the slot afterwards restores
            ' its colours.
            If l2 <> 4 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis3_MouseLeave(sender As Object, e As System.EventArgs) Handles lblPodpis3.MouseLeave
        If zn = Nothing Then
            lblPodpis3.BackColor = wybraneMiasta : lblPodpis3.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis3_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis3.MouseMove
        ' The check reads the form-wide MouseButtons property rather than e.Button, so it reflects
        ' the buttons that are down when the handler runs.
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing : Return
        Return
    End Sub
    Private Sub lblPodpis3_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis3.MouseUp
        ' Pressing and releasing a slot already cleared to " " also restores its colours, since zn
        ' and the text are then both " ".
        If zn = lblPodpis3.Text Then lblPodpis3.BackColor = wybraneMiasta : lblPodpis3.ForeColor = wybraneMiasta_tekst
    End Sub
    Private Sub lblPodpis3_TextChanged(sender As Object, e As System.EventArgs) Handles lblPodpis3.TextChanged
        ObliczPodpis()
    End Sub

    Private Sub lblPodpis4_DoubleClick(sender As Object, e As System.EventArgs) Handles lblPodpis4.DoubleClick
        lblPodpis4.Text = " " : zn = Nothing
    End Sub
    Private Sub lblPodpis4_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis4.MouseDown
        lblPodpis4.BackColor = Color.Red : lblPodpis4.ForeColor = Color.White
        ' 5 is slot 4's marker and must match lblPodpis4_MouseEnter.
        l2 = 5
        ' A slot cleared by double-click holds " ". Dragging it onto another slot therefore writes
        ' a single space there, which clears the target the same way.
        zn = lblPodpis4.Text
    End Sub
    Private Sub lblPodpis4_MouseEnter(sender As Object, e As System.EventArgs) Handles lblPodpis4.MouseEnter
        If zn <> Nothing Then
            ' The target's previous text is overwritten and is not kept anywhere in these
            ' handlers. Only the held text survives.
            lblPodpis4.Text = zn
            lblPodpis4.BackColor = Color.Red : lblPodpis4.ForeColor = Color.White
            If l2 <> 5 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis4_MouseLeave(sender As Object, e As System.EventArgs) Handles lblPodpis4.MouseLeave
        If zn = Nothing Then
            lblPodpis4.BackColor = wybraneMiasta : lblPodpis4.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis4_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis4.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing : Return
        Return
    End Sub
    Private Sub lblPodpis4_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis4.MouseUp
        If zn = lblPodpis4.Text Then lblPodpis4.BackColor = wybraneMiasta : lblPodpis4.ForeColor = wybraneMiasta_tekst
    End Sub
    Private Sub lblPodpis4_TextChanged(sender As Object, e As System.EventArgs) Handles lblPodpis4.TextChanged
        ObliczPodpis()
    End Sub

    Private Sub lblPodpis5_DoubleClick(sender As Object, e As System.EventArgs) Handles lblPodpis5.DoubleClick
        lblPodpis5.Text = " " : zn = Nothing
    End Sub
    Private Sub lblPodpis5_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis5.MouseDown
        lblPodpis5.BackColor = Color.Red : lblPodpis5.ForeColor = Color.White
        ' 6 is slot 5's marker and must match lblPodpis5_MouseEnter.
        l2 = 6
        ' Example: slot 5 shows "E". After this line zn is "E" and l2 is 6. Entering slot 9 next
        ' would write "E" into slot 9 and call wycofajZnak, because 6 <> 10.
        zn = lblPodpis5.Text
    End Sub
    Private Sub lblPodpis5_MouseEnter(sender As Object, e As System.EventArgs) Handles lblPodpis5.MouseEnter
        If zn <> Nothing Then
            lblPodpis5.Text = zn
            lblPodpis5.BackColor = Color.Red : lblPodpis5.ForeColor = Color.White
            If l2 <> 6 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis5_MouseLeave(sender As Object, e As System.EventArgs) Handles lblPodpis5.MouseLeave
        If zn = Nothing Then
            lblPodpis5.BackColor = wybraneMiasta : lblPodpis5.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis5_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis5.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing : Return
        Return
    End Sub
    Private Sub lblPodpis5_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis5.MouseUp
        If zn = lblPodpis5.Text Then lblPodpis5.BackColor = wybraneMiasta : lblPodpis5.ForeColor = wybraneMiasta_tekst
    End Sub
    Private Sub lblPodpis5_TextChanged(sender As Object, e As System.EventArgs) Handles lblPodpis5.TextChanged
        ObliczPodpis()
    End Sub

    Private Sub lblPodpis6_DoubleClick(sender As Object, e As System.EventArgs) Handles lblPodpis6.DoubleClick
        lblPodpis6.Text = " " : zn = Nothing
    End Sub
    Private Sub lblPodpis6_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis6.MouseDown
        lblPodpis6.BackColor = Color.Red : lblPodpis6.ForeColor = Color.White
        ' 7 is slot 6's marker and must match lblPodpis6_MouseEnter.
        l2 = 7
        ' Pressing slot 6 while a hold from another slot is still pending discards that hold. Its
        ' text stays in its own slot and nothing is dropped.
        zn = lblPodpis6.Text
    End Sub
    Private Sub lblPodpis6_MouseEnter(sender As Object, e As System.EventArgs) Handles lblPodpis6.MouseEnter
        If zn <> Nothing Then
            lblPodpis6.Text = zn
            lblPodpis6.BackColor = Color.Red : lblPodpis6.ForeColor = Color.White
            ' Example: holding slot 1 (l2 = 2) and entering slot 6 puts slot 1's text here and
            ' calls wycofajZnak, since 2 <> 7.
            If l2 <> 7 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis6_MouseLeave(sender As Object, e As System.EventArgs) Handles lblPodpis6.MouseLeave
        ' A slot that just took a drop passes this test at once, because the drop itself set zn to
        ' Nothing before the pointer could leave.
        If zn = Nothing Then
            lblPodpis6.BackColor = wybraneMiasta : lblPodpis6.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis6_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis6.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing : Return
        Return
    End Sub
    Private Sub lblPodpis6_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis6.MouseUp
        If zn = lblPodpis6.Text Then lblPodpis6.BackColor = wybraneMiasta : lblPodpis6.ForeColor = wybraneMiasta_tekst
    End Sub
    Private Sub lblPodpis6_TextChanged(sender As Object, e As System.EventArgs) Handles lblPodpis6.TextChanged
        ObliczPodpis()
    End Sub

    Private Sub lblPodpis7_DoubleClick(sender As Object, e As System.EventArgs) Handles lblPodpis7.DoubleClick
        ' In these handlers only a double-click writes " ". No handler here writes an empty string
        ' into a slot.
        lblPodpis7.Text = " " : zn = Nothing
    End Sub
    Private Sub lblPodpis7_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis7.MouseDown
        lblPodpis7.BackColor = Color.Red : lblPodpis7.ForeColor = Color.White
        ' 8 is slot 7's marker and must match lblPodpis7_MouseEnter.
        l2 = 8
        zn = lblPodpis7.Text
    End Sub
    Private Sub lblPodpis7_MouseEnter(sender As Object, e As System.EventArgs) Handles lblPodpis7.MouseEnter
        If zn <> Nothing Then
            lblPodpis7.Text = zn
            lblPodpis7.BackColor = Color.Red : lblPodpis7.ForeColor = Color.White
            ' Example: a hold from slot 15 (l2 = 16) entering slot 7 writes slot 15's text here
            ' and calls wycofajZnak, since 16 <> 8.
            If l2 <> 8 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis7_MouseLeave(sender As Object, e As System.EventArgs) Handles lblPodpis7.MouseLeave
        If zn = Nothing Then
            lblPodpis7.BackColor = wybraneMiasta : lblPodpis7.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis7_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis7.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing : Return
        Return
    End Sub
    Private Sub lblPodpis7_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis7.MouseUp
        If zn = lblPodpis7.Text Then lblPodpis7.BackColor = wybraneMiasta : lblPodpis7.ForeColor = wybraneMiasta_tekst
    End Sub
    Private Sub lblPodpis7_TextChanged(sender As Object, e As System.EventArgs) Handles lblPodpis7.TextChanged
        ObliczPodpis()
    End Sub

    Private Sub lblPodpis8_DoubleClick(sender As Object, e As System.EventArgs) Handles lblPodpis8.DoubleClick
        lblPodpis8.Text = " " : zn = Nothing
    End Sub
    Private Sub lblPodpis8_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis8.MouseDown
        lblPodpis8.BackColor = Color.Red : lblPodpis8.ForeColor = Color.White
        ' 9 is slot 8's marker and must match lblPodpis8_MouseEnter.
        l2 = 9
        zn = lblPodpis8.Text
    End Sub
    Private Sub lblPodpis8_MouseEnter(sender As Object, e As System.EventArgs) Handles lblPodpis8.MouseEnter
        If zn <> Nothing Then
            lblPodpis8.Text = zn
            lblPodpis8.BackColor = Color.Red : lblPodpis8.ForeColor = Color.White
            ' Example: a hold that starts and ends on slot 8 itself (l2 = 9) never reaches
            ' wycofajZnak. Only the colour and the text are rewritten.
            If l2 <> 9 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis8_MouseLeave(sender As Object, e As System.EventArgs) Handles lblPodpis8.MouseLeave
        If zn = Nothing Then
            lblPodpis8.BackColor = wybraneMiasta : lblPodpis8.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis8_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis8.MouseMove
        ' MouseMove on the source slot clears zn too. Releasing the button and then moving even
        ' within slot 8 ends the hold.
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing : Return
        Return
    End Sub
    Private Sub lblPodpis8_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis8.MouseUp
        If zn = lblPodpis8.Text Then lblPodpis8.BackColor = wybraneMiasta : lblPodpis8.ForeColor = wybraneMiasta_tekst
    End Sub
    Private Sub lblPodpis8_TextChanged(sender As Object, e As System.EventArgs) Handles lblPodpis8.TextChanged
        ObliczPodpis()
    End Sub

    Private Sub lblPodpis9_DoubleClick(sender As Object, e As System.EventArgs) Handles lblPodpis9.DoubleClick
        lblPodpis9.Text = " " : zn = Nothing
    End Sub
    ''' <summary>
    ''' Like every MouseDown here, this does not check e.Button. A right or middle press also lights
    ''' the slot and starts a hold, and the next MouseMove without exactly the left button ends it.
    ''' </summary>
    Private Sub lblPodpis9_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis9.MouseDown
        lblPodpis9.BackColor = Color.Red : lblPodpis9.ForeColor = Color.White
        ' 10 is slot 9's marker and must match lblPodpis9_MouseEnter.
        l2 = 10
        zn = lblPodpis9.Text
    End Sub
    Private Sub lblPodpis9_MouseEnter(sender As Object, e As System.EventArgs) Handles lblPodpis9.MouseEnter
        If zn <> Nothing Then
            lblPodpis9.Text = zn
            lblPodpis9.BackColor = Color.Red : lblPodpis9.ForeColor = Color.White
            If l2 <> 10 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis9_MouseLeave(sender As Object, e As System.EventArgs) Handles lblPodpis9.MouseLeave
        If zn = Nothing Then
            lblPodpis9.BackColor = wybraneMiasta : lblPodpis9.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis9_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis9.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing : Return
        Return
    End Sub
    Private Sub lblPodpis9_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis9.MouseUp
        If zn = lblPodpis9.Text Then lblPodpis9.BackColor = wybraneMiasta : lblPodpis9.ForeColor = wybraneMiasta_tekst
    End Sub
    Private Sub lblPodpis9_TextChanged(sender As Object, e As System.EventArgs) Handles lblPodpis9.TextChanged
        ObliczPodpis()
    End Sub

    Private Sub lblPodpis10_DoubleClick(sender As Object, e As System.EventArgs) Handles lblPodpis10.DoubleClick
        lblPodpis10.Text = " " : zn = Nothing
    End Sub
    Private Sub lblPodpis10_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis10.MouseDown
        lblPodpis10.BackColor = Color.Red : lblPodpis10.ForeColor = Color.White
        ' 11 is slot 10's marker and must match lblPodpis10_MouseEnter.
        l2 = 11
        zn = lblPodpis10.Text
    End Sub
    Private Sub lblPodpis10_MouseEnter(sender As Object, e As System.EventArgs) Handles lblPodpis10.MouseEnter
        If zn <> Nothing Then
            lblPodpis10.Text = zn
            lblPodpis10.BackColor = Color.Red : lblPodpis10.ForeColor = Color.White
            ' Example: holding slot 14 (l2 = 15) and entering slot 10 copies slot 14's text here
            ' and calls wycofajZnak, because 15 <> 11.
            If l2 <> 11 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis10_MouseLeave(sender As Object, e As System.EventArgs) Handles lblPodpis10.MouseLeave
        If zn = Nothing Then
            lblPodpis10.BackColor = wybraneMiasta : lblPodpis10.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis10_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis10.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing : Return
        Return
    End Sub
    Private Sub lblPodpis10_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis10.MouseUp
        If zn = lblPodpis10.Text Then lblPodpis10.BackColor = wybraneMiasta : lblPodpis10.ForeColor = wybraneMiasta_tekst
    End Sub
    Private Sub lblPodpis10_TextChanged(sender As Object, e As System.EventArgs) Handles lblPodpis10.TextChanged
        ObliczPodpis()
    End Sub

    Private Sub lblPodpis11_DoubleClick(sender As Object, e As System.EventArgs) Handles lblPodpis11.DoubleClick
        lblPodpis11.Text = " " : zn = Nothing
    End Sub
    Private Sub lblPodpis11_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis11.MouseDown
        lblPodpis11.BackColor = Color.Red : lblPodpis11.ForeColor = Color.White
        ' 12 is slot 11's marker and must match lblPodpis11_MouseEnter.
        l2 = 12
        ' Example: pressing slot 11 sets l2 to 12. A drop on slot 4 then compares 12 with 5 and
        ' calls wycofajZnak.
        zn = lblPodpis11.Text
    End Sub
    Private Sub lblPodpis11_MouseEnter(sender As Object, e As System.EventArgs) Handles lblPodpis11.MouseEnter
        If zn <> Nothing Then
            lblPodpis11.Text = zn
            lblPodpis11.BackColor = Color.Red : lblPodpis11.ForeColor = Color.White
            If l2 <> 12 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis11_MouseLeave(sender As Object, e As System.EventArgs) Handles lblPodpis11.MouseLeave
        If zn = Nothing Then
            lblPodpis11.BackColor = wybraneMiasta : lblPodpis11.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis11_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis11.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing : Return
        Return
    End Sub
    Private Sub lblPodpis11_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis11.MouseUp
        If zn = lblPodpis11.Text Then lblPodpis11.BackColor = wybraneMiasta : lblPodpis11.ForeColor = wybraneMiasta_tekst
    End Sub
    Private Sub lblPodpis11_TextChanged(sender As Object, e As System.EventArgs) Handles lblPodpis11.TextChanged
        ObliczPodpis()
    End Sub

    Private Sub lblPodpis12_DoubleClick(sender As Object, e As System.EventArgs) Handles lblPodpis12.DoubleClick
        lblPodpis12.Text = " " : zn = Nothing
    End Sub
    Private Sub lblPodpis12_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis12.MouseDown
        lblPodpis12.BackColor = Color.Red : lblPodpis12.ForeColor = Color.White
        ' 13 is slot 12's marker and must match lblPodpis12_MouseEnter.
        l2 = 13
        zn = lblPodpis12.Text
    End Sub
    Private Sub lblPodpis12_MouseEnter(sender As Object, e As System.EventArgs) Handles lblPodpis12.MouseEnter
        If zn <> Nothing Then
            lblPodpis12.Text = zn
            lblPodpis12.BackColor = Color.Red : lblPodpis12.ForeColor = Color.White
            ' Example: a hold from slot 13 (l2 = 14) entering slot 12 copies its text here and
            ' calls wycofajZnak, because 14 <> 13.
            If l2 <> 13 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis12_MouseLeave(sender As Object, e As System.EventArgs) Handles lblPodpis12.MouseLeave
        If zn = Nothing Then
            lblPodpis12.BackColor = wybraneMiasta : lblPodpis12.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis12_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis12.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing : Return
        Return
    End Sub
    ''' <summary>
    ''' Slot 12's MouseUp is the only MouseUp here that does more than restore colours.
    ''' </summary>
    Private Sub lblPodpis12_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis12.MouseUp
        If zn = lblPodpis12.Text Then lblPodpis12.BackColor = wybraneMiasta : lblPodpis12.ForeColor = wybraneMiasta_tekst
        ' wyraz is set to "tu" only when MouseButtons, read while this handler runs, equals the
        ' left button alone. In every other case wyraz keeps whatever value it had.
        If MouseButtons = Windows.Forms.MouseButtons.Left Then
            wyraz = "tu"
        End If
    End Sub
    Private Sub lblPodpis12_TextChanged(sender As Object, e As System.EventArgs) Handles lblPodpis12.TextChanged
        ObliczPodpis()
    End Sub
    Private Sub lblPodpis13_DoubleClick(sender As Object, e As System.EventArgs) Handles lblPodpis13.DoubleClick
        lblPodpis13.Text = " " : zn = Nothing
    End Sub
    Private Sub lblPodpis13_MouseLeave(sender As Object, e As System.EventArgs) Handles lblPodpis13.MouseLeave
        If zn = Nothing Then
            lblPodpis13.BackColor = wybraneMiasta : lblPodpis13.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis13_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis13.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing : Return
        Return
    End Sub
    Private Sub lblPodpis13_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis13.MouseUp
        If zn = lblPodpis13.Text Then lblPodpis13.BackColor = wybraneMiasta : lblPodpis13.ForeColor = wybraneMiasta_tekst
    End Sub
    Private Sub lblPodpis13_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis13.MouseDown
        lblPodpis13.BackColor = Color.Red : lblPodpis13.ForeColor = Color.White
        ' 14 is slot 13's marker and must match lblPodpis13_MouseEnter.
        l2 = 14
        zn = lblPodpis13.Text
    End Sub
    Private Sub lblPodpis13_MouseEnter(sender As Object, e As System.EventArgs) Handles lblPodpis13.MouseEnter
        ' Slots 13 to 15 declare their handlers in a different order, but each event still runs
        ' the same steps as the other slots.
        If zn <> Nothing Then
            ' Example: a hold from slot 12 (l2 = 13) entering slot 13 writes slot 12's text here
            ' and runs wycofajZnak, since 13 <> 14.
            lblPodpis13.Text = zn
            lblPodpis13.BackColor = Color.Red : lblPodpis13.ForeColor = Color.White
            If l2 <> 14 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis13_TextChanged(sender As Object, e As System.EventArgs) Handles lblPodpis13.TextChanged
        ObliczPodpis()
    End Sub
    Private Sub lblPodpis14_DoubleClick(sender As Object, e As System.EventArgs) Handles lblPodpis14.DoubleClick
        lblPodpis14.Text = " " : zn = Nothing
    End Sub
    Private Sub lblPodpis14_MouseLeave(sender As Object, e As System.EventArgs) Handles lblPodpis14.MouseLeave
        If zn = Nothing Then
            lblPodpis14.BackColor = wybraneMiasta : lblPodpis14.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis14_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis14.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing : Return
        Return
    End Sub
    Private Sub lblPodpis14_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis14.MouseUp
        If zn = lblPodpis14.Text Then lblPodpis14.BackColor = wybraneMiasta : lblPodpis14.ForeColor = wybraneMiasta_tekst
    End Sub
    Private Sub lblPodpis14_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis14.MouseDown
        lblPodpis14.BackColor = Color.Red : lblPodpis14.ForeColor = Color.White
        ' 15 is slot 14's marker and must match lblPodpis14_MouseEnter.
        l2 = 15
        zn = lblPodpis14.Text
    End Sub
    Private Sub lblPodpis14_MouseEnter(sender As Object, e As System.EventArgs) Handles lblPodpis14.MouseEnter
        If zn <> Nothing Then
            lblPodpis14.Text = zn
            lblPodpis14.BackColor = Color.Red : lblPodpis14.ForeColor = Color.White
            If l2 <> 15 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    Private Sub lblPodpis14_TextChanged(sender As Object, e As System.EventArgs) Handles lblPodpis14.TextChanged
        ObliczPodpis()
    End Sub

    Private Sub lblPodpis15_DoubleClick(sender As Object, e As System.EventArgs) Handles lblPodpis15.DoubleClick
        lblPodpis15.Text = " " : zn = Nothing
    End Sub
    Private Sub lblPodpis15_MouseLeave(sender As Object, e As System.EventArgs) Handles lblPodpis15.MouseLeave
        If zn = Nothing Then
            lblPodpis15.BackColor = wybraneMiasta : lblPodpis15.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    Private Sub lblPodpis15_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis15.MouseMove
        If MouseButtons <> Windows.Forms.MouseButtons.Left Then zn = Nothing : Return
        Return
    End Sub
    Private Sub lblPodpis15_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis15.MouseUp
        If zn = lblPodpis15.Text Then lblPodpis15.BackColor = wybraneMiasta : lblPodpis15.ForeColor = wybraneMiasta_tekst
    End Sub
    Private Sub lblPodpis15_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPodpis15.MouseDown
        lblPodpis15.BackColor = Color.Red : lblPodpis15.ForeColor = Color.White
        ' 16 is slot 15's marker and the highest in use. A new slot needs a value not already
        ' taken.
        l2 = 16
        ' Example: slot 15 shows "O". zn becomes "O" and l2 becomes 16, so entering slot 1 next
        ' writes "O" there and calls wycofajZnak, as 16 <> 2.
        zn = lblPodpis15.Text
    End Sub
    Private Sub lblPodpis15_MouseEnter(sender As Object, e As System.EventArgs) Handles lblPodpis15.MouseEnter
        If zn <> Nothing Then
            lblPodpis15.Text = zn
            lblPodpis15.BackColor = Color.Red : lblPodpis15.ForeColor = Color.White
            ' As in every slot, wycofajZnak runs only when the hold came from a different slot.
            If l2 <> 16 Then wycofajZnak()
            zn = Nothing
        End If
    End Sub
    ''' <summary>
    ''' This is the last of the fifteen TextChanged handlers. Each of them only calls ObliczPodpis
    ''' with no argument.
    ''' </summary>
    Private Sub lblPodpis15_TextChanged(sender As Object, e As System.EventArgs) Handles lblPodpis15.TextChanged
        ObliczPodpis()
    End Sub

End Class
