''' <summary>
''' Shows 24 card pictures in a six-by-four grid inside frmEzo, previews a card in frmKarta when the
''' pointer enters it, and, while the shared wybierz flag is set, takes a clicked card as the
''' significator. Hover handlers put the picture-box position into the shared index, and
''' wyswietlKarte maps that position to a card number; click handlers put the card number into index
''' directly, using the same mapping. Selection has two paths: in "projektkarty" mode it seeds
''' frmProjekt and the tas, tarwla and toolcik arrays, otherwise it opens frmKarty and moves the
''' card to the end of tar. Load fills base geometry in kartaW/H/L/T, which Resize scales only after
''' Activated has set forma to "Karty2".
''' </summary>
Public Class frmKarty2
    ''' <summary>
    ''' k keeps the picture-box position of the card last hovered, copied from the shared index in
    ''' wyswietlKarte.
    ''' </summary>
    Dim x, k As Short, ile As Short = 0
    Dim ok As Boolean

    Private Sub wyswietlKarte()
        ' The array lets a position number pick its control, so element n must be imgKarta n for
        ' both the image check and the tooltip below.
        Dim imgKarta(23) As PictureBox
        imgKarta(0) = Me.imgKarta0
        imgKarta(1) = Me.imgKarta1
        imgKarta(2) = Me.imgKarta2

        imgKarta(3) = Me.imgKarta3
        imgKarta(4) = Me.imgKarta4
        imgKarta(5) = Me.imgKarta5

        imgKarta(6) = Me.imgKarta6
        imgKarta(7) = Me.imgKarta7
        imgKarta(8) = Me.imgKarta8

        imgKarta(9) = Me.imgKarta9
        imgKarta(10) = Me.imgKarta10
        imgKarta(11) = Me.imgKarta11

        imgKarta(12) = Me.imgKarta12
        imgKarta(13) = Me.imgKarta13
        imgKarta(14) = Me.imgKarta14

        imgKarta(15) = Me.imgKarta15
        imgKarta(16) = Me.imgKarta16
        imgKarta(17) = Me.imgKarta17

        imgKarta(18) = Me.imgKarta18
        imgKarta(19) = Me.imgKarta19
        imgKarta(20) = Me.imgKarta20

        imgKarta(21) = Me.imgKarta21
        imgKarta(22) = Me.imgKarta22
        imgKarta(23) = Me.imgKarta23

        k = index
        Dim a As String
        ' Each two-character slot holds the space-padded card number shown at one grid position,
        ' with slot n at characters 2n+1 and 2n+2; position 7 reads " 5" and position 12 reads "
        ' 2". Cards run down the columns, so positions 0 to 5 hold cards 0, 4, 8, 12, 16, 20, the
        ' same numbers the click handlers assign.
        a = " 0 4 8121620 1 5 9131721 2 610141822 3 711151923"
        ' An empty picture box gets no tooltip and no preview.
        If imgKarta(k).Image Is Nothing Then Exit Sub
        ToolTip1.SetToolTip(imgKarta(k), "klikając w kartę wybierzesz ją jako kartę Sygnifikatora")
        ' The padded slot goes straight into the file name, so a single-digit card loads a name
        ' such as "Cassino_ 5.bmp" with a space, matching the names wybierzSygnifikator builds.
        frmKarta.imgKarta.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Karty/Cassino_" & Mid(a, 2 * index + 1, 2) & ".bmp")
        a = Mid(a, 2 * index + 1, 2)
        ' The title shows the card as a 1-based number, while kar and opiskar are indexed by the
        ' 0-based card number.
        frmKarta.Text = " " & (CInt(a) + 1).ToString & "  " & kar(CInt(a))
        frmKarta.lblZnaczenie.Text = opiskar(CInt(a), 0)
        ' The preview goes on the half of the frame opposite the hovered card: a card past the
        ' middle of this form puts it 20 pixels from frmEzo's left edge, otherwise it goes 20
        ' pixels short of the right edge, measured with this form's width.
        If imgKarta(k).Left > Me.Width / 2 Then frmKarta.Left = frmEzo.Left + 20 Else frmKarta.Left = frmEzo.Left + Me.Width - frmKarta.Width - 20
        ' Vertically centred on this form's height, offset from frmEzo's top, then moved down 18
        ' pixels.
        frmKarta.Top = CInt(frmEzo.Top + (Me.Height - frmKarta.Height) / 2) + 18
        frmKarta.Show()
    End Sub

    ''' <summary>
    ''' Expects index to hold the 0-based card number set by a click handler; syg becomes the
    ''' 1-based number, so card 4 gives syg 5.
    ''' </summary>
    Private Sub wybierzSygnifikator()

        Dim i As Short
        If horoskop = "projektkarty" Then
            frmProjekt.imgKarta0.Visible = True
            If index < 10 Then
                ' Cards below 10 get a space after "Cassino_", the same padded name wyswietlKarte
                ' uses.
                frmProjekt.imgKarta0.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Karty/Cassino_ " & index.ToString & ".bmp")
            Else
                frmProjekt.imgKarta0.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Karty/Cassino_" & index.ToString & ".bmp")
            End If

            frmProjekt.lblSygnifikator.Text =
                "Posługując się suwakami lub także myszą zmień rozmiar wybranej karty Sygnifikatora i umieść ją " &
                "we właściwym miejscu układu."
            ' Fixed starting values for the project editor: the significator is entry 1, placed at
            ' 18,18 with size 36 by 56.
            frmProjekt.numKarta.Value = 2
            frmProjekt.numZnaczenie.Value = 1
            frmProjekt.txtIndex.Text = "1"
            frmProjekt.txtX.Text = "18"
            frmProjekt.txtY.Text = "18"
            frmProjekt.txtWidth.Text = "36"
            frmProjekt.txtHeight.Text = "56"
            frmProjekt.cmdKarta.Enabled = True
            syg = index + 1
            ' With wybierz cleared, later clicks only set index and no longer call this method.
            wybierz = False

            ' KARTA SYGNIFIKATOR JAKO PIERWSZA NA LISCIE UKŁADU 
            index = 0
            'KLASYFIKACJA KART
            tas(index + 1) = syg
            ' tas starts with the significator in slot 1, and tarwla, indexed by the 1-based card
            ' number, marks that card as taken.
            tarwla(tas(index + 1)) = True
            toolcik(1) = "Sygnifikator Układu"
            frmProjekt.txtZnaczenie.Text = toolcik(1)
            ' frmProjekt is enabled again before the preview and this form close; Exit Sub keeps
            ' the frmKarty path below from running.
            frmProjekt.Enabled = True
            frmKarta.Close()
            Me.Close()
            Exit Sub
        End If

        If index < 10 Then
            frmKarty.imgSygnifikator.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Karty/Cassino_ " & index.ToString & ".bmp")
        Else
            frmKarty.imgSygnifikator.Image = New System.Drawing.Bitmap(Application.StartupPath & "/Karty/Cassino_" & index.ToString & ".bmp")
        End If
        syg = index + 1
        wybierz = False
        ' The preview of the clicked card is hidden too; left open it stayed over frmKarty.
        frmKarta.Hide()
        frmEzo.Hide()
        Me.Close()

        ' frmKarty is shown, with its significator box checked, before frmEzo is shown again.
        frmEzo.Text = "EZOTERYK 2.0 DEMO"
        frmKarty.chkSygnifikator.Checked = True
        frmKarty.Show()
        frmEzo.Show()

        ' lt is the last slot of tar; the removal loop and the final store both depend on it being
        ' 24.
        lt = 24
        lk = 23
        lz = 1

        ''''''''''''''''''''''''''''' USUWANIE SYGNIFIKATORA ''''''''''''''''''''''''''''''
        For i = 1 To lt
            ' The sign is ignored, so a negative entry for the same card also matches, and only
            ' the first match is removed. Everything after it moves up one place: with syg 5 found
            ' at slot 2, slots 3 to 24 shift into 2 to 23, and slot 24 is then free for the store
            ' below. If no entry matches, nothing shifts and slot 24 is simply overwritten.
            If Math.Abs(tar(i)) = syg Then
                For a As Short = i To lt - 1
                    tar(a) = tar(a + 1)
                Next
                Exit For
            End If
        Next
        ' DODANIE SYGNIFIKATORA NA KONIEC ŚCIEŻKI - MUSI BYĆ NA KONCU !!!!
        tar(lt) = CShort(syg)
        sygnifik = "U"
    End Sub

    Private Sub frmKarty2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activation clears odkryj, pins this child to the top-left of frmEzo, and sets forma,
        ' which Resize checks before it rescales anything.
        odkryj = Nothing
        Left = 0 : Top = 0
        forma = "Karty2"
    End Sub

    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    Private Sub frmKarty2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = frmEzo
        BackColor = wybraneTloK
        ' Base layout for a 990 by 636 form, six cards per row: card 7 is at column 1, row 1, so
        ' its left is 186 + 101 = 287 and its top is 17 + 147 = 164, with size 84 by 130.
        For i As Short = 0 To 23
            kartaW(i) = 84
            kartaH(i) = 130
            kartaL(i) = 186 + 101 * ((CType(i Mod 6, Short)))
            kartaT(i) = 17 + 147 * Int(i / 6)
        Next
    End Sub

    ''' <summary>
    ''' The form's own MouseEnter fires when the pointer moves from a card onto the background, so
    ''' the preview disappears once no card is under the pointer.
    ''' </summary>
    Private Sub frmKarty0_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        If frmKarta.Visible Then frmKarta.Hide()
    End Sub
    ''' <summary>
    ''' Click handlers store the card number shown at that position rather than the position itself;
    ''' box 1 sets 4 and box 6 sets 1, following the slot string in wyswietlKarte.
    ''' </summary>
    Private Sub imgKarta0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta0.Click
        index = 0
        If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta1.Click
        index = 4
        If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta2.Click
        index = 8 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta3.Click
        index = 12 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta4.Click
        index = 16 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta5.Click
        index = 20 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta6.Click
        index = 1 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta7.Click
        index = 5 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta8.Click
        index = 9 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta9.Click
        index = 13 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta10.Click
        index = 17 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta11.Click
        index = 21 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta12.Click
        index = 2 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta13.Click
        index = 6 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta14.Click
        index = 10 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta15.Click
        index = 14 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta16.Click
        index = 18 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta17.Click
        index = 22 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta18.Click
        index = 3 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta19.Click
        index = 7 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta20.Click
        index = 11 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta21.Click
        index = 15 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta22.Click
        index = 19 : If wybierz Then wybierzSygnifikator()
    End Sub
    Private Sub imgKarta23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta23.Click
        index = 23 : If wybierz Then wybierzSygnifikator()
    End Sub
    ''' <summary>
    ''' Hover handlers store the box position, which wyswietlKarte turns into a card number through
    ''' its slot string.
    ''' </summary>
    Private Sub imgKarta0_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta0.MouseEnter
        index = 0 : wyswietlKarte()
    End Sub
    Private Sub imgKarta1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta1.MouseEnter
        index = 1 : wyswietlKarte()
    End Sub
    Private Sub imgKarta2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta2.MouseEnter
        index = 2 : wyswietlKarte()
    End Sub
    Private Sub imgKarta3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta3.MouseEnter
        index = 3 : wyswietlKarte()
    End Sub
    Private Sub imgKarta4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta4.MouseEnter
        index = 4 : wyswietlKarte()
    End Sub
    Private Sub imgKarta5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta5.MouseEnter
        index = 5 : wyswietlKarte()
    End Sub
    Private Sub imgKarta6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta6.MouseEnter
        index = 6 : wyswietlKarte()
    End Sub
    Private Sub imgKarta7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta7.MouseEnter
        index = 7 : wyswietlKarte()
    End Sub
    Private Sub imgKarta8_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta8.MouseEnter
        index = 8 : wyswietlKarte()
    End Sub
    Private Sub imgKarta9_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta9.MouseEnter
        index = 9 : wyswietlKarte()
    End Sub
    Private Sub imgKarta10_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta10.MouseEnter
        index = 10 : wyswietlKarte()
    End Sub
    Private Sub imgKarta11_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta11.MouseEnter
        index = 11 : wyswietlKarte()
    End Sub
    Private Sub imgKarta12_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta12.MouseEnter
        index = 12 : wyswietlKarte()
    End Sub
    Private Sub imgKarta13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta13.MouseEnter
        index = 13 : wyswietlKarte()
    End Sub
    Private Sub imgKarta14_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta14.MouseEnter
        index = 14 : wyswietlKarte()
    End Sub
    Private Sub imgKarta15_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta15.MouseEnter
        index = 15 : wyswietlKarte()
    End Sub
    Private Sub imgKarta16_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta16.MouseEnter
        index = 16 : wyswietlKarte()
    End Sub
    Private Sub imgKarta17_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta17.MouseEnter
        index = 17 : wyswietlKarte()
    End Sub
    Private Sub imgKarta18_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta18.MouseEnter
        index = 18 : wyswietlKarte()
    End Sub
    Private Sub imgKarta19_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta19.MouseEnter
        index = 19 : wyswietlKarte()
    End Sub
    Private Sub imgKarta20_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta20.MouseEnter
        index = 20 : wyswietlKarte()
    End Sub
    Private Sub imgKarta21_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta21.MouseEnter
        index = 21 : wyswietlKarte()
    End Sub
    Private Sub imgKarta22_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta22.MouseEnter
        index = 22 : wyswietlKarte()
    End Sub
    Private Sub imgKarta23_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta23.MouseEnter
        index = 23 : wyswietlKarte()
    End Sub

    Private Sub frmKarty2_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Dim a(23) As PictureBox
        a(0) = Me.imgKarta0
        a(1) = Me.imgKarta1
        a(2) = Me.imgKarta2

        a(3) = Me.imgKarta3
        a(4) = Me.imgKarta4
        a(5) = Me.imgKarta5

        a(6) = Me.imgKarta6
        a(7) = Me.imgKarta7
        a(8) = Me.imgKarta8

        a(9) = Me.imgKarta9
        a(10) = Me.imgKarta10
        a(11) = Me.imgKarta11

        a(12) = Me.imgKarta12
        a(13) = Me.imgKarta13
        a(14) = Me.imgKarta14

        a(15) = Me.imgKarta15
        a(16) = Me.imgKarta16
        a(17) = Me.imgKarta17

        a(18) = Me.imgKarta18
        a(19) = Me.imgKarta19
        a(20) = Me.imgKarta20

        a(21) = Me.imgKarta21
        a(22) = Me.imgKarta22
        a(23) = Me.imgKarta23

        ' Scaling is skipped while a project significator is still being chosen, and before
        ' Activated has set forma to "Karty2".
        If wybierz And Mid(horoskop, 1, 7) = "projekt" Then GoTo pozniej
        If forma <> "Karty2" Then GoTo pozniej

        If lupka Then
            ' With lupka set, the scale is the current size over the 990 by 636 base; a 1980 by
            ' 1272 form gives 2 and 2, so card 7 lands at 574, 328 with size 168 by 260.
            skalaX = Me.Width / 990.0
            skalaY = Me.Height / 636.0
        Else
            skalaX = 1 : skalaY = 1
        End If
        ' A zero width or height would give a zero scale and collapse every card, so that case
        ' leaves the layout as it is.
        If skalaX = 0 Or skalaY = 0 Then GoTo pozniej

        For i As Int16 = 0 To 23
            ' Width and height both use skalaY, so cards keep their 84 to 130 shape even when the
            ' form is stretched more in one direction.
            a(i).Width = kartaW(i) * skalaY
            a(i).Height = kartaH(i) * skalaY

            a(i).Left = kartaL(i) * skalaX
            a(i).Top = kartaT(i) * skalaY
        Next

        lblCartamundi.Left = 6 * skalaX
        ' The label stays anchored 15 scaled pixels above the form's bottom edge.
        lblCartamundi.Top = Me.Height - CInt(15 * skalaY)
        lblCartamundi.Width = 498 * skalaX
        lblCartamundi.Height = 12 * skalaY

        ' A new Font is built at each resize so the label text scales from its 6.75-point base.
        lblCartamundi.Font = New Font(lblCartamundi.Font.Name, 6.75 * skalaY, lblCartamundi.Font.Style, lblCartamundi.Font.Unit)
        ' The form is fitted to frmEzo even when lupka is off; if this changes the size, Resize
        ' runs again and rescales from the new size.
        Me.Width = frmEzo.Width - 20
        Me.Height = frmEzo.Height - 43
pozniej:
    End Sub
End Class
