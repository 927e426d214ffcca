''' <summary>
''' Shows a one- or three-rune layout on a child window of frmEzo, with three picture slots and
''' captions placed from design coordinates that Resize scales against a 990 by 609 size. On
''' activation, wczytajRunyLocal fills the coordinate arrays and captions for the layout named in
''' układ, and Resize then lays out the controls. Each slot then loads its drawn picture from runka,
''' or, in the own layout set by wlasny, stays empty until it is clicked. A click inserts the rune
''' picked in frmWłasnyRuny or removes it, and when k slots are filled the result menus of frmEzo
''' appear. Hovering sets index through MouseEnter, and the following MouseMove shows the rune and
''' its meaning in frmKamien; tar holds each rune number from index 1 while slots count from 0,
''' negative when reversed.
''' </summary>
Public Class frmRuny1
    ''' <summary>
    ''' Count of slots filled by clicks in the own layout: wstawRune raises it on insert, lowers it
    ''' on removal and treats the layout as complete when it equals k.
    ''' </summary>
    Dim ile As Short = 0
    ''' <summary>
    ''' Left edge of the hovered slot, already scaled, which wyswietlZnaczenie compares with half of
    ''' frmEzo's width to choose a side for frmKamien.
    ''' </summary>
    Private pozycjaX As Short


    Private imgRuna() As PictureBox = New PictureBox() {imgRuna0, imgRuna1, imgRuna2}
    Private lblRuna() As Label = New Label() {lblRuna0, lblRuna1, lblRuna2}

    ''' <summary>
    ''' Fills the shared arrays at design size: slot geometry in the karta arrays, and caption
    ''' geometry in the label arrays, with entries 0 to 2 for the slots and 4 to 6 for the question,
    ''' date and layout name. It also fills the caption texts from row 2, 3 or 4 of runukł. Only
    ''' Resize moves the controls, so it must run after this.
    ''' </summary>
    Private Sub wczytajRunyLocal()


        lblPytanie.Text = "Pytanie: " & pytanko
        lblData.Text = "Data: " & datadew

        lblUkład.Text = UCase$(układ)
        ' Runa Odyna has one rune, so the numbered captions are hidden; this test uses the
        ' upper-cased text, while the branches below compare układ with exact case.
        lblRuna0.Visible = lblUkład.Text <> "RUNA ODYNA"
        lblRuna1.Visible = lblUkład.Text <> "RUNA ODYNA"
        lblRuna2.Visible = lblUkład.Text <> "RUNA ODYNA"
        lblRuna0.Text = Nothing
        lblRuna1.Text = Nothing
        lblRuna2.Text = Nothing

        ' Top, width and height are shared by all three slots and only the left edges differ by
        ' layout, so a name matching no branch keeps the left edges of the previous call.
        For i As Short = 0 To 2
            kartaT(i) = 160
            kartaW(i) = 202
            kartaH(i) = 240
            labelT(i) = 420
            labelW(i) = 240
            labelH(i) = 19
        Next i
        If układ = "Runa Odyna" Then
            ' Only slot 0 is placed, in the middle; slots 1 and 2 keep their previous left edges,
            ' and slot 0 is raised so it is drawn above them.
            kartaL(0) = 393
            labelL(0) = 374
            imgRuna0.BringToFront()
        ElseIf układ = "Trzy Norny" Then
            ' Slot 0 is at the right (736), slot 1 in the middle and slot 2 at the left (50), so
            ' positions 1, 2, 3 read from right to left.
            lblRuna0.Text = "1 - " & runukł(2, 1)
            lblRuna1.Text = "2 - " & runukł(2, 2)
            lblRuna2.Text = "3 - " & runukł(2, 3)
            kartaL(0) = 736
            kartaL(1) = 393
            kartaL(2) = 50
            labelL(0) = 722
            labelL(1) = 374
            labelL(2) = 28
        ElseIf układ = "Trzy runy I" Then
            ' Here the middle slot 0 carries position 3, the left slot 1 position 1 and the right
            ' slot 2 position 2.
            lblRuna2.Text = "2 - " & runukł(3, 2)
            lblRuna1.Text = "1 - " & runukł(3, 1)
            lblRuna0.Text = "3 - " & runukł(3, 3)
            kartaL(0) = 393
            kartaL(1) = 50
            kartaL(2) = 736
            labelL(0) = 374
            labelL(1) = 28
            labelL(2) = 722
        ElseIf układ = "Trzy runy II" Then
            ' Slots run 0, 1, 2 from left to right while their positions are 3, 2, 1, so position
            ' 1 is on the right.
            lblRuna2.Text = "1 - " & runukł(4, 1)
            lblRuna1.Text = "2 - " & runukł(4, 2)
            lblRuna0.Text = "3 - " & runukł(4, 3)
            kartaL(0) = 50
            kartaL(1) = 393
            kartaL(2) = 736
            labelL(0) = 28
            labelL(1) = 374
            labelL(2) = 722
        End If
        '-----------------------------Pytanie---------
        lblPytanie.Text = "Pytanie: " & pytanko
        labelL(4) = 46
        labelT(4) = 16
        labelW(4) = 68
        labelH(4) = 21
        '-----------------------------Data------------
        lblData.Text = "Data: " & datadew
        labelL(5) = 732
        labelT(5) = 16
        labelW(5) = 48
        labelH(5) = 21
        '-----------------------------Układ-----------
        lblUkład.Text = UCase$(układ)
        labelL(6) = 323
        labelT(6) = 58
        labelW(6) = 342
        ' 30, not the designer's 23: Mono draws no line of the 18-point title in a label lower
        ' than the line, so after Resize the layout's name was gone from the screen.
        labelH(6) = 30
        blokuj = False

    End Sub

    ''' <summary>
    ''' Inserts the rune chosen in frmWłasnyRuny into the empty hovered slot, or clears it when
    ''' filled, then updates the result menus; it acts only in the own layout, with los other than L
    ''' and mnuWykresl visible.
    ''' </summary>
    Private Sub wstawRune()
        Dim imgRuna As PictureBox() = New PictureBox() {imgRuna0, imgRuna1, imgRuna2}

        If Not wlasny Or los = "L" Or Not frmEzo.mnuWykresl.Visible Then Exit Sub

        If imgRuna(index).Image Is Nothing Then
            ' The picked picture is copied into a new bitmap, and the scroll bar's value, made
            ' positive, becomes the rune number in tar one place above the slot index.
            imgRuna(index).Image = New Bitmap(frmWłasnyRuny.imgRuna.Image)
            tar(index + 1) = Math.Abs(frmWłasnyRuny.vscTalia.Value)
            If odwrócenie Then
                ' When nieodwracalne is False, runes 7, 9 to 13, 16, 22 and 23 stay upright with a
                ' warning; otherwise, with odwrócenie on, the rune is stored negative and runka
                ' names the reversed file ending in o.jpg.
                If Not (Not nieodwracalne And (Math.Abs(tar(index + 1)) = 7 Or (Math.Abs(tar(index + 1)) > 8 And Math.Abs(tar(index + 1)) < 14) Or Math.Abs(tar(index + 1)) = 16 Or Math.Abs(tar(index + 1)) = 22 Or Math.Abs(tar(index + 1)) = 23)) Then
                    ' Str$ puts a space before a positive number and Right keeps two characters,
                    ' so rune 7 gives Runa 7.jpg with a space and rune 12 gives Runa12.jpg.
                    runka(index) = Application.StartupPath & "/Runy/Runa" & Strings.Right(Str$(Math.Abs(tar(index + 1))), 2) & "o.jpg"
                    tar(index + 1) = -tar(index + 1)
                Else
                    MsgBox("Zostało wybrane nieodwracanie run nieodwracalnych. Runa zostanie wstawiona w pozycji nieodwróconej", MsgBoxStyle.Exclamation, "Rozkład własny run")
                    runka(index) = Application.StartupPath & "/Runy/Runa" & Strings.Right(Str$(Math.Abs(tar(index + 1))), 2) & ".jpg"
                    ' The upright picture is loaded from file in place of the copy taken from
                    ' frmWłasnyRuny.
                    imgRuna(index).Image = New Bitmap(runka(index))
                End If
            Else
                runka(index) = Application.StartupPath & "/Runy/Runa" & Strings.Right(Str$(Math.Abs(tar(index + 1))), 2) & ".jpg"
            End If
            If tar(index + 1) > 0 Then
                toolcik(index + 1) = runa0(tar(index + 1)) & " - " & runa0a(tar(index + 1))
            ElseIf tar(index + 1) < 0 Then
                toolcik(index + 1) = runa0(Math.Abs(tar(index + 1))) & "  (odwr.) - " & runa0b(Math.Abs(tar(index + 1)))
            End If

            ile += 1
            ' tarwla marks the rune number, whatever its sign, as placed in the layout.
            tarwla(Math.Abs(tar(index + 1))) = True
            Call sprawdzMiejsce()
        ElseIf tar(index + 1) <> 0 And tarwla(Math.Abs(tar(index + 1))) Then
            tarwla(Math.Abs(tar(index + 1))) = False
            imgRuna(index).Image = Nothing
            tar(index + 1) = Nothing
            toolcik(index + 1) = Nothing
            ile -= 1
            Call sprawdzMiejsce()
        End If


        ' With all k slots filled, runkiarch gets each number right-aligned in three characters,
        ' so 7, -12 and 3 give "  7-12  3". mnuKolejne, mnuLosuj and mnuCiagnij are then hidden,
        ' and mnuWykresl, mnuNastepny and mnuZapisz are shown and enabled.
        If ile = k Then
            Dim i As Short
            runkiarch = Nothing
            For i = 1 To k
                runkiarch = runkiarch & Space$(3 - Len(tar(i).ToString)) & tar(i).ToString
            Next i
            frmEzo.mnuKolejne.Visible = False
            frmEzo.mnuLosuj.Visible = False
            frmEzo.mnuCiagnij.Visible = False
            frmEzo.mnuWykresl.Visible = True
            frmEzo.mnuNastepny.Visible = True
            frmEzo.mnuZapisz.Visible = True
            frmEzo.mnuWykresl.Enabled = True
            frmEzo.mnuNastepny.Enabled = True
            frmEzo.mnuZapisz.Enabled = True


        Else
            ' Any count below k keeps those three menus disabled, so removing a rune after
            ' completion disables them again.
            frmEzo.mnuWykresl.Enabled = False
            frmEzo.mnuNastepny.Enabled = False
            frmEzo.mnuZapisz.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Refreshes slot tooltips in the own layout: an empty hovered slot gets the insert-and-remove
    ''' hint, slot 0's tooltip is rebuilt only when the hovered slot is filled, and slots 1 and 2
    ''' are rebuilt on every call; a slot with number 0 keeps its old tooltip.
    ''' </summary>
    Private Sub wyswietlRune()
        Dim imgRuna As PictureBox() = New PictureBox() {imgRuna0, imgRuna1, imgRuna2}

        If wlasny Then
            If imgRuna(index).Image Is Nothing Then
                ToolTip1.SetToolTip(imgRuna(index), "Wstaw wybraną w prawym panelu runę klikając" & vbCrLf & "pustą runę Układu, powtórne kliknięcie usunie runę")
            Else
                If tar(1) > 0 Then
                    ToolTip1.SetToolTip(imgRuna0, runa0(tar(1)) & " - " & runa0a(tar(1)))
                ElseIf tar(1) < 0 Then
                    ToolTip1.SetToolTip(imgRuna0, runa0(Math.Abs(tar(1))) & " - " & runa0a(Math.Abs(tar(1))) & "     (odwr.) - " & runa0b(Math.Abs(tar(1))))
                End If
            End If
            If tar(2) > 0 Then
                ToolTip1.SetToolTip(imgRuna1, runa0(tar(2)) & " - " & runa0a(tar(2)))
            ElseIf tar(2) < 0 Then
                ToolTip1.SetToolTip(imgRuna1, runa0(Math.Abs(tar(2))) & " - " & runa0a(Math.Abs(tar(2))) & "     (odwr.) - " & runa0b(Math.Abs(tar(2))))
            End If
            If tar(3) > 0 Then
                ToolTip1.SetToolTip(imgRuna2, runa0(tar(3)) & " - " & runa0a(tar(3)))
            ElseIf tar(3) < 0 Then
                ToolTip1.SetToolTip(imgRuna2, runa0(Math.Abs(tar(3))) & " - " & runa0a(Math.Abs(tar(3))) & "     (odwr.) - " & runa0b(Math.Abs(tar(3))))
            End If

        End If
    End Sub

    ''' <summary>
    ''' Shows the name and meaning of the hovered rune in frmKamien, from runa0a when upright or
    ''' runa0b when reversed. The window is centred vertically on frmEzo, 20 scaled pixels from the
    ''' edge away from the slot. With frmEzo 1000 wide, a slot at 736 puts it on the left and one at
    ''' 50 on the right.
    ''' </summary>
    Private Sub wyswietlZnaczenie()
        Dim imgRuna As PictureBox() = New PictureBox() {imgRuna0, imgRuna1, imgRuna2}

        If imgRuna(index).Visible Then
            If tar(index + 1) > 0 Then
                frmKamien.lblNazwa.Text = runa0(tar(index + 1))
                frmKamien.lblKamien.Text = runa0a(tar(index + 1))
            ElseIf tar(index + 1) < 0 Then
                frmKamien.lblNazwa.Text = runa0(Math.Abs(tar(index + 1))) & " (odwr.)"
                frmKamien.lblKamien.Text = runa0b(Math.Abs(tar(index + 1)))
            Else
                ' A visible slot whose number is still 0 gets only a warning, and frmKamien is not
                ' repositioned.
                MsgBox("Runa została wstawiona za szybko, przed wyświetleniem całego układu", MsgBoxStyle.Exclamation, układ)
                Exit Sub
            End If

            frmKamien.Show()
            frmKamien.Top = frmEzo.Top + CInt(frmEzo.Height / 2 - frmKamien.Height / 2)
            If pozycjaX > frmEzo.Width / 2 Then
                frmKamien.Left = frmEzo.Left + CInt(20 * skalaX)
            Else
                frmKamien.Left = frmEzo.Left + frmEzo.Width - frmKamien.Width - CInt(20 * skalaX)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs each time the form becomes active: it registers the form as Runy1, sets the menus,
    ''' rebuilds the layout and lays it out, then loads pictures and tooltips from runka and tar.
    ''' </summary>
    Private Sub frmRuny1_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Dim imgRuna As PictureBox() = New PictureBox() {imgRuna0, imgRuna1, imgRuna2}
        Dim lblRuna As Label() = New Label() {lblRuna0, lblRuna1, lblRuna2}

        Dim i As Short

        Left = 0
        Top = 0


        ' Resize lays out only while forma is Runy1, so this must come before the Resize call
        ' below.
        forma = "Runy1"
        menuShow()
        ' In the own layout these two menus start disabled; wstawRune enables them once all k
        ' slots are filled.
        frmEzo.mnuWykresl.Enabled = Not wlasny
        frmEzo.mnuNastepny.Enabled = Not wlasny
        frmEzo.mnuMenu.Enabled = True
        menuDrukHide()
        menuRuny()
        wczytajRunyLocal()
        ' Resize lays the slots out: Runa Odyna after Trzy Norny stood at the right edge, where
        ' Trzy Norny had put slot 0, as Mono raises no Resize when the form comes back at its size.
        frmRuny1_Resize(Me, EventArgs.Empty)

        '-----------------------------Pytanie---------
        lblPytanie.Text = "Pytanie: " & pytanko

        '-----------------------------Data------------
        lblData.Text = "Data: " & datadew

        '-----------------------------Układ-----------
        lblUkład.Text = UCase$(układ)
        lblRuna0.Visible = lblUkład.Text <> "RUNA ODYNA"
        lblRuna1.Visible = lblUkład.Text <> "RUNA ODYNA"
        lblRuna2.Visible = lblUkład.Text <> "RUNA ODYNA"
        imgRuna0.BringToFront()


        ' These xObr and yObr values replace the ones Resize has just computed, and they use the
        ' scaled positions without dividing by the scale.
        If wlasny Then
            For i = 0 To k - 1
                imgRuna(i).BorderStyle = BorderStyle.FixedSingle
                xObr(i) = imgRuna(i).Left / 10
                yObr(i) = (imgRuna(i).Top - 5.5) / 5.5
            Next i
        Else
            For i = 0 To k - 1
                ' The new bitmap is assigned before the old one is disposed, so the box never
                ' holds a disposed image; each of the k runka paths must name a readable file or
                ' New Bitmap throws.
                Dim staryObraz As Image = imgRuna(i).Image
                imgRuna(i).Image = New Bitmap(runka(i))
                If staryObraz IsNot Nothing Then staryObraz.Dispose()
                xObr(i) = imgRuna(i).Left / 10
                yObr(i) = (imgRuna(i).Top - 5.5) / 5.5
            Next i
        End If

        ' Every slot's tooltip is built from tar, using the reversed meaning for negative numbers;
        ' a slot with 0 keeps its old tooltip.
        If tar(1) > 0 Then
            ToolTip1.SetToolTip(imgRuna0, runa0(tar(1)) & " - " & runa0a(tar(1)))
        ElseIf tar(1) < 0 Then
            ToolTip1.SetToolTip(imgRuna0, runa0(Math.Abs(tar(1))) & "  (odwr.) - " & runa0b(Math.Abs(tar(1))))
        End If

        If tar(2) > 0 Then
            ToolTip1.SetToolTip(imgRuna1, runa0(tar(2)) & " - " & runa0a(tar(2)))
        ElseIf tar(2) < 0 Then
            ToolTip1.SetToolTip(imgRuna1, runa0(Math.Abs(tar(2))) & "  (odwr.) - " & runa0b(Math.Abs(tar(2))))
        End If

        If tar(3) > 0 Then
            ToolTip1.SetToolTip(imgRuna2, runa0(tar(3)) & " - " & runa0a(tar(3)))
        ElseIf tar(3) < 0 Then
            ToolTip1.SetToolTip(imgRuna2, runa0(Math.Abs(tar(3))) & "  (odwr.) - " & runa0b(Math.Abs(tar(3))))
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
        ' This makes the form an MDI child of frmEzo, which is why Left and Top are set to 0 on
        ' activation. It is set before the window exists: Mono gives a shown form a new window
        ' when it gets its parent and leaves the old one behind.
        MdiParent = frmEzo
    End Sub

    ''' <summary>
    ''' Clicks act only in the own layout; any exception from wstawRune is caught and dropped, so
    ''' whatever it changed before the throw stays.
    ''' </summary>
    Private Sub imgRuna2_Click(sender As Object, e As EventArgs) Handles imgRuna2.Click
        Try
            If wlasny Then Call wstawRune()
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Stores the hovered slot in index for wstawRune, wyswietlRune and wyswietlZnaczenie, and sets
    ''' ToolTip so that the next MouseMove refreshes the tooltips once.
    ''' </summary>
    Private Sub imgRuna2_MouseEnter(sender As Object, e As EventArgs) Handles imgRuna2.MouseEnter
        index = 2
        ToolTip = True
    End Sub

    ''' <summary>
    ''' On each move the rune picture is read from file again (the reversed one ending in o.jpg) and
    ''' frmKamien is shown; slot 2 uses tar(3), and clearing ToolTip limits wyswietlRune to once per
    ''' entry.
    ''' </summary>
    Private Sub imgRuna2_MouseMove(sender As Object, e As MouseEventArgs) Handles imgRuna2.MouseMove
        If tar(3) > 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str$(Math.Abs(tar(3))), 2) & ".jpg")
        ElseIf tar(3) < 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str$(Math.Abs(tar(3))), 2) & "o.jpg")
        End If
        If tar(3) <> 0 Then
            frmKamien.Show()
            pozycjaX = imgRuna2.Left
            wyswietlZnaczenie()
        End If
        If ToolTip And wlasny Then wyswietlRune()
        ToolTip = False
    End Sub

    ''' <summary>
    ''' Same as slot 2's click, for slot 0.
    ''' </summary>
    Private Sub imgRuna0_Click(sender As Object, e As EventArgs) Handles imgRuna0.Click
        Try
            If wlasny Then Call wstawRune()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub imgRuna0_MouseEnter(sender As Object, e As EventArgs) Handles imgRuna0.MouseEnter
        index = 0
        ToolTip = True
    End Sub

    ''' <summary>
    ''' Same as slot 2's handler, for slot 0 through tar(1).
    ''' </summary>
    Private Sub imgRuna0_MouseMove(sender As Object, e As MouseEventArgs) Handles imgRuna0.MouseMove
        If tar(1) > 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str$(Math.Abs(tar(1))), 2) & ".jpg")
        ElseIf tar(1) < 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str$(Math.Abs(tar(1))), 2) & "o.jpg")
        End If
        If tar(1) <> 0 Then
            frmKamien.Show()
            pozycjaX = imgRuna0.Left
            wyswietlZnaczenie()
        End If
        If ToolTip And wlasny Then wyswietlRune()
        ToolTip = False
    End Sub

    ''' <summary>
    ''' Same as slot 2's click, for slot 1.
    ''' </summary>
    Private Sub imgRuna1_Click(sender As Object, e As EventArgs) Handles imgRuna1.Click
        Try
            If wlasny Then Call wstawRune()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub imgRuna1_MouseEnter(sender As Object, e As EventArgs) Handles imgRuna1.MouseEnter
        index = 1
        ToolTip = True
    End Sub

    ''' <summary>
    ''' Same as slot 2's handler, for slot 1 through tar(2).
    ''' </summary>
    Private Sub imgRuna1_MouseMove(sender As Object, e As MouseEventArgs) Handles imgRuna1.MouseMove
        If tar(2) > 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str$(Math.Abs(tar(2))), 2) & ".jpg")
        ElseIf tar(2) < 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str$(Math.Abs(tar(2))), 2) & "o.jpg")
        End If
        If tar(2) <> 0 Then
            frmKamien.Show()
            pozycjaX = imgRuna1.Left
            wyswietlZnaczenie()
        End If
        If ToolTip And wlasny Then wyswietlRune()
        ToolTip = False
    End Sub

    ''' <summary>
    ''' Scales every control from the design arrays, by form size over 990 by 609 with lupka or by 1
    ''' without. Left edges use the horizontal scale, but slot width and height use the vertical one
    ''' so slots keep their shape. At 1485 by 609, slot 1 moves from 393 to about 590 and stays 202
    ''' wide.
    ''' </summary>
    Private Sub frmRuny1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim imgRuna As PictureBox() = New PictureBox() {imgRuna0, imgRuna1, imgRuna2}
        Dim lblRuna As Label() = New Label() {lblRuna0, lblRuna1, lblRuna2}

        If forma = "Runy1" Then
            If lupka Then
                skalaX = Me.Width / 990
                skalaY = Me.Height / 609
            Else
                skalaX = 1
                skalaY = 1
            End If
            ' A zero scale would collapse every control, and with a vertical scale so small that
            ' the smallest font (12) rounds to 0 a font size would be 0, which New Font rejects, so
            ' layout is skipped.
            If skalaX = 0 Or CInt(12 * skalaY) = 0 Then Exit Sub
            For i As Short = 0 To 2
                imgRuna(i).Left = kartaL(i) * skalaX
                imgRuna(i).Top = kartaT(i) * skalaY
                imgRuna(i).Width = kartaW(i) * skalaY
                imgRuna(i).Height = kartaH(i) * skalaY
                lblRuna(i).Top = labelT(i) * skalaY
                lblRuna(i).Width = labelW(i) * skalaY
                lblRuna(i).Height = labelH(i) * skalaY
                ' Each caption is centred under its slot: at scale 1, left 393 and width 202 with
                ' caption width 240 give 393 + (202 - 240) / 2 = 374, the value kept in labelL.
                lblRuna(i).Left = imgRuna(i).Left + (imgRuna(i).Width - lblRuna(i).Width) / 2
                lblRuna(i).Font = New Font(lblRuna(i).Font.Name, CInt(12 * skalaY), lblRuna(i).Font.Style, lblRuna(i).Font.Unit)
            Next i

            lblPytanie.Left = labelL(4) * skalaX
            lblPytanie.Top = labelT(4) * skalaY
            lblPytanie.Width = labelW(4) * skalaX
            lblPytanie.Height = labelH(4) * skalaY
            lblPytanie.Font = New Font(lblPytanie.Font.Name, CInt(14 * skalaY), lblPytanie.Font.Style, lblPytanie.Font.Unit)
            lblData.Left = labelL(5) * skalaX
            lblData.Top = labelT(5) * skalaY
            lblData.Width = labelW(5) * skalaX
            lblData.Height = labelH(5) * skalaY
            lblData.Font = New Font(lblData.Font.Name, CInt(14 * skalaY), lblData.Font.Style, lblData.Font.Unit)
            lblUkład.Top = labelT(6) * skalaY
            lblUkład.Height = labelH(6) * skalaY
            lblUkład.Width = labelW(6) * skalaX
            ' CShort(True) is -1, so with lupka the name moves 12 scaled pixels left: 323 - 12 =
            ' 311 at scale 1.
            lblUkład.Left = labelL(6) * skalaX + 12 * skalaX * CShort(lupka)
            lblUkład.Font = New Font(lblUkład.Font.Name, CInt(18 * skalaY), lblUkład.Font.Style, lblUkład.Font.Unit)

            ' Changing the size here raises Resize again, and with lupka the nested pass takes its
            ' scale from the new size; once the size already matches, no further pass follows.
            Width = frmEzo.Width - 20
            Height = frmEzo.Height - 70
            ' Here xObr and yObr are returned to design units by dividing out the scale.
            If wlasny Then
                For i As Short = 0 To k - 1
                    imgRuna(i).BorderStyle = BorderStyle.FixedSingle
                    xObr(i) = imgRuna(i).Left / 10 / skalaX
                    yObr(i) = (imgRuna(i).Top - 11) / 5.5 / skalaY
                Next i
            Else
                ' Pictures are reloaded from runka on every resize, and each old bitmap is
                ' disposed only after its replacement is in place.
                For i As Short = 0 To k - 1
                    Dim staryObraz As Image = imgRuna(i).Image
                    imgRuna(i).Image = New Bitmap(runka(i))
                    If staryObraz IsNot Nothing Then staryObraz.Dispose()
                    xObr(i) = imgRuna(i).Left / 10 / skalaX
                    yObr(i) = (imgRuna(i).Top - 11) / 5.5 / skalaY
                Next i
            End If

        End If
    End Sub

    ''' <summary>
    ''' When the form is shown outside the own layout, the borders the own layout draws around its k
    ''' slots are removed.
    ''' </summary>
    Private Sub frmRuny1_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Dim imgRuna As PictureBox() = New PictureBox() {imgRuna0, imgRuna1, imgRuna2}

        If Me.Visible And Not wlasny Then
            For i As Short = 0 To k - 1
                imgRuna(i).BorderStyle = BorderStyle.None
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Moving onto the form itself hides frmKamien; testing the backing field first avoids creating
    ''' the default instance just to hide it.
    ''' </summary>
    Private Sub frmRuny1_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        If My.Forms.m_frmKamien IsNot Nothing Then frmKamien.Hide()
    End Sub
End Class
