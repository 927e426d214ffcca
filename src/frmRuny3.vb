''' <summary>
''' Shows a rune spread of up to six slots on an MDI child of frmEzo, laid out for the layout named
''' in układ, and lets the user fill the slots by hand when wlasny is set. Activated sets forma,
''' loads captions and the geometry for a 990 by 609 form into the shared kartaL, kartaT and label
''' arrays through wczytajRunyLocal, then calls Resize. Resize scales that geometry to the form and
''' loads each rune's picture from runka. Hovering a card stores its slot in the shared index, which
''' MouseMove, wyswietlZnaczenie and wstawRune all read, and opens frmKamien with the rune's name
''' and meaning. Each rune sits in the 1-based tar as a signed number, negative when reversed and 0
''' when the slot is empty. In own-layout mode a click adds or removes a rune, and once all k slots
''' are filled the spread goes into runkiarch and the follow-on menu items are enabled.
''' </summary>
Public Class frmRuny3
    ''' <summary>
    ''' Left edge of the last hovered card; wyswietlZnaczenie compares it with half of frmEzo's
    ''' width to open frmKamien on the opposite side.
    ''' </summary>
    Private a As Short
    ''' <summary>
    ''' Number of slots filled by hand in the current own layout; wstawRune compares it with k to
    ''' decide when the spread is complete.
    ''' </summary>
    Private ile As Short = 0
    Private imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5}
    Private lblRuna() As Label = {lblRuna0, lblRuna1, lblRuna2, lblRuna3, lblRuna4, lblRuna5}

    ''' <summary>
    ''' Fills in the captions and loads the unscaled geometry for the current layout into the shared
    ''' arrays. It positions no controls itself; Resize scales the values and applies them.
    ''' </summary>
    Private Sub wczytajRunyLocal()
        lblPytanie.Text = "Pytanie: " & pytanko
        lblData.Text = "Data: " & datadew
        lblUkład.Text = UCase(układ)
        imgRuna0.Visible = True
        imgRuna1.Visible = True
        imgRuna2.Visible = True
        imgRuna3.Visible = True
        ' Only the four-element layout uses four slots, so only it hides slot 4. The titles are
        ' compared in upper case because lblUkład now holds UCase(układ).
        imgRuna4.Visible = lblUkład.Text <> "CZTERY ŻYWIOŁY"
        lblRuna4.Visible = lblUkład.Text <> "CZTERY ŻYWIOŁY"
        ' Slot 5 is shown only for layouts other than these three, which among the branches below
        ' means the partner layout with its six runes.
        imgRuna5.Visible = lblUkład.Text <> "CZTERY ŻYWIOŁY" _
            And lblUkład.Text <> "PIĘĆ RUN" And lblUkład.Text <> "TRZY OKRESY ŻYCIA"
        lblRuna5.Visible = lblUkład.Text <> "CZTERY ŻYWIOŁY" _
            And lblUkład.Text <> "PIĘĆ RUN" And lblUkład.Text <> "TRZY OKRESY ŻYCIA"
        ' The man and woman captions head the two columns of the partner layout.
        lblM.Visible = (lblUkład.Text = "UKŁAD PARTNERSKI")
        lblK.Visible = (lblUkład.Text = "UKŁAD PARTNERSKI")
        lblM.Text = "mężczyzna"
        lblK.Text = "kobieta"
        Dim nr As Short
        ' Default positions for the six slots. A VB comparison yields True as -1, so 443 + 243 *
        ' (nr = 2 Or nr = 5) gives 200 for slots 2 and 5, and - 243 * (nr = 0) gives 686 for slot
        ' 0; the other slots get 443. Tops follow the same rule: 93 for slots 4 and 5, 415 for
        ' slot 3, 254 otherwise. The layouts below override what they need.
        For nr = 0 To 5
            kartaL(nr) = 443 + 243 * (nr = 2 Or nr = 5) - 243 * (nr = 0)
            kartaT(nr) = 254 + 161 * (nr = 4 Or nr = 5) - 161 * (nr = 3)
            kartaW(nr) = 105
            kartaH(nr) = 125
            ' A label's default left is the card's left minus 73. That centres a 250-wide label
            ' under a 105-wide card: 370 + 125 = 495, about 443 + 52.
            labelL(nr) = 370 + 243 * (nr = 2 Or nr = 5) - 243 * (nr = 0)
            labelT(nr) = 378 + 161 * (nr = 4 Or nr = 5) - 161 * (nr = 3)
            labelW(nr) = 250
            labelH(nr) = 38
        Next
        ' Each layout reads its rune texts from its own row of runukł (6 to 9), one column per
        ' slot starting at 1, and numbers them from 1.
        If układ = "Cztery żywioły" Then
            lblRuna0.Text = "1 - " & runukł(6, 1)
            lblRuna1.Text = "2 - " & runukł(6, 2)
            lblRuna2.Text = "3 - " & runukł(6, 3)
            lblRuna3.Text = "4 - " & runukł(6, 4)
            labelL(0) = 370
            labelL(1) = 127
            labelL(2) = 370
            labelL(3) = 613
            labelT(0) = 221
            labelT(1) = 382
            labelT(2) = 543
            labelT(3) = 372
            ' Slot 3's label is 57 high only in this layout; the loop above has already set it to
            ' 38 for every other one.
            labelH(3) = 57
            kartaL(0) = 443
            kartaL(1) = 200
            kartaL(2) = 443
            kartaL(3) = 686
            kartaT(0) = 93
            kartaT(1) = 254
            kartaT(2) = 415
            kartaT(3) = 254
        ElseIf układ = "Pięć run" Then
            lblRuna0.Text = "1 - " & runukł(7, 1)
            lblRuna1.Text = "2 - " & runukł(7, 2)
            lblRuna2.Text = "3 - " & runukł(7, 3)
            lblRuna3.Text = "4 - " & runukł(7, 4)
            lblRuna4.Text = "5 - " & runukł(7, 5)
            labelL(0) = 127
            labelL(1) = 248
            labelL(2) = 370
            labelL(3) = 491
            labelL(4) = 613
            labelT(0) = 243
            labelT(1) = 485
            labelT(2) = 243
            labelT(3) = 485
            labelH(3) = 38
            labelT(4) = 243
            kartaL(0) = 200
            kartaL(1) = 321
            kartaL(2) = 443
            kartaL(3) = 564
            kartaL(4) = 686
            kartaT(0) = 120
            kartaT(1) = 362
            kartaT(2) = 120
            kartaT(3) = 362
            kartaT(4) = 120
        ElseIf układ = "Trzy okresy życia" Then
            lblRuna0.Text = "1 - " & runukł(8, 1)
            lblRuna1.Text = "2 - " & runukł(8, 2)
            lblRuna2.Text = "3 - " & runukł(8, 3)
            lblRuna3.Text = "4 - " & runukł(8, 4)
            lblRuna4.Text = "5 - " & runukł(8, 5)
            labelT(0) = 374
            labelT(1) = 364
            labelT(2) = 364
            labelT(3) = 525
            labelT(4) = 203
            labelH(3) = 38
        ElseIf układ = "Układ partnerski" Then
            lblRuna0.Text = "1 - " & runukł(9, 1)
            lblRuna1.Text = "2 - " & runukł(9, 2)
            lblRuna2.Text = "3 - " & runukł(9, 3)
            lblRuna3.Text = "4 - " & runukł(9, 4)
            lblRuna4.Text = "5 - " & runukł(9, 5)
            lblRuna5.Text = "6 - " & runukł(9, 6)
            labelL(0) = 491
            labelL(1) = 248
            labelL(2) = 491
            labelL(3) = 248
            labelL(4) = 491
            labelL(5) = 248
            labelT(0) = 525
            labelT(1) = 525
            labelT(2) = 364
            labelT(3) = 364
            labelT(4) = 203
            labelT(5) = 203
            labelH(3) = 38
            kartaL(0) = 564
            kartaL(1) = 321
            kartaL(2) = 564
            kartaL(3) = 321
            kartaL(4) = 564
            kartaL(5) = 321
            kartaT(0) = 402
            kartaT(1) = 402
            kartaT(2) = 241
            kartaT(3) = 241
            kartaT(4) = 80
            kartaT(5) = 80
        End If
        lblPytanie.Text = "Pytanie: " & pytanko
        ' Entries 6 to 10 of the label arrays hold the header captions lblPytanie, lblData,
        ' lblUkład, lblM and lblK, in the order Resize reads them.
        labelL(6) = 12
        labelT(6) = 9
        labelW(6) = 68
        labelH(6) = 21
        lblData.Text = "Data: " & datadew
        labelL(7) = 755
        labelT(7) = 9
        labelW(7) = 48
        labelH(7) = 21
        lblUkład.Text = UCase(układ)
        labelL(8) = 328
        labelT(8) = 32
        labelW(8) = 342
        ' 30, not the designer's 23: Mono draws no line of the 18-point title in a label lower
        ' than the line, so after Resize the layout's name was gone from the screen.
        labelH(8) = 30
        labelL(9) = 340
        labelT(9) = 55
        labelW(9) = 73
        labelH(9) = 19
        labelL(10) = 587
        labelT(10) = 55
        labelW(10) = 57
        labelH(10) = 19
    End Sub

    ''' <summary>
    ''' Toggles the rune in the hovered slot (index, set by MouseEnter) in own-layout mode: an empty
    ''' slot takes the rune shown in frmWłasnyRuny, and a filled one is cleared. It acts only if los
    ''' is not "L" and frmEzo's mnuWykresl is visible.
    ''' </summary>
    Private Sub wstawRune()
        Dim imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5}
        If wlasny = True And los <> "L" And frmEzo.mnuWykresl.Visible = True Then
            If imgRuna(index).Image Is Nothing Then
                ' The preview picture is copied into a new Bitmap for the slot. The rune number is
                ' the absolute value of the scroll bar.
                imgRuna(index).Image = New Bitmap(frmWłasnyRuny.imgRuna.Image)
                tar(index + 1) = Math.Abs(frmWłasnyRuny.vscTalia.Value)
                If odwrócenie Then
                    ' And binds tighter than Or, so the middle term is the range 9 to 13. The rune
                    ' is reversed unless nieodwracalne is False and the number is 7, 9 to 13, 16,
                    ' 22 or 23; in that case it stays upright and the user is told.
                    If Not (Not nieodwracalne And (Math.Abs(tar(index + 1)) = 7 _
                        Or Math.Abs(tar(index + 1)) > 8 And Math.Abs(tar(index + 1)) < 14 _
                        Or Math.Abs(tar(index + 1)) = 16 Or Math.Abs(tar(index + 1)) = 22 _
                        Or Math.Abs(tar(index + 1)) = 23)) Then
                        ' Str gives a positive number a leading space, so Right(..., 2) yields "
                        ' 7" or "15" and the path ends in Runa 7o.jpg or Runa15o.jpg. The negated
                        ' tar marks the rune as reversed for the tooltip and meaning code.
                        runka(index) = Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(tar(index + 1))), 2) & "o.jpg"
                        tar(index + 1) = -tar(index + 1)
                    Else
                        MsgBox("Zostało wybrane nieodwracanie run nieodwracalnych. Runa zostanie wstawiona w pozycji nieodwróconej", MsgBoxStyle.Exclamation, "Rozkład własny run")
                        runka(index) = Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(tar(index + 1))), 2) & ".jpg"
                        ' In this branch the slot shows the upright file from disk instead of the
                        ' copied preview.
                        imgRuna(index).Image = New Bitmap(runka(index))
                    End If
                Else
                    runka(index) = Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(tar(index + 1))), 2) & ".jpg"
                End If
                If tar(index + 1) > 0 Then
                    ' toolcik keeps the same name and meaning text the MouseEnter handlers build,
                    ' indexed like tar.
                    toolcik(index + 1) = runa0(tar(index + 1)) & " - " & runa0a(tar(index + 1))
                ElseIf tar(index + 1) < 0 Then
                    toolcik(index + 1) = runa0(Math.Abs(tar(index + 1))) & "  (odwr.) - " & runa0b(Math.Abs(tar(index + 1)))
                End If
                ile = ile + 1
                ' tarwla marks this rune number as used; the removal branch below only clears a
                ' slot whose rune is still marked.
                tarwla(Math.Abs(tar(index + 1))) = True
                Call sprawdzMiejsce()
            Else
                ' A second click on a filled slot empties it. tar goes back to 0, which the hover
                ' handlers read as an empty slot.
                If tar(index + 1) <> 0 And tarwla(Math.Abs(tar(index + 1))) = True Then
                    tarwla(Math.Abs(tar(index + 1))) = False
                    imgRuna(index).Image = Nothing
                    tar(index + 1) = 0
                    toolcik(index + 1) = Nothing
                    ile = ile - 1
                    Call sprawdzMiejsce()
                End If
            End If
            ' Once ile reaches k every slot is filled, so the drawing, next, save and image items
            ' are enabled; until then they stay disabled.
            If ile = k Then
                runkiarch = Nothing
                For nr As Short = 1 To k
                    ' Each number is right-aligned in three characters, so 5, -12 and 3 give "
                    ' 5-12  3".
                    runkiarch = runkiarch & Space(3 - Len(tar(nr).ToString)) & tar(nr).ToString
                Next
                frmEzo.mnuKolejne.Visible = False
                frmEzo.mnuLosuj.Visible = False
                frmEzo.mnuCiagnij.Visible = False
                frmEzo.mnuWykresl.Visible = True
                frmEzo.mnuNastepny.Visible = True
                frmEzo.mnuZapisz.Visible = True
                frmEzo.mnuWykresl.Enabled = True
                frmEzo.mnuNastepny.Enabled = True
                frmEzo.mnuZapisz.Enabled = True
                frmEzo.mnuObraz.Enabled = True
            Else
                frmEzo.mnuWykresl.Enabled = False
                frmEzo.mnuNastepny.Enabled = False
                frmEzo.mnuZapisz.Enabled = False
                frmEzo.mnuObraz.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills frmKamien with the hovered rune's name and its upright or reversed meaning, then
    ''' places the panel over frmEzo. A 0 in tar means the slot has no rune yet, so only a warning
    ''' is shown and the panel stays where it was.
    ''' </summary>
    Private Sub wyswietlZnaczenie()
        Dim imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5}
        If tar(index + 1) > 0 Then
            frmKamien.lblNazwa.Text = runa0(tar(index + 1))
            frmKamien.lblKamien.Text = runa0a(tar(index + 1))
        ElseIf tar(index + 1) < 0 Then
            frmKamien.lblNazwa.Text = runa0(Math.Abs(tar(index + 1))) & " (odwr.)"
            frmKamien.lblKamien.Text = runa0b(Math.Abs(tar(index + 1)))
        Else
            MsgBox("Runa została wstawiona za szybko, przed wyświetleniem całego układu", MsgBoxStyle.Exclamation, układ)
            Exit Sub
        End If
        ' The panel is centred vertically on frmEzo. Horizontally it goes to the side away from
        ' the card, 20 scaled pixels in from frmEzo's edge, so it does not cover the hovered rune.
        frmKamien.Top = frmEzo.Top + CInt(frmEzo.Height / 2 - frmKamien.Height / 2)
        If a > frmEzo.Width / 2 Then
            frmKamien.Left = frmEzo.Left + CInt(20 * skalaX)
        Else
            frmKamien.Left = frmEzo.Left + frmEzo.Width - frmKamien.Width - CInt(20 * skalaX)
        End If
    End Sub

    ''' <summary>
    ''' Runs each time the form becomes active. Setting forma to "Runy3" is what lets Resize do its
    ''' work, and wczytajRunyLocal must fill the arrays before Resize reads them.
    ''' </summary>
    Private Sub frmRuny3_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Dim imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5}
        forma = "Runy3"
        Me.Left = 0
        Me.Top = 0
        menuShow()
        ' In own-layout mode these stay disabled until wstawRune has filled all k slots.
        frmEzo.mnuWykresl.Enabled = Not wlasny
        frmEzo.mnuNastepny.Enabled = Not wlasny
        frmEzo.mnuMenu.Enabled = True
        menuDrukHide()
        menuRuny()
        wczytajRunyLocal()
        ' Resize lays the slots out and loads the runes; Mono raises none after the activation.
        frmRuny3_Resize(Me, EventArgs.Empty)
    End Sub

    Public Sub New()
        InitializeComponent()
        ' frmEzo hosts this form as an MDI child. Resize sizes it from frmEzo and places frmKamien
        ' relative to frmEzo. The parent is set before the window exists: Mono gives a shown form a
        ' new window when it gets its parent and leaves the old one behind.
        Me.MdiParent = frmEzo
    End Sub

    ''' <summary>
    ''' Stores this slot in the shared index, which MouseMove, the Click path and wstawRune read,
    ''' and sets the tooltip. A positive tar shows the name with the upright meaning, and a negative
    ''' one shows the reversed meaning. An empty slot in own-layout mode shows the click
    ''' instructions.
    ''' </summary>
    Private Sub imgRuna0_MouseEnter(sender As Object, e As EventArgs) Handles imgRuna0.MouseEnter
        index = 0
        If tar(index + 1) > 0 Then
            ToolTip1.SetToolTip(imgRuna0, runa0(tar(index + 1)) & " - " & runa0a(tar(index + 1)))
        ElseIf tar(index + 1) < 0 Then
            ToolTip1.SetToolTip(imgRuna0, runa0(Math.Abs(tar(index + 1))) & "  (odwr.) - " & runa0b(Math.Abs(tar(index + 1))))
        Else
            If wlasny = True Then ToolTip1.SetToolTip(imgRuna0, "Wstaw wybraną w prawym panelu runę klikając" & vbCrLf & "pustą runę Układu, powtórne kliknięcie usunie runę")
        End If
    End Sub

    ''' <summary>
    ''' On every move, reloads the rune picture into frmKamien (RunaNN.jpg upright, RunaNNo.jpg
    ''' reversed) and shows the panel. vbEmpty is 0, so an empty slot shows nothing. The slot comes
    ''' from index set by the preceding MouseEnter.
    ''' </summary>
    Private Sub imgRuna0_MouseMove(sender As Object, e As MouseEventArgs) Handles imgRuna0.MouseMove
        If tar(index + 1) > 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(tar(index + 1))), 2) & ".jpg")
        ElseIf tar(index + 1) < 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(tar(index + 1))), 2) & "o.jpg")
        End If
        If tar(index + 1) <> vbEmpty Then
            frmKamien.Show()
            ' Gives wyswietlZnaczenie the card's position so the panel opens opposite it.
            a = imgRuna0.Left
            wyswietlZnaczenie()
        End If
    End Sub

    ''' <summary>
    ''' Same as slot 0, for slot 1.
    ''' </summary>
    Private Sub imgRuna1_MouseEnter(sender As Object, e As EventArgs) Handles imgRuna1.MouseEnter
        index = 1
        If tar(index + 1) > 0 Then
            ToolTip1.SetToolTip(imgRuna1, runa0(tar(index + 1)) & " - " & runa0a(tar(index + 1)))
        ElseIf tar(index + 1) < 0 Then
            ToolTip1.SetToolTip(imgRuna1, runa0(Math.Abs(tar(index + 1))) & "  (odwr.) - " & runa0b(Math.Abs(tar(index + 1))))
        Else
            If wlasny = True Then ToolTip1.SetToolTip(imgRuna1, "Wstaw wybraną w prawym panelu runę klikając" & vbCrLf & "pustą runę Układu, powtórne kliknięcie usunie runę")
        End If
    End Sub

    Private Sub imgRuna1_MouseMove(sender As Object, e As MouseEventArgs) Handles imgRuna1.MouseMove
        If tar(index + 1) > 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(tar(index + 1))), 2) & ".jpg")
        ElseIf tar(index + 1) < 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(tar(index + 1))), 2) & "o.jpg")
        End If
        If tar(index + 1) <> vbEmpty Then
            frmKamien.Show()
            a = imgRuna1.Left
            wyswietlZnaczenie()
        End If
    End Sub

    ''' <summary>
    ''' Same as slot 0, for slot 2.
    ''' </summary>
    Private Sub imgRuna2_MouseEnter(sender As Object, e As EventArgs) Handles imgRuna2.MouseEnter
        index = 2
        If tar(index + 1) > 0 Then
            ToolTip1.SetToolTip(imgRuna2, runa0(tar(index + 1)) & " - " & runa0a(tar(index + 1)))
        ElseIf tar(index + 1) < 0 Then
            ToolTip1.SetToolTip(imgRuna2, runa0(Math.Abs(tar(index + 1))) & "  (odwr.) - " & runa0b(Math.Abs(tar(index + 1))))
        Else
            If wlasny = True Then ToolTip1.SetToolTip(imgRuna2, "Wstaw wybraną w prawym panelu runę klikając" & vbCrLf & "pustą runę Układu, powtórne kliknięcie usunie runę")
        End If
    End Sub

    Private Sub imgRuna2_MouseMove(sender As Object, e As MouseEventArgs) Handles imgRuna2.MouseMove
        If tar(index + 1) > 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(tar(index + 1))), 2) & ".jpg")
        ElseIf tar(index + 1) < 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(tar(index + 1))), 2) & "o.jpg")
        End If
        If tar(index + 1) <> vbEmpty Then
            frmKamien.Show()
            a = imgRuna2.Left
            wyswietlZnaczenie()
        End If
    End Sub

    ''' <summary>
    ''' Same as slot 0, for slot 3.
    ''' </summary>
    Private Sub imgRuna3_MouseEnter(sender As Object, e As EventArgs) Handles imgRuna3.MouseEnter
        index = 3
        If tar(index + 1) > 0 Then
            ToolTip1.SetToolTip(imgRuna3, runa0(tar(index + 1)) & " - " & runa0a(tar(index + 1)))
        ElseIf tar(index + 1) < 0 Then
            ToolTip1.SetToolTip(imgRuna3, runa0(Math.Abs(tar(index + 1))) & "  (odwr.) - " & runa0b(Math.Abs(tar(index + 1))))
        Else
            If wlasny = True Then ToolTip1.SetToolTip(imgRuna3, "Wstaw wybraną w prawym panelu runę klikając" & vbCrLf & "pustą runę Układu, powtórne kliknięcie usunie runę")
        End If
    End Sub

    Private Sub imgRuna3_MouseMove(sender As Object, e As MouseEventArgs) Handles imgRuna3.MouseMove
        If tar(index + 1) > 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(tar(index + 1))), 2) & ".jpg")
        ElseIf tar(index + 1) < 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(tar(index + 1))), 2) & "o.jpg")
        End If
        If tar(index + 1) <> vbEmpty Then
            frmKamien.Show()
            a = imgRuna3.Left
            wyswietlZnaczenie()
        End If
    End Sub

    ''' <summary>
    ''' Same as slot 0, for slot 4, which only layouts other than the four-element one show.
    ''' </summary>
    Private Sub imgRuna4_MouseEnter(sender As Object, e As EventArgs) Handles imgRuna4.MouseEnter
        index = 4
        If tar(index + 1) > 0 Then
            ToolTip1.SetToolTip(imgRuna4, runa0(tar(index + 1)) & " - " & runa0a(tar(index + 1)))
        ElseIf tar(index + 1) < 0 Then
            ToolTip1.SetToolTip(imgRuna4, runa0(Math.Abs(tar(index + 1))) & "  (odwr.) - " & runa0b(Math.Abs(tar(index + 1))))
        Else
            If wlasny = True Then ToolTip1.SetToolTip(imgRuna4, "Wstaw wybraną w prawym panelu runę klikając" & vbCrLf & "pustą runę Układu, powtórne kliknięcie usunie runę")
        End If
    End Sub

    Private Sub imgRuna4_MouseMove(sender As Object, e As MouseEventArgs) Handles imgRuna4.MouseMove
        If tar(index + 1) > 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(tar(index + 1))), 2) & ".jpg")
        ElseIf tar(index + 1) < 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(tar(index + 1))), 2) & "o.jpg")
        End If
        If tar(index + 1) <> vbEmpty Then
            frmKamien.Show()
            a = imgRuna4.Left
            wyswietlZnaczenie()
        End If
    End Sub

    ''' <summary>
    ''' Same as slot 0, for slot 5, which only the six-slot layout shows.
    ''' </summary>
    Private Sub imgRuna5_MouseEnter(sender As Object, e As EventArgs) Handles imgRuna5.MouseEnter
        index = 5
        If tar(index + 1) > 0 Then
            ToolTip1.SetToolTip(imgRuna5, runa0(tar(index + 1)) & " - " & runa0a(tar(index + 1)))
        ElseIf tar(index + 1) < 0 Then
            ToolTip1.SetToolTip(imgRuna5, runa0(Math.Abs(tar(index + 1))) & "  (odwr.) - " & runa0b(Math.Abs(tar(index + 1))))
        Else
            If wlasny = True Then ToolTip1.SetToolTip(imgRuna5, "Wstaw wybraną w prawym panelu runę klikając" & vbCrLf & "pustą runę Układu, powtórne kliknięcie usunie runę")
        End If
    End Sub

    Private Sub imgRuna5_MouseMove(sender As Object, e As MouseEventArgs) Handles imgRuna5.MouseMove
        If tar(index + 1) > 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(tar(index + 1))), 2) & ".jpg")
        ElseIf tar(index + 1) < 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath & "/Runy/Runa" & Strings.Right(Str(Math.Abs(tar(index + 1))), 2) & "o.jpg")
        End If
        If tar(index + 1) <> vbEmpty Then
            frmKamien.Show()
            a = imgRuna5.Left
            wyswietlZnaczenie()
        End If
    End Sub

    ''' <summary>
    ''' Clicks only matter in own-layout mode, and any exception thrown by wstawRune is swallowed
    ''' here.
    ''' </summary>
    Private Sub imgRuna0_Click(sender As Object, e As EventArgs) Handles imgRuna0.Click
        Try
            If wlasny Then wstawRune()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub imgRuna1_Click(sender As Object, e As EventArgs) Handles imgRuna1.Click
        Try
            If wlasny Then wstawRune()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub imgRuna2_Click(sender As Object, e As EventArgs) Handles imgRuna2.Click
        Try
            If wlasny Then wstawRune()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub imgRuna3_Click(sender As Object, e As EventArgs) Handles imgRuna3.Click
        Try
            If wlasny Then wstawRune()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clicks only matter in own-layout mode; this handler has no Try around wstawRune.
    ''' </summary>
    Private Sub imgRuna4_Click(sender As Object, e As EventArgs) Handles imgRuna4.Click
        If wlasny Then wstawRune()
    End Sub

    Private Sub imgRuna5_Click(sender As Object, e As EventArgs) Handles imgRuna5.Click
        If wlasny Then wstawRune()
    End Sub

    ''' <summary>
    ''' Scales the geometry from wczytajRunyLocal onto the form and, outside own-layout mode, loads
    ''' the k rune pictures. It does nothing until Activated has set forma to "Runy3".
    ''' </summary>
    Private Sub frmRuny3_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5}
        Dim lblRuna() As Label = {lblRuna0, lblRuna1, lblRuna2, lblRuna3, lblRuna4, lblRuna5}
        Dim nr As Short
        If forma = "Runy3" Then
            ' With lupka set, the scales are taken against a 990 by 609 form, so a 1485 by 609
            ' form gives skalaX 1.5 and skalaY 1. Without lupka both scales are 1.
            If lupka Then
                skalaX = Me.Width / 990
                skalaY = Me.Height / 609
            Else
                skalaX = 1
                skalaY = 1
            End If
            ' Skip the layout if either scale is zero, for example when the form has zero width or
            ' height, or if the vertical scale is so small that the smallest font (12) rounds to 0,
            ' a size New Drawing.Font rejects.
            If skalaX <> 0 And CInt(12 * skalaY) <> 0 Then
                For nr = 0 To 5
                    ' Cards scale both sides by skalaY so they keep their 105 by 125 shape; only
                    ' their left follows skalaX.
                    imgRuna(nr).Width = kartaW(nr) * skalaY
                    imgRuna(nr).Height = kartaH(nr) * skalaY
                    imgRuna(nr).Left = kartaL(nr) * skalaX
                    imgRuna(nr).Top = kartaT(nr) * skalaY
                    lblRuna(nr).Top = labelT(nr) * skalaY
                    lblRuna(nr).Width = labelW(nr) * skalaX
                    lblRuna(nr).Height = labelH(nr) * skalaY
                    ' Each label is centred under its card, so labelL for slots 0 to 5 is not read
                    ' here. At scale 1, a card at 443 gives 443 + CInt(52.5) - 125 = 370, because
                    ' CInt rounds 52.5 to the even 52.
                    lblRuna(nr).Left = imgRuna(nr).Left + CInt(imgRuna(nr).Width / 2) - (lblRuna(nr).Width / 2)
                    ' Fonts are rebuilt at the scaled size: 12 points for the slot labels and
                    ' lblM/lblK, 14 for question and date, 18 for the layout title.
                    lblRuna(nr).Font = New Drawing.Font(lblRuna(nr).Font.Name, CInt(12 * skalaY), lblRuna(nr).Font.Style, lblRuna(nr).Font.Unit)
                Next
                lblPytanie.Left = labelL(6) * skalaX
                lblPytanie.Top = labelT(6) * skalaY
                lblPytanie.Width = labelW(6) * skalaX
                lblPytanie.Height = labelH(6) * skalaY
                lblPytanie.Font = New Drawing.Font(lblPytanie.Font.Name, CInt(14 * skalaY), lblPytanie.Font.Style, lblPytanie.Font.Unit)
                lblData.Left = labelL(7) * skalaX
                lblData.Top = labelT(7) * skalaY
                lblData.Width = labelW(7) * skalaX
                lblData.Height = labelH(7) * skalaY
                lblData.Font = New Drawing.Font(lblData.Font.Name, CInt(14 * skalaY), lblData.Font.Style, lblData.Font.Unit)
                ' A True lupka converts to -1, so the zoomed title moves 12 scaled pixels left;
                ' without lupka the term adds 0.
                lblUkład.Left = labelL(8) * skalaX + (12 * skalaX * lupka)
                lblUkład.Top = labelT(8) * skalaY
                lblUkład.Width = labelW(8) * skalaX
                lblUkład.Height = labelH(8) * skalaY
                lblUkład.Font = New Drawing.Font(lblUkład.Font.Name, CInt(18 * skalaY), lblUkład.Font.Style, lblUkład.Font.Unit)
                lblM.Left = labelL(9) * skalaX
                lblM.Top = labelT(9) * skalaY
                lblM.Width = labelW(9) * skalaX
                lblM.Height = labelH(9) * skalaY
                lblM.Font = New Drawing.Font(lblM.Font.Name, CInt(12 * skalaY), lblM.Font.Style, lblM.Font.Unit)
                lblK.Left = labelL(10) * skalaX
                lblK.Top = labelT(10) * skalaY
                lblK.Width = labelW(10) * skalaX
                lblK.Height = labelH(10) * skalaY
                lblK.Font = New Drawing.Font(lblK.Font.Name, CInt(12 * skalaY), lblK.Font.Style, lblK.Font.Unit)
                ' Setting the size from frmEzo can raise Resize again, and that nested pass
                ' recomputes the scales from the new size.
                Me.Width = frmEzo.Width - 20
                Me.Height = frmEzo.Height - 70
                ' Own-layout slots get a border so the empty targets can be seen; VisibleChanged
                ' removes it again for drawn spreads.
                If wlasny Then
                    For nr = 0 To k - 1
                        imgRuna(nr).BorderStyle = BorderStyle.FixedSingle
                        ' xObr and yObr hold the card position in unscaled units: at scale 1, a
                        ' card at 443, 254 gives 44.3 and (254 - 11) / 5.5 = 44.18.
                        xObr(nr) = (imgRuna(nr).Left / 10) / skalaX
                        yObr(nr) = ((imgRuna(nr).Top - 11) / 5.5) / skalaY
                    Next
                Else
                    For nr = 0 To k - 1
                        ' The old picture is disposed only after the new one is assigned, so the
                        ' box never shows a disposed image.
                        Dim stary As Drawing.Image = imgRuna(nr).Image
                        imgRuna(nr).Image = New Bitmap(runka(nr))
                        If stary IsNot Nothing Then stary.Dispose()
                        xObr(nr) = (imgRuna(nr).Left / 10) / skalaX
                        yObr(nr) = ((imgRuna(nr).Top - 11) / 5.5) / skalaY
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each time the form is shown for a drawn spread, the borders that own-layout mode put on the
    ''' first k cards are removed.
    ''' </summary>
    Private Sub frmRuny3_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Dim imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5}
        Dim nr As Short
        If Me.Visible And wlasny = False Then
            For nr = 0 To k - 1
                imgRuna(nr).BorderStyle = BorderStyle.None
            Next
        End If
    End Sub

    ''' <summary>
    ''' Entering the form's background means the pointer has left the cards, so the meaning panel is
    ''' hidden.
    ''' </summary>
    Private Sub frmRuny3_MouseEnter(sender As Object, e As EventArgs) Handles MyBase.MouseEnter
        If frmKamien IsNot Nothing Then frmKamien.Hide()
    End Sub
End Class
