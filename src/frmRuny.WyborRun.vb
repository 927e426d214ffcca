' Lets the user choose a rune layout, then records the runes picked one by one and opens a result
' form after the last pick. Activated lays out an 84-slot grid of rune positions and clears
' earlier picks through ZerujRuny, but only on the first activation after the form was hidden.
' Choosing a layout parses its bracketed number into j and its name into układ. KliknijRune runs
' once per pick, using i, j and index as the other methods and callers leave them. It builds an
' image path and advances i until i equals k - 1.
Partial Public Class frmRuny
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True means the next Activated must reset the picks; VisibleChanged sets it back to True
    ''' whenever the form is hidden.
    ''' </summary>
    Private nowyOdczyt As Boolean = True

    Private Sub frmRuny_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Top = 0 : Me.Left = 0
        forma = "Runy"

        Me.BackgroundImage = Nothing
        picTlo.Visible = True

        ' Slot j sits in column j Mod 14 and row Int(j / 14), so 84 slots make 6 rows of 14. For j
        ' = 15: column 1, row 1, left 21 + 68 = 89, top 81 + 80 = 161. Steps of 68 and 80 against
        ' a size of 62 by 74 leave a 6-pixel gap each way.
        For j As Short = 0 To 83
            kartaL(j) = 21 + 68 * (j Mod 14)
            kartaT(j) = 81 + 80 * Int(j / 14)
            kartaW(j) = 62 : kartaH(j) = 74
        Next j

        Me.Width = frmEzo.Width - 20
        Me.Height = frmEzo.Height - 43
        ' Both tests are evaluated because And does not short-circuit; frmEzo moves to MeY, MeX
        ' only when both hold.
        If Me.Width < 1000 And centruj Then frmEzo.Top = MeY : frmEzo.Left = MeX

        If nowyOdczyt Then
            nowyOdczyt = False
            ' Clearing odkryj first makes ZerujRuny take its fresh-reading branch instead of
            ' reopening frmArch_Runy.
            odkryj = Nothing
            ' Activated runs each time the form regains focus, so the picks are cleared only on
            ' the first activation after the form is shown.
            ZerujRuny()
        End If
        optRozkład.Visible = True
        optZapis.Visible = True
        wlasny = False
    End Sub

    Private Sub frmRuny_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then nowyOdczyt = True
    End Sub

    Private Sub frmRuny_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5, imgRuna6, imgRuna7, imgRuna8, imgRuna9, imgRuna10, imgRuna11, imgRuna12, imgRuna13, imgRuna14, imgRuna15, imgRuna16, imgRuna17, imgRuna18, imgRuna19, imgRuna20, imgRuna21, imgRuna22, imgRuna23, imgRuna24, imgRuna25, imgRuna26, imgRuna27, imgRuna28, imgRuna29, imgRuna30, imgRuna31, imgRuna32, imgRuna33, imgRuna34, imgRuna35, imgRuna36, imgRuna37, imgRuna38, imgRuna39, imgRuna40, imgRuna41, imgRuna42, imgRuna43, imgRuna44, imgRuna45, imgRuna46, imgRuna47, imgRuna48, imgRuna49, imgRuna50, imgRuna51, imgRuna52, imgRuna53, imgRuna54, imgRuna55, imgRuna56, imgRuna57, imgRuna58, imgRuna59, imgRuna60, imgRuna61, imgRuna62, imgRuna63, imgRuna64, imgRuna65, imgRuna66, imgRuna67, imgRuna68, imgRuna69, imgRuna70, imgRuna71, imgRuna72, imgRuna73, imgRuna74, imgRuna75, imgRuna76, imgRuna77, imgRuna78, imgRuna79, imgRuna80, imgRuna81, imgRuna82, imgRuna83}

        frmEzo.MenuForm.BackColor = Color.White
        wlasny = False
        ' Load runs before the first Activated, so the list is filled before ZerujRuny selects
        ' Items(0), which needs at least one item.
        WczytajUkładyRunLocal()
    End Sub

    Public Sub KliknijRune(ByVal graph As System.Drawing.Graphics)
        Dim imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5, imgRuna6, imgRuna7, imgRuna8, imgRuna9, imgRuna10, imgRuna11, imgRuna12, imgRuna13, imgRuna14, imgRuna15, imgRuna16, imgRuna17, imgRuna18, imgRuna19, imgRuna20, imgRuna21, imgRuna22, imgRuna23, imgRuna24, imgRuna25, imgRuna26, imgRuna27, imgRuna28, imgRuna29, imgRuna30, imgRuna31, imgRuna32, imgRuna33, imgRuna34, imgRuna35, imgRuna36, imgRuna37, imgRuna38, imgRuna39, imgRuna40, imgRuna41, imgRuna42, imgRuna43, imgRuna44, imgRuna45, imgRuna46, imgRuna47, imgRuna48, imgRuna49, imgRuna50, imgRuna51, imgRuna52, imgRuna53, imgRuna54, imgRuna55, imgRuna56, imgRuna57, imgRuna58, imgRuna59, imgRuna60, imgRuna61, imgRuna62, imgRuna63, imgRuna64, imgRuna65, imgRuna66, imgRuna67, imgRuna68, imgRuna69, imgRuna70, imgRuna71, imgRuna72, imgRuna73, imgRuna74, imgRuna75, imgRuna76, imgRuna77, imgRuna78, imgRuna79, imgRuna80, imgRuna81, imgRuna82, imgRuna83}

        ' With odkryj empty, the pick comes from tas and its picture box is hidden; otherwise
        ' record i of Runy.ukladInfo is used.
        If odkryj = Nothing Then
            imgRuna(index).Visible = False
            ' The sign picks the file suffix. Str$ pads positives with a space, so 7 gives "Runa
            ' 7.jpg" and -12 gives "Runa12o.jpg".
            If tas(index + 1) > 0 Then
                nazwaObr = "Runa" & Strings.Right(Str$(tas(index + 1)), 2) & ".jpg"
            Else
                nazwaObr = "Runa" & Strings.Right(Str$(Math.Abs(tas(index + 1))), 2) & "o.jpg"
            End If
        Else
            ' Runy.ukladInfo holds 3-character records; record i starts at 3 * i + 1. The whole
            ' record's sign picks the suffix, and its last two characters give the number. For i =
            ' 1 and "-05": -5 < 0, Mid(..., 5, 2) = "05" gives "Runa 5o.jpg".
            If Val(Mid(Runy.ukladInfo, 3 * i + 1, 3)) > 0 Then
                nazwaObr = "Runa" & Strings.Right(Str$(Val(Mid(Runy.ukladInfo, 3 * i + 2, 2))), 2) & ".jpg"
            Else
                nazwaObr = "Runa" & Strings.Right(Str$(Val(Mid(Runy.ukladInfo, 3 * i + 2, 2))), 2) & "o.jpg"
            End If
        End If
        ' Appends the value right-aligned in 3 characters, so 7 becomes "  7" and -12 stays "-12",
        ' the same width as the records read above.
        runkiarch += Space(3 - Len(tas(index + 1).ToString)) & tas(index + 1).ToString

        ' Every branch stores the same path; for j of 10 or more, runka(i) is left unchanged.
        If j < 5 Then
            runka(i) = Application.StartupPath & "/Runy/" & nazwaObr
        ElseIf j = 5 Then
            runka(i) = Application.StartupPath & "/Runy/" & nazwaObr
        ElseIf j < 10 Then
            runka(i) = Application.StartupPath & "/Runy/" & nazwaObr
        End If

        ' On the last pick, the layout name and the final value are saved and this form is hidden.
        ' j then chooses the result form: 0–4 opens frmRuny1, 5 opens frmRuny2, 6–9 opens
        ' frmRuny3, anything else none.
        If i = k - 1 Then
            układRun = cboUkłady.Text()
            ' tar is 1-based: the first non-final call sets i to 1 and fills tar(1), so the nth
            ' pick lands in tar(n) and the last in tar(k).
            If odkryj = Nothing Then tar(i + 1) = tas(index + 1)
            Me.Hide()
            ' WindowState 0 is Normal; a maximized or minimized form keeps its height.
            If Me.WindowState = 0 Then Me.Height = 669
            wpiszTytuł()
            If j < 5 Then
                frmRuny1.Show()
            ElseIf j = 5 Then
                frmRuny2.Show()
            ElseIf j < 10 Then
                frmRuny3.Show()
            End If
        Else
            ' In a single-line If both statements are conditional, so when odkryj is set i is not
            ' advanced here.
            If odkryj = Nothing Then i = i + 1 : tar(i) = tas(index + 1)
        End If
    End Sub

    Private Sub cboUkłady_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUkłady.SelectedIndexChanged
        Dim imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5, imgRuna6, imgRuna7, imgRuna8, imgRuna9, imgRuna10, imgRuna11, imgRuna12, imgRuna13, imgRuna14, imgRuna15, imgRuna16, imgRuna17, imgRuna18, imgRuna19, imgRuna20, imgRuna21, imgRuna22, imgRuna23, imgRuna24, imgRuna25, imgRuna26, imgRuna27, imgRuna28, imgRuna29, imgRuna30, imgRuna31, imgRuna32, imgRuna33, imgRuna34, imgRuna35, imgRuna36, imgRuna37, imgRuna38, imgRuna39, imgRuna40, imgRuna41, imgRuna42, imgRuna43, imgRuna44, imgRuna45, imgRuna46, imgRuna47, imgRuna48, imgRuna49, imgRuna50, imgRuna51, imgRuna52, imgRuna53, imgRuna54, imgRuna55, imgRuna56, imgRuna57, imgRuna58, imgRuna59, imgRuna60, imgRuna61, imgRuna62, imgRuna63, imgRuna64, imgRuna65, imgRuna66, imgRuna67, imgRuna68, imgRuna69, imgRuna70, imgRuna71, imgRuna72, imgRuna73, imgRuna74, imgRuna75, imgRuna76, imgRuna77, imgRuna78, imgRuna79, imgRuna80, imgRuna81, imgRuna82, imgRuna83}

        For j As Short = 0 To 83
            imgRuna(j).Visible = False
        Next j

        ' Only names starting with these five prefixes, or an empty selection, pass; any other
        ' choice shows the message and falls back to the first item. Exit Sub skips the parsing.
        If Mid(cboUkłady.Text, 1, 15) <> "Futhark starszy" And Mid(cboUkłady.Text, 1, 10) <> "Runa Odyna" And Mid(cboUkłady.Text, 1, 10) <> "Trzy Norny" And Mid(cboUkłady.Text, 1, 11) <> "Chusta Eddy" And Mid(cboUkłady.Text, 1, 8) <> "Pięć run" And cboUkłady.Text <> Nothing Then
            MsgBox("W wersji Demo można wyświetlić Futhark starszy i wykonać tylko cztery przykładowe rozkłady: Runa Odyna, Trzy Norny, Chusta Eddy i Pięć run", MsgBoxStyle.Information, "Rozkład run")
            cboUkłady.Text = cboUkłady.Items(0).ToString
            Exit Sub
        End If

        If cboUkłady.Text <> Nothing Then
            ' Items end in "[nn]": for "Runa Odyna [ 1]", Right 4 gives "[ 1]", Mid 2,2 gives "
            ' 1", and CByte gives 1. Cutting 5 characters leaves "Runa Odyna".
            j = CByte(Mid(Strings.Right(cboUkłady.Text, 4), 2, 2))
            układ = Strings.Left(cboUkłady.Text, Len(cboUkłady.Text) - 5)
            lj = j
        End If

        ' j = 20 falls outside every range KliknijRune uses to pick a result form.
        If li = 1 Then j = 20
        ' The own-arrangement option is not kept for the Futhark starszy entry; random layout is
        ' forced instead.
        If optZapis.Checked And Mid(cboUkłady.Text, 1, 15) = "Futhark starszy" Then optRozkład.Checked = True

        If optRozkład.Checked Then
            txtUwagi.Text = "Naciskając przycisk ""Rozłóż runy"" dokonasz losowego rozłożenia run"
        Else
            txtUwagi.Text = "Naciskając przycisk ""Rozłóż runy"" dokonasz własnego rozłożenia run"
        End If
    End Sub

    Private Sub WczytajUkładyRunLocal()
        cboUkłady.Items.Clear() : cboUkłady.Text = Nothing
        cboUkłady.Items.Add("Futhark starszy [ 0]")
        cboUkłady.Items.Add("Runa Odyna [ 1]")
        cboUkłady.Items.Add("Trzy Norny [ 2]")
        cboUkłady.Items.Add("Trzy runy I [ 3]")
        cboUkłady.Items.Add("Trzy runy II [ 4]")
        cboUkłady.Items.Add("Chusta Eddy [ 5]")
        cboUkłady.Items.Add("Cztery żywioły [ 6]")
        cboUkłady.Items.Add("Pięć run [ 7]")
        cboUkłady.Items.Add("Trzy okresy życia [ 8]")
        cboUkłady.Items.Add("Układ partnerski [ 9]")
        cboUkłady.Items.Add("Krzyż runiczny [10]")
        cboUkłady.Items.Add("Krzyż celtycki [11]")
        cboUkłady.Items.Add("Przyszłość [12]")
        cboUkłady.Items.Add("Drzewo świata [13]")
        cboUkłady.Items.Add("Siedem pereł Izydy [14]")
        cboUkłady.Items.Add("Rozkład cygański [15]")
        cboUkłady.Items.Add("Młot Thora [16]")
        cboUkłady.Items.Add("Siedem czakramów [17]")
        cboUkłady.Items.Add("Koło runiczne [18]")
        cboUkłady.Items.Add("Jesion Odyna [19]")
        cboUkłady.Text = cboUkłady.Items(0).ToString

        ' For "Futhark starszy [ 0]" this yields j = 0 and układ = "Futhark starszy".
        j = CByte(Mid(Strings.Right(cboUkłady.Text, 4), 2, 2))
        układ = Strings.Left(cboUkłady.Text, Len(cboUkłady.Text) - 5)
    End Sub

    Public Sub ZerujRuny()
        Dim imgRuna() As PictureBox = {imgRuna0, imgRuna1, imgRuna2, imgRuna3, imgRuna4, imgRuna5, imgRuna6, imgRuna7, imgRuna8, imgRuna9, imgRuna10, imgRuna11, imgRuna12, imgRuna13, imgRuna14, imgRuna15, imgRuna16, imgRuna17, imgRuna18, imgRuna19, imgRuna20, imgRuna21, imgRuna22, imgRuna23, imgRuna24, imgRuna25, imgRuna26, imgRuna27, imgRuna28, imgRuna29, imgRuna30, imgRuna31, imgRuna32, imgRuna33, imgRuna34, imgRuna35, imgRuna36, imgRuna37, imgRuna38, imgRuna39, imgRuna40, imgRuna41, imgRuna42, imgRuna43, imgRuna44, imgRuna45, imgRuna46, imgRuna47, imgRuna48, imgRuna49, imgRuna50, imgRuna51, imgRuna52, imgRuna53, imgRuna54, imgRuna55, imgRuna56, imgRuna57, imgRuna58, imgRuna59, imgRuna60, imgRuna61, imgRuna62, imgRuna63, imgRuna64, imgRuna65, imgRuna66, imgRuna67, imgRuna68, imgRuna69, imgRuna70, imgRuna71, imgRuna72, imgRuna73, imgRuna74, imgRuna75, imgRuna76, imgRuna77, imgRuna78, imgRuna79, imgRuna80, imgRuna81, imgRuna82, imgRuna83}

        i = 0
        ' tar, tas and tarup are used from 1 to 84, while the picture boxes run 0 to 83, hence j -
        ' 1.
        For j As Short = 1 To 84
            tar(j) = Nothing : tas(j) = Nothing : tarup(j) = Nothing
            imgRuna(j - 1).Visible = False
        Next j

        ' For a numeric j, Nothing is 0.
        j = Nothing : Me.Cursor = Cursors.Default
        ' In a fresh reading, the question, layout and hint are reset; when odkryj is set,
        ' frmArch_Runy is hidden and shown again instead.
        If odkryj = Nothing Then
            txtPytanie.Text = Nothing : txtPytanie.Enabled = True
            cboUkłady.Text = cboUkłady.Items(0).ToString
            txtUwagi.Text = "Zadaj pytanie, wpisz je do okienka tekstowego i wybierz układ run"
            txtPytanie.Focus()
        Else
            frmArch_Runy.Hide() : frmArch_Runy.Show()
        End If
    End Sub
End Class
