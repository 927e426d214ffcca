' Lets the user assemble a pseudonym from a row of 24 letter labels and confirm or cancel it,
' switching the visible forms afterwards. Each label's mouse handlers share form-wide state: index
' holds the position last pressed or double-clicked, k3 the position last entered, k0 is set to 25
' by every press, and zn and k2 hold the pressed label's text and flag. On accept the label texts
' are joined and trimmed into Pseudonim. A number n1 is then summed from ObliczNumerBis for each
' character position and stored as text in CeleEkspresji. Both buttons set odkryj and Akcept
' before hiding this form and frmEzo, showing frmPseudonim, and showing frmEzo again last.
Option Strict On
Option Explicit On

Partial Public Class frmPodpis
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only if the two vowel-vibration text boxes match. Pseudonim, n1 and CeleEkspresji are
    ''' then rebuilt from the labels. An empty pseudonym stops the handler after odkryj, wyraz and
    ''' Pseudonim have already been overwritten.
    ''' </summary>
    Private Sub cmdAkceptuj2_Click(sender As Object, e As EventArgs) Handles cmdAkceptuj2.Click
        ' The order of this array sets the order of the letters in the pseudonym, so index 0 is
        ' the first character read and index 23 the last; the loop below expects exactly 24
        ' entries.
        Dim aEtykieta As Label() = {lblPseudo0, lblPseudo1, lblPseudo2, lblPseudo3, lblPseudo4, lblPseudo5, lblPseudo6, lblPseudo7, lblPseudo8, lblPseudo9, _
         lblPseudo10, lblPseudo11, lblPseudo12, lblPseudo13, lblPseudo14, lblPseudo15, lblPseudo16, lblPseudo17, lblPseudo18, lblPseudo19, lblPseudo20, lblPseudo21, lblPseudo22, lblPseudo23} '23
        ' A Byte is enough for the loop counter because it only runs from 0 to 23.
        Dim i As Byte

        ' The whole text of both boxes is compared, so any extra character on either side counts
        ' as a mismatch and leads to the warning in the Else branch.
        If txtObecna.Text = txtOczekiwana.Text Then
            ' This is assigned before the empty-pseudonym check, so odkryj keeps this value even
            ' when the handler exits early with the warning.
            odkryj = "pseudo"
            ' wyraz is cleared first because the loop appends to it; otherwise text left from an
            ' earlier accept would end up in front of the new letters.
            wyraz = vbNullString
            ' Every label is appended, blank ones included, so a gap in the middle stays in the
            ' text; only the leading and trailing spaces are removed by Trim below.
            For i = 0 To 23
                wyraz &= aEtykieta(i).Text
            Next
            ' Trim removes only leading and trailing spaces, so labels "", "A", " ", "B" give "A
            ' B" with the inner space kept and counted by Len below.
            Pseudonim = Trim(wyraz)
            ' When every label is blank or holds only spaces, Trim leaves an empty string and the
            ' handler stops here, leaving n1 and CeleEkspresji unchanged.
            If Pseudonim = vbNullString Then
                MsgBox("Pseudonim nie został utworzony", vbExclamation, "Tworzenie pseudonimu") : Exit Sub
            End If
            ' The sum starts from zero on every accept, so a second accept does not add to the
            ' number from the first.
            n1 = 0

            ' The loop runs once for each character position from 1 up to the trimmed length, so
            ' "ANNA" runs k = 1, 2, 3 and 4. CByte requires the length to fit in 0 to 255.
            For k As Byte = 1 To CByte(Len(Pseudonim))
                ' Only the position k is passed. Whatever ObliczNumerBis computes for that
                ' position is read back through the shared n0 on the next line.
                ObliczNumerBis(k)
                ' n0 is taken as it stands after each call. If the four calls for "ANNA" left n0
                ' at 1, 5, 5 and 1, n1 would end at 12.
                n1 = n1 + n0
            Next
            ' Called after the sum is complete and before n1 is turned into text, so any change it
            ' makes to n1 reaches CeleEkspresji.
            numereczek()

            ' The number is stored as its decimal text, for example 12 becomes "12".
            CeleEkspresji = CStr(n1)
            ' frmEzo is hidden here and shown again last, after frmPseudonim, which makes it the
            ' last form made visible.
            Call frmEzo.Hide()
            Call Me.Hide()
            ' Set only on this successful path; the cancel handler sets it to False, so it tells
            ' which button closed this form.
            Akcept = True
            ' The correction button on frmPseudonim is turned off only after an accepted
            ' pseudonym; the cancel handler leaves it as it was.
            frmPseudonim.cmdKorygujPseudo.Enabled = False
            Call frmPseudonim.Show()

            Call frmEzo.Show()
        Else
            ' Nothing is hidden or computed on a mismatch, so this form stays open for another
            ' attempt.
            MsgBox("Oczekiwana wibracja samogłosek jest różna od obecnej", vbExclamation, "Tworzenie pseudonimu")
        End If

    End Sub

    ''' <summary>
    ''' Leaves the form without building a pseudonym, so Pseudonim, n1 and CeleEkspresji keep their
    ''' previous values. The form switch uses the same order as accept.
    ''' </summary>
    Private Sub cmdAnuluj2_Click(sender As Object, e As EventArgs) Handles cmdAnuluj2.Click
        odkryj = "pseudo"
        Call frmEzo.Hide()
        Call Me.Hide()
        ' False marks a cancelled session. It goes with the same odkryj value that accept uses, so
        ' only Akcept tells the two paths apart.
        Akcept = False
        Call frmPseudonim.Show()

        Call frmEzo.Show()

    End Sub

    ''' <summary>
    ''' A double-click on the first label sends position 0 to WycofajLiterę. index is shared, so the
    ''' value stays set after the call.
    ''' </summary>
    Private Sub lblPseudo0_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo0.DoubleClick
        index = 0
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' Pressing a label always records its position and sets k0. Only a non-blank label is
    ''' highlighted in red and copied into zn and k2 for the drag.
    ''' </summary>
    Private Sub lblPseudo0_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo0.MouseDown
        index = 0
        ' 25 is the value every MouseUp handler checks before calling puscMyszke. Any press on a
        ' label therefore arms the release.
        k0 = 25
        ' Trim makes a label holding only spaces count as empty, so it is not highlighted and zn
        ' keeps its old value.
        If Trim(lblPseudo0.Text) <> vbNullString Then
            ' VB converts True to -1 and False to 0, so negating gives 1 when a(index) equals 1
            ' and 0 otherwise. For example, a(0) = 1 gives k2 = 1, and a(0) = 3 gives k2 = 0.
            k2 = -CShort(a(index) = 1)
            lblPseudo0.BackColor = Color.Red
            lblPseudo0.ForeColor = Color.White
            ' The untrimmed text is stored, so any spaces around the letter travel with it in zn.
            zn = lblPseudo0.Text
        End If
    End Sub

    ''' <summary>
    ''' k3 records the label the pointer is over, even if it is blank, so it always reflects the
    ''' last label entered.
    ''' </summary>
    Private Sub lblPseudo0_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo0.MouseEnter
        k3 = 0
        ' Entering an empty label calls puscMyszke right away, so it acts as a drop target without
        ' waiting for MouseUp.
        If Trim(lblPseudo0.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the later labels, the first label gets its normal colours back on every leave, with
    ''' no check on the pseudonym length.
    ''' </summary>
    Private Sub lblPseudo0_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo0.MouseLeave
        lblPseudo0.BackColor = wybraneMiasta
        lblPseudo0.ForeColor = wybraneMiasta_tekst
    End Sub

    ''' <summary>
    ''' Only this first label's release is wrapped in Try. An exception from puscMyszke shows its
    ''' message here instead of escaping the event.
    ''' </summary>
    Private Sub lblPseudo0_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo0.MouseUp
        Try
            ' k0 is shared by all labels and set to 25 on every press, so a press on any label
            ' arms the release here.
            If k0 = 25 Then
                Call puscMyszke()

            End If
        Catch ex As Exception
            ' The message shows only the exception text; the release is not retried.
            MessageBox.Show("Błąd: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the first label's double-click, with position 1.
    ''' </summary>
    Private Sub lblPseudo1_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo1.DoubleClick
        index = 1
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' Same pattern as the first label. index and k0 are set before the blank check, so a blank
    ''' label still changes them.
    ''' </summary>
    Private Sub lblPseudo1_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo1.MouseDown
        index = 1
        k0 = 25
        If Trim(lblPseudo1.Text) <> vbNullString Then
            ' Uses the entry of a at position 1, so the flag follows whatever a holds for the
            ' second letter.
            k2 = -CShort(a(index) = 1)
            lblPseudo1.BackColor = Color.Red
            lblPseudo1.ForeColor = Color.White
            zn = lblPseudo1.Text
        End If
    End Sub

    ''' <summary>
    ''' Sets k3 to 1 even when the label is blank.
    ''' </summary>
    Private Sub lblPseudo1_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo1.MouseEnter
        k3 = 1
        If Trim(lblPseudo1.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' The colours come back only when the current Pseudonim is longer than this position. With "A"
    ''' (length 1) this label keeps the red from MouseDown after the pointer leaves.
    ''' </summary>
    Private Sub lblPseudo1_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo1.MouseLeave
        If Len(Pseudonim) > 1 Then
            lblPseudo1.BackColor = wybraneMiasta
            lblPseudo1.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' From this label on, the release call has no Try, so an exception from puscMyszke is not
    ''' caught in this handler.
    ''' </summary>
    Private Sub lblPseudo1_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo1.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If
    End Sub

    Private Sub lblPseudo2_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo2.DoubleClick
        index = 2
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' The pressed label's text goes to zn and its a flag goes to k2, both read by the shared drag
    ''' helpers.
    ''' </summary>
    Private Sub lblPseudo2_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo2.MouseDown
        index = 2
        k0 = 25
        If Trim(lblPseudo2.Text) <> vbNullString Then
            k2 = -CShort(a(index) = 1)
            lblPseudo2.BackColor = Color.Red
            lblPseudo2.ForeColor = Color.White
            zn = lblPseudo2.Text
        End If
    End Sub

    Private Sub lblPseudo2_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo2.MouseEnter
        k3 = 2
        If Trim(lblPseudo2.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' With Pseudonim "ANNA" (length 4), the test 4 &gt; 2 passes, so this label gets its normal
    ''' colours back.
    ''' </summary>
    Private Sub lblPseudo2_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo2.MouseLeave
        If Len(Pseudonim) > 2 Then
            lblPseudo2.BackColor = wybraneMiasta
            lblPseudo2.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo2_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo2.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If
    End Sub

    Private Sub lblPseudo3_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo3.DoubleClick
        index = 3
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' index is overwritten by every press, so it always names the label pressed most recently.
    ''' </summary>
    Private Sub lblPseudo3_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo3.MouseDown
        index = 3
        k0 = 25
        If Trim(lblPseudo3.Text) <> vbNullString Then
            k2 = -CShort(a(index) = 1)
            lblPseudo3.BackColor = Color.Red
            lblPseudo3.ForeColor = Color.White
            zn = lblPseudo3.Text
        End If
    End Sub

    Private Sub lblPseudo3_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo3.MouseEnter
        k3 = 3
        If Trim(lblPseudo3.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' Len is taken from Pseudonim as last built on accept, not from the labels' current text.
    ''' Before any accept the length comes from whatever Pseudonim already holds.
    ''' </summary>
    Private Sub lblPseudo3_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo3.MouseLeave
        If Len(Pseudonim) > 3 Then
            lblPseudo3.BackColor = wybraneMiasta
            lblPseudo3.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo3_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo3.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If
    End Sub

    Private Sub lblPseudo4_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo4.DoubleClick
        index = 4
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' Press on position 4: the red highlight marks it as the source until MouseLeave or puscMyszke
    ''' changes the colours.
    ''' </summary>
    Private Sub lblPseudo4_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo4.MouseDown
        index = 4
        k0 = 25
        If Trim(lblPseudo4.Text) <> vbNullString Then
            k2 = -CShort(a(index) = 1)
            lblPseudo4.BackColor = Color.Red
            lblPseudo4.ForeColor = Color.White
            zn = lblPseudo4.Text
        End If
    End Sub

    Private Sub lblPseudo4_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo4.MouseEnter
        k3 = 4
        If Trim(lblPseudo4.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' Requires at least five characters; with "ANNA" this label stays red after a press and leave.
    ''' </summary>
    Private Sub lblPseudo4_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo4.MouseLeave
        If Len(Pseudonim) > 4 Then
            lblPseudo4.BackColor = wybraneMiasta
            lblPseudo4.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo4_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo4.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If
    End Sub

    Private Sub lblPseudo5_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo5.DoubleClick
        index = 5
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' Same press logic as the other labels, for position 5.
    ''' </summary>
    Private Sub lblPseudo5_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo5.MouseDown
        index = 5
        k0 = 25
        If Trim(lblPseudo5.Text) <> vbNullString Then
            k2 = -CShort(a(index) = 1)
            lblPseudo5.BackColor = Color.Red
            lblPseudo5.ForeColor = Color.White
            zn = lblPseudo5.Text
        End If
    End Sub

    Private Sub lblPseudo5_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo5.MouseEnter
        k3 = 5
        If Trim(lblPseudo5.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' The threshold grows with the position, so only labels inside the last accepted pseudonym's
    ''' length get their colours back on leave.
    ''' </summary>
    Private Sub lblPseudo5_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo5.MouseLeave
        If Len(Pseudonim) > 5 Then
            lblPseudo5.BackColor = wybraneMiasta
            lblPseudo5.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo5_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo5.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If
    End Sub

    Private Sub lblPseudo6_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo6.DoubleClick
        index = 6
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' k2 is 1 only when a(6) equals 1, otherwise 0.
    ''' </summary>
    Private Sub lblPseudo6_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo6.MouseDown
        index = 6
        k0 = 25
        If Trim(lblPseudo6.Text) <> vbNullString Then
            k2 = -CShort(a(index) = 1)
            lblPseudo6.BackColor = Color.Red
            lblPseudo6.ForeColor = Color.White
            zn = lblPseudo6.Text
        End If
    End Sub

    Private Sub lblPseudo6_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo6.MouseEnter
        k3 = 6
        If Trim(lblPseudo6.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' Requires Pseudonim to be longer than 6 characters.
    ''' </summary>
    Private Sub lblPseudo6_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo6.MouseLeave
        If Len(Pseudonim) > 6 Then
            lblPseudo6.BackColor = wybraneMiasta
            lblPseudo6.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo6_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo6.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If
    End Sub

    Private Sub lblPseudo7_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo7.DoubleClick
        index = 7
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' Position 7 press: blank labels only set index and k0.
    ''' </summary>
    Private Sub lblPseudo7_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo7.MouseDown
        index = 7
        k0 = 25
        If Trim(lblPseudo7.Text) <> vbNullString Then
            k2 = -CShort(a(index) = 1)
            lblPseudo7.BackColor = Color.Red
            lblPseudo7.ForeColor = Color.White
            zn = lblPseudo7.Text
        End If
    End Sub

    Private Sub lblPseudo7_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo7.MouseEnter
        k3 = 7
        If Trim(lblPseudo7.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' The comparison is strict, so a pseudonym of exactly 7 characters does not restore this
    ''' label.
    ''' </summary>
    Private Sub lblPseudo7_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo7.MouseLeave
        If Len(Pseudonim) > 7 Then
            lblPseudo7.BackColor = wybraneMiasta
            lblPseudo7.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo7_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo7.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If
    End Sub

    Private Sub lblPseudo8_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo8.DoubleClick
        index = 8
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' Each press replaces zn, so only the most recently pressed non-blank label's text is kept.
    ''' </summary>
    Private Sub lblPseudo8_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo8.MouseDown
        index = 8
        k0 = 25
        If Trim(lblPseudo8.Text) <> vbNullString Then
            k2 = -CShort(a(index) = 1)
            lblPseudo8.BackColor = Color.Red
            lblPseudo8.ForeColor = Color.White
            zn = lblPseudo8.Text
        End If
    End Sub

    Private Sub lblPseudo8_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo8.MouseEnter
        k3 = 8
        If Trim(lblPseudo8.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' Restores only when Pseudonim has more than 8 characters.
    ''' </summary>
    Private Sub lblPseudo8_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo8.MouseLeave
        If Len(Pseudonim) > 8 Then
            lblPseudo8.BackColor = wybraneMiasta
            lblPseudo8.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo8_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo8.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If
    End Sub

    Private Sub lblPseudo9_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo9.DoubleClick
        index = 9
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' Press handler for position 9; it does not check what k0 held before.
    ''' </summary>
    Private Sub lblPseudo9_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo9.MouseDown
        index = 9
        k0 = 25
        If Trim(lblPseudo9.Text) <> vbNullString Then
            k2 = -CShort(a(index) = 1)
            lblPseudo9.BackColor = Color.Red
            lblPseudo9.ForeColor = Color.White
            zn = lblPseudo9.Text
        End If
    End Sub

    Private Sub lblPseudo9_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo9.MouseEnter
        k3 = 9
        If Trim(lblPseudo9.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' With a 10-character pseudonym the test 10 &gt; 9 passes and the colours come back.
    ''' </summary>
    Private Sub lblPseudo9_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo9.MouseLeave
        If Len(Pseudonim) > 9 Then
            lblPseudo9.BackColor = wybraneMiasta
            lblPseudo9.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo9_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo9.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If
    End Sub

    Private Sub lblPseudo10_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo10.DoubleClick
        index = 10
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' index takes two-digit positions from here on; a must have an entry at 10 for the lookup
    ''' below.
    ''' </summary>
    Private Sub lblPseudo10_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo10.MouseDown
        index = 10
        k0 = 25
        If Trim(lblPseudo10.Text) <> vbNullString Then
            k2 = -CShort(a(index) = 1)
            lblPseudo10.BackColor = Color.Red
            lblPseudo10.ForeColor = Color.White
            zn = lblPseudo10.Text
        End If
    End Sub

    Private Sub lblPseudo10_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo10.MouseEnter
        k3 = 10
        If Trim(lblPseudo10.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' Requires more than 10 characters in Pseudonim.
    ''' </summary>
    Private Sub lblPseudo10_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo10.MouseLeave
        If Len(Pseudonim) > 10 Then
            lblPseudo10.BackColor = wybraneMiasta
            lblPseudo10.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo10_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo10.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If
    End Sub

    Private Sub lblPseudo11_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo11.DoubleClick
        index = 11
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' Same press logic for position 11.
    ''' </summary>
    Private Sub lblPseudo11_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo11.MouseDown
        index = 11
        k0 = 25
        If Trim(lblPseudo11.Text) <> vbNullString Then
            k2 = -CShort(a(index) = 1)
            lblPseudo11.BackColor = Color.Red
            lblPseudo11.ForeColor = Color.White
            zn = lblPseudo11.Text
        End If
    End Sub

    Private Sub lblPseudo11_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo11.MouseEnter
        k3 = 11
        If Trim(lblPseudo11.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' Restores only when Pseudonim is longer than 11 characters.
    ''' </summary>
    Private Sub lblPseudo11_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo11.MouseLeave
        If Len(Pseudonim) > 11 Then
            lblPseudo11.BackColor = wybraneMiasta
            lblPseudo11.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo11_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo11.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If
    End Sub

    Private Sub lblPseudo12_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo12.DoubleClick
        index = 12
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' k2 is recomputed on every non-blank press, so an earlier label's value never carries over.
    ''' </summary>
    Private Sub lblPseudo12_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo12.MouseDown
        index = 12
        k0 = 25
        If Trim(lblPseudo12.Text) <> vbNullString Then
            k2 = -CShort(a(index) = 1)
            lblPseudo12.BackColor = Color.Red
            lblPseudo12.ForeColor = Color.White
            zn = lblPseudo12.Text
        End If
    End Sub

    Private Sub lblPseudo12_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo12.MouseEnter
        k3 = 12
        If Trim(lblPseudo12.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' Requires at least 13 characters in Pseudonim.
    ''' </summary>
    Private Sub lblPseudo12_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo12.MouseLeave
        If Len(Pseudonim) > 12 Then
            lblPseudo12.BackColor = wybraneMiasta
            lblPseudo12.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo12_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo12.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If
    End Sub

    Private Sub lblPseudo13_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo13.DoubleClick
        index = 13
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' Press handler for position 13.
    ''' </summary>
    Private Sub lblPseudo13_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo13.MouseDown
        index = 13
        k0 = 25
        If Trim(lblPseudo13.Text) <> vbNullString Then
            k2 = -CShort(a(index) = 1)
            lblPseudo13.BackColor = Color.Red
            lblPseudo13.ForeColor = Color.White
            zn = lblPseudo13.Text
        End If
    End Sub

    Private Sub lblPseudo13_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo13.MouseEnter
        k3 = 13
        If Trim(lblPseudo13.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' With a 13-character pseudonym this test fails, because 13 is not greater than 13.
    ''' </summary>
    Private Sub lblPseudo13_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo13.MouseLeave
        If Len(Pseudonim) > 13 Then
            lblPseudo13.BackColor = wybraneMiasta
            lblPseudo13.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo13_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo13.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If
    End Sub

    Private Sub lblPseudo14_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo14.DoubleClick
        index = 14
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' Press handler for position 14; zn gets the label text untrimmed.
    ''' </summary>
    Private Sub lblPseudo14_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo14.MouseDown
        index = 14
        k0 = 25
        If Trim(lblPseudo14.Text) <> vbNullString Then
            k2 = -CShort(a(index) = 1)
            lblPseudo14.BackColor = Color.Red
            lblPseudo14.ForeColor = Color.White
            zn = lblPseudo14.Text
        End If
    End Sub

    Private Sub lblPseudo14_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo14.MouseEnter
        k3 = 14
        If Trim(lblPseudo14.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' Requires Pseudonim to be longer than 14 characters.
    ''' </summary>
    Private Sub lblPseudo14_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo14.MouseLeave
        If Len(Pseudonim) > 14 Then
            lblPseudo14.BackColor = wybraneMiasta
            lblPseudo14.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo14_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo14.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If
    End Sub

    Private Sub lblPseudo15_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo15.DoubleClick
        index = 15
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' Press handler for position 15.
    ''' </summary>
    Private Sub lblPseudo15_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo15.MouseDown
        index = 15
        k0 = 25
        If Trim(lblPseudo15.Text) <> vbNullString Then
            k2 = -CShort(a(index) = 1)
            lblPseudo15.BackColor = Color.Red
            lblPseudo15.ForeColor = Color.White
            zn = lblPseudo15.Text
        End If
    End Sub

    Private Sub lblPseudo15_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo15.MouseEnter
        k3 = 15
        If Trim(lblPseudo15.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' Restores only when Pseudonim has 16 or more characters.
    ''' </summary>
    Private Sub lblPseudo15_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo15.MouseLeave
        If Len(Pseudonim) > 15 Then
            lblPseudo15.BackColor = wybraneMiasta
            lblPseudo15.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudo15_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo15.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If
    End Sub

    Private Sub lblPseudo16_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo16.DoubleClick
        index = 16
        Call WycofajLiterę(index)
    End Sub

    ''' <summary>
    ''' Press handler for position 16, with the same shared state as the others.
    ''' </summary>
    Private Sub lblPseudo16_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPseudo16.MouseDown
        index = 16
        k0 = 25
        If Trim(lblPseudo16.Text) <> vbNullString Then
            k2 = -CShort(a(index) = 1)
            lblPseudo16.BackColor = Color.Red
            lblPseudo16.ForeColor = Color.White
            zn = lblPseudo16.Text
        End If
    End Sub

    Private Sub lblPseudo16_MouseEnter(sender As Object, e As EventArgs) Handles lblPseudo16.MouseEnter
        k3 = 16
        If Trim(lblPseudo16.Text) = vbNullString Then
            Call puscMyszke()
        End If
    End Sub

    ''' <summary>
    ''' Requires more than 16 characters in Pseudonim.
    ''' </summary>
    Private Sub lblPseudo16_MouseLeave(sender As Object, e As EventArgs) Handles lblPseudo16.MouseLeave
        If Len(Pseudonim) > 16 Then
            lblPseudo16.BackColor = wybraneMiasta
            lblPseudo16.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' The release depends only on the shared k0, not on which label was pressed.
    ''' </summary>
    Private Sub lblPseudo16_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPseudo16.MouseUp
        If k0 = 25 Then
            Call puscMyszke()

        End If

    End Sub

    ''' <summary>
    ''' Double-click on position 17 hands that position to WycofajLiterę through the shared index.
    ''' </summary>
    Private Sub lblPseudo17_DoubleClick(sender As Object, e As EventArgs) Handles lblPseudo17.DoubleClick
        index = 17
        Call WycofajLiterę(index)

    End Sub


End Class
