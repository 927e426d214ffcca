''' <summary>
''' Resizes this card window on each activation to fit the image width chosen by taliaTarota, hides
''' it if its left edge falls outside frmEzo's horizontal span, and copies its visibility into
''' ArkanBig.
''' </summary>
Public Class frmArkan
    Private Sub frmArkan_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If taliaTarota = "P" Then
            imgArkan.Width = 200
        ElseIf taliaTarota = "L" Then
            imgArkan.Width = 206
        ElseIf taliaTarota = "Z" Then
            imgArkan.Width = 244
        End If
        ' Any other taliaTarota keeps the previous image width; for example, "Z" gives 244 + 16 =
        ' 260.
        Me.Width = (imgArkan.Width + 16)
        lblZnaczenie.Width = imgArkan.Width
        If Me.Left < frmEzo.Left Or Me.Left > (frmEzo.Left + frmEzo.Width) Then
            Me.Hide()
        ElseIf lblZnaczenie.Text = arkan(3, 1) Or lblZnaczenie.Text = arkan(0, 0) Then
            lblZnaczenie.Height = 104
            Me.Height = 494
        Else
            lblZnaczenie.Height = 88
            Me.Height = 478
        End If
    End Sub

    Private Sub FrmArkan_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ArkanBig = Me.Visible
    End Sub
End Class
