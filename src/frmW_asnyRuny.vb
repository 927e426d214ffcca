''' <summary>
''' Shows one of 24 rune pictures picked with a vertical scroll bar, skipping entries flagged in
''' tarwla, and lets the user switch to the reversed picture. Load resets the range and the flags
''' and shows rune 1. Each scroll then moves to the nearest unflagged entry and reloads the picture
''' and label. Activation places the form beside frmEzo and sets the shared wlasny flag, which
''' closing clears. The reversal choice is kept in odwrócenie.
''' </summary>
Public Class frmWłasnyRuny
    Private Sub frmWłasnyRuny_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Me.Top = 0
        Me.Left = 990 * skalaX
        Me.Height = frmEzo.Height - 70
        Me.Width = 280 * skalaX
        frmEzo.Left = MeX - 140
        chkOdwrót.Checked = odwrócenie
        wlasny = True
    End Sub
    Private Sub frmWłasnyRuny_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        wlasny = False
    End Sub
    Public Sub New()
        InitializeComponent()
        ' The parent is set before the window exists: Mono gives a shown form a new window when it
        ' gets its parent and leaves the old one behind.
        Me.MdiParent = frmEzo 'Child frmEzo jest laczony okno frmWlasnyRuny
    End Sub
    Private Sub frmWłasnyRuny_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        minPaska = 1
        maxPaska = 24
        vscTalia.Minimum = minPaska
        vscTalia.Maximum = maxPaska
        liczbaPaska = minPaska
        ' Every entry starts unflagged, so the first scroll can reach any rune.
        For i = minPaska To maxPaska
            tarwla(i) = False
        Next
        vscTalia.Value = liczbaPaska
        imgRuna.Image = New Bitmap(Application.StartupPath & "/Runy/Runa " & liczbaPaska.ToString & ".jpg")
        If centruj Then
            frmEzo.Left = (pixX - frmEzo.Width) / 2
            frmEzo.Top = (pixY - frmEzo.Height) / 2
        End If
        Me.Refresh()
    End Sub
    Private Sub vscTalia_ValueChanged(sender As System.Object, e As System.EventArgs) Handles vscTalia.ValueChanged
        Dim i As Integer
        ' When sprawdzPasek is set, the search is skipped once and the flag is cleared, so the
        ' value set elsewhere is kept as is and liczbaPaska is not updated.
        If Not sprawdzPasek Then
            ' Moving up takes the first unflagged entry above the old one. For example, at 3 with
            ' 4 flagged, a step to 4 lands on 5.
            If liczbaPaska < vscTalia.Value Then
                For i = liczbaPaska + 1 To maxPaska
                    If tarwla(i) = False Then
                        vscTalia.Value = i
                        Exit For
                    End If
                Next i
                ' i reaches maxPaska + 1 only when the loop ends without Exit For, so nothing
                ' above was free; it beeps and falls back to the highest unflagged entry.
                If i = maxPaska + 1 Then
                    Beep()
                    For i = maxPaska To minPaska Step -1
                        If tarwla(i) = False Then
                            vscTalia.Value = i
                            Exit For
                        End If
                    Next i
                    ' With every entry flagged the picture is cleared and the label keeps its old
                    ' text.
                    If i = minPaska - 1 Then
                        imgRuna.Image = Nothing
                        Exit Sub
                    End If
                End If
            ElseIf liczbaPaska > vscTalia.Value Then
                For i = liczbaPaska - 1 To minPaska Step -1
                    If tarwla(i) = False Then
                        vscTalia.Value = i
                        Exit For
                    End If
                Next i
                If i = minPaska - 1 Then
                    Beep()
                    For i = minPaska To maxPaska
                        If tarwla(i) = False Then
                            vscTalia.Value = i
                            Exit For
                        End If
                    Next i
                    If i = maxPaska + 1 Then
                        imgRuna.Image = Nothing
                        Exit Sub
                    End If
                End If
            End If
            liczbaPaska = vscTalia.Value
        Else
            sprawdzPasek = False
        End If
        ' Once the picture has been cleared it stays empty, so later scrolls stop here.
        If imgRuna.Image Is Nothing Then Exit Sub

        If Not chkOdwrót.Checked Then
            ' Str puts a leading space before positive numbers, so Right(..., 2) gives " 5" for 5
            ' and "12" for 12. This yields "Runa 5.jpg" and "Runa12.jpg", matching the name Load
            ' builds. The "o" suffix picks the reversed picture.
            imgRuna.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(Math.Abs(liczbaPaska)), 2) & ".jpg")
        Else
            imgRuna.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(Math.Abs(liczbaPaska)), 2) & "o.jpg")
        End If

        ' The label shows the number followed by its entry in runa.
        lblRuna.Text = Str(Math.Abs(liczbaPaska)) & "  " & runa(Math.Abs(liczbaPaska))
    End Sub

    Private Sub chkOdwrót_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkOdwrót.CheckedChanged
        odwrócenie = chkOdwrót.Checked
        ' With no picture shown, the choice is still saved in odwrócenie but nothing is redrawn.
        If imgRuna.Image Is Nothing Then
            Beep()
            Exit Sub
        End If
        If Not chkOdwrót.Checked Then
            imgRuna.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(Math.Abs(vscTalia.Value)), 2) & ".jpg")
        Else
            imgRuna.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(Math.Abs(vscTalia.Value)), 2) & "o.jpg")
        End If
    End Sub
End Class
