' Shows the 32 cards as a grid of picture boxes, 8 across and 4 down, and lets the user pick one
' as the significator. Hovering a box stores the box number in Deklar.index, and wyswietlKarte
' turns it into a card number through a text table, then shows an enlarged preview in frmKarta.
' Clicking a box stores the card number directly and, while Deklar.wybierz is set,
' wybierzSygnifikator passes the card either to frmProjekt (when Deklar.horoskop is
' "projektkarty") or to frmKarty, where the card is also moved to the end of Deklar.tar. Load
' fills the base card geometry in the Deklar arrays, and Resize scales it whenever Deklar.forma is
' "Karty0". All state that other forms read goes through the Deklar module.
Option Explicit On
Public Class frmKarty0
    ''' <summary>
    ''' k is written by wyswietlKarte; the For loop in wybierzSygnifikator declares its own k, which
    ''' hides this field inside that loop.
    ''' </summary>
    Dim x, k, ile As Int16
    Dim ok As Boolean = False
    ''' <summary>
    ''' Shows the card under the pointer in frmKarta. It expects Deklar.index to hold the box number
    ''' 0..31 that a MouseEnter handler has just set.
    ''' </summary>
    Private Sub wyswietlKarte()
        Dim imgKarta() As PictureBox = New PictureBox() {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, _
                  imgKarta5, imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, _
                  imgKarta11, imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, _
                  imgKarta17, imgKarta18, imgKarta19, imgKarta20, imgKarta21, imgKarta22, _
                  imgKarta23, imgKarta24, imgKarta25, imgKarta26, imgKarta27, imgKarta28, _
                  imgKarta29, imgKarta30, imgKarta31}

        k = Deklar.index
        ' Holds 32 two-character fields, where field i is the card number shown by box i. Box i
        ' sits in column i Mod 8 and row i \ 8, and it shows card 4 * column + row. For example,
        ' box 9 reads Mid(s, 19, 2) = " 5". The click handlers use this same mapping.
        Dim s As String = " 0 4 81216202428 1 5 91317212529 2 6101418222630 3 7111519232731"

        ' A box with no image gets no tooltip and no preview.
        If imgKarta(k).Image IsNot Nothing Then

            ToolTip1.SetToolTip(imgKarta(k), "klikając w kartę wybierzesz ją jako kartę Sygnifikatora")

            ' Single-digit fields keep their leading space, so box 9 loads "Cassino_ 5.bmp". This
            ' is the same name wybierzSygnifikator builds for index 5.
            frmKarta.imgKarta.Image = New System.Drawing.Bitmap(Application.StartupPath + "/Karty/Cassino_" + Mid(s, 2 * Deklar.index + 1, 2) + ".bmp")

            ' s is cut down to the one field. CInt ignores the leading space, so " 5" gives card
            ' 5, whose title reads "6" followed by kar(5).
            s = Mid(s, 2 * Deklar.index + 1, 2)
            frmKarta.Text = " " + (CInt(s) + 1).ToString + "  " + Deklar.kar(CInt(s))

            frmKarta.lblZnaczenie.Text = Deklar.opiskar(CInt(s), 0)
            ' The preview goes on the side opposite the hovered card, so it does not cover that
            ' card. Cards on the right half of this form put it at the left edge of frmEzo, and
            ' the others put it at the right edge. Both use a 20-pixel margin.
            If imgKarta(k).Left > Me.Width / 2 Then

                frmKarta.Left = frmEzo.Left + 20
            Else

                frmKarta.Left = frmEzo.Left + Me.Width - frmKarta.Width - 20
            End If

            ' The preview is centred vertically on this form's height, measured from frmEzo's top,
            ' and then moved down 18 pixels.
            frmKarta.Top = CInt(frmEzo.Top + (Me.Height - frmKarta.Height) / 2) + 18
            frmKarta.Show()
        End If
    End Sub

    ''' <summary>
    ''' Records the clicked card as the significator. On entry, Deklar.index holds the card number
    ''' (0..31) set by a click handler, not the box number.
    ''' </summary>
    Private Sub wybierzSygnifikator()

        ' In the "projektkarty" case, the card goes to frmProjekt and the method returns early.
        ' The frmKarty path below does not run.
        If Deklar.horoskop = "projektkarty" Then
            frmProjekt.imgKarta0.Visible = True
            ' Card files below 10 have a space before the digit, which matches the padded fields
            ' that wyswietlKarte uses.
            If Deklar.index < 10 Then
                frmProjekt.imgKarta0.Image = New System.Drawing.Bitmap(Application.StartupPath + "/Karty/Cassino_ " + Deklar.index.ToString + ".bmp")
            Else
                frmProjekt.imgKarta0.Image = New System.Drawing.Bitmap(Application.StartupPath + "/Karty/Cassino_" + Deklar.index.ToString + ".bmp")
            End If

            frmProjekt.lblSygnifikator.Text = "Posługując się suwakami lub także myszą zmień rozmiar wybranej karty Sygnifikatora i umieść ją we właściwym miejscu układu."

            ' These are fixed starting values for frmProjekt's controls when the significator is
            ' placed. The index text "1" matches tas slot 1 filled below.
            frmProjekt.numKarta.Value = 2

            frmProjekt.numZnaczenie.Value = 1

            frmProjekt.txtIndex.Text = "1"
            frmProjekt.txtX.Text = "18"
            frmProjekt.txtY.Text = "18"
            frmProjekt.txtWidth.Text = "36"
            frmProjekt.txtHeight.Text = "56"
            frmProjekt.cmdKarta.Enabled = True

            ' syg is the 1-based card number, so card 0 becomes 1. It must be saved before
            ' Deklar.index is reset on the next lines.
            Deklar.syg = Deklar.index + 1

            Deklar.wybierz = False
            ' With index reset to 0, tas(Deklar.index + 1) on the next line is slot 1, so the
            ' significator always takes the first slot here.
            Deklar.index = 0

            Deklar.tas(Deklar.index + 1) = Deklar.syg



            ' The flag is set at tarwla(syg), the card's 1-based number, because tas(1) was just
            ' given syg.
            Deklar.tarwla(Deklar.tas(Deklar.index + 1)) = True

            Deklar.toolcik(1) = "Sygnifikator Układu"
            frmProjekt.txtZnaczenie.Text = Deklar.toolcik(1)

            frmProjekt.Enabled = True
            ' Both the preview and this grid close. Exit Sub keeps the frmKarty path from running
            ' as well.
            frmKarta.Close()
            Me.Close()
            Exit Sub

        End If

        ' The same file naming as above, with a space before single digits.
        If Deklar.index < 10 Then

            frmKarty.imgSygnifikator.Image = New System.Drawing.Bitmap(Application.StartupPath + "/Karty/Cassino_ " + Deklar.index.ToString + ".bmp")

        Else

            frmKarty.imgSygnifikator.Image = New System.Drawing.Bitmap(Application.StartupPath + "/Karty/Cassino_" + Deklar.index.ToString + ".bmp")

        End If

        ' The same 1-based numbering as in the frmProjekt branch. The tar loop below matches on
        ' this value.
        Deklar.syg = Deklar.index + 1

        ' Once wybierz is cleared, later clicks on this grid only set Deklar.index and no longer
        ' call this method.
        Deklar.wybierz = False

        ' The preview of the clicked card is hidden too; left open it stayed over frmKarty.
        frmKarta.Hide()
        ' frmEzo is hidden while this form closes and frmKarty is prepared. It is shown again only
        ' after frmKarty's caption, checkbox and window are set.
        frmEzo.Hide()
        Me.Close()

        frmEzo.Text = "EZOTERYK 2.0 DEMO"
        frmKarty.chkSygnifikator.Checked = True

        frmKarty.Show()
        frmEzo.Show()

        ' lt bounds the search and shift below to tar(1..32), and tar(lt) receives syg.
        Deklar.lt = 32
        Deklar.lk = 31
        Deklar.lz = 1
        ' Moves the significator to the end of tar(1..32) and keeps the others in order. For
        ' example, if syg is at k = 2, entries 3..32 shift down one place and tar(32) gets syg.
        ' This assumes syg appears in tar, upright or reversed. If it does not, nothing shifts and
        ' tar(32) is simply overwritten.
        For k As Int16 = 1 To Deklar.lt
            ' Math.Abs lets a negative entry for the card match as well as a positive one.
            If Math.Abs(Deklar.tar(k)) = Deklar.syg Then

                For l As Int16 = k To Deklar.lt - 1

                    Deklar.tar(l) = Deklar.tar(l + 1)

                Next
                Exit For

            End If
        Next

        Deklar.tar(Deklar.lt) = Deklar.syg
        Deklar.sygnifik = "U"

    End Sub

   
    ''' <summary>
    ''' Each activation pins the form to the top-left corner of its parent and sets Deklar.forma.
    ''' Resize only lays out the cards while forma is "Karty0".
    ''' </summary>
    Private Sub frmKarty0_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Deklar.odkryj = Nothing

        Me.Left = 0
        Me.Top = 0

        Deklar.forma = "Karty0"

    End Sub

    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    ''' <summary>
    ''' Setting MdiParent again in Load assigns the same parent that New already set.
    ''' </summary>
    Private Sub frmKarty0_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.MdiParent = frmEzo

        Me.BackColor = Deklar.wybraneTloK

        ' Fills the unscaled layout, in which box i sits in column i Mod 8 and row i / 8 rounded
        ' down by Int. For example, box 9 gets Left 100 + 101 * 1 = 201 and Top 12 + 148 * 1 =
        ' 160. Each card is 84 by 130, so the columns are 17 pixels apart and the rows 18 pixels
        ' apart.
        For i As Int16 = 0 To 31

            Deklar.kartaW(i) = 84
            Deklar.kartaH(i) = 130
            Deklar.kartaL(i) = 100 + 101 * (i Mod 8)
            Deklar.kartaT(i) = 12 + 148 * Int(i / 8)

        Next

    End Sub

    ''' <summary>
    ''' When the pointer moves from a card onto the form background, the preview is hidden. Another
    ''' card's MouseEnter shows it again.
    ''' </summary>
    Private Sub frmKarty0_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        If frmKarta.Visible Then
            frmKarta.Hide()
        End If
    End Sub


    ''' <summary>
    ''' Click handlers set Deklar.index to the card number of their box, taken from the table in
    ''' wyswietlKarte. Without wybierz, a click changes only Deklar.index.
    ''' </summary>
    Private Sub imgKarta0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta0.Click
        Deklar.index = 0
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    ''' <summary>
    ''' Box 1 is column 1, row 0, so it holds card 4 * 1 + 0 = 4.
    ''' </summary>
    Private Sub imgKarta1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta1.Click
        Deklar.index = 4
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta2.Click
        Deklar.index = 8
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta3.Click
        Deklar.index = 12
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta4.Click
        Deklar.index = 16
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta5.Click
        Deklar.index = 20
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta6.Click
        Deklar.index = 24
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta7.Click
        Deklar.index = 28
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    ''' <summary>
    ''' Box 8 is column 0, row 1, so it holds card 1.
    ''' </summary>
    Private Sub imgKarta8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta8.Click
        Deklar.index = 1
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta9.Click
        Deklar.index = 5
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta10.Click
        Deklar.index = 9
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta11.Click
        Deklar.index = 13
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta12.Click
        Deklar.index = 17
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta13.Click
        Deklar.index = 21
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta14.Click
        Deklar.index = 25
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta15.Click
        Deklar.index = 29
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta16.Click
        Deklar.index = 2
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta17.Click
        Deklar.index = 6
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta18.Click
        Deklar.index = 10
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta19.Click
        Deklar.index = 14
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta20.Click
        Deklar.index = 18
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta21.Click
        Deklar.index = 22
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta22.Click
        Deklar.index = 26
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta23.Click
        Deklar.index = 30
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta24.Click
        Deklar.index = 3
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta25.Click
        Deklar.index = 7
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta26.Click
        Deklar.index = 11
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta27.Click
        Deklar.index = 15
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta28.Click
        Deklar.index = 19
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta29.Click
        Deklar.index = 23
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta30.Click
        Deklar.index = 27
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    Private Sub imgKarta31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta31.Click
        Deklar.index = 31
        If Deklar.wybierz Then
            wybierzSygnifikator()
        End If
    End Sub

    ''' <summary>
    ''' Hover handlers set the box number itself, and wyswietlKarte maps it to the card number. This
    ''' is unlike the click handlers, which store the card number.
    ''' </summary>
    Private Sub imgKarta0_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta0.MouseEnter
        Deklar.index = 0
        wyswietlKarte()
    End Sub

    Private Sub imgKarta1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta1.MouseEnter
        Deklar.index = 1
        wyswietlKarte()
    End Sub

    Private Sub imgKarta2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta2.MouseEnter
        Deklar.index = 2
        wyswietlKarte()
    End Sub

    Private Sub imgKarta3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta3.MouseEnter
        Deklar.index = 3
        wyswietlKarte()
    End Sub

    Private Sub imgKarta4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta4.MouseEnter
        Deklar.index = 4
        wyswietlKarte()
    End Sub

    Private Sub imgKarta5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta5.MouseEnter
        Deklar.index = 5
        wyswietlKarte()
    End Sub

    Private Sub imgKarta6_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta6.MouseEnter
        Deklar.index = 6
        wyswietlKarte()
    End Sub

    Private Sub imgKarta7_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta7.MouseEnter
        Deklar.index = 7
        wyswietlKarte()
    End Sub

    Private Sub imgKarta8_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta8.MouseEnter
        Deklar.index = 8
        wyswietlKarte()
    End Sub

    Private Sub imgKarta9_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta9.MouseEnter
        Deklar.index = 9
        wyswietlKarte()
    End Sub

    Private Sub imgKarta10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta10.MouseEnter
        Deklar.index = 10
        wyswietlKarte()
    End Sub

    Private Sub imgKarta11_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta11.MouseEnter
        Deklar.index = 11
        wyswietlKarte()
    End Sub

    Private Sub imgKarta12_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta12.MouseEnter
        Deklar.index = 12
        wyswietlKarte()
    End Sub

    Private Sub imgKarta13_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta13.MouseEnter
        Deklar.index = 13
        wyswietlKarte()
    End Sub

    Private Sub imgKarta14_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta14.MouseEnter
        Deklar.index = 14
        wyswietlKarte()
    End Sub

    Private Sub imgKarta15_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta15.MouseEnter
        Deklar.index = 15
        wyswietlKarte()
    End Sub

    Private Sub imgKarta16_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta16.MouseEnter
        Deklar.index = 16
        wyswietlKarte()
    End Sub

    Private Sub imgKarta17_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta17.MouseEnter
        Deklar.index = 17
        wyswietlKarte()
    End Sub

    Private Sub imgKarta18_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta18.MouseEnter
        Deklar.index = 18
        wyswietlKarte()
    End Sub

    Private Sub imgKarta19_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta19.MouseEnter
        Deklar.index = 19
        wyswietlKarte()
    End Sub

    Private Sub imgKarta20_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta20.MouseEnter
        Deklar.index = 20
        wyswietlKarte()
    End Sub

    Private Sub imgKarta21_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta21.MouseEnter
        Deklar.index = 21
        wyswietlKarte()
    End Sub

    Private Sub imgKarta22_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta22.MouseEnter
        Deklar.index = 22
        wyswietlKarte()
    End Sub

    Private Sub imgKarta23_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta23.MouseEnter
        Deklar.index = 23
        wyswietlKarte()
    End Sub

    Private Sub imgKarta24_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta24.MouseEnter
        Deklar.index = 24
        wyswietlKarte()
    End Sub

    Private Sub imgKarta25_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta25.MouseEnter
        Deklar.index = 25
        wyswietlKarte()
    End Sub

    Private Sub imgKarta26_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta26.MouseEnter
        Deklar.index = 26
        wyswietlKarte()
    End Sub

    Private Sub imgKarta27_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta27.MouseEnter
        Deklar.index = 27
        wyswietlKarte()
    End Sub

    Private Sub imgKarta28_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta28.MouseEnter
        Deklar.index = 28
        wyswietlKarte()
    End Sub

    Private Sub imgKarta29_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta29.MouseEnter
        Deklar.index = 29
        wyswietlKarte()
    End Sub

    Private Sub imgKarta30_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta30.MouseEnter
        Deklar.index = 30
        wyswietlKarte()
    End Sub

    Private Sub imgKarta31_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKarta31.MouseEnter
        Deklar.index = 31
        wyswietlKarte()
    End Sub

    ''' <summary>
    ''' Scales the base geometry from Load onto the current form size. It only runs while
    ''' Deklar.forma is "Karty0".
    ''' </summary>
    Private Sub frmKarty0_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

        Dim imgKarta() As PictureBox = New PictureBox() {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, _
            imgKarta5, imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, _
            imgKarta11, imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, _
            imgKarta17, imgKarta18, imgKarta19, imgKarta20, imgKarta21, imgKarta22, _
            imgKarta23, imgKarta24, imgKarta25, imgKarta26, imgKarta27, imgKarta28, _
            imgKarta29, imgKarta30, imgKarta31}

        ' While a card is being chosen for a horoskop value starting with "projekt", the layout is
        ' left untouched.
        If (Deklar.wybierz And Mid(Deklar.horoskop, 1, 7) = "projekt") Then Exit Sub
        If Deklar.forma = "Karty0" Then

            If Deklar.lupka Then

                ' The base layout assumes a 990 by 636 form. For example, a width of 1485 and a
                ' height of 954 give a scale of 1.5 on both axes.
                Deklar.skalaX = Me.Width / 990
                Deklar.skalaY = Me.Height / 636

            Else

                Deklar.skalaX = 1
                Deklar.skalaY = 1

            End If

            ' A zero scale would shrink every card to nothing, so the layout is skipped in that
            ' case.
            If Deklar.skalaX = 0 Or Deklar.skalaY = 0 Then Exit Sub

            For i As Int16 = 0 To 31

                ' Width and height both use skalaY so the cards keep their 84:130 shape. Only Left
                ' uses skalaX. At scale 1.5, box 9 becomes 126 by 195 at Left 302 and Top 240,
                ' with CInt rounding 301.5 to even.
                imgKarta(i).Width = CInt(Deklar.kartaW(i) * Deklar.skalaY)

                imgKarta(i).Height = CInt(Deklar.kartaH(i) * Deklar.skalaY)

                imgKarta(i).Left = CInt(Deklar.kartaL(i) * Deklar.skalaX)
                imgKarta(i).Top = CInt(Deklar.kartaT(i) * Deklar.skalaY)

            Next
            ' The bottom label is kept 15 scaled pixels above the form's bottom edge. Its size and
            ' font are scaled the same way.
            lblCartamundi.Left = 6 * Deklar.skalaX
            lblCartamundi.Top = Me.Height - CInt(15 * Deklar.skalaY)
            lblCartamundi.Width = 498 * Deklar.skalaX
            lblCartamundi.Height = 12 * Deklar.skalaY

            lblCartamundi.Font = New Font(lblCartamundi.Font.Name, 6.75 * Deklar.skalaY, lblCartamundi.Font.Style, lblCartamundi.Font.Unit)

            ' The form is sized to frmEzo from inside its own Resize handler. If the size changes,
            ' Resize is raised again and the scale is worked out from the new size.
            Me.Width = frmEzo.Width - 20
            Me.Height = frmEzo.Height - 43


        End If
    End Sub

End Class
