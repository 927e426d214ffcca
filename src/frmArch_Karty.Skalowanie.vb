' Repositions, resizes and re-fonts this form's controls whenever a container raises Resize,
' taking each base layout value and multiplying it by the scale factors skalaX and skalaY. Two
' panels hold fixed grids of indexed controls. These are gathered into local arrays so one loop
' can place each control by its index. The toolbar handler sizes each navigator item by hand and
' uses the blokuj flag so its own size changes do not re-enter it. Closing the form hides the
' mnuExcel item on frmEzo.
Imports VB = Microsoft.VisualBasic

Partial Public Class frmArch_Karty
    Inherits System.Windows.Forms.Form

    Private Sub Panel24_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Panel24.Resize
        ' Array order is index order: imgTar(I) and lblTar(I) form one cell, with the label under
        ' its picture.
        Dim imgTar As PictureBox() = {imgTar0, imgTar1, imgTar2, imgTar3, imgTar4, imgTar5, imgTar6, imgTar7, imgTar8, imgTar9, imgTar10, imgTar11, imgTar12, imgTar13, imgTar14, imgTar15, imgTar16, imgTar17, imgTar18, imgTar19, imgTar20, imgTar21, imgTar22, imgTar23}
        Dim lblTar As Label() = {lblTar0, lblTar1, lblTar2, lblTar3, lblTar4, lblTar5, lblTar6, lblTar7, lblTar8, lblTar9, lblTar10, lblTar11, lblTar12, lblTar13, lblTar14, lblTar15, lblTar16, lblTar17, lblTar18, lblTar19, lblTar20, lblTar21, lblTar22, lblTar23}
        Dim I As Short
        For I = 0 To 23
            ' Cells fill two rows of 12, with the column from I Mod 12 and the row from Int(I /
            ' 12). For I = 13, Left = 88 * skalaX and Top = 110 * skalaY, and its label lands at
            ' Top = 185 * skalaY.
            imgTar(I).Left = (8 + 80 * (I Mod 12)) * skalaX
            imgTar(I).Top = (10 + 100 * VB.Int(I / 12)) * skalaY
            ' Width and height both follow skalaY, so each picture keeps its 47 by 72 shape
            ' whatever the horizontal scale.
            imgTar(I).Width = 47 * skalaY
            imgTar(I).Height = 72 * skalaY
            lblTar(I).Left = 80 * (I Mod 12) * skalaX
            lblTar(I).Top = (85 + 100 * VB.Int(I / 12)) * skalaY
            lblTar(I).Width = 80 * skalaY
            lblTar(I).Height = 26 * skalaY
            ' CInt rounds the scaled point size, so 8 * 1.25 gives 10. A scale small enough to
            ' round the size to 0 makes the Font constructor throw.
            lblTar(I).Font = New Drawing.Font(lblTar(I).Font.Name, CInt(8 * skalaY), lblTar(I).Font.Style, lblTar(I).Font.Unit)
        Next

    End Sub
    Private Sub Panel32_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Panel32.Resize
        ' Labels run down columns of 8, giving four columns for the 32 entries.
        Dim plKarta As Label() = {lblKarta0, lblKarta1, lblKarta2, lblKarta3, lblKarta4, lblKarta5, lblKarta6, lblKarta7, lblKarta8, lblKarta9, lblKarta10, lblKarta11, lblKarta12, lblKarta13, lblKarta14, lblKarta15, lblKarta16, lblKarta17, lblKarta18, lblKarta19, lblKarta20, lblKarta21, lblKarta22, lblKarta23, lblKarta24, lblKarta25, lblKarta26, lblKarta27, lblKarta28, lblKarta29, lblKarta30, lblKarta31}
        Dim I As Short
        For I = 0 To 31
            ' The column comes from Int(I / 8) and the row from I Mod 8. For I = 10, Left = 250 *
            ' skalaX and Top = 65 * skalaY.
            plKarta(I).Left = (12 + 238 * VB.Int(I / 8)) * skalaX
            plKarta(I).Top = (19 + 23 * (I Mod 8)) * skalaY
            plKarta(I).Width = 78 * skalaY
            plKarta(I).Height = 13 * skalaY
            plKarta(I).Font = New Drawing.Font(plKarta(I).Font.Name, CInt(8 * skalaY), plKarta(I).Font.Style, plKarta(I).Font.Unit)
        Next
    End Sub
    ''' <summary>
    ''' True while BindingNavigator1_Resize runs: the sizes it sets raise Resize again, and under
    ''' Mono the toolbar's layout does not settle, so the nested calls are skipped.
    ''' </summary>
    Dim blokuj As Boolean

    Private Sub BindingNavigator1_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigator1.Resize
        If blokuj Then Exit Sub
        ' The flag is set before any size is assigned, because the height and width assignments
        ' below can raise Resize again on this same control.
        blokuj = True
        ' Toolbar items get base heights of 23 or 24 and 9-point fonts, all multiplied by the same
        ' factors.
        Me.BindingNavigator1.Height = 27 * skalaY
        Me.BindingNavigator1.Width = 991 * skalaX
        Me.ToolStripArchiwum.Width = 730 * skalaX
        Me.ToolStripArchiwum.Height = 23 * skalaY
        Me.ToolStripArchiwum.Font = New Drawing.Font(Me.ToolStripArchiwum.Font.Name, CInt(9 * skalaY), Me.ToolStripArchiwum.Font.Style, Me.ToolStripArchiwum.Font.Unit)
        Me.BindingNavigatorMoveFirstIndex.Width = 23 * skalaX
        Me.BindingNavigatorMoveFirstIndex.Height = 24 * skalaY
        Me.BindingNavigatorMoveFirstIndex.Font = New Drawing.Font(Me.BindingNavigatorMoveFirstIndex.Font.Name, CInt(9 * skalaY), Me.BindingNavigatorMoveFirstIndex.Font.Style, Me.BindingNavigatorMoveFirstIndex.Font.Unit)
        Me.BindingNavigatorMovePreviousIndex.Width = 23 * skalaX
        Me.BindingNavigatorMovePreviousIndex.Height = 24 * skalaY
        Me.BindingNavigatorMovePreviousIndex.Font = New Drawing.Font(Me.BindingNavigatorMovePreviousIndex.Font.Name, CInt(9 * skalaY), Me.BindingNavigatorMovePreviousIndex.Font.Style, Me.BindingNavigatorMovePreviousIndex.Font.Unit)
        Me.BindingNavigatorCurrentIndex.Width = 50 * skalaX
        Me.BindingNavigatorCurrentIndex.Height = 23 * skalaY
        Me.BindingNavigatorCurrentIndex.Font = New Drawing.Font(Me.BindingNavigatorCurrentIndex.Font.Name, CInt(9 * skalaY), Me.BindingNavigatorCurrentIndex.Font.Style, Me.BindingNavigatorCurrentIndex.Font.Unit)
        Me.BindingNavigatorLastIndex.Width = 29 * skalaX
        Me.BindingNavigatorLastIndex.Height = 24 * skalaY
        Me.BindingNavigatorLastIndex.Font = New Drawing.Font(Me.BindingNavigatorLastIndex.Font.Name, CInt(9 * skalaY), Me.BindingNavigatorLastIndex.Font.Style, Me.BindingNavigatorLastIndex.Font.Unit)
        Me.BindingNavigatorMoveNextIndex.Width = 23 * skalaX
        Me.BindingNavigatorMoveNextIndex.Height = 24 * skalaY
        Me.BindingNavigatorMoveNextIndex.Font = New Drawing.Font(Me.BindingNavigatorMoveNextIndex.Font.Name, CInt(9 * skalaY), Me.BindingNavigatorMoveNextIndex.Font.Style, Me.BindingNavigatorMoveNextIndex.Font.Unit)
        Me.BindingNavigatorMoveLastIndex.Width = 23 * skalaX
        Me.BindingNavigatorMoveLastIndex.Height = 24 * skalaY
        Me.BindingNavigatorMoveLastIndex.Font = New Drawing.Font(Me.BindingNavigatorMoveLastIndex.Font.Name, CInt(9 * skalaY), Me.BindingNavigatorMoveLastIndex.Font.Style, Me.BindingNavigatorMoveLastIndex.Font.Unit)
        Me.BindingNavigatorDeleteIndex.Width = 23 * skalaX
        Me.BindingNavigatorDeleteIndex.Height = 24 * skalaY
        Me.BindingNavigatorDeleteIndex.Font = New Drawing.Font(Me.BindingNavigatorDeleteIndex.Font.Name, CInt(9 * skalaY), Me.BindingNavigatorDeleteIndex.Font.Style, Me.BindingNavigatorDeleteIndex.Font.Unit)
        ' The flag is cleared only after every item is sized, so later window resizes are handled
        ' again.
        blokuj = False
    End Sub
    Private Sub frmArch_Karty_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' FormClosed runs for every close reason, so frmEzo's menu item is hidden however this
        ' form is closed.
        frmEzo.mnuExcel.Visible = False
    End Sub

End Class
