' Each time the form is activated, it moves to the screen's top-left corner and sets Deklar.forma.
Partial Public Class frmArch_Karty
    Inherits System.Windows.Forms.Form

    Private Sub frmArchiwum_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' Reapplied on every activation, so a dragged form snaps back.
        Me.Top = 0
        Me.Left = 0
        'tylko do zapisu nr Id
        Deklar.forma = "Arch_Karty"

    End Sub

End Class
