' Drives a grid of position labels on the form, each tied to one zero-based character position of
' Pseudonim: labels lblPseudo17 to lblPseudo23, and four lettered rows lblPseudoA to lblPseudoD
' with positions 0 to 23. Mouse handlers only record the touched position in shared form fields
' (index, k0, k2, k3, zn) and then hand off to shared routines such as myszDownA to myszDownD,
' puscMyszke and WycofajLiterę, so index has to be written before those routines run. A press
' paints a label red on white. Leaving a numbered label, or releasing a lettered one, puts the
' wybraneMiasta colors back. The combo box (unless wyraz5 is "start") and the zero button withdraw
' every position through WycofajLiterę, zero the a array and reset k0 to 0, which disarms the
' release handlers of labels 17 to 23 until the next press.
Partial Public Class frmPodpis
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A press on position 17 marks it as current in index and arms k0 for the matching MouseUp. If
    ''' the label shows a character, it is highlighted red and its text is copied into zn, with k2
    ''' recording the state of a(17).
    ''' </summary>
    Private Sub lblPseudo17_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudo17.MouseDown
        index = 17
        ' 25 is the value the MouseUp handlers of labels 17 to 23 test for; cmdZeruj1 and the
        ' combo handler set k0 back to 0.
        k0 = 25
        ' A blank or spaces-only label has no character to pick, so it keeps its colors and zn and
        ' k2 keep their previous values.
        If Trim$(lblPseudo17.Text) <> vbNullString Then
            ' In Visual Basic True converts to -1, so negating the comparison gives 1 or 0. With
            ' a(17) = 1, k2 becomes -(-1) = 1; with a(17) = 0 or 2, k2 becomes -(0) = 0.
            k2 = -(a(index) = 1)
            lblPseudo17.BackColor = System.Drawing.Color.Red
            lblPseudo17.ForeColor = System.Drawing.Color.White
            ' zn gets the label text as is, including any surrounding spaces, since only the test
            ' above trims.
            zn = lblPseudo17.Text
        End If

    End Sub
    ''' <summary>
    ''' Hovering records the position in k3 even on an empty label. puscMyszke is called as soon as
    ''' the pointer enters a label with no character, without waiting for a button release.
    ''' </summary>
    Private Sub lblPseudo17_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo17.MouseEnter
        k3 = 17
        If Trim$(lblPseudo17.Text) = vbNullString Then puscMyszke()
    End Sub

    ''' <summary>
    ''' Colors are restored only for positions inside Pseudonim. With Len(Pseudonim) = 18, leaving
    ''' label 17 restores it (18 &gt; 17), while leaving label 18 does not, so labels past the end
    ''' keep whatever colors they had.
    ''' </summary>
    Private Sub lblPseudo17_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo17.MouseLeave
        If Len(Pseudonim) > 17 Then
            lblPseudo17.BackColor = wybraneMiasta
            lblPseudo17.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Acts only while k0 holds the 25 set by a press; after cmdZeruj1 or the combo reset leave k0
    ''' at 0, a release here does nothing.
    ''' </summary>
    Private Sub lblPseudo17_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudo17.MouseUp
        If k0 = 25 Then puscMyszke()
    End Sub

    ''' <summary>
    ''' Passes position 18 to WycofajLiterę, the same routine the reset loops call for every
    ''' position 0 to 23. index is updated first so the shared field matches the argument.
    ''' </summary>
    Private Sub lblPseudo18_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo18.DoubleClick
        index = 18
        WycofajLiterę(index)
    End Sub
    ''' <summary>
    ''' Same press steps as for label 17, applied to position 18.
    ''' </summary>
    Private Sub lblPseudo18_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudo18.MouseDown
        index = 18
        k0 = 25
        If Trim$(lblPseudo18.Text) <> vbNullString Then
            ' k2 is 1 only when a(18) equals 1, otherwise 0.
            k2 = -(a(index) = 1)
            lblPseudo18.BackColor = System.Drawing.Color.Red
            lblPseudo18.ForeColor = System.Drawing.Color.White
            zn = lblPseudo18.Text
        End If

    End Sub
    ''' <summary>
    ''' Records 18 in k3 and calls puscMyszke at once when the label has no character.
    ''' </summary>
    Private Sub lblPseudo18_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo18.MouseEnter
        k3 = 18
        If Trim$(lblPseudo18.Text) = vbNullString Then puscMyszke()
    End Sub

    Private Sub lblPseudo18_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo18.MouseLeave
        ' Restores colors only when Pseudonim has at least 19 characters, that is, when position
        ' 18 lies inside it.
        If Len(Pseudonim) > 18 Then
            lblPseudo18.BackColor = wybraneMiasta
            lblPseudo18.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Acts only while k0 still holds the 25 set by a press.
    ''' </summary>
    Private Sub lblPseudo18_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudo18.MouseUp
        If k0 = 25 Then puscMyszke()
    End Sub

    ''' <summary>
    ''' A double-click withdraws position 19 through WycofajLiterę.
    ''' </summary>
    Private Sub lblPseudo19_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo19.DoubleClick
        index = 19
        WycofajLiterę(index)
    End Sub
    ''' <summary>
    ''' Same press steps as labels 17 and 18, for position 19; k2 reflects a(19).
    ''' </summary>
    Private Sub lblPseudo19_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudo19.MouseDown
        index = 19
        k0 = 25
        If Trim$(lblPseudo19.Text) <> vbNullString Then
            k2 = -(a(index) = 1)
            lblPseudo19.BackColor = System.Drawing.Color.Red
            lblPseudo19.ForeColor = System.Drawing.Color.White
            zn = lblPseudo19.Text
        End If

    End Sub
    ''' <summary>
    ''' Hover handler for position 19, storing it in k3.
    ''' </summary>
    Private Sub lblPseudo19_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo19.MouseEnter
        k3 = 19
        If Trim$(lblPseudo19.Text) = vbNullString Then puscMyszke()
    End Sub

    Private Sub lblPseudo19_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo19.MouseLeave
        ' Needs Len(Pseudonim) of 20 or more, so that position 19 lies inside Pseudonim.
        If Len(Pseudonim) > 19 Then
            lblPseudo19.BackColor = wybraneMiasta
            lblPseudo19.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo19_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudo19.MouseUp
        If k0 = 25 Then puscMyszke()
    End Sub

    ''' <summary>
    ''' A double-click withdraws position 20.
    ''' </summary>
    Private Sub lblPseudo20_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo20.DoubleClick
        index = 20
        WycofajLiterę(index)
    End Sub
    ''' <summary>
    ''' A press on position 20 sets k2 to 1 only if a(20) = 1.
    ''' </summary>
    Private Sub lblPseudo20_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudo20.MouseDown
        index = 20
        k0 = 25
        If Trim$(lblPseudo20.Text) <> vbNullString Then
            k2 = -(a(index) = 1)
            lblPseudo20.BackColor = System.Drawing.Color.Red
            lblPseudo20.ForeColor = System.Drawing.Color.White
            zn = lblPseudo20.Text
        End If

    End Sub
    ''' <summary>
    ''' Hover handler for position 20; an empty label triggers puscMyszke.
    ''' </summary>
    Private Sub lblPseudo20_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo20.MouseEnter
        k3 = 20
        If Trim$(lblPseudo20.Text) = vbNullString Then puscMyszke()
    End Sub

    Private Sub lblPseudo20_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo20.MouseLeave
        ' With Len(Pseudonim) = 20 this test fails, because the last character sits at position
        ' 19.
        If Len(Pseudonim) > 20 Then
            lblPseudo20.BackColor = wybraneMiasta
            lblPseudo20.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo20_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudo20.MouseUp
        If k0 = 25 Then puscMyszke()
    End Sub

    ''' <summary>
    ''' A double-click withdraws position 21.
    ''' </summary>
    Private Sub lblPseudo21_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo21.DoubleClick
        index = 21
        WycofajLiterę(index)
    End Sub
    ''' <summary>
    ''' A press on position 21 follows the same pattern.
    ''' </summary>
    Private Sub lblPseudo21_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudo21.MouseDown
        index = 21
        k0 = 25
        If Trim$(lblPseudo21.Text) <> vbNullString Then
            k2 = -(a(index) = 1)
            lblPseudo21.BackColor = System.Drawing.Color.Red
            lblPseudo21.ForeColor = System.Drawing.Color.White
            zn = lblPseudo21.Text
        End If

    End Sub
    Private Sub lblPseudo21_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo21.MouseEnter
        k3 = 21
        If Trim$(lblPseudo21.Text) = vbNullString Then puscMyszke()
    End Sub

    Private Sub lblPseudo21_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo21.MouseLeave
        ' Needs Len(Pseudonim) of 22 or more.
        If Len(Pseudonim) > 21 Then
            lblPseudo21.BackColor = wybraneMiasta
            lblPseudo21.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo21_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudo21.MouseUp
        If k0 = 25 Then puscMyszke()
    End Sub

    ''' <summary>
    ''' A double-click withdraws position 22.
    ''' </summary>
    Private Sub lblPseudo22_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo22.DoubleClick
        index = 22
        WycofajLiterę(index)
    End Sub
    ''' <summary>
    ''' A press on position 22 follows the same pattern.
    ''' </summary>
    Private Sub lblPseudo22_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudo22.MouseDown
        index = 22
        k0 = 25
        If Trim$(lblPseudo22.Text) <> vbNullString Then
            k2 = -(a(index) = 1)
            lblPseudo22.BackColor = System.Drawing.Color.Red
            lblPseudo22.ForeColor = System.Drawing.Color.White
            zn = lblPseudo22.Text
        End If

    End Sub
    Private Sub lblPseudo22_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo22.MouseEnter
        k3 = 22
        If Trim$(lblPseudo22.Text) = vbNullString Then puscMyszke()
    End Sub

    Private Sub lblPseudo22_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo22.MouseLeave
        ' Needs Len(Pseudonim) of 23 or more.
        If Len(Pseudonim) > 22 Then
            lblPseudo22.BackColor = wybraneMiasta
            lblPseudo22.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo22_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudo22.MouseUp
        If k0 = 25 Then puscMyszke()
    End Sub

    ''' <summary>
    ''' A double-click withdraws position 23, the last position the reset loops below touch.
    ''' </summary>
    Private Sub lblPseudo23_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo23.DoubleClick
        index = 23
        WycofajLiterę(index)
    End Sub
    ''' <summary>
    ''' A press on position 23 follows the same pattern.
    ''' </summary>
    Private Sub lblPseudo23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudo23.MouseDown
        index = 23
        k0 = 25
        If Trim$(lblPseudo23.Text) <> vbNullString Then
            k2 = -(a(index) = 1)
            lblPseudo23.BackColor = System.Drawing.Color.Red
            lblPseudo23.ForeColor = System.Drawing.Color.White
            zn = lblPseudo23.Text
        End If

    End Sub
    Private Sub lblPseudo23_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo23.MouseEnter
        k3 = 23
        If Trim$(lblPseudo23.Text) = vbNullString Then puscMyszke()
    End Sub

    Private Sub lblPseudo23_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPseudo23.MouseLeave
        ' Only a Pseudonim of 24 characters, the most the four lettered rows hold, places position
        ' 23 inside it.
        If Len(Pseudonim) > 23 Then
            lblPseudo23.BackColor = wybraneMiasta
            lblPseudo23.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Release for position 23, gated on k0 like the others.
    ''' </summary>
    Private Sub lblPseudo23_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudo23.MouseUp
        If k0 = 25 Then puscMyszke()
    End Sub


    ''' <summary>
    ''' On a new selection, unless wyraz5 is "start", this withdraws and zeroes all 24 positions,
    ''' then repaints every position covered by Pseudonim in all four lettered rows.
    ''' ZażółćSamogłoski runs in both cases, after any repaint.
    ''' </summary>
    Private Sub cboSamogłoski_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSamogłoski.SelectedIndexChanged
        ' An upper bound of 23 gives 24 slots, indices 0 to 23, one per position. The arrays are
        ' local and are rebuilt on each selection change.
        Dim Widtop1(23) As System.Windows.Forms.Label
        Dim Widtop2(23) As System.Windows.Forms.Label
        Dim Widtop3(23) As System.Windows.Forms.Label
        Dim Widtop4(23) As System.Windows.Forms.Label
        Dim k As Short
        ' Collecting the named labels into arrays lets the loop below address row and position by
        ' number instead of naming each of the 96 labels.
        With Me
            Widtop1(0) = .lblPseudoA0
            Widtop1(1) = .lblPseudoA1
            Widtop1(2) = .lblPseudoA2
            Widtop1(3) = .lblPseudoA3
            Widtop1(4) = .lblPseudoA4
            Widtop1(5) = .lblPseudoA5
            Widtop1(6) = .lblPseudoA6
            Widtop1(7) = .lblPseudoA7
            Widtop1(8) = .lblPseudoA8
            Widtop1(9) = .lblPseudoA9
            Widtop1(10) = .lblPseudoA10
            Widtop1(11) = .lblPseudoA11
            Widtop1(12) = .lblPseudoA12
            Widtop1(13) = .lblPseudoA13
            Widtop1(14) = .lblPseudoA14
            Widtop1(15) = .lblPseudoA15
            Widtop1(16) = .lblPseudoA16
            Widtop1(17) = .lblPseudoA17
            Widtop1(18) = .lblPseudoA18
            Widtop1(19) = .lblPseudoA19
            Widtop1(20) = .lblPseudoA20
            Widtop1(21) = .lblPseudoA21
            Widtop1(22) = .lblPseudoA22
            Widtop1(23) = .lblPseudoA23

            Widtop2(0) = .lblPseudoB0
            Widtop2(1) = .lblPseudoB1
            Widtop2(2) = .lblPseudoB2
            Widtop2(3) = .lblPseudoB3
            Widtop2(4) = .lblPseudoB4
            Widtop2(5) = .lblPseudoB5
            Widtop2(6) = .lblPseudoB6
            Widtop2(7) = .lblPseudoB7
            Widtop2(8) = .lblPseudoB8
            Widtop2(9) = .lblPseudoB9
            Widtop2(10) = .lblPseudoB10
            Widtop2(11) = .lblPseudoB11
            Widtop2(12) = .lblPseudoB12
            Widtop2(13) = .lblPseudoB13
            Widtop2(14) = .lblPseudoB14
            Widtop2(15) = .lblPseudoB15
            Widtop2(16) = .lblPseudoB16
            Widtop2(17) = .lblPseudoB17
            Widtop2(18) = .lblPseudoB18
            Widtop2(19) = .lblPseudoB19
            Widtop2(20) = .lblPseudoB20
            Widtop2(21) = .lblPseudoB21
            Widtop2(22) = .lblPseudoB22
            Widtop2(23) = .lblPseudoB23

            Widtop3(0) = .lblPseudoC0
            Widtop3(1) = .lblPseudoC1
            Widtop3(2) = .lblPseudoC2
            Widtop3(3) = .lblPseudoC3
            Widtop3(4) = .lblPseudoC4
            Widtop3(5) = .lblPseudoC5
            Widtop3(6) = .lblPseudoC6
            Widtop3(7) = .lblPseudoC7
            Widtop3(8) = .lblPseudoC8
            Widtop3(9) = .lblPseudoC9
            Widtop3(10) = .lblPseudoC10
            Widtop3(11) = .lblPseudoC11
            Widtop3(12) = .lblPseudoC12
            Widtop3(13) = .lblPseudoC13
            Widtop3(14) = .lblPseudoC14
            Widtop3(15) = .lblPseudoC15
            Widtop3(16) = .lblPseudoC16
            Widtop3(17) = .lblPseudoC17
            Widtop3(18) = .lblPseudoC18
            Widtop3(19) = .lblPseudoC19
            Widtop3(20) = .lblPseudoC20
            Widtop3(21) = .lblPseudoC21
            Widtop3(22) = .lblPseudoC22
            Widtop3(23) = .lblPseudoC23

            Widtop4(0) = .lblPseudoD0
            Widtop4(1) = .lblPseudoD1
            Widtop4(2) = .lblPseudoD2
            Widtop4(3) = .lblPseudoD3
            Widtop4(4) = .lblPseudoD4
            Widtop4(5) = .lblPseudoD5
            Widtop4(6) = .lblPseudoD6
            Widtop4(7) = .lblPseudoD7
            Widtop4(8) = .lblPseudoD8
            Widtop4(9) = .lblPseudoD9
            Widtop4(10) = .lblPseudoD10
            Widtop4(11) = .lblPseudoD11
            Widtop4(12) = .lblPseudoD12
            Widtop4(13) = .lblPseudoD13
            Widtop4(14) = .lblPseudoD14
            Widtop4(15) = .lblPseudoD15
            Widtop4(16) = .lblPseudoD16
            Widtop4(17) = .lblPseudoD17
            Widtop4(18) = .lblPseudoD18
            Widtop4(19) = .lblPseudoD19
            Widtop4(20) = .lblPseudoD20
            Widtop4(21) = .lblPseudoD21
            Widtop4(22) = .lblPseudoD22
            Widtop4(23) = .lblPseudoD23
        End With
        ' When wyraz5 equals "start", both the reset and the repaint are skipped and only
        ' ZażółćSamogłoski runs.
        If wyraz5 <> "start" Then
            ' k runs from 1 to 24 while the arrays are zero-based, hence every k - 1.
            For k = 1 To 24
                ' WycofajLiterę runs before a is cleared, so it still sees each position's
                ' previous a value.
                WycofajLiterę(k - 1)
                a(k - 1) = 0
            Next k
            ' Clearing k0 disarms the MouseUp handlers of labels 17 to 23 until the next press.
            k0 = 0

            ' One pass per character: for a three-character Pseudonim, k goes from 1 to 3 and
            ' positions 0 to 2 are painted. The arrays end at index 23, so this loop relies on
            ' Pseudonim having at most 24 characters. For an empty Pseudonim the loop does not
            ' run.
            For k = 1 To Len(Pseudonim)
                With Me
                    ' For k within Len(Pseudonim), Mid$ always returns one character, so this test
                    ' holds on every pass.
                    If Mid$(Pseudonim, k, 1) <> vbNullString Then
                        ' All four rows get the same pair of colors at the same position, so the
                        ' rows stay aligned column by column.
                        Widtop1(k - 1).BackColor = wybraneMiasta
                        Widtop1(k - 1).ForeColor = wybraneMiasta_tekst

                        Widtop2(k - 1).BackColor = wybraneMiasta
                        Widtop2(k - 1).ForeColor = wybraneMiasta_tekst

                        Widtop3(k - 1).BackColor = wybraneMiasta
                        Widtop3(k - 1).ForeColor = wybraneMiasta_tekst

                        Widtop4(k - 1).BackColor = wybraneMiasta
                        Widtop4(k - 1).ForeColor = wybraneMiasta_tekst
                    End If
                End With
            Next k
        End If

        ' Being called last, it acts on labels already repainted by the loop above.
        Call ZażółćSamogłoski()
    End Sub

    ''' <summary>
    ''' Performs the same reset as the combo handler, but without the wyraz5 check and without
    ''' repainting; it also puts pseudosam back into txtObecna.
    ''' </summary>
    Private Sub cmdZeruj1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdZeruj1.Click
        Dim k As Short
        With Me
            ' The same 1-to-24 loop: each position goes through WycofajLiterę before its a entry
            ' is set to 0.
            For k = 1 To 24
                WycofajLiterę(k - 1)
                a(k - 1) = 0

            Next k
            k0 = 0

            ' Shows pseudosam after the reset; the label colors are not repainted here.
            txtObecna.Text = pseudosam
        End With


    End Sub

    ''' <summary>
    ''' Lettered-row presses only store the zero-based position in index and delegate to their row's
    ''' routine, which reads index. For that reason index must be set before the call.
    ''' </summary>
    Private Sub lblPseudoA0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA0.MouseDown
        index = 0
        myszDownA()

    End Sub

    ''' <summary>
    ''' Row B, position 0; myszDownB reads index.
    ''' </summary>
    Private Sub lblPseudoB0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB0.MouseDown
        index = 0
        myszDownB()
    End Sub

    ''' <summary>
    ''' Row C, position 0; myszDownC reads index.
    ''' </summary>
    Private Sub lblPseudoC0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC0.MouseDown
        index = 0
        myszDownC()
    End Sub

    ''' <summary>
    ''' Row D, position 0; myszDownD reads index.
    ''' </summary>
    Private Sub lblPseudoD0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoD0.MouseDown
        index = 0
        myszDownD()
    End Sub

    ''' <summary>
    ''' Row A, position 1. Every lettered handler below follows one pattern: the number in the label
    ''' name is the value stored in index.
    ''' </summary>
    Private Sub lblPseudoA1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA1.MouseDown
        index = 1
        myszDownA()
    End Sub

    Private Sub lblPseudoA10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA10.MouseDown
        index = 10
        myszDownA()
    End Sub

    Private Sub lblPseudoA11_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA11.MouseDown
        index = 11
        myszDownA()
    End Sub

    Private Sub lblPseudoA12_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA12.MouseDown
        index = 12
        myszDownA()
    End Sub

    Private Sub lblPseudoA13_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA13.MouseDown
        index = 13
        myszDownA()
    End Sub

    Private Sub lblPseudoA14_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA14.MouseDown
        index = 14
        myszDownA()
    End Sub

    Private Sub lblPseudoA15_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA15.MouseDown
        index = 15
        myszDownA()
    End Sub

    Private Sub lblPseudoA16_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA16.MouseDown
        index = 16
        myszDownA()
    End Sub

    Private Sub lblPseudoA17_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA17.MouseDown
        index = 17
        myszDownA()
    End Sub

    Private Sub lblPseudoA18_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA18.MouseDown
        index = 18
        myszDownA()
    End Sub

    Private Sub lblPseudoA19_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA19.MouseDown
        index = 19
        myszDownA()
    End Sub

    Private Sub lblPseudoA2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA2.MouseDown
        index = 2
        myszDownA()
    End Sub

    Private Sub lblPseudoA20_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA20.MouseDown
        index = 20
        myszDownA()
    End Sub

    Private Sub lblPseudoA21_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA21.MouseDown
        index = 21
        myszDownA()
    End Sub

    Private Sub lblPseudoA22_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA22.MouseDown
        index = 22
        myszDownA()
    End Sub

    Private Sub lblPseudoA23_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA23.MouseDown
        index = 23
        myszDownA()
    End Sub

    Private Sub lblPseudoA3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA3.MouseDown
        index = 3
        myszDownA()
    End Sub

    Private Sub lblPseudoA4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA4.MouseDown
        index = 4
        myszDownA()
    End Sub

    Private Sub lblPseudoA5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA5.MouseDown
        index = 5
        myszDownA()
    End Sub

    Private Sub lblPseudoA6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA6.MouseDown
        index = 6
        myszDownA()
    End Sub

    Private Sub lblPseudoA7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA7.MouseDown
        index = 7
        myszDownA()
    End Sub

    Private Sub lblPseudoA8_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA8.MouseDown
        index = 8
        myszDownA()
    End Sub

    Private Sub lblPseudoA9_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA9.MouseDown
        index = 9
        myszDownA()
    End Sub

    ''' <summary>
    ''' Row B handlers use the same pattern, with index equal to the number in the label name, then
    ''' myszDownB.
    ''' </summary>
    Private Sub lblPseudoB1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB1.MouseDown
        index = 1
        myszDownB()
    End Sub

    Private Sub lblPseudoB10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB10.MouseDown
        index = 10
        myszDownB()
    End Sub

    Private Sub lblPseudoB11_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB11.MouseDown
        index = 11
        myszDownB()
    End Sub

    Private Sub lblPseudoB12_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB12.MouseDown
        index = 12
        myszDownB()
    End Sub

    Private Sub lblPseudoB13_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB13.MouseDown
        index = 13
        myszDownB()
    End Sub

    Private Sub lblPseudoB14_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB14.MouseDown
        index = 14
        myszDownB()
    End Sub

    Private Sub lblPseudoB15_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB15.MouseDown
        index = 15
        myszDownB()
    End Sub

    Private Sub lblPseudoB16_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB16.MouseDown
        index = 16
        myszDownB()
    End Sub

    Private Sub lblPseudoB17_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB17.MouseDown
        index = 17
        myszDownB()
    End Sub

    Private Sub lblPseudoB18_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB18.MouseDown
        index = 18
        myszDownB()
    End Sub

    Private Sub lblPseudoB19_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB19.MouseDown
        index = 19
        myszDownB()
    End Sub

    Private Sub lblPseudoB2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB2.MouseDown
        index = 2
        myszDownB()
    End Sub

    Private Sub lblPseudoB20_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB20.MouseDown
        index = 20
        myszDownB()
    End Sub

    Private Sub lblPseudoB21_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB21.MouseDown
        index = 21
        myszDownB()
    End Sub

    Private Sub lblPseudoB22_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB22.MouseDown
        index = 22
        myszDownB()
    End Sub

    Private Sub lblPseudoB23_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB23.MouseDown
        index = 23
        myszDownB()
    End Sub

    Private Sub lblPseudoB3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB3.MouseDown
        index = 3
        myszDownB()
    End Sub

    Private Sub lblPseudoB4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB4.MouseDown
        index = 4
        myszDownB()
    End Sub

    Private Sub lblPseudoB5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB5.MouseDown
        index = 5
        myszDownB()
    End Sub

    Private Sub lblPseudoB6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB6.MouseDown
        index = 6
        myszDownB()
    End Sub

    Private Sub lblPseudoB7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB7.MouseDown
        index = 7
        myszDownB()
    End Sub

    Private Sub lblPseudoB8_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB8.MouseDown
        index = 8
        myszDownB()
    End Sub

    Private Sub lblPseudoB9_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB9.MouseDown
        index = 9
        myszDownB()
    End Sub

    ''' <summary>
    ''' A release restores the wybraneMiasta colors only when the label is still red, so a label in
    ''' any other color keeps it. Color equality also compares known-color identity, so only a
    ''' BackColor assigned from Color.Red matches, not a red built from ARGB values.
    ''' </summary>
    Private Sub lblPseudoA0_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoA0.MouseUp
        If lblPseudoA0.BackColor = System.Drawing.Color.Red Then
            lblPseudoA0.BackColor = wybraneMiasta
            lblPseudoA0.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Same red check and restore for row B, position 0.
    ''' </summary>
    Private Sub lblPseudoB0_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoB0.MouseUp
        If lblPseudoB0.BackColor = System.Drawing.Color.Red Then
            lblPseudoB0.BackColor = wybraneMiasta
            lblPseudoB0.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Same red check and restore for row C, position 0.
    ''' </summary>
    Private Sub lblPseudoC0_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC0.MouseUp
        If lblPseudoC0.BackColor = System.Drawing.Color.Red Then
            lblPseudoC0.BackColor = wybraneMiasta
            lblPseudoC0.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Same red check and restore for row D, position 0.
    ''' </summary>
    Private Sub lblPseudoD0_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoD0.MouseUp
        If lblPseudoD0.BackColor = System.Drawing.Color.Red Then
            lblPseudoD0.BackColor = wybraneMiasta
            lblPseudoD0.ForeColor = wybraneMiasta_tekst
        End If
    End Sub


    ''' <summary>
    ''' Row C handlers follow the same pattern, ending in myszDownC.
    ''' </summary>
    Private Sub lblPseudoC1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC1.MouseDown
        index = 1
        myszDownC()
    End Sub

    ''' <summary>
    ''' Release for row C, position 1, restoring colors only when the label is red.
    ''' </summary>
    Private Sub lblPseudoC1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC1.MouseUp
        If lblPseudoC1.BackColor = System.Drawing.Color.Red Then
            lblPseudoC1.BackColor = wybraneMiasta
            lblPseudoC1.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoC2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC2.MouseDown
        index = 2
        myszDownC()
    End Sub

    Private Sub lblPseudoC10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC10.MouseDown
        index = 10
        myszDownC()
    End Sub

    Private Sub lblPseudoC11_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC11.MouseDown
        index = 11
        myszDownC()
    End Sub

    Private Sub lblPseudoC12_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC12.MouseDown
        index = 12
        myszDownC()
    End Sub

    Private Sub lblPseudoC13_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC13.MouseDown
        index = 13
        myszDownC()
    End Sub

    Private Sub lblPseudoC14_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC14.MouseDown
        index = 14
        myszDownC()
    End Sub

    Private Sub lblPseudoC15_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC15.MouseDown
        index = 15
        myszDownC()
    End Sub

    Private Sub lblPseudoC16_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC16.MouseDown
        index = 16
        myszDownC()
    End Sub

    Private Sub lblPseudoC17_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC17.MouseDown
        index = 17
        myszDownC()
    End Sub

    Private Sub lblPseudoC18_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC18.MouseDown
        index = 18
        myszDownC()
    End Sub

    Private Sub lblPseudoC19_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC19.MouseDown
        index = 19
        myszDownC()
    End Sub

    Private Sub lblPseudoC20_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC20.MouseDown
        index = 20
        myszDownC()
    End Sub

    Private Sub lblPseudoC21_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC21.MouseDown
        index = 21
        myszDownC()
    End Sub

    Private Sub lblPseudoC22_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC22.MouseDown
        index = 22
        myszDownC()
    End Sub

    Private Sub lblPseudoC23_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC23.MouseDown
        index = 23
        myszDownC()
    End Sub

    Private Sub lblPseudoC3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC3.MouseDown
        index = 3
        myszDownC()
    End Sub

    Private Sub lblPseudoC4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC4.MouseDown
        index = 4
        myszDownC()
    End Sub

    Private Sub lblPseudoC5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC5.MouseDown
        index = 5
        myszDownC()
    End Sub

    Private Sub lblPseudoC6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC6.MouseDown
        index = 6
        myszDownC()
    End Sub

    Private Sub lblPseudoC7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC7.MouseDown
        index = 7
        myszDownC()
    End Sub

    Private Sub lblPseudoC8_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC8.MouseDown
        index = 8
        myszDownC()
    End Sub

    Private Sub lblPseudoC9_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC9.MouseDown
        index = 9
        myszDownC()
    End Sub

    ''' <summary>
    ''' Release for row C, position 2, under the same red check.
    ''' </summary>
    Private Sub lblPseudoC2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC2.MouseUp
        If lblPseudoC2.BackColor = System.Drawing.Color.Red Then
            lblPseudoC2.BackColor = wybraneMiasta
            lblPseudoC2.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Release for row C, position 20. Unlike the leave handlers of labels 17 to 23, there is no
    ''' check against Len(Pseudonim) here.
    ''' </summary>
    Private Sub lblPseudoC20_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC20.MouseUp
        If lblPseudoC20.BackColor = System.Drawing.Color.Red Then
            lblPseudoC20.BackColor = wybraneMiasta
            lblPseudoC20.ForeColor = wybraneMiasta_tekst
        End If

    End Sub

    Private Sub lblPseudoC21_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC21.MouseUp
        If lblPseudoC21.BackColor = System.Drawing.Color.Red Then
            lblPseudoC21.BackColor = wybraneMiasta
            lblPseudoC21.ForeColor = wybraneMiasta_tekst
        End If

    End Sub

    Private Sub lblPseudoC22_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC22.MouseUp
        If lblPseudoC22.BackColor = System.Drawing.Color.Red Then
            lblPseudoC22.BackColor = wybraneMiasta
            lblPseudoC22.ForeColor = wybraneMiasta_tekst
        End If

    End Sub

    Private Sub lblPseudoC23_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC23.MouseUp
        If lblPseudoC23.BackColor = System.Drawing.Color.Red Then
            lblPseudoC23.BackColor = wybraneMiasta
            lblPseudoC23.ForeColor = wybraneMiasta_tekst
        End If

    End Sub

    ''' <summary>
    ''' Release for row C, position 3. Only lettered labels with a MouseUp handler in this file get
    ''' their red undone on release.
    ''' </summary>
    Private Sub lblPseudoC3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPseudoC3.MouseUp
        If lblPseudoC3.BackColor = System.Drawing.Color.Red Then
            lblPseudoC3.BackColor = wybraneMiasta
            lblPseudoC3.ForeColor = wybraneMiasta_tekst
        End If

    End Sub


End Class
