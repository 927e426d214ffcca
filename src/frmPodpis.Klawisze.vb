' Implements an on-screen character keyboard built from labels, plus the first target label
' lblPodpis0 that receives a picked character. Pressing a key label stores an index pair in l0 and
' l1, sets l2 to 25, paints the key red on white and puts its character in the shared field zn.
' Releasing the key restores its colours unless it is Gold at that moment. When the pointer then
' enters lblPodpis0 while zn is non-empty, the character is written into the label and zn is
' cleared. MouseMove on lblPodpis0 drops a pending zn unless exactly the left button is held, and
' every text change of lblPodpis0 reruns ObliczPodpis.
Imports System.Media
Imports System.Windows.Forms.Control

Partial Public Class frmPodpis
    Inherits Form

    '********************************** funkcje dodatkowe  *** ***************************************************
    '*************************************************************************************************************
    '*************************************************************************************************************

    Private Sub lblPodpisA6_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisA6.MouseDown
        ' Key presses all follow one pattern: l1 is fixed for a label group (A is 0, B is 1, C is
        ' 2, D is 3, E is 4, F is 5), l0 counts the key within that group from 0 upward, and l2 is
        ' set to 25 so a later drop onto lblPodpis0 knows the character came from a key, not from
        ' the slot itself.
        l0 = 6
        l1 = 0
        l2 = 25
        lblPodpisA6.BackColor = Color.Red
        lblPodpisA6.ForeColor = Color.White
        ' The digit key A6 carries index l0 6 but yields "7", so the digit row maps A6 to A9 onto
        ' the characters 7, 8, 9, 0 in that order.
        zn = "7"
    End Sub

    ''' <summary>
    ''' Releasing a digit key restores the wybraneMiasta colour pair, whereas every letter key
    ''' restores wybraneDane, so the digit row and the letter rows can be coloured differently.
    ''' </summary>
    Private Sub lblPodpisA6_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisA6.MouseUp
        ' The Gold test leaves a key's colours untouched if BackColor is Gold at release time;
        ' otherwise the red pressed look set on MouseDown is undone here.
        If lblPodpisA6.BackColor <> Color.Gold Then
            lblPodpisA6.BackColor = wybraneMiasta
            lblPodpisA6.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as A6: index (7, 0) and character "8".
    ''' </summary>
    Private Sub lblPodpisA7_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisA7.MouseDown
        l0 = 7
        l1 = 0
        l2 = 25
        lblPodpisA7.BackColor = Color.Red
        lblPodpisA7.ForeColor = Color.White
        zn = "8"
    End Sub

    ''' <summary>
    ''' Restores the digit-row colours after a press, with the same Gold exception as A6.
    ''' </summary>
    Private Sub lblPodpisA7_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisA7.MouseUp
        If lblPodpisA7.BackColor <> Color.Gold Then
            lblPodpisA7.BackColor = wybraneMiasta
            lblPodpisA7.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (8, 0) yields "9".
    ''' </summary>
    Private Sub lblPodpisA8_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisA8.MouseDown
        l0 = 8
        l1 = 0
        l2 = 25
        lblPodpisA8.BackColor = Color.Red
        lblPodpisA8.ForeColor = Color.White
        zn = "9"
    End Sub

    ''' <summary>
    ''' Restores the digit-row colours unless the label is Gold.
    ''' </summary>
    Private Sub lblPodpisA8_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisA8.MouseUp
        If lblPodpisA8.BackColor <> Color.Gold Then
            lblPodpisA8.BackColor = wybraneMiasta
            lblPodpisA8.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (9, 0) is the last digit key.
    ''' </summary>
    Private Sub lblPodpisA9_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisA9.MouseDown
        l0 = 9
        l1 = 0
        l2 = 25
        lblPodpisA9.BackColor = Color.Red
        lblPodpisA9.ForeColor = Color.White
        ' The last digit key yields "0", not "10", which completes the 7, 8, 9, 0 sequence.
        zn = "0"
    End Sub

    ''' <summary>
    ''' Restores the digit-row colours unless the label is Gold.
    ''' </summary>
    Private Sub lblPodpisA9_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisA9.MouseUp
        If lblPodpisA9.BackColor <> Color.Gold Then
            lblPodpisA9.BackColor = wybraneMiasta
            lblPodpisA9.ForeColor = wybraneMiasta_tekst
        End If
    End Sub

    Private Sub lblPodpisB0_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisB0.MouseDown
        l0 = 0
        l1 = 1
        l2 = 25
        lblPodpisB0.BackColor = Color.Red
        lblPodpisB0.ForeColor = Color.White
        zn = "A"
    End Sub

    ''' <summary>
    ''' Letter keys return to the wybraneDane colour pair after release, unless they are Gold.
    ''' </summary>
    Private Sub lblPodpisB0_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisB0.MouseUp
        If lblPodpisB0.BackColor <> Color.Gold Then
            lblPodpisB0.BackColor = wybraneDane
            lblPodpisB0.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (1, 1) yields "B".
    ''' </summary>
    Private Sub lblPodpisB1_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisB1.MouseDown
        l0 = 1
        l1 = 1
        l2 = 25
        lblPodpisB1.BackColor = Color.Red
        lblPodpisB1.ForeColor = Color.White
        zn = "B"
    End Sub

    Private Sub lblPodpisB1_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisB1.MouseUp
        If lblPodpisB1.BackColor <> Color.Gold Then
            lblPodpisB1.BackColor = wybraneDane
            lblPodpisB1.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (2, 1) yields "C".
    ''' </summary>
    Private Sub lblPodpisB2_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisB2.MouseDown
        l0 = 2
        l1 = 1
        l2 = 25
        lblPodpisB2.BackColor = Color.Red
        lblPodpisB2.ForeColor = Color.White
        zn = "C"
    End Sub

    Private Sub lblPodpisB2_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisB2.MouseUp
        If lblPodpisB2.BackColor <> Color.Gold Then
            lblPodpisB2.BackColor = wybraneDane
            lblPodpisB2.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (3, 1) yields "D".
    ''' </summary>
    Private Sub lblPodpisB3_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisB3.MouseDown
        l0 = 3
        l1 = 1
        l2 = 25
        lblPodpisB3.BackColor = Color.Red
        lblPodpisB3.ForeColor = Color.White
        zn = "D"
    End Sub

    Private Sub lblPodpisB3_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisB3.MouseUp
        If lblPodpisB3.BackColor <> Color.Gold Then
            lblPodpisB3.BackColor = wybraneDane
            lblPodpisB3.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (4, 1) yields "E".
    ''' </summary>
    Private Sub lblPodpisB4_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisB4.MouseDown
        l0 = 4
        l1 = 1
        l2 = 25
        lblPodpisB4.BackColor = Color.Red
        lblPodpisB4.ForeColor = Color.White
        zn = "E"
    End Sub

    Private Sub lblPodpisB4_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisB4.MouseUp
        If lblPodpisB4.BackColor <> Color.Gold Then
            lblPodpisB4.BackColor = wybraneDane
            lblPodpisB4.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (5, 1) yields "F".
    ''' </summary>
    Private Sub lblPodpisB5_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisB5.MouseDown
        l0 = 5
        l1 = 1
        l2 = 25
        lblPodpisB5.BackColor = Color.Red
        lblPodpisB5.ForeColor = Color.White
        zn = "F"
    End Sub

    Private Sub lblPodpisB5_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisB5.MouseUp
        If lblPodpisB5.BackColor <> Color.Gold Then
            lblPodpisB5.BackColor = wybraneDane
            lblPodpisB5.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (6, 1) yields "G".
    ''' </summary>
    Private Sub lblPodpisB6_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisB6.MouseDown
        l0 = 6
        l1 = 1
        l2 = 25
        lblPodpisB6.BackColor = Color.Red
        lblPodpisB6.ForeColor = Color.White
        zn = "G"
    End Sub

    Private Sub lblPodpisB6_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisB6.MouseUp
        If lblPodpisB6.BackColor <> Color.Gold Then
            lblPodpisB6.BackColor = wybraneDane
            lblPodpisB6.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (7, 1) yields "H".
    ''' </summary>
    Private Sub lblPodpisB7_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisB7.MouseDown
        l0 = 7
        l1 = 1
        l2 = 25
        lblPodpisB7.BackColor = Color.Red
        lblPodpisB7.ForeColor = Color.White
        zn = "H"
    End Sub

    Private Sub lblPodpisB7_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisB7.MouseUp
        If lblPodpisB7.BackColor <> Color.Gold Then
            lblPodpisB7.BackColor = wybraneDane
            lblPodpisB7.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (8, 1) yields "I", the last letter in this group.
    ''' </summary>
    Private Sub lblPodpisB8_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisB8.MouseDown
        l0 = 8
        l1 = 1
        l2 = 25
        lblPodpisB8.BackColor = Color.Red
        lblPodpisB8.ForeColor = Color.White
        zn = "I"
    End Sub

    Private Sub lblPodpisB8_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisB8.MouseUp
        If lblPodpisB8.BackColor <> Color.Gold Then
            lblPodpisB8.BackColor = wybraneDane
            lblPodpisB8.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' The tenth key of the B group, index (9, 1), carries a space rather than a letter.
    ''' </summary>
    Private Sub lblPodpisB9_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisB9.MouseDown
        l0 = 9
        l1 = 1
        l2 = 25
        lblPodpisB9.BackColor = Color.Red
        lblPodpisB9.ForeColor = Color.White
        ' A single space is non-empty, so it passes the zn check in lblPodpis0_MouseEnter and can
        ' be dropped into the slot like any letter.
        zn = " "
    End Sub

    Private Sub lblPodpisB9_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisB9.MouseUp
        If lblPodpisB9.BackColor <> Color.Gold Then
            lblPodpisB9.BackColor = wybraneDane
            lblPodpisB9.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' The C group uses l1 2 and has nine keys, C0 to C8, giving J to R with l0 0 to 8.
    ''' </summary>
    Private Sub lblPodpisC0_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisC0.MouseDown
        l0 = 0
        l1 = 2
        l2 = 25
        lblPodpisC0.BackColor = Color.Red
        lblPodpisC0.ForeColor = Color.White
        zn = "J"
    End Sub

    Private Sub lblPodpisC0_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisC0.MouseUp
        If lblPodpisC0.BackColor <> Color.Gold Then
            lblPodpisC0.BackColor = wybraneDane
            lblPodpisC0.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (1, 2) yields "K".
    ''' </summary>
    Private Sub lblPodpisC1_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisC1.MouseDown
        l0 = 1
        l1 = 2
        l2 = 25
        lblPodpisC1.BackColor = Color.Red
        lblPodpisC1.ForeColor = Color.White
        zn = "K"
    End Sub

    Private Sub lblPodpisC1_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisC1.MouseUp
        If lblPodpisC1.BackColor <> Color.Gold Then
            lblPodpisC1.BackColor = wybraneDane
            lblPodpisC1.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (2, 2) yields "L".
    ''' </summary>
    Private Sub lblPodpisC2_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisC2.MouseDown
        l0 = 2
        l1 = 2
        l2 = 25
        lblPodpisC2.BackColor = Color.Red
        lblPodpisC2.ForeColor = Color.White
        zn = "L"
    End Sub

    Private Sub lblPodpisC2_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisC2.MouseUp
        If lblPodpisC2.BackColor <> Color.Gold Then
            lblPodpisC2.BackColor = wybraneDane
            lblPodpisC2.ForeColor = wybraneDane_tekst
            k0 = 1
        End If
    End Sub

    ''' <summary>
    ''' Index (3, 2) yields "M".
    ''' </summary>
    Private Sub lblPodpisC3_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisC3.MouseDown
        l0 = 3
        l1 = 2
        l2 = 25
        lblPodpisC3.BackColor = Color.Red
        lblPodpisC3.ForeColor = Color.White
        zn = "M"
    End Sub

    Private Sub lblPodpisC3_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisC3.MouseUp
        If lblPodpisC3.BackColor <> Color.Gold Then
            lblPodpisC3.BackColor = wybraneDane
            lblPodpisC3.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (4, 2) yields "N".
    ''' </summary>
    Private Sub lblPodpisC4_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisC4.MouseDown
        l0 = 4
        l1 = 2
        l2 = 25
        lblPodpisC4.BackColor = Color.Red
        lblPodpisC4.ForeColor = Color.White
        zn = "N"
    End Sub

    Private Sub lblPodpisC4_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisC4.MouseUp
        If lblPodpisC4.BackColor <> Color.Gold Then
            lblPodpisC4.BackColor = wybraneDane
            lblPodpisC4.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (5, 2) yields "O".
    ''' </summary>
    Private Sub lblPodpisC5_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisC5.MouseDown
        l0 = 5
        l1 = 2
        l2 = 25
        lblPodpisC5.BackColor = Color.Red
        lblPodpisC5.ForeColor = Color.White
        zn = "O"
    End Sub

    Private Sub lblPodpisC5_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisC5.MouseUp
        If lblPodpisC5.BackColor <> Color.Gold Then
            lblPodpisC5.BackColor = wybraneDane
            lblPodpisC5.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (6, 2) yields "P".
    ''' </summary>
    Private Sub lblPodpisC6_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisC6.MouseDown
        l0 = 6
        l1 = 2
        l2 = 25
        lblPodpisC6.BackColor = Color.Red
        lblPodpisC6.ForeColor = Color.White
        zn = "P"
    End Sub

    Private Sub lblPodpisC6_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisC6.MouseUp
        If lblPodpisC6.BackColor <> Color.Gold Then
            lblPodpisC6.BackColor = wybraneDane
            lblPodpisC6.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (7, 2) yields "Q".
    ''' </summary>
    Private Sub lblPodpisC7_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisC7.MouseDown
        l0 = 7
        l1 = 2
        l2 = 25
        lblPodpisC7.BackColor = Color.Red
        lblPodpisC7.ForeColor = Color.White
        zn = "Q"
    End Sub

    Private Sub lblPodpisC7_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisC7.MouseUp
        If lblPodpisC7.BackColor <> Color.Gold Then
            lblPodpisC7.BackColor = wybraneDane
            lblPodpisC7.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (8, 2) yields "R", the last key of the C group.
    ''' </summary>
    Private Sub lblPodpisC8_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisC8.MouseDown
        l0 = 8
        l1 = 2
        l2 = 25
        lblPodpisC8.BackColor = Color.Red
        lblPodpisC8.ForeColor = Color.White
        zn = "R"
    End Sub

    Private Sub lblPodpisC8_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisC8.MouseUp
        If lblPodpisC8.BackColor <> Color.Gold Then
            lblPodpisC8.BackColor = wybraneDane
            lblPodpisC8.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' The D group uses l1 3; D0 to D7 give S to Z with l0 0 to 7, and D8 gives an ampersand entry.
    ''' </summary>
    Private Sub lblPodpisD0_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisD0.MouseDown
        l0 = 0
        l1 = 3
        l2 = 25
        lblPodpisD0.BackColor = Color.Red
        lblPodpisD0.ForeColor = Color.White
        zn = "S"
    End Sub

    Private Sub lblPodpisD0_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisD0.MouseUp
        If lblPodpisD0.BackColor <> Color.Gold Then
            lblPodpisD0.BackColor = wybraneDane
            lblPodpisD0.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (1, 3) yields "T".
    ''' </summary>
    Private Sub lblPodpisD1_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisD1.MouseDown
        l0 = 1
        l1 = 3
        l2 = 25
        lblPodpisD1.BackColor = Color.Red
        lblPodpisD1.ForeColor = Color.White
        zn = "T"
    End Sub

    Private Sub lblPodpisD1_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisD1.MouseUp
        If lblPodpisD1.BackColor <> Color.Gold Then
            lblPodpisD1.BackColor = wybraneDane
            lblPodpisD1.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (2, 3) yields "U".
    ''' </summary>
    Private Sub lblPodpisD2_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisD2.MouseDown
        l0 = 2
        l1 = 3
        l2 = 25
        lblPodpisD2.BackColor = Color.Red
        lblPodpisD2.ForeColor = Color.White
        zn = "U"
    End Sub

    Private Sub lblPodpisD2_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisD2.MouseUp
        If lblPodpisD2.BackColor <> Color.Gold Then
            lblPodpisD2.BackColor = wybraneDane
            lblPodpisD2.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (3, 3) yields "V".
    ''' </summary>
    Private Sub lblPodpisD3_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisD3.MouseDown
        l0 = 3
        l1 = 3
        l2 = 25
        lblPodpisD3.BackColor = Color.Red
        lblPodpisD3.ForeColor = Color.White
        zn = "V"
    End Sub

    Private Sub lblPodpisD3_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisD3.MouseUp
        If lblPodpisD3.BackColor <> Color.Gold Then
            lblPodpisD3.BackColor = wybraneDane
            lblPodpisD3.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (4, 3) yields "W".
    ''' </summary>
    Private Sub lblPodpisD4_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisD4.MouseDown
        l0 = 4
        l1 = 3
        l2 = 25
        lblPodpisD4.BackColor = Color.Red
        lblPodpisD4.ForeColor = Color.White
        zn = "W"
    End Sub

    Private Sub lblPodpisD4_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisD4.MouseUp
        If lblPodpisD4.BackColor <> Color.Gold Then
            lblPodpisD4.BackColor = wybraneDane
            lblPodpisD4.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (5, 3) yields "X".
    ''' </summary>
    Private Sub lblPodpisD5_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisD5.MouseDown
        l0 = 5
        l1 = 3
        l2 = 25
        lblPodpisD5.BackColor = Color.Red
        lblPodpisD5.ForeColor = Color.White
        zn = "X"
    End Sub

    Private Sub lblPodpisD5_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisD5.MouseUp
        If lblPodpisD5.BackColor <> Color.Gold Then
            lblPodpisD5.BackColor = wybraneDane
            lblPodpisD5.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (6, 3) yields "Y".
    ''' </summary>
    Private Sub lblPodpisD6_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisD6.MouseDown
        l0 = 6
        l1 = 3
        l2 = 25
        lblPodpisD6.BackColor = Color.Red
        lblPodpisD6.ForeColor = Color.White
        zn = "Y"
    End Sub

    Private Sub lblPodpisD6_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisD6.MouseUp
        If lblPodpisD6.BackColor <> Color.Gold Then
            lblPodpisD6.BackColor = wybraneDane
            lblPodpisD6.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (7, 3) yields "Z".
    ''' </summary>
    Private Sub lblPodpisD7_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisD7.MouseDown
        l0 = 7
        l1 = 3
        l2 = 25
        lblPodpisD7.BackColor = Color.Red
        lblPodpisD7.ForeColor = Color.White
        zn = "Z"
    End Sub

    Private Sub lblPodpisD7_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisD7.MouseUp
        If lblPodpisD7.BackColor <> Color.Gold Then
            lblPodpisD7.BackColor = wybraneDane
            lblPodpisD7.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' Index (8, 3) is the ampersand key.
    ''' </summary>
    Private Sub lblPodpisD8_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisD8.MouseDown
        l0 = 8
        l1 = 3
        l2 = 25
        lblPodpisD8.BackColor = Color.Red
        lblPodpisD8.ForeColor = Color.White
        ' The value is two characters long; a Windows Forms label with UseMnemonic on, which is
        ' the default, shows "&&" as a single ampersand, so the text written into lblPodpis0
        ' appears as one "&".
        zn = "&&"
    End Sub

    Private Sub lblPodpisD8_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisD8.MouseUp
        If lblPodpisD8.BackColor <> Color.Gold Then
            lblPodpisD8.BackColor = wybraneDane
            lblPodpisD8.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' The E group uses l1 4 and holds accented capitals; its label suffixes skip numbers (0, 2, 4,
    ''' 5, 7), but l0 stays consecutive from 0 to 4.
    ''' </summary>
    Private Sub lblPodpisE0_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisE0.MouseDown
        l0 = 0
        l1 = 4
        l2 = 25
        lblPodpisE0.BackColor = Color.Red
        lblPodpisE0.ForeColor = Color.White
        zn = "Ą"
    End Sub

    Private Sub lblPodpisE0_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisE0.MouseUp
        If lblPodpisE0.BackColor <> Color.Gold Then
            lblPodpisE0.BackColor = wybraneDane
            lblPodpisE0.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' E2 stores l0 1, not 2, and yields "Ć".
    ''' </summary>
    Private Sub lblPodpisE2_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisE2.MouseDown
        l0 = 1
        l1 = 4
        l2 = 25
        lblPodpisE2.BackColor = Color.Red
        lblPodpisE2.ForeColor = Color.White
        zn = "Ć"
    End Sub

    Private Sub lblPodpisE2_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisE2.MouseUp
        If lblPodpisE2.BackColor <> Color.Gold Then
            lblPodpisE2.BackColor = wybraneDane
            lblPodpisE2.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' E4 stores l0 2 and yields "Ę".
    ''' </summary>
    Private Sub lblPodpisE4_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisE4.MouseDown
        l0 = 2
        l1 = 4
        l2 = 25
        lblPodpisE4.BackColor = Color.Red
        lblPodpisE4.ForeColor = Color.White
        zn = "Ę"
    End Sub

    Private Sub lblPodpisE4_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisE4.MouseUp
        If lblPodpisE4.BackColor <> Color.Gold Then
            lblPodpisE4.BackColor = wybraneDane
            lblPodpisE4.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' E5 stores l0 3 and yields "Ó".
    ''' </summary>
    Private Sub lblPodpisE5_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisE5.MouseDown
        l0 = 3
        l1 = 4
        l2 = 25
        lblPodpisE5.BackColor = Color.Red
        lblPodpisE5.ForeColor = Color.White
        zn = "Ó"
    End Sub

    Private Sub lblPodpisE5_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisE5.MouseUp
        If lblPodpisE5.BackColor <> Color.Gold Then
            lblPodpisE5.BackColor = wybraneDane
            lblPodpisE5.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' E7 stores l0 4 and yields "Ź", the last key of the E group.
    ''' </summary>
    Private Sub lblPodpisE7_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisE7.MouseDown
        l0 = 4
        l1 = 4
        l2 = 25
        lblPodpisE7.BackColor = Color.Red
        lblPodpisE7.ForeColor = Color.White
        zn = "Ź"
    End Sub

    Private Sub lblPodpisE7_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisE7.MouseUp
        If lblPodpisE7.BackColor <> Color.Gold Then
            lblPodpisE7.BackColor = wybraneDane
            lblPodpisE7.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' The F group uses l1 5 with label suffixes 0, 2, 4 and 7 mapped to l0 0 to 3.
    ''' </summary>
    Private Sub lblPodpisF0_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisF0.MouseDown
        l0 = 0
        l1 = 5
        l2 = 25
        lblPodpisF0.BackColor = Color.Red
        lblPodpisF0.ForeColor = Color.White
        zn = "Ś"
    End Sub

    Private Sub lblPodpisF0_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisF0.MouseUp
        If lblPodpisF0.BackColor <> Color.Gold Then
            lblPodpisF0.BackColor = wybraneDane
            lblPodpisF0.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' F2 stores l0 1 and yields "Ł".
    ''' </summary>
    Private Sub lblPodpisF2_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisF2.MouseDown
        l0 = 1
        l1 = 5
        l2 = 25
        lblPodpisF2.BackColor = Color.Red
        lblPodpisF2.ForeColor = Color.White
        zn = "Ł"
    End Sub

    Private Sub lblPodpisF2_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisF2.MouseUp
        If lblPodpisF2.BackColor <> Color.Gold Then
            lblPodpisF2.BackColor = wybraneDane
            lblPodpisF2.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' F4 stores l0 2 and yields "Ń".
    ''' </summary>
    Private Sub lblPodpisF4_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisF4.MouseDown
        l0 = 2
        l1 = 5
        l2 = 25
        lblPodpisF4.BackColor = Color.Red
        lblPodpisF4.ForeColor = Color.White
        zn = "Ń"
    End Sub

    Private Sub lblPodpisF4_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisF4.MouseUp
        If lblPodpisF4.BackColor <> Color.Gold Then
            lblPodpisF4.BackColor = wybraneDane
            lblPodpisF4.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' F7 stores l0 3 and yields "Ż", so the pair (3, 5) is the highest index in the F group.
    ''' </summary>
    Private Sub lblPodpisF7_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpisF7.MouseDown
        l0 = 3
        l1 = 5
        l2 = 25
        lblPodpisF7.BackColor = Color.Red
        lblPodpisF7.ForeColor = Color.White
        zn = "Ż"
    End Sub

    Private Sub lblPodpisF7_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpisF7.MouseUp
        If lblPodpisF7.BackColor <> Color.Gold Then
            lblPodpisF7.BackColor = wybraneDane
            lblPodpisF7.ForeColor = wybraneDane_tekst
        End If
    End Sub

    ''' <summary>
    ''' A double-click blanks the slot and cancels any pending character, so releasing the mouse
    ''' afterwards cannot drop anything.
    ''' </summary>
    Private Sub lblPodpis0_DoubleClick(sender As Object, e As EventArgs) Handles lblPodpis0.DoubleClick
        ' The slot is set to a single space rather than an empty string; as a text change, this
        ' also runs ObliczPodpis through lblPodpis0_TextChanged.
        lblPodpis0.Text = " "
        zn = vbNullString
    End Sub

    ''' <summary>
    ''' Pressing the slot itself picks up its current text as the pending character, so the same
    ''' MouseEnter path can later write it back.
    ''' </summary>
    Private Sub lblPodpis0_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPodpis0.MouseDown
        lblPodpis0.BackColor = Color.Red
        lblPodpis0.ForeColor = Color.White
        ' l2 is set to 1 so a drop of this pending character skips wycofajZnak; only presses on
        ' key labels set l2 to 25.
        l2 = 1
        zn = lblPodpis0.Text
    End Sub
    ''' <summary>
    ''' Completes a drop: a character armed by a key press, or by the slot's own MouseDown, is
    ''' written into the slot when the pointer enters it.
    ''' </summary>
    Private Sub lblPodpis0_MouseEnter(sender As Object, e As EventArgs) Handles lblPodpis0.MouseEnter
        If zn <> vbNullString Then
            lblPodpis0.Text = zn
            lblPodpis0.BackColor = Color.Red
            lblPodpis0.ForeColor = Color.White
            ' wycofajZnak runs only when the character came from a key. For example, after
            ' pressing B0 (l2 25) the entry of "A" calls it, while a pickup from the slot (l2 1)
            ' does not.
            If l2 <> 1 Then
                wycofajZnak()
            End If
            ' Clearing zn ends the drop, so leaving and re-entering the slot does not write the
            ' character a second time.
            zn = vbNullString
        End If
    End Sub
    ''' <summary>
    ''' Restores the wybraneMiasta colours only when nothing is pending; while zn still holds a
    ''' value, the slot keeps its red pressed look.
    ''' </summary>
    Private Sub lblPodpis0_MouseLeave(sender As Object, e As EventArgs) Handles lblPodpis0.MouseLeave
        If zn = vbNullString Then
            lblPodpis0.BackColor = wybraneMiasta
            lblPodpis0.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    ''' <summary>
    ''' Runs on every pointer move over the slot and cancels a pending character once the drag is no
    ''' longer a plain left-button hold.
    ''' </summary>
    Private Sub lblPodpis0_MouseMove(sender As Object, e As MouseEventArgs) Handles lblPodpis0.MouseMove
        ' The shared Control.MouseButtons state is compared for equality, so any state other than
        ' left alone clears zn. For example, left plus right held together, or no button at all,
        ' both count as not left.
        If MouseButtons <> MouseButtons.Left Then
            zn = vbNullString
        End If
    End Sub
    ''' <summary>
    ''' A press and release on the slot with no drop in between leaves zn equal to the slot text,
    ''' and only then are the normal colours restored.
    ''' </summary>
    Private Sub lblPodpis0_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPodpis0.MouseUp
        If zn = lblPodpis0.Text Then
            lblPodpis0.BackColor = wybraneMiasta
            lblPodpis0.ForeColor = wybraneMiasta_tekst
        End If
    End Sub
    ''' <summary>
    ''' Every change to the slot text, whether from a drop or a double-click, recomputes through
    ''' ObliczPodpis.
    ''' </summary>
    Private Sub lblPodpis0_TextChanged(sender As Object, e As EventArgs) Handles lblPodpis0.TextChanged
        Try
            Call ObliczPodpis()
        Catch ex As Exception
            ' A failure in ObliczPodpis is reported in a message box and goes no further, so the
            ' new slot text stays in place even though the recomputation failed.
            MessageBox.Show("Błąd: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors lblPodpis0_DoubleClick for the second slot: its text becomes a single space and any
    ''' pending character in zn is discarded.
    ''' </summary>
    Private Sub lblPodpis1_DoubleClick(sender As Object, e As EventArgs) Handles lblPodpis1.DoubleClick
        lblPodpis1.Text = " "
        zn = vbNullString
    End Sub


End Class
