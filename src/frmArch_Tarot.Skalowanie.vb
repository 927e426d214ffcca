' Rescales the archive form's controls whenever their containers resize. Each handler multiplies
' design-time positions, sizes and font sizes by the shared factors skalaX and skalaY, and does
' nothing while blokuj is set. The card pictures and labels are gathered into local arrays so that
' one loop can place each control by its index on a grid of 80-unit columns. When the form closes,
' it hides the Excel menu item on frmEzo and assigns TaliaTarotaPam back to taliaTarota.
Partial Public Class frmArch_Tarot
    Inherits System.Windows.Forms.Form

    Private Sub BindingNavigator1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigator1.Resize
        If Not blokuj Then
            ' A font's size cannot be changed in place, so each font is rebuilt at 9 * skalaY with
            ' the same name, style and unit. skalaY must be positive, because Font rejects a size
            ' of zero or less.
            BindingNavigator1.Font = New Font(BindingNavigator1.Font.Name, 9 * skalaY, BindingNavigator1.Font.Style, BindingNavigator1.Font.Unit)
            BindingNavigatorMoveFirstIndex.Font = New Font(BindingNavigatorMoveFirstIndex.Font.Name, 9 * skalaY, BindingNavigatorMoveFirstIndex.Font.Style, BindingNavigatorMoveFirstIndex.Font.Unit)
            BindingNavigatorMovePreviousIndex.Font = New Font(BindingNavigatorMovePreviousIndex.Font.Name, 9 * skalaY, BindingNavigatorMovePreviousIndex.Font.Style, BindingNavigatorMovePreviousIndex.Font.Unit)
            BindingNavigatorCurrentIndex.Font = New Font(BindingNavigatorCurrentIndex.Font.Name, 9 * skalaY, BindingNavigatorCurrentIndex.Font.Style, BindingNavigatorCurrentIndex.Font.Unit)
            BindingNavigatorLastIndex.Font = New Font(BindingNavigatorLastIndex.Font.Name, 9 * skalaY, BindingNavigatorLastIndex.Font.Style, BindingNavigatorLastIndex.Font.Unit)
            BindingNavigatorMoveNextIndex.Font = New Font(BindingNavigatorMoveNextIndex.Font.Name, 9 * skalaY, BindingNavigatorMoveNextIndex.Font.Style, BindingNavigatorMoveNextIndex.Font.Unit)
            BindingNavigatorMoveLastIndex.Font = New Font(BindingNavigatorMoveLastIndex.Font.Name, 9 * skalaY, BindingNavigatorMoveLastIndex.Font.Style, BindingNavigatorMoveLastIndex.Font.Unit)
            BindingNavigatorDeleteIndex.Font = New Font(BindingNavigatorDeleteIndex.Font.Name, 9 * skalaY, BindingNavigatorDeleteIndex.Font.Style, BindingNavigatorDeleteIndex.Font.Unit)
            ToolStripArchiwum.Font = New Font(ToolStripArchiwum.Font.Name, 9 * skalaY, ToolStripArchiwum.Font.Style, ToolStripArchiwum.Font.Unit)
            ' The product is converted implicitly to an integer width. For example, skalaX = 1.5
            ' gives 1095.
            ToolStripArchiwum.Width = 730 * skalaX
        End If
    End Sub

    Private Sub dgvArchiwum_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvArchiwum.Resize
        If Not blokuj Then
            ' The alternating-row style has its own font, so it is rescaled separately. Otherwise
            ' odd rows would keep the old size.
            dgvArchiwum.DefaultCellStyle.Font = New Font(dgvArchiwum.DefaultCellStyle.Font.Name, 8.25 * skalaY, dgvArchiwum.DefaultCellStyle.Font.Style, dgvArchiwum.DefaultCellStyle.Font.Unit)
            dgvArchiwum.AlternatingRowsDefaultCellStyle.Font = New Font(dgvArchiwum.AlternatingRowsDefaultCellStyle.Font.Name, 8.25 * skalaY, dgvArchiwum.AlternatingRowsDefaultCellStyle.Font.Style, dgvArchiwum.AlternatingRowsDefaultCellStyle.Font.Unit)
            ' At scale 1 the six column widths add up to 955.
            lp.Width = 45 * skalaX
            pytanie.Width = 310 * skalaX
            data.Width = 100 * skalaX
            rozkładkart.Width = 200 * skalaX
            układkart.Width = 200 * skalaX
            losuj.Width = 100 * skalaX
        End If
    End Sub

    Private Sub Panel12_Resize(sender As Object, e As EventArgs) Handles Panel12.Resize
        Dim ImgTarot() As PictureBox = {ImgTarot0, ImgTarot1, ImgTarot2, ImgTarot3, ImgTarot4, ImgTarot5, ImgTarot6, ImgTarot7, ImgTarot8, ImgTarot9, ImgTarot10, ImgTarot11}
        Dim lblTarot() As Label = {lblTarot0, lblTarot1, lblTarot2, lblTarot3, lblTarot4, lblTarot5, lblTarot6, lblTarot7, lblTarot8, lblTarot9, lblTarot10, lblTarot11}

        If Not blokuj Then
            For i As Int16 = 0 To 11
                ' Cards sit 80 units apart, starting at 8. For example, i = 3 with skalaX = 1.25
                ' gives (8 + 240) * 1.25 = 310. Width and height both use skalaY, so the 66:100
                ' card shape holds even when the form is stretched horizontally.
                ImgTarot(i).Left = (8 + 80 * i) * skalaX
                ImgTarot(i).Top = 30 * skalaY
                ImgTarot(i).Width = 66 * skalaY
                ImgTarot(i).Height = 100 * skalaY
            Next

            For i As Int16 = 0 To 11
                ' Each label starts at its column's left edge, 8 units left of its picture. Its
                ' 80-unit width is scaled by skalaY, not skalaX.
                lblTarot(i).Left = 80 * i * skalaX
                lblTarot(i).Top = 140 * skalaY
                lblTarot(i).Width = 80 * skalaY
                lblTarot(i).Height = 39 * skalaY
                lblTarot(i).Font = New Font(lblTarot(i).Font.Name, 8.25 * skalaY, lblTarot(i).Font.Style, lblTarot(i).Font.Unit)
            Next
        End If
    End Sub

    Private Sub Panel24_Resize(sender As Object, e As EventArgs) Handles Panel24.Resize
        Dim imgTar() As PictureBox = {imgTar0, imgTar1, imgTar2, imgTar3, imgTar4, imgTar5, imgTar6, imgTar7, imgTar8, imgTar9, imgTar10, imgTar11, imgTar12, imgTar13, imgTar14, imgTar15, imgTar16, imgTar17, imgTar18, imgTar19, imgTar20, imgTar21, imgTar22, imgTar23}
        Dim lblTar() As Label = {lblTar0, lblTar1, lblTar2, lblTar3, lblTar4, lblTar5, lblTar6, lblTar7, lblTar8, lblTar9, lblTar10, lblTar11, lblTar12, lblTar13, lblTar14, lblTar15, lblTar16, lblTar17, lblTar18, lblTar19, lblTar20, lblTar21, lblTar22, lblTar23}

        If Not blokuj Then
            For i As Int16 = 0 To 23
                ' The 24 cards form two rows of 12. i Mod 12 gives the column and Int(i / 12)
                ' gives the row. For example, i = 14 lands in column 2 of row 1, at Left 178 and
                ' Top 110 at scale 1.
                imgTar(i).Left = (18 + 80 * (i Mod 12)) * skalaX
                imgTar(i).Top = (10 + 100 * Int(i / 12)) * skalaY
                imgTar(i).Width = 47 * skalaY
                imgTar(i).Height = 72 * skalaY
            Next

            For i As Int16 = 0 To 23
                lblTar(i).Left = 80 * (i Mod 12) * skalaX
                ' Each label sits 75 units below the top of its picture in the same row, just
                ' under the 72-unit picture.
                lblTar(i).Top = (85 + 100 * Int(i / 12)) * skalaY
                lblTar(i).Width = 80 * skalaY
                lblTar(i).Height = 26 * skalaY
                lblTar(i).Font = New Font(lblTar(i).Font.Name, 8.25 * skalaY, lblTar(i).Font.Style, lblTar(i).Font.Unit)
            Next
        End If
    End Sub

    Private Sub Panel32_Resize(sender As Object, e As EventArgs) Handles Panel32.Resize
        Dim lblKarta() As Label =
        {
        lblKarta0, lblKarta1, lblKarta2, lblKarta3, lblKarta4, lblKarta5, lblKarta6, lblKarta7, lblKarta8, lblKarta9, lblKarta10, lblKarta11, lblKarta12, lblKarta13, lblKarta14, lblKarta15, lblKarta16, lblKarta17, lblKarta18, lblKarta19, lblKarta20, lblKarta21, lblKarta22,
        lblKarta23, lblKarta24, lblKarta25, lblKarta26, lblKarta27, lblKarta28, lblKarta29, lblKarta30, lblKarta31, lblKarta32, lblKarta33, lblKarta34, lblKarta35, lblKarta36, lblKarta37, lblKarta38, lblKarta39, lblKarta40, lblKarta41, lblKarta42, lblKarta43, lblKarta44
        }

        If Not blokuj Then
            For i As Int16 = 0 To 44
                ' These labels use the same 12-column grid, so the 45 labels fill rows 0 to 3, and
                ' row 3 holds only indexes 36 to 44. Index 44 gets Top (85 + 300) = 385 at scale
                ' 1.
                lblKarta(i).Left = 80 * (i Mod 12) * skalaX
                lblKarta(i).Top = (85 + 100 * Int(i / 12)) * skalaY
                lblKarta(i).Width = 80 * skalaY
                lblKarta(i).Height = 26 * skalaY
                lblKarta(i).Font = New Font(lblKarta(i).Font.Name, 12 * skalaY, lblKarta(i).Font.Style, lblKarta(i).Font.Unit)
            Next

        End If
    End Sub

    Private Sub frmArch_Tarot_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing this form also changes state on frmEzo, so the Excel menu item is visible only
        ' while this form is open.
        My.Forms.frmEzo.mnuExcel.Visible = False

        taliaTarota = TaliaTarotaPam
    End Sub


End Class
