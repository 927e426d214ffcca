' Cuts the deck held in tar into two or three piles at random points. It draws the piles side by
' side on panKarty, then rebuilds tar through tarup so the piles come back in reverse order. Both
' click handlers run only when frmEzo is fully opaque and hide the cards first. They keep the cut
' points in tas and share the fields k, l1, ij, tar and tarup. In test mode they also print the
' cut positions and redraw the layout with UkładKart.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class frmTarot
    Inherits System.Windows.Forms.Form
#Region "Declarations"

#End Region
#Region "Przełóż2"
    Private Sub cmdPrzełóż2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrzełóż2.Click
        ' Holds positions 0 to 77 as picture boxes. The drawing loops index this array and tar
        ' from zero, while the reordering below works on tar from position 1.
        Dim img() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgTasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51, imgTasuj52, imgTasuj53, imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57, imgTasuj58, imgTasuj59, imgtasuj60, imgTasuj61, imgTasuj62, imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67, imgTasuj68, imgTasuj69, imgTasuj70, imgTasuj71, imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, imgTasuj77}
        Dim j As New Random
        ' Clicks are ignored while frmEzo is still partly transparent.
        If frmEzo.Opacity >= 1 Then
            Cursor = Cursors.WaitCursor
            zloz = False

            UkryjKarty()

            Randomize(DateTime.Now.Millisecond)
            ' Picks the cut point from 1 to lt - lz - 1, so each pile keeps at least one card.
            ' With lt - lz = 78 and Rnd() = 0.5, it gives Int(77 * 0.5) + 1 = 39.
            k = Int((lt - lz - 1) * Rnd()) + 1
            tas(1) = k
            If chkTest.Checked = True Then
                txtKupki.Text = " Przełożeń: " & 1
                txtPrzełożenia.Text = " Miejsce przełożenia: " & Str(tas(1)) & " karta"
            End If

            ij = 1
            l1 = 0
            Dim g As Graphics
            g = panKarty.CreateGraphics()
            ' Lays out the top pile, shifting each card 5 * skalaX right so the cards overlap as a
            ' fan. Both branches of the tar test draw the same image.
            For j1 As Short = ij To tas(1)
                img(j1 - 1).Left = l1
                If tar(j1 - 1) > 0 Then
                    If taliaTarota = "P" Then
                        ' The back image for deck "P" is loaded from the Tarot folder under the
                        ' startup path for every card. Its width of 100 and height of 175 are both
                        ' scaled by skalaY.
                        g.DrawImage(New Bitmap(Application.StartupPath & "/Tarot/Rewerso.jpg"), l1, 0, 100 * skalaY, 175 * skalaY)
                    Else : g.DrawImage(bitmapT, l1, 0, szerokosckart * skalaY, 175 * skalaY)
                    End If
                Else
                    If taliaTarota = "P" Then
                        g.DrawImage(New Bitmap(Application.StartupPath & "/Tarot/Rewerso.jpg"), l1, 0, 100 * skalaY, 175 * skalaY)
                    Else : g.DrawImage(bitmapT, l1, 0, szerokosckart * skalaY, 175 * skalaY)
                    End If
                End If
                l1 = l1 + 5 * skalaX
            Next
            ' The 55 * skalaX gap sets the second pile visibly apart from the first.
            l1 = l1 + 55 * skalaX
            For j1 As Short = tas(1) To lt - lz - 1
                img(j1).Left = l1
                ' A positive tar entry draws bitmapT whatever the deck; other entries follow the
                ' deck choice.
                If tar(j1) > 0 Then
                    g.DrawImage(bitmapT, l1, 0, szerokosckart * skalaY, 175 * skalaY)
                Else
                    If taliaTarota = "P" Then
                        g.DrawImage(New Bitmap(Application.StartupPath & "/Tarot/Rewerso.jpg"), l1, 0, 100 * skalaY, 175 * skalaY)
                    Else : g.DrawImage(bitmapT, l1, 0, szerokosckart * skalaY, 175 * skalaY)
                    End If
                End If
                l1 = l1 + 5 * skalaX
            Next
            k = 1
            l1 = 1
            ' Setting tas(2) to the deck size lets the loop below treat the last pile like the
            ' first.
            tas(2) = lt - lz
            For j1 As Short = 1 To 2
                For j2 As Short = k To tas(j1)
                    ' Pile j1 runs from k to tas(j1) and lands from lt - lz - tas(j1) + 1 onward,
                    ' so the top pile moves to the bottom. With 10 cards and tas(1) = 3, tar(1..3)
                    ' becomes tarup(8..10) and tar(4..10) becomes tarup(1..7).
                    tarup(lt - lz - tas(j1) + l1) = tar(j2)
                    l1 = l1 + 1
                Next
                k = tas(j1) + 1
                l1 = 1
            Next
            ' Copies the cut order back into tar, which later steps read.
            For j1 As Short = 1 To lt - lz
                tar(j1) = tarup(j1)
            Next
            ' In test mode the new order is shown at once.
            If chkTest.Checked = True Then UkładKart()

            txtUwagi.Text = " Karty zostały przełożone"

            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Shows the hint for the two-pile cut when the button takes focus.
    ''' </summary>
    Private Sub cmdPrzełóż2_GotFocus(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles cmdPrzełóż2.GotFocus
        txtUwagi.Text = " Przełóż karty"
    End Sub
#End Region

#Region "Przełóż3"
    Private Sub cmdPrzełóż3_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles cmdPrzełóż3.Click
        Dim img() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8, imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17, imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26, imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgTasuj34, imgTasuj35, imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44, imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51, imgTasuj52, imgTasuj53, imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57, imgTasuj58, imgTasuj59, imgtasuj60, imgTasuj61, imgTasuj62, imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67, imgTasuj68, imgTasuj69, imgTasuj70, imgTasuj71, imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, imgTasuj77}
        Dim j As New Random
        If frmEzo.Opacity >= 1 Then
            Cursor = Cursors.WaitCursor
            zloz = False
            'zakrywamy karty:
            UkryjKarty()
            Dim g As Graphics

            Randomize(DateTime.Now.Millisecond)
            ' The second cut point comes from the same range as the first.
            k = Int((lt - lz - 1) * Rnd()) + 1
            tas(1) = k
            Do
                Randomize(DateTime.Now.Millisecond)
                k = Int((lt - lz - 1) * Rnd()) + 1
                tas(2) = k
            Loop Until tas(1) <> tas(2)
            ' Orders the cut points so tas(1) < tas(2). The layout and the reordering both assume
            ' the middle pile lies between them.
            If tas(1) > tas(2) Then swapInt(tas(1), tas(2))

            If chkTest.Checked = True Then
                txtKupki.Text = " Przełożeń: " & 2
                txtPrzełożenia.Text = " Miejsca przełożeń: " & Str(tas(1)) & " " & Str(tas(2))
            End If
            g = panKarty.CreateGraphics()
            ij = 1
            l1 = 0
            ' Draws the first pile from index 0 to tas(1) - 1 with a tighter 4 * skalaX overlap,
            ' since three piles must fit.
            For k As Short = ij - 1 To tas(1) - 1
                img(k).Left = l1
                If tar(k) > 0 Then
                    g.DrawImage(bitmapT, l1, 0, szerokosckart * skalaY, 175 * skalaY)
                Else
                    If taliaTarota = "P" Then
                        g.DrawImage(New Bitmap(Application.StartupPath & "/Tarot/Rewerso.jpg"), l1, 0, 100 * skalaY, 175 * skalaY)
                    Else : g.DrawImage(bitmapT, l1, 0, szerokosckart * skalaY, 175 * skalaY)
                    End If
                End If
                l1 = l1 + 4 * skalaX
            Next

            ' Gap before the middle pile, which covers indexes tas(1) to tas(2) - 1.
            l1 = l1 + 55 * skalaX
            For k As Short = tas(1) To tas(2) - 1
                img(k).Left = l1
                If tar(k) > 0 Then
                    g.DrawImage(bitmapT, l1, 0, szerokosckart * skalaY, 175 * skalaY)
                Else
                    If taliaTarota = "P" Then
                        g.DrawImage(New Bitmap(Application.StartupPath & "/Tarot/Rewerso.jpg"), l1, 0, 100 * skalaY, 175 * skalaY)
                    Else : g.DrawImage(bitmapT, l1, 0, szerokosckart * skalaY, 175 * skalaY)
                    End If
                End If
                l1 = l1 + 4 * skalaX
            Next
            ' Gap before the last pile, which runs to the end of the cards in play.
            l1 = l1 + 55 * skalaX
            For k As Short = tas(2) To lt - lz - 1
                img(k).Left = l1
                If tar(k) > 0 Then
                    g.DrawImage(bitmapT, l1, 0, szerokosckart * skalaY, 175 * skalaY)
                Else
                    If taliaTarota = "P" Then
                        g.DrawImage(New Bitmap(Application.StartupPath & "/Tarot/Rewerso.jpg"), l1, 0, 100 * skalaY, 175 * skalaY)
                    Else : g.DrawImage(bitmapT, l1, 0, szerokosckart * skalaY, 175 * skalaY)
                    End If
                End If
                l1 = l1 + 4 * skalaX
            Next

            k = 1
            l1 = 1
            ' Setting tas(3) to the deck size closes the third pile at the last card.
            tas(3) = lt - lz
            For j1 As Short = 1 To 3
                For j2 As Short = k To tas(j1)
                    ' The piles come out in reverse order. With 10 cards, tas(1) = 3 and tas(2) =
                    ' 7, tar(8..10) fills tarup(1..3), tar(4..7) fills tarup(4..7) and tar(1..3)
                    ' fills tarup(8..10).
                    tarup(lt - lz - tas(j1) + l1) = tar(j2)
                    l1 = l1 + 1
                Next
                k = tas(j1) + 1
                l1 = 1
            Next
            ' Copies the new three-pile order back into tar.
            For j1 As Short = 1 To lt - lz
                tar(j1) = tarup(j1)
            Next
            If chkTest.Checked = True Then UkładKart()
            txtUwagi.Text = " Karty zostały przełożone na trzy kupki"

            Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Shows the hint for the three-pile cut when the button takes focus.
    ''' </summary>
    Private Sub cmdPrzełóż3_GotFocus(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles cmdPrzełóż3.GotFocus
        txtUwagi.Text = " Przełóż karty na trzy kupki"
    End Sub
#End Region
End Class
