''' <summary>
''' Shows a spread of up to 24 classic cards as three rows of eight picture boxes, driven by
''' module-level state it shares with frmEzo, frmWłasny and frmKarta. Hovering a box stores its
''' number in index and shows the card enlarged in frmKarta with its meaning. In an own spread
''' (wlasny), clicking a box runs wstawKarte, which places the card chosen in frmWłasny or takes a
''' placed card back. The layout string kau(lj) maps layout positions to box numbers; tas holds the
''' card at each position (negative when reversed), tarup the card in each box, and tarwla which
''' cards are in use. When every position is filled, the cards are appended to kartki and the frmEzo
''' menus switch to the finished-spread state, while Load and Resize set and scale the box geometry.
''' </summary>
Public Class frmKarty3
    Dim x As Integer
    Dim y As Integer
    Dim k As Short
    Dim ile As Short = 0 ' ile kart wstawiono w układzie
    ''' <summary>
    ''' Shared flag: sprawdzMiejsce sets it False when the chosen card already lies in the layout,
    ''' and wstawKarte sets it True when an unused card is left to offer next.
    ''' </summary>
    Dim ok As Boolean
    ''' <summary>
    ''' Shows the hovered box's card enlarged in frmKarta, or explains how to insert a card when the
    ''' box is empty in an own spread.
    ''' </summary>
    Private Sub wyswietlKarte()
        ' Maps a box number to its control so the shared index can address any of the 24 boxes.
        Dim imgKarta() As PictureBox = {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5, imgKarta6, imgKarta7, imgKarta8, imgKarta9, _
     imgKarta10, imgKarta11, imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18, imgKarta19, _
     imgKarta20, imgKarta21, imgKarta22, imgKarta23}

        ' index is set by the imgKartaN_MouseEnter handler just before this call.
        k = index

        If imgKarta(k).Image IsNot Nothing Then

            ToolTip1.SetToolTip(imgKarta(index), wyrObr(k))

            ' The sign of tarup picks the upright or reversed picture and meaning column. For card
            ' 13 the name is built from Str(12) = " 12", whose last two characters give
            ' Cassino_12.bmp.
            If tarup(k) > 0 Then
                frmKarta.imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Strings.Right(Str(Math.Abs(tarup(k)) - 1), 2) & ".bmp")
                frmKarta.Text = " " & Str(Math.Abs(tarup(k))) & "  " & kar(Math.Abs(tarup(k)) - 1)
                frmKarta.lblZnaczenie.Text = opiskar(Math.Abs(tarup(k)) - 1, 0)
            ElseIf tarup(k) = 0 Then
                MsgBox("Tarup(k) = 0", MsgBoxStyle.Exclamation, "Błąd")
            ElseIf tarup(k) < 0 Then
                frmKarta.imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Strings.Right(Str(Math.Abs(tarup(k)) - 1), 2) & "o.bmp")
                frmKarta.Text = " " & Str(Math.Abs(tarup(k))) & "  " & kar(Math.Abs(tarup(k)) - 1) & "  (odwr.)"
                frmKarta.lblZnaczenie.Text = opiskar(Math.Abs(tarup(k)) - 1, 1)
            Else
                MsgBox("Karta została wstawiona za szybko, przed wyświetleniem całego układu", MsgBoxStyle.Exclamation, układTarota)
                Exit Sub
            End If

            ' The preview opens on the side away from the hovered card so it does not cover it.
            If imgKarta(k).Left > Me.Width / 2 Then
                frmKarta.Left = frmEzo.Left + 20
            Else
                frmKarta.Left = frmEzo.Left + Me.Width - frmKarta.Width - 20
            End If
            ' Centres the preview vertically against this form's height, offset from frmEzo's top.
            frmKarta.Top = CInt(frmEzo.Top + (Me.Height - frmKarta.Height) / 2) + 18

            frmKarta.Show()
        ElseIf wlasny And imgKarta(k).Image Is Nothing Then
            ToolTip1.SetToolTip(imgKarta(k), "Wstaw wybraną w prawym panelu kartę klasyczną klikając" & Chr(13) & Chr(10) & "pustą kartę Układu, powtórne kliknięcie usunie kartę")
        End If
    End Sub
    ''' <summary>
    ''' Sets ok to False if the card selected on frmWłasny's scroll bar already lies at any position
    ''' of the current layout.
    ''' </summary>
    Private Sub sprawdzMiejsce()
        ok = True
        ' kau(lj) begins with a count field of width 2+ls, followed by fields of the same width
        ' that give box numbers. With ls = 0, field i occupies characters 2*i+1 and 2*i+2.
        For i As Short = 1 To Strings.Left(kau(lj), 2 + ls)
            If Math.Abs(tarup(CShort(Mid(kau(lj), (2 + ls) * i + 1, ls + 2)))) = frmWłasny.vscTalia.Value Then
                ok = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Toggles a box in an own spread: an empty box receives the card chosen in frmWłasny, and a
    ''' filled box gives its card back. Afterwards it updates the frmEzo menus depending on whether
    ''' the layout is complete.
    ''' </summary>
    Private Sub wstawKarte()
        Dim imgKarta() As PictureBox = {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5, imgKarta6, imgKarta7, imgKarta8, imgKarta9, _
     imgKarta10, imgKarta11, imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18, imgKarta19, _
     imgKarta20, imgKarta21, imgKarta22, imgKarta23}
        Dim pozycja As Short

        ' Clicks do nothing outside an own spread or before its empty slots are laid out, which
        ' makes mnuWykresl visible.
        If wlasny = False Or frmEzo.mnuWykresl.Visible = False Then Exit Sub
        ' Empty box: insert the selected card.
        If imgKarta(index).Image Is Nothing Then
            imgKarta(index).Image = New Bitmap(frmWłasny.imgKarta.Image)
            ' The card number is stored unsigned here; any reversal sign is applied further down.
            tarup(index) = Math.Abs(frmWłasny.vscTalia.Value)

            For i As Short = 1 To Strings.Left(kau(lj), 2 + ls)
                ' The last two characters of kau(lj) are dropped before reading fields. The loop
                ' finds the layout position whose box number equals index.
                If CShort(Mid(Strings.Left(kau(lj), Len(kau(lj)) - 2), CShort((2 + ls) * i + 1), 2 + ls)) = index Then
                    tas(i) = Math.Abs(frmWłasny.vscTalia.Value)
                    tarwla(tas(i)) = True

                    If frmWłasny.chkOdwrót.Checked Then
                        tas(i) = -tas(i)
                    End If

                    ' Positions shown to the user are offset by lz. If no field matches, pozycja
                    ' stays 0.
                    pozycja = i - lz


                    Exit For
                End If
            Next i

            If odwrócenie = True Then
                ' With reversal on but identical reversed cards not distinguished, cards inside
                ' this number range are forced upright and redrawn from the upright picture.
                If Not rozrozniaj And Math.Abs(tas(pozycja + lz)) > 2 And Math.Abs(tas(pozycja + lz)) <> 4 And Math.Abs(tas(pozycja + lz)) <> 21 And Math.Abs(tas(pozycja + lz)) <> 22 And Math.Abs(tas(pozycja + lz)) <> 24 And Math.Abs(tas(pozycja + lz)) < 29 Then
                    MsgBox("Zostało wybrane nierozróżnianie kart identycznych po odwróceniu. Karta zostanie wstawiona w pozycji nieodwróconej", MsgBoxStyle.Exclamation, "Układ własny kart klasycznych")
                    tas(pozycja + lz) = Math.Abs(tas(pozycja + lz))
                    wyrObr(index) = kar(Math.Abs(tarup(index)) - 1) & " [" & Str(pozycja) & " ] - " & alc(lj, pozycja)
                    sciezkaTarot(pozycja + lz) = Application.StartupPath & "/Karty/Cassino_" & Strings.Right(Str(Math.Abs(tarup(index)) - 1), 2) & ".bmp"
                    imgKarta(index).Image = New Bitmap(sciezkaTarot(pozycja + lz))
                Else
                    ' Otherwise the tooltip, picture path and tarup record the card as reversed.
                    wyrObr(index) = kar(Math.Abs(tarup(index)) - 1) & " (odwr.) [" & Str(pozycja) & " ] - " & alc(lj, pozycja)
                    sciezkaTarot(pozycja + lz) = Application.StartupPath & "/Karty/Cassino_" & Strings.Right(Str(Math.Abs(tarup(index)) - 1), 2) & "o.bmp"
                    tarup(index) = -tarup(index)
                End If
            Else
                wyrObr(index) = kar(Math.Abs(tarup(index)) - 1) & " [" & Str(pozycja) & " ] - " & alc(lj, pozycja)
                sciezkaTarot(pozycja + lz) = Application.StartupPath & "/Karty/Cassino_" & Strings.Right(Str(Math.Abs(tarup(index)) - 1), 2) & ".bmp"
            End If
            ToolTip1.SetToolTip(imgKarta(index), wyrObr(index))
            ' If this position has no meaning text, the tooltip refers to the first later position
            ' that has one.
            If Trim(alc(lj, pozycja)) = Nothing Then
                For i As Short = pozycja To Strings.Left(kau(lj), 2 + ls)
                    If Trim(alc(lj, i)) <> Nothing Then
                        wyrObr(index) = wyrObr(index) & "znaczenie w rozkładzie jak [" & i.ToString & "]"
                        ToolTip1.SetToolTip(imgKarta(index), wyrObr(index))
                        Exit For
                    End If
                Next
            End If
            ' toolcik keeps the tooltip by layout position rather than by box.
            toolcik(pozycja + lz) = wyrObr(index)
            ile = ile + 1

            ' Moves frmWłasny's scroll bar to the lowest unused card so the next click can insert
            ' it straight away.
            ok = False
            For i As Short = 1 To lt
                If tarwla(i) = False Then
                    ok = True
                    frmWłasny.vscTalia.Value = i
                    Exit For
                End If
            Next
            ' No card remains, so the preview is cleared. A later removal refills it below.
            If ok = False Then
                frmWłasny.imgKarta.Image = Nothing
                frmWłasny.lblKarta.Text = Nothing
            End If
        Else
            If ile + lz = CShort(Strings.Left(kau(lj), ls + 2)) And Len(kartki) >= 3 * ile Then kartki = Strings.Left(kartki, Len(kartki) - 3 * ile)
            For i As Short = 1 + lz To Strings.Left(kau(lj), 2 + ls)
                ' Matches the position by signed card value, so a position is freed only when its
                ' orientation also agrees with the box.
                If tas(i) = tarup(index) And tas(i) <> 0 Then
                    imgKarta(index).Image = Nothing
                    ToolTip1.SetToolTip(imgKarta(index), "Wstaw wybraną w prawym panelu kartę klasyczną klikając" & Chr(13) & Chr(10) & "pustą kartę Układu, powtórne kliknięcie usunie kartę")

                    ' The preview was empty because every card was used. It now offers the removed
                    ' card with its orientation restored on the checkbox.
                    If frmWłasny.imgKarta.Image Is Nothing Then
                        If tas(i) > 0 Then
                            frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Strings.Right(Str(Math.Abs(tas(i)) - 1), 2) & ".bmp")
                            frmWłasny.chkOdwrót.Checked = False
                        Else
                            frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Strings.Right(Str(Math.Abs(tas(i)) - 1), 2) & "o.bmp")
                            frmWłasny.chkOdwrót.Checked = True
                        End If
                        frmWłasny.lblKarta.Text = Str(Math.Abs(tas(i))) & "  " & kar(Math.Abs(tas(i)) - 1)
                        liczbaPaska = Math.Abs(tas(i))
                        frmWłasny.vscTalia.Value = liczbaPaska
                    End If
                    ' Frees the box, the card's used flag and the position slot, and lowers the
                    ' inserted count.
                    tarup(index) = 0
                    tarwla(Math.Abs(tas(i))) = False
                    tas(i) = 0
                    wyrObr(index) = Nothing
                    ile = ile - 1
                End If
            Next
        End If
        ' The layout is complete when the inserted cards plus the lz offset reach the count in
        ' kau(lj).
        If ile + lz = CShort(Strings.Left(kau(lj), ls + 2)) Then
            For i As Short = 1 + lz To Strings.Left(kau(lj), ls + 2)
                ' Each card is right-aligned in 3 characters. For example, -5 becomes " -5" and 12
                ' becomes " 12".
                kartki = kartki & Space(3 - Len(tas(i).ToString)) & tas(i).ToString
            Next

            ' A finished spread hides the drawing commands and exposes redrawing, next and save.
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
            frmEzo.imgDruk.Enabled = True
        Else
            ' These menus stay visible but disabled, so the mnuWykresl.Visible guard at the top
            ' still lets clicks through and a removed card can be put back.
            frmEzo.mnuWykresl.Enabled = False
            frmEzo.mnuNastepny.Enabled = False
            frmEzo.mnuZapisz.Enabled = False
            frmEzo.mnuObraz.Enabled = False
            frmEzo.imgDruk.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' On activation the form moves to the top-left corner of the parent and records itself in
    ''' forma.
    ''' </summary>
    Private Sub frmKarty3_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        odkryj = Nothing
        Me.Left = 0 : Me.Top = 0
        ' Resize checks forma, so scaling runs only while this form is the active one.
        forma = "Karty3"
    End Sub

    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    ''' <summary>
    ''' Attaches to frmEzo, applies the background and menus, then fills the unscaled geometry for
    ''' all 24 boxes before rozkładKart runs.
    ''' </summary>
    Private Sub frmKarty3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = frmEzo
        Me.BackColor = wybraneTloK
        menuTarot()
        For i As Short = 0 To 23
            kartaW(i) = 84 : kartaH(i) = 130
            ' Eight boxes per row, 122 px apart, with rows 200 px apart. For example, box 10 is in
            ' column 2, row 1, giving Left = 12 + 244 = 256 and Top = 12 + 200 = 212.
            kartaL(i) = 12 + 122 * (i Mod 8) : kartaT(i) = 12 + 200 * Int(i / 8)
        Next
        rozkładKart()
    End Sub
    ''' <summary>
    ''' Moving from a card onto the form background closes the enlarged preview.
    ''' </summary>
    Private Sub frmKarty3_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        If frmKarta.Visible Then
            frmKarta.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Each box handler stores its own number in the shared index before showing the card; the
    ''' Click handlers rely on this too.
    ''' </summary>
    Private Sub imgKarta0_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta0.MouseEnter
        index = 0
        wyswietlKarte()
    End Sub

    Private Sub imgKarta1_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta1.MouseEnter
        index = 1
        wyswietlKarte()
    End Sub

    Private Sub imgKarta2_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta2.MouseEnter
        index = 2
        wyswietlKarte()
    End Sub

    Private Sub imgKarta3_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta3.MouseEnter
        index = 3
        wyswietlKarte()
    End Sub

    Private Sub imgKarta4_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta4.MouseEnter
        index = 4
        wyswietlKarte()
    End Sub

    Private Sub imgKarta5_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta5.MouseEnter
        index = 5
        wyswietlKarte()
    End Sub

    Private Sub imgKarta6_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta6.MouseEnter
        index = 6
        wyswietlKarte()
    End Sub

    Private Sub imgKarta7_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta7.MouseEnter
        index = 7
        wyswietlKarte()
    End Sub

    Private Sub imgKarta8_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta8.MouseEnter
        index = 8
        wyswietlKarte()
    End Sub

    Private Sub imgKarta9_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta9.MouseEnter
        index = 9
        wyswietlKarte()
    End Sub

    Private Sub imgKarta10_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta10.MouseEnter
        index = 10
        wyswietlKarte()
    End Sub

    Private Sub imgKarta11_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta11.MouseEnter
        index = 11
        wyswietlKarte()
    End Sub

    Private Sub imgKarta12_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta12.MouseEnter
        index = 12
        wyswietlKarte()
    End Sub

    Private Sub imgKarta13_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta13.MouseEnter
        index = 13
        wyswietlKarte()
    End Sub

    Private Sub imgKarta14_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta14.MouseEnter
        index = 14
        wyswietlKarte()
    End Sub

    Private Sub imgKarta15_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta15.MouseEnter
        index = 15
        wyswietlKarte()
    End Sub

    Private Sub imgKarta16_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta16.MouseEnter
        index = 16
        wyswietlKarte()
    End Sub

    Private Sub imgKarta17_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta17.MouseEnter
        index = 17
        wyswietlKarte()
    End Sub

    Private Sub imgKarta18_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta18.MouseEnter
        index = 18
        wyswietlKarte()
    End Sub

    Private Sub imgKarta19_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta19.MouseEnter
        index = 19
        wyswietlKarte()
    End Sub

    Private Sub imgKarta20_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta20.MouseEnter
        index = 20
        wyswietlKarte()
    End Sub

    Private Sub imgKarta21_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta21.MouseEnter
        index = 21
        wyswietlKarte()
    End Sub

    Private Sub imgKarta22_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta22.MouseEnter
        index = 22
        wyswietlKarte()
    End Sub

    Private Sub imgKarta23_MouseEnter(sender As Object, e As EventArgs) Handles imgKarta23.MouseEnter
        index = 23
        wyswietlKarte()
    End Sub
    ''' <summary>
    ''' wstawKarte reads index, which this box's MouseEnter handler has already set. In this handler
    ''' any exception from wstawKarte is caught and dropped.
    ''' </summary>
    Private Sub imgKarta0_Click(sender As Object, e As EventArgs) Handles imgKarta0.Click
        Try
            wstawKarte()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub imgKarta1_Click(sender As Object, e As EventArgs) Handles imgKarta1.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta2_Click(sender As Object, e As EventArgs) Handles imgKarta2.Click
        wstawKarte()
    End Sub
    Private Sub imgKarta3_Click(sender As Object, e As EventArgs) Handles imgKarta3.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta4_Click(sender As Object, e As EventArgs) Handles imgKarta4.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta5_Click(sender As Object, e As EventArgs) Handles imgKarta5.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta6_Click(sender As Object, e As EventArgs) Handles imgKarta6.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta7_Click(sender As Object, e As EventArgs) Handles imgKarta7.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta8_Click(sender As Object, e As EventArgs) Handles imgKarta8.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta9_Click(sender As Object, e As EventArgs) Handles imgKarta9.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta10_Click(sender As Object, e As EventArgs) Handles imgKarta10.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta11_Click(sender As Object, e As EventArgs) Handles imgKarta11.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta12_Click(sender As Object, e As EventArgs) Handles imgKarta12.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta13_Click(sender As Object, e As EventArgs) Handles imgKarta13.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta14_Click(sender As Object, e As EventArgs) Handles imgKarta14.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta15_Click(sender As Object, e As EventArgs) Handles imgKarta15.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta16_Click(sender As Object, e As EventArgs) Handles imgKarta16.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta17_Click(sender As Object, e As EventArgs) Handles imgKarta17.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta18_Click(sender As Object, e As EventArgs) Handles imgKarta18.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta19_Click(sender As Object, e As EventArgs) Handles imgKarta19.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta20_Click(sender As Object, e As EventArgs) Handles imgKarta20.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta21_Click(sender As Object, e As EventArgs) Handles imgKarta21.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta22_Click(sender As Object, e As EventArgs) Handles imgKarta22.Click
        wstawKarte()
    End Sub

    Private Sub imgKarta23_Click(sender As Object, e As EventArgs) Handles imgKarta23.Click
        wstawKarte()
    End Sub

    ''' <summary>
    ''' Scales all boxes and the label from their base geometry to the form size, then sizes the
    ''' form to its parent.
    ''' </summary>
    Private Sub frmKarty3_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim imgKarta() As PictureBox = {imgKarta0, imgKarta1, imgKarta2, imgKarta3, imgKarta4, imgKarta5, imgKarta6, imgKarta7, imgKarta8, imgKarta9, imgKarta10, imgKarta11, _
            imgKarta12, imgKarta13, imgKarta14, imgKarta15, imgKarta16, imgKarta17, imgKarta18, imgKarta19, imgKarta20, imgKarta21, imgKarta22, imgKarta23}

        ' PRZYGOTOWANIE############################
        If forma <> "Karty3" Then Exit Sub
        ' With lupka on, the scale is the ratio of the form to a 990×609 base size; otherwise the
        ' base size is used as is.
        If lupka Then
            skalaX = Me.Width / 990
            skalaY = Me.Height / 609
        Else
            skalaX = 1
            skalaY = 1
        End If
        ' A zero scale would collapse the controls, so such a resize is ignored.
        If skalaX = 0 Or skalaY = 0 Then Exit Sub

        ' WYKONANIE###################################
        For i As Short = 0 To 23
            ' Width and height both use skalaY so cards keep their shape. For example, skalaY =
            ' 1.5 gives 126×195 boxes.
            imgKarta(i).Width = kartaW(i) * skalaY
            imgKarta(i).Height = kartaH(i) * skalaY
            imgKarta(i).Left = kartaL(i) * skalaX
            imgKarta(i).Top = kartaT(i) * skalaY
        Next i
        ' lblCartamundi
        lblCartamundi.Left = 6 * skalaX
        ' The label stays anchored 15 scaled pixels above the form's bottom edge.
        lblCartamundi.Top = Me.Height - CInt(15 * skalaY)
        lblCartamundi.Width = 498 * skalaX
        lblCartamundi.Height = 12 * skalaY
        ' The font size scales with the height. At skalaY = 2 it becomes 13.5.
        lblCartamundi.Font = New Font(lblCartamundi.Font.Name, 6.75 * skalaY, lblCartamundi.Font.Style, lblCartamundi.Font.Unit)

        ' Whenever these values differ from the current size, this raises Resize again with the
        ' new size.
        Me.Width = frmEzo.Width - 20
        Me.Height = frmEzo.Height - 70

    End Sub
End Class
