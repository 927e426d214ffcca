''' <summary>
''' On activation, hides the form if its left edge is outside frmEzo's horizontal span; otherwise
''' reads a card number from the caption's first four characters and sizes the label and form from
''' one of two height tables.
''' </summary>
Public Class frmKarta
    ''' <summary>
    ''' Two-character fields: entry n starts at position 2n-1, so entry 1 is " 5".
    ''' </summary>
    Private wysprosta As String = " 512 9 6 7 9 7 810 8 7 810 8 911 5 3 3 4 6 3 2 4 4 5 7 3 6 6 6 6 6 3 6 5 4 4 6 4 8 6 6 6 8 4 6 4 5 5 5 7"
    Private wysodwrot As String = " 4 5 3 4 4 5 4 5 4 5 5 4 5 3 4 6 4 2 4 3 3 3 3 3 4 3 2 2 3 5 4 3 4 5 6 6 7 5 5 4 4 5 4 6 6 7 4 5 5 4 3 4"
    Private Sub frmKarta_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Me.Left < frmEzo.Left Or Me.Left > frmEzo.Left + frmEzo.Width Then
            Me.Hide()
        Else
            If Not Me.Text = "Karta" Then
                If Strings.Right(Text, 7) = "(odwr.)" Then
                    ' Label height is 13 per table unit plus one unit, so entry 5 gives 78 and
                    ' form height 468.
                    lblZnaczenie.Height = 13 * (CInt(Mid(wysodwrot, 2 * CInt(Mid(Text, 1, 4)) - 1, 2)) + 1)
                    Me.Height = 390 + lblZnaczenie.Height

                Else
                    lblZnaczenie.Height = 13 * (CInt(Mid(wysprosta, 2 * CInt(Mid(Text, 1, 4)) - 1, 2)) + 1)
                    Me.Height = 390 + lblZnaczenie.Height

                End If
            End If
        End If
    End Sub
End Class
