''' <summary>
''' Shows 24 rune pictures with captions in a six-by-four grid, and pops up frmKamien with a large
''' picture and texts for the rune under the pointer. Activated fills the shared
''' kartaL/kartaT/labelL/labelT tables at base size and sets forma, and Resize multiplies those
''' tables by skalaX and skalaY. Each picture's MouseEnter stores its position in the shared index
''' and sets its tooltip. Its MouseMove then calls wyświetlRune, which reads index, so the enter
''' handler must run first. Moving onto the form background hides frmKamien again.
''' </summary>
Public Class frmRuny0
    ''' <summary>
    ''' Set only in wyświetlRune, to the Left of the rune picture under the pointer, in this form's
    ''' coordinates; it picks which side of frmEzo gets frmKamien.
    ''' </summary>
    Dim a As Short
    Dim imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5, imgRuna6, imgRuna7, imgRuna8, imgRuna9, imgRuna10, _
                   imgRuna11, imgRuna12, imgRuna13, imgRuna14, imgRuna15, imgRuna16, imgRuna17, imgRuna18, imgRuna19, imgRuna20, _
                   imgRuna21, imgRuna22, imgRuna23}
    Dim lblRuna() As Label = {lblRuna0, lblRuna1, lblRuna2, lblRuna3, lblRuna4, lblRuna5, lblRuna6, lblRuna7, lblRuna8, lblRuna9, lblRuna10, _
                   lblRuna11, lblRuna12, lblRuna13, lblRuna14, lblRuna15, lblRuna16, lblRuna17, lblRuna18, lblRuna19, lblRuna20, _
                   lblRuna21, lblRuna22, lblRuna23}
    ''' <summary>
    ''' Fills frmKamien for the rune at the shared index and places it beside the rune rather than
    ''' over it. It relies on index set by the picture's MouseEnter, and it reads item index + 1 of
    ''' runa0 and runa0a, the same items as the tooltip.
    ''' </summary>
    Private Sub wyświetlRune()
        ' Built from the live controls on each call, so imgRuna(index) is the picture whose
        ' handlers set index.
        Dim imgRuna = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5, imgRuna6, imgRuna7, imgRuna8, imgRuna9, imgRuna10, _
                       imgRuna11, imgRuna12, imgRuna13, imgRuna14, imgRuna15, imgRuna16, imgRuna17, imgRuna18, imgRuna19, imgRuna20, _
                       imgRuna21, imgRuna22, imgRuna23}

        ' Str gives a positive number a leading space and Right keeps two characters. Index 0
        ' gives " 1", so the file is Runy/Runa 1.jpg with a space, and index 9 gives "10", so
        ' Runa10.jpg. Renaming the image files must follow this pattern. A new Bitmap is made on
        ' every mouse move over a rune.
        frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Microsoft.VisualBasic.Right(Str(index + 1), 2) & ".jpg")
        ' Both labels take the same item number as the tooltip, so the popup and the tooltip
        ' describe the same rune.
        frmKamien.lblNazwa.Text = runa0.Item(index + 1)
        frmKamien.lblKamien.Text = runa0a.Item(index + 1)
        ' Shown before it is placed, so its Height and Width are the current ones when Top and
        ' Left are worked out below.
        frmKamien.Show()
        a = imgRuna(index).Left
        ' Centres frmKamien vertically on frmEzo. For example, with frmEzo.Top 0, Height 700 and
        ' frmKamien.Height 400, Top = 0 + 350 - 200 = 150.
        frmKamien.Top = frmEzo.Top + ((frmEzo.Height / 2) - (frmKamien.Height / 2))

        ' A rune in the right half of frmEzo sends the popup to the left edge, and one in the left
        ' half sends it to the right edge, so the popup does not cover the rune. With frmEzo.Width
        ' 1000, a rune at Left 700 is past 500, so the popup goes left.
        If a > frmEzo.Width / 2 Then
            ' The 20-pixel margin is scaled by skalaX, so with the magnified layout (skalaX 2) it
            ' becomes 40.
            frmKamien.Left = frmEzo.Left + 20 * skalaX
        Else
            ' Right-aligned with the same scaled margin. With frmEzo.Left 0, Width 1000, popup
            ' Width 300 and skalaX 1, Left = 1000 - 300 - 20 = 680.
            frmKamien.Left = frmEzo.Left + frmEzo.Width - frmKamien.Width - 20 * skalaX
        End If
    End Sub
    ''' <summary>
    ''' Runs each time the form becomes active. It docks the form at the top left, marks it as the
    ''' current screen through forma, sets the menus, and rebuilds the base layout tables that
    ''' Resize scales.
    ''' </summary>
    Private Sub frmRuny0_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim imgRuna() = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5, imgRuna6, imgRuna7, imgRuna8, imgRuna9, imgRuna10, _
                imgRuna11, imgRuna12, imgRuna13, imgRuna14, imgRuna15, imgRuna16, imgRuna17, imgRuna18, imgRuna19, imgRuna20, _
                imgRuna21, imgRuna22, imgRuna23}
        Dim lblRuna() = {lblRuna0, lblRuna1, lblRuna2, lblRuna3, lblRuna4, lblRuna5, lblRuna6, lblRuna7, lblRuna8, lblRuna9, lblRuna10, _
               lblRuna11, lblRuna12, lblRuna13, lblRuna14, lblRuna15, lblRuna16, lblRuna17, lblRuna18, lblRuna19, lblRuna20, _
               lblRuna21, lblRuna22, lblRuna23}

        Me.Left = 0
        Me.Top = 0
        ' frmRuny0_Resize does nothing unless forma is "Runy0", so the layout is only applied
        ' while this form is the current one.
        forma = "Runy0"
        Call menuShow()
        ' Enabled after menuShow and before menuDrukHide and menuRuny; those calls may change the
        ' same menus, so the order decides the final state.
        frmEzo.mnuWykresl.Enabled = True
        frmEzo.mnuNastepny.Enabled = True
        Call menuDrukHide()
        Call menuRuny()

        ' Base geometry for a 990 by 609 design size. Six cards per row, four rows, 24 cards, with
        ' the caption label centred under each card.
        For w As Short = 0 To 23
            kartaW(w) = 84
            kartaH(w) = 100
            ' The column is w Mod 6, with a 168-pixel pitch. For w = 7, the column is 1, so Left =
            ' 35 + 168 = 203.
            kartaL(w) = 35 + 168 * (w Mod 6)
            ' The row is Int(w / 6), with a 148-pixel pitch. For w = 7, the row is 1, so Top = 21
            ' + 148 = 169.
            kartaT(w) = 21 + 148 * (Int(w / 6))
            labelW(w) = 112
            labelH(w) = 19
            ' Centres the 112-wide label under the 84-wide card by moving it left half the
            ' difference. For w = 7, 203 - (112 - 84) / 2 = 189.
            labelL(w) = kartaL(w) - (labelW(w) - kartaW(w)) / 2
            ' Places the label 103 pixels below the card's top, just under its 100-pixel height.
            ' For w = 7, 169 + 103 = 272.
            labelT(w) = kartaT(w) + 103
        Next w
    End Sub

    ''' <summary>
    ''' As an MDI child, this form's coordinates are relative to the client area of frmEzo. The
    ''' parent is set before the window exists: Mono gives a shown form a new window when it gets
    ''' its parent and leaves the old one behind.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmEzo
    End Sub
    ''' <summary>
    ''' Each rune has a matching pair: MouseEnter records index and the tooltip, and MouseMove shows
    ''' the popup. Rune n sets index = n and reads item n + 1 of runa0, runa0a and runa0b.
    ''' </summary>
    Private Sub imgRuna0_MouseEnter(sender As Object, e As EventArgs) Handles imgRuna0.MouseEnter
        index = 0
        ' The tooltip joins three entries for the same item, the third after the "(odwr.)" marker.
        ' It is set again on every enter, so changed lists show up on the next hover.
        ToolTip1.SetToolTip(imgRuna0, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    ' FEHU, the first rune, was the one not shown large under the mouse: it had no MouseMove.
    Private Sub imgRuna0_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna0.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna1.MouseEnter
        index = 1
        ToolTip1.SetToolTip(imgRuna1, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                           "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna1.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna2.MouseEnter
        index = 2
        ToolTip1.SetToolTip(imgRuna2, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                           "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna2.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna3.MouseEnter
        index = 3
        ToolTip1.SetToolTip(imgRuna3, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                           "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna3.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna4.MouseEnter
        index = 4
        ToolTip1.SetToolTip(imgRuna4, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna4.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna5.MouseEnter
        index = 5
        ToolTip1.SetToolTip(imgRuna5, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna5.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna6.MouseEnter
        index = 6
        ToolTip1.SetToolTip(imgRuna6, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna6.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna7.MouseEnter
        index = 7
        ToolTip1.SetToolTip(imgRuna7, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna7_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna7.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna8_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna8.MouseEnter
        index = 8
        ToolTip1.SetToolTip(imgRuna8, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna8_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna8.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna9_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna9.MouseEnter
        index = 9
        ToolTip1.SetToolTip(imgRuna9, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna9_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna9.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna10_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna10.MouseEnter
        index = 10
        ToolTip1.SetToolTip(imgRuna10, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna10.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna11_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna11.MouseEnter
        index = 11
        ToolTip1.SetToolTip(imgRuna11, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna11.MouseMove
        Call wyświetlRune()
    End Sub
    ''' <summary>
    ''' The test is on frmArkan, not frmKamien, so the popup is hidden here only when frmArkan
    ''' exists.
    ''' </summary>
    Private Sub frmRuny0_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If Not frmArkan Is Nothing Then
            frmKamien.Hide()
        End If
    End Sub
    Private Sub imgRuna12_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna12.MouseEnter
        index = 12
        ToolTip1.SetToolTip(imgRuna12, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna12.MouseMove
        Call wyświetlRune()
    End Sub

    Private Sub imgRuna13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna13.MouseEnter
        index = 13
        ToolTip1.SetToolTip(imgRuna13, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna13.MouseMove
        Call wyświetlRune()
    End Sub

    Private Sub imgRuna14_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna14.MouseEnter
        index = 14
        ToolTip1.SetToolTip(imgRuna14, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna14.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna15_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna15.MouseEnter
        index = 15
        ToolTip1.SetToolTip(imgRuna15, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub

    Private Sub imgRuna15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna15.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna16_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna16.MouseEnter
        index = 16
        ToolTip1.SetToolTip(imgRuna16, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna16_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna16.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna17_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna17.MouseEnter
        index = 17
        ToolTip1.SetToolTip(imgRuna17, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna17_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna17.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna18_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna18.MouseEnter
        index = 18
        ToolTip1.SetToolTip(imgRuna18, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna18_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna18.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna19_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna19.MouseEnter
        index = 19
        ToolTip1.SetToolTip(imgRuna19, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna19_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna19.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna20_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna20.MouseEnter
        index = 20
        ToolTip1.SetToolTip(imgRuna20, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                             "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna20_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna20.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna21_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna21.MouseEnter
        index = 21
        ToolTip1.SetToolTip(imgRuna21, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna21_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna21.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna22_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna22.MouseEnter
        index = 22
        ToolTip1.SetToolTip(imgRuna22, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna22_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna22.MouseMove
        Call wyświetlRune()
    End Sub
    Private Sub imgRuna23_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgRuna23.MouseEnter
        index = 23
        ToolTip1.SetToolTip(imgRuna23, runa0.Item(index + 1) & " - " & runa0a.Item(index + 1) & _
                            "     (odwr.) - " & runa0b.Item(index + 1))
    End Sub
    Private Sub imgRuna23_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgRuna23.MouseMove
        Call wyświetlRune()
    End Sub
    ''' <summary>
    ''' Scales the base tables from Activated to the form's size when lupka is True, or applies them
    ''' at base size otherwise. It then sizes the form to frmEzo.
    ''' </summary>
    Private Sub frmRuny0_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim imgRuna() = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5, imgRuna6, imgRuna7, imgRuna8, imgRuna9, imgRuna10, _
               imgRuna11, imgRuna12, imgRuna13, imgRuna14, imgRuna15, imgRuna16, imgRuna17, imgRuna18, imgRuna19, imgRuna20, _
               imgRuna21, imgRuna22, imgRuna23}
        Dim lblRuna() = {lblRuna0, lblRuna1, lblRuna2, lblRuna3, lblRuna4, lblRuna5, lblRuna6, lblRuna7, lblRuna8, lblRuna9, lblRuna10, _
               lblRuna11, lblRuna12, lblRuna13, lblRuna14, lblRuna15, lblRuna16, lblRuna17, lblRuna18, lblRuna19, lblRuna20, _
               lblRuna21, lblRuna22, lblRuna23}

        If forma <> "Runy0" Then Exit Sub
        If lupka = True Then
            ' 990 and 609 are the design size the tables were built for. A form 1980 wide gives
            ' skalaX = 2, so card 7's Left becomes 406.
            skalaX = Me.Width / 990
            skalaY = Me.Height / 609
        Else
            ' With lupka off, the layout stays at the base pixel sizes whatever the form size is.
            skalaX = 1
            skalaY = 1
        End If
        ' A zero scale would collapse every control, and with a vertical scale so small that the
        ' font (12) rounds to 0 its size would be 0, which New Font rejects, so the layout is left
        ' as it was.
        If skalaX = 0 Or CInt(12 * skalaY) = 0 Then Exit Sub

        ' All 24 cards and labels are placed in the same pass, from the same tables, so each label
        ' stays under its card.
        For w As Short = 0 To 23
            imgRuna(w).Left = kartaL(w) * skalaX
            imgRuna(w).Top = kartaT(w) * skalaY
            ' Width and height both use skalaY, so each card keeps its 84 by 100 proportions. Only
            ' Left and Top follow skalaX, which spreads the columns.
            imgRuna(w).Width = kartaW(w) * skalaY
            imgRuna(w).Height = kartaH(w) * skalaY
            lblRuna(w).Left = labelL(w) * skalaX
            lblRuna(w).Top = labelT(w) * skalaY
            ' Labels scale their width by skalaY, like the cards, so a caption stays as wide
            ' relative to its card as at base size.
            lblRuna(w).Width = labelW(w) * skalaY
            lblRuna(w).Height = labelH(w) * skalaY
            ' The font is rebuilt with the same name, style and unit and a size of CInt(12 *
            ' skalaY). For example, skalaY = 1.5 gives 18, and the check above keeps the size from
            ' being 0.
            lblRuna(w).Font = New Font(lblRuna(w).Font.Name, CInt(12 * skalaY), lblRuna(w).Font.Style, lblRuna(w).Font.Unit)
        Next w

        ' Fits the form inside frmEzo, 20 pixels narrower and 70 lower. Changing the size here can
        ' raise Resize again, and that run recomputes the scale from the new size.
        Me.Width = frmEzo.Width - 20
        Me.Height = frmEzo.Height - 70
    End Sub

    ''' <summary>
    ''' Entering the form background means the pointer has left every rune picture, so the popup for
    ''' the last rune is hidden.
    ''' </summary>
    Private Sub frmRuny0_MouseEnter(sender As Object, e As EventArgs) Handles MyBase.MouseEnter
        If Not frmKamien Is Nothing Then
            frmKamien.Hide()
        End If
    End Sub
End Class
