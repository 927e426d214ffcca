Partial Public Class frmPodpis
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Releasing a label that is shown in red gives it back the selection colours. Every MouseUp
    ''' handler in this class follows the same pattern for its own label. Windows Forms keeps the
    ''' mouse captured by the label that received the MouseDown. So this runs for the label where
    ''' the press began, even if the pointer is released over a different label.
    ''' </summary>
    Private Sub lblPseudoC4_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC4.MouseUp
        ' The test uses Color equality, which compares more than the ARGB value. A label painted
        ' with Color.FromArgb(255, 0, 0) is not equal to Color.Red and is left unchanged. Labels
        ' in any other colour are not touched. After one recolour the label is no longer red, so a
        ' second release does nothing. e.Button is not checked, so any mouse button counts.
        If lblPseudoC4.BackColor = Color.Red Then
            ' BackColor and ForeColor are set together from Deklar so the text colour always goes
            ' with the selection background. Setting only one would leave the label's earlier
            ' colour against the new one.
            lblPseudoC4.BackColor = Deklar.wybraneMiasta
            ' ForeColor is written second, but only BackColor is tested, so the text colour plays
            ' no part in deciding whether a label is recoloured. A label with a red background and
            ' any text colour gets both properties rewritten.
            lblPseudoC4.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' The sender argument is ignored and the label is named directly in the body. When copying a
    ''' handler to another label, change every reference as well as the Handles clause.
    ''' </summary>
    Private Sub lblPseudoC5_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC5.MouseUp
        ' If Deklar.wybraneMiasta is itself Color.Red, this test stays true after the recolour.
        ' Every release of lblPseudoC5 then repeats the same two writes instead of doing nothing
        ' the second time.
        If lblPseudoC5.BackColor = Color.Red Then
            ' Both selection colours are read from Deklar at the moment of release, not cached.
            ' Changing them elsewhere affects the next label recoloured without editing any
            ' handler. If either is Color.Empty, Windows Forms treats the property as unset, and
            ' the label shows its parent's colour instead.
            lblPseudoC5.BackColor = Deklar.wybraneMiasta
            lblPseudoC5.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' The Handles clause ties this method to lblPseudoC6, which must be a WithEvents member of the
    ''' form. Removing the label while leaving this handler stops the project from compiling,
    ''' because the clause would name a member that no longer exists.
    ''' </summary>
    Private Sub lblPseudoC6_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC6.MouseUp
        If lblPseudoC6.BackColor = Color.Red Then
            lblPseudoC6.BackColor = Deklar.wybraneMiasta
            lblPseudoC6.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Windows Forms sends no mouse events to a disabled control. While lblPseudoC7 is disabled,
    ''' this handler cannot turn a red background back to the selection colours.
    ''' </summary>
    Private Sub lblPseudoC7_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC7.MouseUp
        If lblPseudoC7.BackColor = Color.Red Then
            lblPseudoC7.BackColor = Deklar.wybraneMiasta
            lblPseudoC7.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Only this label's two colour properties change. Other C labels that are red at the same
    ''' moment stay red until each one gets its own press and release.
    ''' </summary>
    Private Sub lblPseudoC8_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC8.MouseUp
        If lblPseudoC8.BackColor = Color.Red Then
            lblPseudoC8.BackColor = Deklar.wybraneMiasta
            lblPseudoC8.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Setting BackColor or ForeColor on a Windows Forms control makes it repaint, so the new
    ''' colours show without a Refresh call here.
    ''' </summary>
    Private Sub lblPseudoC9_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC9.MouseUp
        If lblPseudoC9.BackColor = Color.Red Then
            lblPseudoC9.BackColor = Deklar.wybraneMiasta
            lblPseudoC9.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' The C handlers here run from C4 to C19 in numeric order, sixteen in all. Unlike in the B and
    ''' D rows, the two-digit names here come after the single-digit ones.
    ''' </summary>
    Private Sub lblPseudoC10_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC10.MouseUp
        If lblPseudoC10.BackColor = Color.Red Then
            lblPseudoC10.BackColor = Deklar.wybraneMiasta
            lblPseudoC10.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Windows Forms raises mouse events on the form's UI thread one at a time. The read of
    ''' BackColor and the two writes after it are therefore not interleaved with another handler on
    ''' this form.
    ''' </summary>
    Private Sub lblPseudoC11_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC11.MouseUp
        If lblPseudoC11.BackColor = Color.Red Then
            lblPseudoC11.BackColor = Deklar.wybraneMiasta
            lblPseudoC11.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' e.Location is not read either, so where the pointer is at release has no effect on the
    ''' result. Only the label's own colour decides.
    ''' </summary>
    Private Sub lblPseudoC12_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC12.MouseUp
        If lblPseudoC12.BackColor = Color.Red Then
            lblPseudoC12.BackColor = Deklar.wybraneMiasta
            lblPseudoC12.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoC13_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC13.MouseUp
        If lblPseudoC13.BackColor = Color.Red Then
            lblPseudoC13.BackColor = Deklar.wybraneMiasta
            lblPseudoC13.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' The test and both assignments name lblPseudoC14 directly. If a second label were added to
    ''' this Handles clause, releasing that second label would still test and recolour lblPseudoC14,
    ''' not the label released.
    ''' </summary>
    Private Sub lblPseudoC14_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC14.MouseUp
        If lblPseudoC14.BackColor = Color.Red Then
            lblPseudoC14.BackColor = Deklar.wybraneMiasta
            lblPseudoC14.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' When the background is red but the text already has the selection text colour, ForeColor is
    ''' written anyway and simply keeps the value it had.
    ''' </summary>
    Private Sub lblPseudoC15_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC15.MouseUp
        If lblPseudoC15.BackColor = Color.Red Then
            lblPseudoC15.BackColor = Deklar.wybraneMiasta
            lblPseudoC15.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Only an exact match with Color.Red counts. A label shown in a near-red colour such as
    ''' Color.DarkRed or Color.OrangeRed keeps its colours on release.
    ''' </summary>
    Private Sub lblPseudoC16_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC16.MouseUp
        If lblPseudoC16.BackColor = Color.Red Then
            lblPseudoC16.BackColor = Deklar.wybraneMiasta
            lblPseudoC16.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Deklar is only read here. None of the release handlers writes to Deklar, so releasing labels
    ''' never changes the selection colours they copy from.
    ''' </summary>
    Private Sub lblPseudoC17_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC17.MouseUp
        If lblPseudoC17.BackColor = Color.Red Then
            lblPseudoC17.BackColor = Deklar.wybraneMiasta
            lblPseudoC17.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoC18_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC18.MouseUp
        If lblPseudoC18.BackColor = Color.Red Then
            lblPseudoC18.BackColor = Deklar.wybraneMiasta
            lblPseudoC18.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' The handlers for C4 through C19 are identical apart from the label name. A change to the
    ''' recolour rule has to be made in all sixteen of them, and in the A, B and D release handlers,
    ''' to keep the rows behaving alike.
    ''' </summary>
    Private Sub lblPseudoC19_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoC19.MouseUp
        If lblPseudoC19.BackColor = Color.Red Then
            lblPseudoC19.BackColor = Deklar.wybraneMiasta
            lblPseudoC19.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Pressing a label in the D row stores that label's number, the suffix of its name, then calls
    ''' the shared myszDownD. For example, lblPseudoD7 stores 7. The handlers are ordered by name as
    ''' text, so D10 to D19 come before D2, and D3 comes after D23.
    ''' </summary>
    Private Sub lblPseudoD1_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD1.MouseDown
        ' This assignment must stay before the call. Deklar.index is shared by every handler in
        ' this row, so it holds this label's number during myszDownD only because it is written
        ' first. These handlers never reset it, so after the press it keeps the last number
        ' stored.
        Deklar.index = 1
        ' e.Button is not checked, so a right or middle press also stores the number and runs
        ' myszDownD.
        myszDownD()
    End Sub

    ''' <summary>
    ''' The number is a literal, not read from the name. Renumbering or renaming a label means
    ''' changing both the Handles clause and this value, or the two will disagree.
    ''' </summary>
    Private Sub lblPseudoD10_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD10.MouseDown
        ' Example: pressing D7 and then D10 leaves Deklar.index at 7 during the first myszDownD
        ' call and at 10 during the second. The stored numbers start at 1, not 0, because each one
        ' equals its label's suffix.
        Deklar.index = 10
        myszDownD()
    End Sub

    Private Sub lblPseudoD11_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD11.MouseDown
        ' The pointer coordinates in e are not stored, and myszDownD takes no arguments. This
        ' handler hands nothing on except what it writes to Deklar.index.
        Deklar.index = 11
        myszDownD()
    End Sub

    Private Sub lblPseudoD12_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD12.MouseDown
        ' For a single press on lblPseudoD12, Windows Forms raises MouseDown before MouseUp. The
        ' index is set and myszDownD is called before lblPseudoD12_MouseUp makes its red check.
        Deklar.index = 12
        myszDownD()
    End Sub

    Private Sub lblPseudoD13_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD13.MouseDown
        ' Two presses on lblPseudoD13 in a row both store 13 and both call myszDownD. Nothing here
        ' compares the new value with the one already in Deklar.index or skips a repeat.
        Deklar.index = 13
        myszDownD()
    End Sub

    Private Sub lblPseudoD14_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD14.MouseDown
        ' If myszDownD throws, Deklar.index has already been set to 14. After the exception the
        ' index still names this label, even though the call did not finish.
        Deklar.index = 14
        myszDownD()
    End Sub

    Private Sub lblPseudoD15_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD15.MouseDown
        ' The number is written on every press, with no check of the label's colour or of e. A D
        ' label that is already red still overwrites the stored number.
        Deklar.index = 15
        myszDownD()
    End Sub

    Private Sub lblPseudoD16_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD16.MouseDown
        Deklar.index = 16
        myszDownD()
    End Sub

    Private Sub lblPseudoD17_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD17.MouseDown
        ' No range check is made on the literal, so whatever value a handler holds is exactly what
        ' Deklar.index receives before myszDownD runs.
        Deklar.index = 17
        myszDownD()
    End Sub

    Private Sub lblPseudoD18_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD18.MouseDown
        Deklar.index = 18
        myszDownD()
    End Sub

    Private Sub lblPseudoD19_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD19.MouseDown
        ' In name order, D19 is followed by the empty handler for D2 and then by D20 to D23.
        Deklar.index = 19
        myszDownD()
    End Sub

    ''' <summary>
    ''' This handler is bound to lblPseudoD2 but has no body. Pressing D2 neither writes
    ''' Deklar.index nor calls myszDownD, so the index keeps whatever value the last pressed D label
    ''' left in it. As a result, the values these handlers store are 1 and 3 to 23, never 2.
    ''' </summary>
    Private Sub lblPseudoD2_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD2.MouseDown

    End Sub

    ''' <summary>
    ''' The handlers for D20 to D23 come after the empty D2 handler in the file but behave exactly
    ''' like those for D10 to D19.
    ''' </summary>
    Private Sub lblPseudoD20_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD20.MouseDown
        Deklar.index = 20
        myszDownD()
    End Sub

    Private Sub lblPseudoD21_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD21.MouseDown
        Deklar.index = 21
        myszDownD()
    End Sub

    Private Sub lblPseudoD22_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD22.MouseDown
        ' Example: pressing D22 right after D2 moves Deklar.index from whatever value was there
        ' before D2 straight to 22, since the D2 press wrote nothing.
        Deklar.index = 22
        myszDownD()
    End Sub

    Private Sub lblPseudoD23_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD23.MouseDown
        ' With D23 this row reaches 23, the largest value any handler here stores. The value 1,
        ' from lblPseudoD1, is the smallest.
        Deklar.index = 23
        myszDownD()
    End Sub

    Private Sub lblPseudoD3_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD3.MouseDown
        ' Pressing D3 right after D2 moves Deklar.index from the value left before D2 straight to
        ' 3. No press ever leaves the index at 2.
        Deklar.index = 3
        myszDownD()
    End Sub

    Private Sub lblPseudoD4_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD4.MouseDown
        Deklar.index = 4
        myszDownD()
    End Sub

    Private Sub lblPseudoD5_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD5.MouseDown
        Deklar.index = 5
        myszDownD()
    End Sub

    Private Sub lblPseudoD6_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD6.MouseDown
        Deklar.index = 6
        myszDownD()
    End Sub

    Private Sub lblPseudoD7_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD7.MouseDown
        ' Example: press D7, then D2. Deklar.index is 7 after the first press and still 7 after
        ' the second, and myszDownD has run only once.
        Deklar.index = 7
        myszDownD()
    End Sub

    Private Sub lblPseudoD8_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD8.MouseDown
        Deklar.index = 8
        myszDownD()
    End Sub

    Private Sub lblPseudoD9_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD9.MouseDown
        Deklar.index = 9
        myszDownD()
    End Sub

    ''' <summary>
    ''' The D labels have both handlers. MouseDown records the position and MouseUp only recolours.
    ''' Nothing here reads or changes Deklar.index on release.
    ''' </summary>
    Private Sub lblPseudoD1_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD1.MouseUp
        ' Example: press lblPseudoD1 and release over lblPseudoD4. MouseDown on D1 stores 1 and
        ' calls myszDownD. The release then goes to this handler, which tests D1's colour, and
        ' D4's MouseUp does not run.
        If lblPseudoD1.BackColor = Color.Red Then
            lblPseudoD1.BackColor = Deklar.wybraneMiasta
            lblPseudoD1.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD10_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD10.MouseUp
        ' Releases on the D row never call myszDownD. For each press it runs once at most, from
        ' the MouseDown side, and not at all for D2.
        If lblPseudoD10.BackColor = Color.Red Then
            lblPseudoD10.BackColor = Deklar.wybraneMiasta
            lblPseudoD10.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD11_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD11.MouseUp
        If lblPseudoD11.BackColor = Color.Red Then
            lblPseudoD11.BackColor = Deklar.wybraneMiasta
            lblPseudoD11.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD12_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD12.MouseUp
        If lblPseudoD12.BackColor = Color.Red Then
            lblPseudoD12.BackColor = Deklar.wybraneMiasta
            lblPseudoD12.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD13_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD13.MouseUp
        If lblPseudoD13.BackColor = Color.Red Then
            lblPseudoD13.BackColor = Deklar.wybraneMiasta
            lblPseudoD13.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD14_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD14.MouseUp
        If lblPseudoD14.BackColor = Color.Red Then
            lblPseudoD14.BackColor = Deklar.wybraneMiasta
            lblPseudoD14.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD15_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD15.MouseUp
        If lblPseudoD15.BackColor = Color.Red Then
            lblPseudoD15.BackColor = Deklar.wybraneMiasta
            lblPseudoD15.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD16_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD16.MouseUp
        If lblPseudoD16.BackColor = Color.Red Then
            lblPseudoD16.BackColor = Deklar.wybraneMiasta
            lblPseudoD16.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD17_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD17.MouseUp
        If lblPseudoD17.BackColor = Color.Red Then
            lblPseudoD17.BackColor = Deklar.wybraneMiasta
            lblPseudoD17.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD18_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD18.MouseUp
        If lblPseudoD18.BackColor = Color.Red Then
            lblPseudoD18.BackColor = Deklar.wybraneMiasta
            lblPseudoD18.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' There are twenty-three D release handlers here, D1 to D23, one for every D label that also
    ''' has a MouseDown handler, including D2.
    ''' </summary>
    Private Sub lblPseudoD19_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD19.MouseUp
        If lblPseudoD19.BackColor = Color.Red Then
            lblPseudoD19.BackColor = Deklar.wybraneMiasta
            lblPseudoD19.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Unlike its MouseDown, the MouseUp for lblPseudoD2 does recolour. D2 therefore still goes
    ''' from red back to the selection colours when released, even though pressing it stores no
    ''' position.
    ''' </summary>
    Private Sub lblPseudoD2_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD2.MouseUp
        If lblPseudoD2.BackColor = Color.Red Then
            lblPseudoD2.BackColor = Deklar.wybraneMiasta
            lblPseudoD2.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD20_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD20.MouseUp
        ' This handler writes no colour other than Deklar's two selection colours. Any other
        ' colouring of a D label, red included, has to be set somewhere else.
        If lblPseudoD20.BackColor = Color.Red Then
            lblPseudoD20.BackColor = Deklar.wybraneMiasta
            lblPseudoD20.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD21_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD21.MouseUp
        If lblPseudoD21.BackColor = Color.Red Then
            lblPseudoD21.BackColor = Deklar.wybraneMiasta
            lblPseudoD21.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD22_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD22.MouseUp
        If lblPseudoD22.BackColor = Color.Red Then
            lblPseudoD22.BackColor = Deklar.wybraneMiasta
            lblPseudoD22.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD23_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD23.MouseUp
        If lblPseudoD23.BackColor = Color.Red Then
            lblPseudoD23.BackColor = Deklar.wybraneMiasta
            lblPseudoD23.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD3_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD3.MouseUp
        If lblPseudoD3.BackColor = Color.Red Then
            lblPseudoD3.BackColor = Deklar.wybraneMiasta
            lblPseudoD3.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD4_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD4.MouseUp
        If lblPseudoD4.BackColor = Color.Red Then
            lblPseudoD4.BackColor = Deklar.wybraneMiasta
            lblPseudoD4.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD5_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD5.MouseUp
        If lblPseudoD5.BackColor = Color.Red Then
            lblPseudoD5.BackColor = Deklar.wybraneMiasta
            lblPseudoD5.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD6_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD6.MouseUp
        If lblPseudoD6.BackColor = Color.Red Then
            lblPseudoD6.BackColor = Deklar.wybraneMiasta
            lblPseudoD6.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD7_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD7.MouseUp
        ' Example: lblPseudoD7 is red and is pressed and released. MouseDown stores 7 and calls
        ' myszDownD. This test then reads the colour as it stands after that call, and applies the
        ' selection colours only if the background is still exactly Color.Red.
        If lblPseudoD7.BackColor = Color.Red Then
            lblPseudoD7.BackColor = Deklar.wybraneMiasta
            lblPseudoD7.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD8_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD8.MouseUp
        If lblPseudoD8.BackColor = Color.Red Then
            lblPseudoD8.BackColor = Deklar.wybraneMiasta
            lblPseudoD8.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoD9_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoD9.MouseUp
        If lblPseudoD9.BackColor = Color.Red Then
            lblPseudoD9.BackColor = Deklar.wybraneMiasta
            lblPseudoD9.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' The A, B and C handlers in this class only recolour on release. None of them writes
    ''' Deklar.index or calls myszDownD, so releasing one of these labels leaves the stored position
    ''' as it was.
    ''' </summary>
    Private Sub lblPseudoA1_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA1.MouseUp
        ' The A row has twenty-three release handlers here, lblPseudoA1 to lblPseudoA23. They are
        ' in numeric order except that the B1 and B2 handlers sit between A2 and A3.
        If lblPseudoA1.BackColor = Color.Red Then
            lblPseudoA1.BackColor = Deklar.wybraneMiasta
            lblPseudoA1.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA2_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA2.MouseUp
        If lblPseudoA2.BackColor = Color.Red Then
            lblPseudoA2.BackColor = Deklar.wybraneMiasta
            lblPseudoA2.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' The same red check applies here. A B label in any colour other than exactly Color.Red stays
    ''' as it is when released.
    ''' </summary>
    Private Sub lblPseudoB1_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB1.MouseUp
        If lblPseudoB1.BackColor = Color.Red Then
            lblPseudoB1.BackColor = Deklar.wybraneMiasta
            lblPseudoB1.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB2_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB2.MouseUp
        If lblPseudoB2.BackColor = Color.Red Then
            lblPseudoB2.BackColor = Deklar.wybraneMiasta
            lblPseudoB2.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA3_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA3.MouseUp
        ' A3 resumes the A row after the B1 and B2 handlers. Where a handler sits in the file has
        ' no effect on which one runs, because each is bound only by its Handles clause.
        If lblPseudoA3.BackColor = Color.Red Then
            lblPseudoA3.BackColor = Deklar.wybraneMiasta
            lblPseudoA3.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA4_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA4.MouseUp
        If lblPseudoA4.BackColor = Color.Red Then
            lblPseudoA4.BackColor = Deklar.wybraneMiasta
            lblPseudoA4.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA5_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA5.MouseUp
        If lblPseudoA5.BackColor = Color.Red Then
            lblPseudoA5.BackColor = Deklar.wybraneMiasta
            lblPseudoA5.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA6_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA6.MouseUp
        If lblPseudoA6.BackColor = Color.Red Then
            lblPseudoA6.BackColor = Deklar.wybraneMiasta
            lblPseudoA6.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA7_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA7.MouseUp
        If lblPseudoA7.BackColor = Color.Red Then
            lblPseudoA7.BackColor = Deklar.wybraneMiasta
            lblPseudoA7.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA8_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA8.MouseUp
        If lblPseudoA8.BackColor = Color.Red Then
            lblPseudoA8.BackColor = Deklar.wybraneMiasta
            lblPseudoA8.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA9_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA9.MouseUp
        If lblPseudoA9.BackColor = Color.Red Then
            lblPseudoA9.BackColor = Deklar.wybraneMiasta
            lblPseudoA9.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA10_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA10.MouseUp
        If lblPseudoA10.BackColor = Color.Red Then
            lblPseudoA10.BackColor = Deklar.wybraneMiasta
            lblPseudoA10.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA11_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA11.MouseUp
        If lblPseudoA11.BackColor = Color.Red Then
            lblPseudoA11.BackColor = Deklar.wybraneMiasta
            lblPseudoA11.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA12_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA12.MouseUp
        If lblPseudoA12.BackColor = Color.Red Then
            lblPseudoA12.BackColor = Deklar.wybraneMiasta
            lblPseudoA12.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA13_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA13.MouseUp
        If lblPseudoA13.BackColor = Color.Red Then
            lblPseudoA13.BackColor = Deklar.wybraneMiasta
            lblPseudoA13.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA14_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA14.MouseUp
        If lblPseudoA14.BackColor = Color.Red Then
            lblPseudoA14.BackColor = Deklar.wybraneMiasta
            lblPseudoA14.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA15_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA15.MouseUp
        If lblPseudoA15.BackColor = Color.Red Then
            lblPseudoA15.BackColor = Deklar.wybraneMiasta
            lblPseudoA15.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA16_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA16.MouseUp
        If lblPseudoA16.BackColor = Color.Red Then
            lblPseudoA16.BackColor = Deklar.wybraneMiasta
            lblPseudoA16.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA17_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA17.MouseUp
        If lblPseudoA17.BackColor = Color.Red Then
            lblPseudoA17.BackColor = Deklar.wybraneMiasta
            lblPseudoA17.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA18_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA18.MouseUp
        If lblPseudoA18.BackColor = Color.Red Then
            lblPseudoA18.BackColor = Deklar.wybraneMiasta
            lblPseudoA18.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA19_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA19.MouseUp
        If lblPseudoA19.BackColor = Color.Red Then
            lblPseudoA19.BackColor = Deklar.wybraneMiasta
            lblPseudoA19.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA20_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA20.MouseUp
        If lblPseudoA20.BackColor = Color.Red Then
            lblPseudoA20.BackColor = Deklar.wybraneMiasta
            lblPseudoA20.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA21_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA21.MouseUp
        If lblPseudoA21.BackColor = Color.Red Then
            lblPseudoA21.BackColor = Deklar.wybraneMiasta
            lblPseudoA21.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA22_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA22.MouseUp
        If lblPseudoA22.BackColor = Color.Red Then
            lblPseudoA22.BackColor = Deklar.wybraneMiasta
            lblPseudoA22.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoA23_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoA23.MouseUp
        If lblPseudoA23.BackColor = Color.Red Then
            lblPseudoA23.BackColor = Deklar.wybraneMiasta
            lblPseudoA23.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' The B handlers are ordered by name as text, so B20 to B23 sit between B2 and B3. Look a
    ''' label up by its full name rather than by position in the list.
    ''' </summary>
    Private Sub lblPseudoB20_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB20.MouseUp
        If lblPseudoB20.BackColor = Color.Red Then
            lblPseudoB20.BackColor = Deklar.wybraneMiasta
            lblPseudoB20.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB21_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB21.MouseUp
        If lblPseudoB21.BackColor = Color.Red Then
            lblPseudoB21.BackColor = Deklar.wybraneMiasta
            lblPseudoB21.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB22_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB22.MouseUp
        If lblPseudoB22.BackColor = Color.Red Then
            lblPseudoB22.BackColor = Deklar.wybraneMiasta
            lblPseudoB22.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB23_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB23.MouseUp
        If lblPseudoB23.BackColor = Color.Red Then
            lblPseudoB23.BackColor = Deklar.wybraneMiasta
            lblPseudoB23.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Example: lblPseudoB3 is Color.Red and is pressed and released. It takes Deklar.wybraneMiasta
    ''' as background and Deklar.wybraneMiasta_tekst as text, and Deklar.index keeps the number from
    ''' the last D press that wrote one.
    ''' </summary>
    Private Sub lblPseudoB3_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB3.MouseUp
        If lblPseudoB3.BackColor = Color.Red Then
            lblPseudoB3.BackColor = Deklar.wybraneMiasta
            lblPseudoB3.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB4_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB4.MouseUp
        If lblPseudoB4.BackColor = Color.Red Then
            lblPseudoB4.BackColor = Deklar.wybraneMiasta
            lblPseudoB4.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB5_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB5.MouseUp
        If lblPseudoB5.BackColor = Color.Red Then
            lblPseudoB5.BackColor = Deklar.wybraneMiasta
            lblPseudoB5.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB6_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB6.MouseUp
        If lblPseudoB6.BackColor = Color.Red Then
            lblPseudoB6.BackColor = Deklar.wybraneMiasta
            lblPseudoB6.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB7_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB7.MouseUp
        If lblPseudoB7.BackColor = Color.Red Then
            lblPseudoB7.BackColor = Deklar.wybraneMiasta
            lblPseudoB7.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB8_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB8.MouseUp
        If lblPseudoB8.BackColor = Color.Red Then
            lblPseudoB8.BackColor = Deklar.wybraneMiasta
            lblPseudoB8.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB9_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB9.MouseUp
        If lblPseudoB9.BackColor = Color.Red Then
            lblPseudoB9.BackColor = Deklar.wybraneMiasta
            lblPseudoB9.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' The B release handlers here number seventeen: B1 to B13 and B20 to B23.
    ''' </summary>
    Private Sub lblPseudoB10_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB10.MouseUp
        If lblPseudoB10.BackColor = Color.Red Then
            lblPseudoB10.BackColor = Deklar.wybraneMiasta
            lblPseudoB10.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB11_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB11.MouseUp
        If lblPseudoB11.BackColor = Color.Red Then
            lblPseudoB11.BackColor = Deklar.wybraneMiasta
            lblPseudoB11.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPseudoB12_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB12.MouseUp
        If lblPseudoB12.BackColor = Color.Red Then
            lblPseudoB12.BackColor = Deklar.wybraneMiasta
            lblPseudoB12.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' lblPseudoB13 is the last handler in the class. Like every release handler here, it affects
    ''' nothing but its own label's BackColor and ForeColor.
    ''' </summary>
    Private Sub lblPseudoB13_MouseUp(sender As Object, e As Windows.Forms.MouseEventArgs) Handles lblPseudoB13.MouseUp
        If lblPseudoB13.BackColor = Color.Red Then
            lblPseudoB13.BackColor = Deklar.wybraneMiasta
            lblPseudoB13.ForeColor = Deklar.wybraneMiasta_tekst
        End If
    End Sub
End Class
