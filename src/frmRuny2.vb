' Shows a four-rune spread in a two-by-two grid on a child form of frmEzo, and lets the user build
' their own spread by clicking empty slots. wczytajRunyLocal fills the shared design coordinates.
' The Resize handler turns them into control bounds scaled to the window, and the Activated
' handler runs both in that order before loading each slot's image from runka. MouseEnter stores
' the hovered slot in the shared index, which MouseMove, wstawRune and wyswietlZnaczenie then
' read. In own-spread mode a click calls wstawRune, which fills or empties a slot through tar,
' tarwla and ile, and enables frmEzo's follow-up menu items once ile reaches k.
Imports VB = Microsoft.VisualBasic

Public Class frmRuny2
    ''' <summary>
    ''' ile counts the runes placed in an own spread, and wstawRune compares it with k. pozycjaX
    ''' holds the left edge of the hovered rune and decides which side frmKamien opens on.
    ''' </summary>
    Private ile As Short = 0, pozycjaX As Short
    Private imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3}
    Private lblRuna() As Label = {lblRuna0, lblRuna1, lblRuna2, lblRuna3}

    Private Sub wczytajRunyLocal()
        'Wczytuję 4 runy ze swoimi numerami
        For t As Short = 0 To 3
            ' Int(t / 2) gives the row and t Mod 2 the column, so slots 0 and 1 form the top row.
            ' For t = 3 this gives left 136 + 495 = 631 and top 71 + 243 = 314.
            kartaL(t) = 136 + 495 * (t Mod 2)
            kartaT(t) = 71 + 243 * Int(t / 2)
            kartaW(t) = 168
            kartaH(t) = 200

            ' A label's top is 203 below its image's top, just under the 200-high image. Resize
            ' centres labels 0-3 under their image, so for them only labelT, labelW and labelH
            ' take effect.
            labelL(t) = 95 + 495 * (t Mod 2)
            labelT(t) = 274 + 243 * Int(t / 2)
            labelW(t) = 250
            labelH(t) = 19
        Next t

    ' For this layout the right column sits at 628 instead of 631, and the rune labels get
    ' numbered titles from row 5 of runukł. Other layouts keep the label text they already have.
    If układ = "Chusta Eddy" Then
        lblRuna0.Text = "1 - " + runukł(5, 1)
        lblRuna1.Text = "2 - " + runukł(5, 2)
        lblRuna2.Text = "3 - " + runukł(5, 3)
        lblRuna3.Text = "4 - " + runukł(5, 4)

        kartaL(0) = 136
        kartaL(1) = 628
        kartaL(2) = 136
        kartaL(3) = 628
        kartaT(0) = 71
        kartaT(1) = 71
        kartaT(2) = 243 + 71
        kartaT(3) = 243 + 71
        labelL(0) = 95
        labelL(1) = 587
        labelL(2) = 95
        labelL(3) = 587
        labelT(0) = 274
        labelT(1) = 274
        labelT(2) = 274 + 243
        labelT(3) = 274 + 243
    End If

        ' Indices 4, 5 and 6 of the label arrays hold the question, the date and the layout title,
        ' and Resize reads them by these fixed indices.
        lblPytanie.Text = "Pytanie: " + pytanko
        labelL(4) = 46
        labelT(4) = 16
        labelW(4) = 68
        labelH(4) = 21

        lblData.Text = "Data: " + datadew
        labelL(5) = 732
        labelT(5) = 16
        labelW(5) = 48
        labelH(5) = 21

        lblUkład.Text = UCase(układ)
        labelL(6) = 290
        labelT(6) = 45
        labelW(6) = 342
        ' 30, not the designer's 23, as in frmRuny1: Mono draws no line of the 18-point title in a
        ' lower label.
        labelH(6) = 30
    End Sub

    Private Sub wstawRune()
        Dim imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3}

        'Wstawianie run przez wskazanie
        If (wlasny = False) Or (los = "L") Or (frmEzo.mnuWykresl.Visible = False) Then Exit Sub

        'przypadki szczególne
        If imgRuna(index).Image Is Nothing Then
            ' An empty slot gets a copy of the rune shown in frmWłasnyRuny, and its number comes
            ' from the scroll bar's absolute value. tar is 1-based while index counts slots from
            ' 0, hence index + 1.
            imgRuna(index).Image = New Bitmap(frmWłasnyRuny.imgRuna.Image)
            tar(index + 1) = Math.Abs(frmWłasnyRuny.vscTalia.Value)
            'Runy Odwrócone?
            If odwrócenie Then
                ' The rune is reversed unless nieodwracalne is False and the rune is 7, 9-13, 16,
                ' 22 or 23. For example, rune 12 with nieodwracalne False brings the message and
                ' stays upright, while rune 5 is stored as -5.
                If Not ((nieodwracalne = False) And ((Math.Abs(tar(index + 1)) = 7) Or (Math.Abs(tar(index + 1)) > 8 And Math.Abs(tar(index + 1)) < 14) Or
                                           (Math.Abs(tar(index + 1)) = 16) Or (Math.Abs(tar(index + 1)) = 22) Or (Math.Abs(tar(index + 1)) = 23))) Then
                    ' Str puts a leading space before a positive number, so Right(..., 2) gives "
                    ' 5" for rune 5 and "12" for rune 12. The file names are then "Runa 5o.jpg"
                    ' and "Runa12o.jpg".
                    runka(index) = Application.StartupPath + "/Runy/Runa" + VB.Right(Str(Math.Abs(tar(index + 1))), 2) + "o.jpg"
                    ' A negative tar marks a reversed rune. The tooltips, MouseMove and
                    ' wyswietlZnaczenie all test the sign and use Math.Abs for lookups.
                    tar(index + 1) = -tar(index + 1)
                Else
                    MsgBox("Zostało wybrane nieodwracanie run nieodwracalnych. Runa zostanie wstawiona w pozycji nieodwróconej", MsgBoxStyle.Exclamation, "Rozkład własny run")
                    runka(index) = Application.StartupPath + "/Runy/Runa" + VB.Right(Str(Math.Abs(tar(index + 1))), 2) + ".jpg"
                    imgRuna(index).Image = New Bitmap(runka(index))
                End If
            Else
                runka(index) = Application.StartupPath + "/Runy/Runa" + VB.Right(Str(Math.Abs(tar(index + 1))), 2) + ".jpg"
            End If
            'Definiowanie Tooltip
            If tar(index + 1) > 0 Then
                toolcik(index + 1) = runa0(tar(index + 1)) + " - " + runa0a(tar(index + 1))
            ElseIf (tar(index + 1) < 0) Then
                toolcik(index + 1) = runa0(Math.Abs(tar(index + 1))) + "  (odwr.) - " + runa0b(Math.Abs(tar(index + 1)))
            End If
            'Zliczanie run i sprawdzenie, czy kompletny rozkład
            ile = ile + 1
            ' tarwla flags the rune number as used, and the removal branch below only clears a
            ' slot whose rune is still flagged.
            tarwla(Math.Abs(tar(index + 1))) = True
            sprawdzMiejsce()
        ElseIf tar(index + 1) <> 0 And tarwla(Math.Abs(tar(index + 1))) Then
            tarwla(Math.Abs(tar(index + 1))) = False
            imgRuna(index).Image = Nothing
            tar(index + 1) = 0
            toolcik(index + 1) = Nothing
            'Zliczanie run i sprawdzenie, czy kompletny rozkład
            ile = ile - 1
            sprawdzMiejsce()
        End If

        ' Only a complete spread (ile equal to k) is archived and enables the menus. Any removal
        ' below k disables them again.
        If ile = k Then
            runkiarch = Nothing
            For i As Short = 1 To k
                ' Each number is right-aligned in a three-character field: tar values 5, -12 and 3
                ' give "  5-12  3".
                runkiarch = runkiarch + Space(3 - Len(tar(i).ToString)) + tar(i).ToString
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
            frmEzo.mnuObraz.Enabled = True
        Else
            frmEzo.mnuWykresl.Enabled = False
            frmEzo.mnuNastepny.Enabled = False
            frmEzo.mnuZapisz.Enabled = False
            frmEzo.mnuObraz.Enabled = False
        End If
    End Sub

    Private Sub wyswietlZnaczenie()
        Dim imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3}
        ' A tar of zero means the slot has no rune yet, so no meaning is shown.
        If tar(index + 1) > 0 Then
            frmKamien.lblNazwa.Text = runa0(tar(index + 1))
            frmKamien.lblKamien.Text = runa0a(tar(index + 1))
        ElseIf tar(index + 1) < 0 Then
            frmKamien.lblNazwa.Text = runa0(Math.Abs(tar(index + 1))) + " (odwr.)"
            frmKamien.lblKamien.Text = runa0b(Math.Abs(tar(index + 1)))
        Else
            MsgBox("Runa została wstawiona za szybko, przed wyświetleniem całego układu", MsgBoxStyle.Exclamation, układ)
            Exit Sub
        End If
        frmKamien.Show()
        ' Centres frmKamien vertically over frmEzo.
        frmKamien.Top = frmEzo.Top + CInt(frmEzo.Height / 2 - frmKamien.Height / 2)

        ' CShort(True) is -1, so z2 is -280 * skalaX in own-spread mode and 0 otherwise. A rune
        ' right of the narrowed midpoint opens frmKamien 20 scaled pixels from frmEzo's left edge;
        ' otherwise it opens on the right, a further 280 pixels left in own-spread mode. Example:
        ' frmEzo width 1000, skalaX 1 and wlasny True give a threshold of 360, so a rune at 631
        ' opens it on the left.
        Dim z2 As Integer = 280 * CShort(wlasny) * skalaX
        If pozycjaX > (frmEzo.Width + z2) / 2 Then
            frmKamien.Left = frmEzo.Left + CInt(20 * skalaX)
        Else
            frmKamien.Left = frmEzo.Left + frmEzo.Width - frmKamien.Width + z2 - CInt(20 * skalaX)
        End If
    End Sub

    Private Sub frmRuny2_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Dim imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3}
        ' Pins the form to the top-left of frmEzo's client area.
        Me.Left = 0
        Me.Top = 0
        ' forma tells Resize that this form is the current one. Resize does nothing until this is
        ' set.
        forma = "Runy2"
        menuShow()
        ' In own-spread mode these menu items stay disabled until wstawRune finds the spread
        ' complete.
        frmEzo.mnuWykresl.Enabled = Not (wlasny)
        frmEzo.mnuNastepny.Enabled = Not (wlasny)
        frmEzo.mnuMenu.Enabled = True

        menuDrukHide()
        menuRuny()

        wczytajRunyLocal()
        ' Resize lays the form out from them, as in frmRuny1 and frmRuny3: Mono raises none after
        ' this (the spread was wider than the window and the date cut off).
        frmRuny2_Resize(Me, EventArgs.Empty)
        ' xObr and yObr turn each slot's scaled position back into design units: Left 631 at scale
        ' 1 gives 63.1, and Top 314 gives (314 - 11) / 5.5 ≈ 55.1. The control arrays hold four
        ' slots, so k must not exceed 4.
        If wlasny = True Then
            For i As Short = 0 To k - 1
                imgRuna(i).BorderStyle = BorderStyle.FixedSingle
                xObr(i) = imgRuna(i).Left / 10 / skalaX
                yObr(i) = (imgRuna(i).Top - 11) / 5.5 / skalaY
            Next i
        Else
            ' In a drawn spread each image is reloaded from runka. The old bitmap is disposed only
            ' after the new one is assigned, so the PictureBox never holds a disposed image.
            For i As Short = 0 To k - 1
                Dim stare As Image = imgRuna(i).Image
                imgRuna(i).Image = New Bitmap(runka(i))
                If stare IsNot Nothing Then stare.Dispose()
                xObr(i) = imgRuna(i).Left / 10 / skalaX
                yObr(i) = (imgRuna(i).Top - 11) / 5.5 / skalaY
            Next i
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
        ' The parent is set before the window exists: Mono gives a shown form a new window when it
        ' gets its parent and leaves the old one behind.
        Me.MdiParent = frmEzo
    End Sub

    'Informacje o run po najechaniu myszką
    Private Sub imgRuna0_MouseEnter(sender As Object, e As System.EventArgs) Handles imgRuna0.MouseEnter
        ' index is shared with MouseMove, wstawRune and wyswietlZnaczenie, which all act on the
        ' slot last entered, so this must run before them.
        index = 0
        If tar(1) > 0 Then
            ToolTip1.SetToolTip(imgRuna0, runa0(tar(1)) + " - " + runa0a(tar(1)))
        ElseIf tar(1) < 0 Then
            ToolTip1.SetToolTip(imgRuna0, runa0(Math.Abs(tar(1))) + "  (odwr.) - " + runa0b(Math.Abs(tar(1))))
        ElseIf wlasny = True Then
            ' An empty slot gets an insertion hint only in own-spread mode; otherwise the tooltip
            ' keeps its previous text.
            ToolTip1.SetToolTip(imgRuna0, "Wstaw wybraną w prawym panelu runę klikając" + vbCrLf + "pustą runę Układu, powtórne kliknięcie usunie runę")
        End If
    End Sub
    Private Sub imgRuna0_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles imgRuna0.MouseMove
        ' Uses the same file naming as wstawRune, with the "o" suffix for a reversed rune. It
        ' reads tar through index rather than this slot's own number, relying on MouseEnter having
        ' set it.
        If tar(index + 1) > 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath + "/Runy/Runa" + VB.Right(Str(Math.Abs(tar(index + 1))), 2) + ".jpg")
        ElseIf tar(index + 1) < 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath + "/Runy/Runa" + VB.Right(Str(Math.Abs(tar(index + 1))), 2) + "o.jpg")
        End If
        If tar(index + 1) <> 0 Then
            ' The hovered image's left edge decides which side wyswietlZnaczenie puts frmKamien
            ' on.
            pozycjaX = imgRuna0.Left
            wyswietlZnaczenie()
        End If
    End Sub

    Private Sub imgRuna1_MouseEnter(sender As Object, e As System.EventArgs) Handles imgRuna1.MouseEnter
        ' Same as slot 0, reading tar(2).
        index = 1
        If tar(2) > 0 Then
            ToolTip1.SetToolTip(imgRuna1, runa0(tar(2)) + " - " + runa0a(tar(2)))
        ElseIf tar(2) < 0 Then
            ToolTip1.SetToolTip(imgRuna1, runa0(Math.Abs(tar(2))) + "  (odwr.) - " + runa0b(Math.Abs(tar(2))))
        ElseIf wlasny = True Then
            ToolTip1.SetToolTip(imgRuna1, "Wstaw wybraną w prawym panelu runę klikając" + vbCrLf + "pustą runę Układu, powtórne kliknięcie usunie runę")
        End If
    End Sub
    Private Sub imgRuna1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles imgRuna1.MouseMove
        ' Same as slot 0's MouseMove, using this slot's left edge.
        If tar(index + 1) > 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath + "/Runy/Runa" + VB.Right(Str(Math.Abs(tar(index + 1))), 2) + ".jpg")
        ElseIf tar(index + 1) < 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath + "/Runy/Runa" + VB.Right(Str(Math.Abs(tar(index + 1))), 2) + "o.jpg")
        End If
        If tar(index + 1) <> 0 Then
            pozycjaX = imgRuna1.Left
            wyswietlZnaczenie()
        End If
    End Sub
    Private Sub imgRuna2_MouseEnter(sender As Object, e As System.EventArgs) Handles imgRuna2.MouseEnter
        ' Same as slot 0, reading tar(3).
        index = 2
        If tar(3) > 0 Then
            ToolTip1.SetToolTip(imgRuna2, runa0(tar(3)) + " - " + runa0a(tar(3)))
        ElseIf tar(3) < 0 Then
            ToolTip1.SetToolTip(imgRuna2, runa0(Math.Abs(tar(3))) + "  (odwr.) - " + runa0b(Math.Abs(tar(3))))
        ElseIf wlasny = True Then
            ToolTip1.SetToolTip(imgRuna2, "Wstaw wybraną w prawym panelu runę klikając" + vbCrLf + "pustą runę Układu, powtórne kliknięcie usunie runę")
        End If
    End Sub
    Private Sub imgRuna2_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles imgRuna2.MouseMove
        If tar(index + 1) > 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath + "/Runy/Runa" + VB.Right(Str(Math.Abs(tar(index + 1))), 2) + ".jpg")
        ElseIf tar(index + 1) < 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath + "/Runy/Runa" + VB.Right(Str(Math.Abs(tar(index + 1))), 2) + "o.jpg")
        End If
        If tar(index + 1) <> 0 Then
            pozycjaX = imgRuna2.Left
            wyswietlZnaczenie()
        End If
    End Sub
    Private Sub imgRuna3_MouseEnter(sender As Object, e As System.EventArgs) Handles imgRuna3.MouseEnter
        ' Same as slot 0, reading tar(4).
        index = 3
        If tar(4) > 0 Then
            ToolTip1.SetToolTip(imgRuna3, runa0(tar(4)) + " - " + runa0a(tar(4)))
        ElseIf tar(4) < 0 Then
            ToolTip1.SetToolTip(imgRuna3, runa0(Math.Abs(tar(4))) + "  (odwr.) - " + runa0b(Math.Abs(tar(4))))
        ElseIf wlasny = True Then
            ToolTip1.SetToolTip(imgRuna3, "Wstaw wybraną w prawym panelu runę klikając" + vbCrLf + "pustą runę Układu, powtórne kliknięcie usunie runę")
        End If
    End Sub
    Private Sub imgRuna3_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles imgRuna3.MouseMove
        If tar(index + 1) > 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath + "/Runy/Runa" + VB.Right(Str(Math.Abs(tar(index + 1))), 2) + ".jpg")
        ElseIf tar(index + 1) < 0 Then
            frmKamien.imgKamien.Image = New Bitmap(Application.StartupPath + "/Runy/Runa" + VB.Right(Str(Math.Abs(tar(index + 1))), 2) + "o.jpg")
        End If
        If tar(index + 1) <> 0 Then
            pozycjaX = imgRuna3.Left
            wyswietlZnaczenie()
        End If
    End Sub

    'Wstawianie run
    Private Sub imgRuna0_Click(sender As Object, e As System.EventArgs) Handles imgRuna0.Click
        Try
            ' Any exception from wstawRune is caught and discarded here, so a click never shows an
            ' error.
            If wlasny = True Then wstawRune()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub imgRuna1_Click(sender As Object, e As System.EventArgs) Handles imgRuna1.Click
        Try
            If wlasny = True Then wstawRune()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub imgRuna2_Click(sender As Object, e As System.EventArgs) Handles imgRuna2.Click
        Try
            If wlasny = True Then wstawRune()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub imgRuna3_Click(sender As Object, e As System.EventArgs) Handles imgRuna3.Click
        Try
            If wlasny = True Then wstawRune()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub frmRuny2_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Dim imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3}
        Dim lblRuna() As Label = {lblRuna0, lblRuna1, lblRuna2, lblRuna3}
        ' Layout runs only while Activated has marked this form current in forma. A Resize raised
        ' earlier, such as during construction, is ignored.
        If forma <> "Runy2" Then Exit Sub
        If lupka = True Then
            ' With lupka the scale is the window size over the 990 by 609 design size, so a
            ' 1485-wide window gives skalaX 1.5. Without it the design coordinates are used as
            ' they are.
            skalaX = Me.Width / 990
            skalaY = Me.Height / 609
        Else
            skalaX = 1
            skalaY = 1
        End If
        ' A zero scale would collapse every control, and the later divisions by skalaX and skalaY
        ' would fail. With a vertical scale so small that the smallest font (12) rounds to 0, a
        ' font size would be 0, which New Font rejects.
        If (skalaX = 0) Or (CInt(12 * skalaY) = 0) Then Exit Sub
        'Rozwijanie formy
        For t As Short = 0 To 3
            ' Width and height both use skalaY, so each image keeps its 168:200 shape whatever the
            ' window's proportions.
            imgRuna(t).Width = kartaW(t) * skalaY
            imgRuna(t).Height = kartaH(t) * skalaY
            imgRuna(t).Left = kartaL(t) * skalaX
            imgRuna(t).Top = kartaT(t) * skalaY

            lblRuna(t).Top = labelT(t) * skalaY
            lblRuna(t).Width = labelW(t) * skalaX
            lblRuna(t).Height = labelH(t) * skalaY
            ' Each label is centred under its image instead of using labelL. An image at 631 that
            ' is 168 wide has its centre at 715, so a 250-wide label starts at 590.
            lblRuna(t).Left = imgRuna(t).Left + CInt(imgRuna(t).Width / 2) - lblRuna(t).Width / 2

            ' Font sizes scale with skalaY from design sizes of 12 here, 14 for the question and
            ' date, and 18 for the title.
            lblRuna(t).Font = New Font(lblRuna(t).Font.Name, CInt(12 * skalaY), lblRuna(t).Font.Style, lblRuna(t).Font.Unit)
        Next t

        lblPytanie.Left = labelL(4) * skalaX
        lblPytanie.Top = labelT(4) * skalaY
        lblPytanie.Width = labelW(4) * skalaX
        lblPytanie.Height = labelH(4) * skalaY
        lblPytanie.Font = New Font(lblPytanie.Font.Name, CInt(14 * skalaY), lblPytanie.Font.Style, Me.lblPytanie.Font.Unit)

        lblData.Left = labelL(5) * skalaX
        lblData.Top = labelT(5) * skalaY
        lblData.Width = labelW(5) * skalaX
        lblData.Height = labelH(5) * skalaY
        lblData.Font = New Font(lblData.Font.Name, CInt(14 * skalaY), lblData.Font.Style, Me.lblData.Font.Unit)

        ' CShort(True) is -1, so with lupka the title moves 12 scaled pixels left.
        lblUkład.Left = labelL(6) * skalaX + 12 * skalaX * CShort(lupka)
        lblUkład.Top = labelT(6) * skalaY
        lblUkład.Width = labelW(6) * skalaX
        lblUkład.Height = labelH(6) * skalaY
        lblUkład.Font = New Font(lblUkład.Font.Name, CInt(18 * skalaY), lblUkład.Font.Style, Me.lblUkład.Font.Unit)

        ' The form's size follows frmEzo, not the scale. When this changes the size, Resize is
        ' raised again and that pass computes the scale from the new size.
        Me.Width = frmEzo.Width - 20
        Me.Height = frmEzo.Height - 70

        ' Repeats the Activated loop so xObr and yObr follow the positions just scaled.
        If wlasny = True Then
            For i As Short = 0 To k - 1
                imgRuna(i).BorderStyle = BorderStyle.FixedSingle
                xObr(i) = imgRuna(i).Left / 10 / skalaX
                yObr(i) = (imgRuna(i).Top - 11) / 5.5 / skalaY
            Next i
        Else
            For i As Short = 0 To k - 1
                Dim stare As Image = imgRuna(i).Image
                imgRuna(i).Image = New Bitmap(runka(i))
                If stare IsNot Nothing Then stare.Dispose()
                xObr(i) = imgRuna(i).Left / 10 / skalaX
                yObr(i) = (imgRuna(i).Top - 11) / 5.5 / skalaY
            Next i
        End If
    End Sub

    Private Sub frmRuny2_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        Dim imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3}
        ' Drawn spreads show no borders; own spreads get them in Activated and Resize.
        If (Me.Visible = True) And (wlasny = False) Then
            For i As Short = 0 To k - 1
                imgRuna(i).BorderStyle = BorderStyle.None
            Next i
        End If
    End Sub

    Private Sub frmRuny2_MouseEnter(sender As Object, e As System.EventArgs) Handles Me.MouseEnter
        ' Moving the pointer off the runes onto the form itself hides the meaning panel.
        If frmKamien Is Nothing = False Then frmKamien.Hide()
    End Sub
End Class
