''' <summary>
''' Lets the user pick a card by hand from a tarot or playing-card deck with the scrollbar vscTalia,
''' showing the card's picture and name, and its reversed picture when chosen. Load sets the
''' scrollbar range from the option buttons of frmTarot or frmKarty. It marks in tarwla the card
''' numbers stored in tar at the deck length and one below it, then starts on the first free card.
''' ValueChanged steps over marked cards in the direction the bar moved, and chkOdwrót swaps between
''' the upright and reversed pictures. State lives in shared globals: liczbaPaska holds the last
''' settled position, odwrócenie the reversed choice, and wlasny stays True from activation until
''' the form closes.
''' </summary>
Public Class frmWłasny

    ''' <summary>
    ''' Set only in Load. In tarot and karty modes it is CInt of the first 2+ls characters of ku(lj,
    ''' li) or kau(lj), which throws if those characters are not numeric. In the project modes it
    ''' comes from ilekart and is copied into ikk.
    ''' </summary>
    Private ikt As Integer

    ''' <summary>
    ''' Runs on every activation, not only the first, so position, size and the wlasny flag are
    ''' reapplied each time the form regains focus.
    ''' </summary>
    Private Sub frmWłasny_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.Top = 0
        Me.Left = 990 * skalaX

        ' The scrollbar is usable only when horoskop starts with "projekt"; in plain tarot and
        ' karty modes it stays disabled.
        vscTalia.Enabled = (Strings.Left(horoskop, 7) = "projekt")
        Me.Height = frmEzo.Height - 70
        If horoskop = "tarot" Or horoskop = "projekttarot" Then
            Me.Width = 80 + 2 * szerokosckart
            imgKarta.Width = 2 * szerokosckart
            vscTalia.Left = 42 + 2 * szerokosckart
        Else
            Me.Width = 280
            imgKarta.Width = 200
            vscTalia.Left = 242
        End If
        vscTalia.Left = 42 + 2 * szerokosckart


        ' Restores the last reversed choice, which chkOdwrót_CheckedChanged writes back into
        ' odwrócenie. If the value differs, this assignment itself raises CheckedChanged.
        chkOdwrót.Checked = odwrócenie
        wlasny = True
    End Sub

    Private Sub frmWłasny_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        wlasny = False
    End Sub

    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    ''' <summary>
    ''' The deck range must reach vscTalia before Value is assigned, since a Value outside
    ''' Minimum..Maximum throws.
    ''' </summary>
    Private Sub frmWłasny_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.MdiParent = frmEzo

        If horoskop = "tarot" Then
            ikt = CInt(Strings.Left(ku(lj, li), 2 + ls))
        ElseIf horoskop = "karty" Then
            ikt = CInt(Strings.Left(kau(lj), 2 + ls))
        ElseIf horoskop = "projektkarty" Or horoskop = "projekttarot" Then
            ikt = CInt(ilekart)
        End If

        If horoskop = "tarot" Or horoskop = "projekttarot" Then
            Me.Width = 80 + 2 * szerokosckart
            imgKarta.Width = 2 * szerokosckart
            vscTalia.Left = 42 + 2 * szerokosckart

            ' Pictures of the non-P tarot deck are loaded once, on first use; an empty first slot
            ' means they are not loaded yet.
            If bitmapR(0) Is Nothing Then
                Call wczytajBitmapyR()
            End If

            BackColor = wybraneTlo
            If horoskop = "projekttarot" Then
                ikk = ikt
            End If

            ' Scrollbar values are 1-based card positions, and picture and name indexes use
            ' value-1. For example, Arkana Małe covers 23..78, which shows tarot numbers 22..77.
            ' If no option is checked, minPaska and maxPaska keep whatever values they already
            ' had.
            If frmTarot.optDuże.Checked Then
                lblKarty.Text = "Arkana Duże"
                minPaska = 1
                maxPaska = 22
            ElseIf frmTarot.optTalia.Checked Then
                lblKarty.Text = "Talia Tarota"
                minPaska = 1
                maxPaska = 78
            ElseIf frmTarot.optMałe.Checked Then
                lblKarty.Text = "Arkana Małe"
                minPaska = 23
                maxPaska = 78
            End If

            imgKarta.Left = 23
            imgKarta.Top = 144
            imgKarta.Width = 2 * szerokosckart
            vscTalia.Left = 42 + 2 * szerokosckart

        ElseIf horoskop = "karty" Or horoskop = "projektkarty" Then
            BackColor = wybraneTloK
            If horoskop = "projektkarty" Then
                ikk = ikt
            End If

            If frmKarty.opt24.Checked Then
                lblKarty.Text = "24"
                minPaska = 1
                maxPaska = 24
            ElseIf frmKarty.opt32.Checked Then
                lblKarty.Text = "32"
                minPaska = 1
                maxPaska = 32
            ElseIf frmKarty.opt52.Checked Then
                lblKarty.Text = "52"
                minPaska = 1
                maxPaska = 52
            End If
            imgKarta.Left = 11
            imgKarta.Top = 144
            imgKarta.Width = 226
            vscTalia.Left = 250

        ElseIf horoskop = "runy" Or horoskop = "projektruny" Then
            ' Runes only change the background colour; no range or picture is set for them here.
            BackColor = Color.FromArgb(255, 255, 239)
        End If

        vscTalia.Minimum = minPaska
        vscTalia.Maximum = maxPaska

        ' Only the flags inside the current range are cleared, and taken cards are marked
        ' afterwards.
        liczbaPaska = minPaska
        For i As Integer = minPaska To maxPaska
            tarwla(i) = False
        Next

        ' Math.Abs drops the sign of the stored entries. Example with 1..78 and lz = 2: if tar(78)
        ' = -1 and tar(77) = 2, cards 1 and 2 are marked and the start moves to 3. At most two
        ' cards are marked, so minPaska+2 is always free.
        If lz = 1 Then
            tarwla(Math.Abs(tar(maxPaska - minPaska + 1))) = True
            If tarwla(minPaska) Then liczbaPaska = minPaska + 1
        ElseIf lz = 2 Then
            tarwla(Math.Abs(tar(maxPaska - minPaska + 1))) = True
            tarwla(Math.Abs(tar(maxPaska - minPaska))) = True
            If tarwla(minPaska) Then
                liczbaPaska = minPaska + 1
                If tarwla(minPaska + 1) Then
                    liczbaPaska = minPaska + 2
                End If
            End If
        End If
        ' liczbaPaska already equals the new Value, so ValueChanged moves nothing. No picture is
        ' shown yet, so it draws nothing either; the lines below draw the first card.
        vscTalia.Value = liczbaPaska

        If horoskop = "tarot" Or horoskop = "projekttarot" Then
            If taliaTarota = "P" Then
                ' Str puts a space before non-negative numbers. Position 6 gives " 5" and "Arkan
                ' 5.jpg", while position 22 gives "Arkan21.jpg".
                imgKarta.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(liczbaPaska - 1), 2) & ".jpg")
            Else
                imgKarta.Image = bitmapR(liczbaPaska - 1)
            End If

            ' Tarot cards are numbered from 0, so the label shows value-1.
            lblKarta.Text = CStr(liczbaPaska - 1) & "  " & ark(Math.Abs(liczbaPaska) - 1)
        ElseIf horoskop = "karty" Or horoskop = "projektkarty" Then
            imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_ " & CStr(liczbaPaska - 1) & ".bmp")
            ' Playing cards are labelled by the position itself, counted from 1, while the file
            ' index is position-1.
            lblKarta.Text = CStr(liczbaPaska) & "  " & kar(Math.Abs(liczbaPaska) - 1)
        End If

        ' Centres the main window frmEzo on a screen of pixX by pixY.
        If centruj Then
            frmEzo.Left = (pixX - frmEzo.Width) / 2
            frmEzo.Top = (pixY - frmEzo.Height) / 2
        End If

    End Sub

    ''' <summary>
    ''' Compares the new Value with the last settled position to tell the direction. For example, if
    ''' the bar goes from 2 to 3 and card 3 is taken, it jumps on to 4.
    ''' </summary>
    Private Sub vscTalia_ValueChanged(sender As Object, e As EventArgs) Handles vscTalia.ValueChanged
        Dim j As Integer

        ' Mono raises ValueChanged already in InitializeComponent, when Minimum lifts the value to 1,
        ' before Load has set the range of the deck; the panel has no card to show then.
        If Not IsHandleCreated Then Exit Sub
        If liczbaPaska < vscTalia.Value Then
            ' A completed For leaves j one step past its end, while Exit For leaves it on the
            ' found card. The tests after each loop rely on this.
            For j = liczbaPaska + 1 To maxPaska
                If tarwla(j) = False Then
                    ' Assigning Value raises ValueChanged again when the value changes. The nested
                    ' call searches from the same old position, so it finds the same free card.
                    vscTalia.Value = j
                    Exit For
                End If
            Next j
            ' No free card above: beep and fall back to the highest free card. If none is free at
            ' all, the picture is cleared and liczbaPaska is left unchanged.
            If j = maxPaska + 1 Then
                Beep()
                For j = maxPaska To minPaska Step -1
                    If tarwla(j) = False Then
                        vscTalia.Value = j
                        Exit For
                    End If
                Next j
                If j = minPaska - 1 Then
                    imgKarta.Image = Nothing
                    Exit Sub
                End If
            End If

        ElseIf liczbaPaska > vscTalia.Value Then
            For j = liczbaPaska - 1 To minPaska Step -1
                If tarwla(j) = False Then
                    vscTalia.Value = j
                    Exit For
                End If
            Next j
            If j = minPaska - 1 Then
                Beep()
                For j = minPaska To maxPaska
                    If tarwla(j) = False Then
                        vscTalia.Value = j
                        Exit For
                    End If
                Next j
                If j = maxPaska + 1 Then
                    imgKarta.Image = Nothing
                    Exit Sub
                End If
            End If

        End If

        ' Updated only after the search, so it always holds a free card the handler settled on.
        liczbaPaska = vscTalia.Value

        ' Nothing is redrawn while no picture is shown, whether all cards are taken or Load has
        ' not yet drawn the first one.
        If imgKarta.Image IsNot Nothing Then
            If horoskop = "tarot" Or horoskop = "projekttarot" Then
                If chkOdwrót.Checked = False Then
                    If taliaTarota = "P" Then
                        imgKarta.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(vscTalia.Value) - 1), 2) & ".jpg")
                    Else
                        imgKarta.Image = bitmapR(vscTalia.Value - 1)
                    End If
                Else
                    If taliaTarota = "P" Then
                        imgKarta.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(vscTalia.Value) - 1), 2) & "o.jpg")
                    Else
                        imgKarta.Image = bitmapRo(Math.Abs(vscTalia.Value) - 1)
                    End If
                End If
                lblKarta.Text = Str(Math.Abs(vscTalia.Value) - 1) & "  " & ark(Math.Abs(vscTalia.Value) - 1)

            ElseIf horoskop = "karty" Or horoskop = "projektkarty" Then
                ' Matches card positions 3, 5 to 20, 23 and 25 to 28. When rozrozniaj is False,
                ' these cards get no reversed picture. Clearing the box goes through
                ' CheckedChanged, which also resets odwrócenie.
                If Math.Abs(liczbaPaska) > 2 And Math.Abs(liczbaPaska) <> 4 And Math.Abs(liczbaPaska) <> 21 And Math.Abs(liczbaPaska) <> 22 And Math.Abs(liczbaPaska) <> 24 And Math.Abs(liczbaPaska) < 29 Then
                    If rozrozniaj = False Then
                        chkOdwrót.Checked = False
                        chkOdwrót.Visible = False
                        imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Strings.Right(Str(Math.Abs(vscTalia.Value) - 1), 2) & ".bmp")
                    Else
                        chkOdwrót.Visible = True
                        If chkOdwrót.Checked = False Then
                            imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Strings.Right(Str(Math.Abs(vscTalia.Value) - 1), 2) & ".bmp")
                        Else
                            imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Strings.Right(Str(Math.Abs(vscTalia.Value) - 1), 2) & "o.bmp")
                        End If
                    End If
                Else
                    If chkOdwrót.Checked = False Then
                        chkOdwrót.Visible = True
                        imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Strings.Right(Str(Math.Abs(vscTalia.Value) - 1), 2) & ".bmp")
                    Else
                        chkOdwrót.Visible = True
                        imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Strings.Right(Str(Math.Abs(vscTalia.Value) - 1), 2) & "o.bmp")
                    End If
                End If
                lblKarta.Text = Str(Math.Abs(vscTalia.Value)) & "  " & kar(Math.Abs(vscTalia.Value) - 1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The choice is saved even when no card is shown, so Activated can restore it later.
    ''' </summary>
    Private Sub chkOdwrót_CheckedChanged(sender As Object, e As EventArgs) Handles chkOdwrót.CheckedChanged

        odwrócenie = chkOdwrót.Checked
        If imgKarta.Image Is Nothing Then
            Beep()
            Exit Sub
        End If

        If horoskop = "tarot" Or horoskop = "projekttarot" Then
            If chkOdwrót.Checked = False Then
                If taliaTarota = "P" Then
                    imgKarta.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(vscTalia.Value) - 1), 2) & ".jpg")
                Else
                    imgKarta.Image = bitmapR(vscTalia.Value - 1)
                End If
            Else
                If taliaTarota = "P" Then
                    imgKarta.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(vscTalia.Value) - 1), 2) & "o.jpg")
                Else
                    imgKarta.Image = bitmapRo(Math.Abs(vscTalia.Value) - 1)
                End If
            End If

        ElseIf horoskop = "karty" Or horoskop = "projektkarty" Then
            ' In karty mode the box is made visible again on any change, including after
            ' ValueChanged has hidden it.
            If chkOdwrót.Checked Then
                chkOdwrót.Visible = True
                If imgKarta.Image IsNot Nothing Then
                    imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Strings.Right(Str(Math.Abs(vscTalia.Value) - 1), 2) & "o.bmp")
                End If
            Else
                chkOdwrót.Visible = True
                If imgKarta.Image IsNot Nothing Then
                    imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Strings.Right(Str(Math.Abs(vscTalia.Value) - 1), 2) & ".bmp")
                End If
            End If
        End If

    End Sub

    Private Sub frmWłasny_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

End Class
