''' <summary>
''' Shows a three-row, seven-column Tarot spread of 21 picture boxes and lets the user build their
''' own spread by clicking boxes. Hovering a box records its number in the shared index and, via
''' wyswietlKarte, opens frmArkan with that card's picture and meaning; clicking calls wstawKarte,
''' which places or removes the card chosen in frmWłasny. Both read and write shared arrays: tarup,
''' tas, tarwla, wyrObr, sciezkaTarot, toolcik and kartki. Load computes the card layout once per
''' deck; Resize scales it only after Activated has set forma to "Uklad3". Once every spread
''' position holds a card, the menus on frmEzo switch from drawing to saving and printing.
''' </summary>
Public Class FrmUklad3

    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    ''' <summary>
    ''' ile counts the cards the user has placed; ile plus lz is compared with the spread's position
    ''' count to detect a full spread. The class-level x is shadowed by the local x inside
    ''' wstawKarte.
    ''' </summary>
    Dim x, k, ile As Int16
    Dim ok As Boolean

    Private Sub wyswietlKarte()

        Dim ImgTarot() As PictureBox = {
                                ImgTarot0, ImgTarot1, ImgTarot2, ImgTarot3, ImgTarot4, ImgTarot5, ImgTarot6,
                                ImgTarot7, ImgTarot8, ImgTarot9, ImgTarot10, ImgTarot11, ImgTarot12, ImgTarot13,
                                ImgTarot14, ImgTarot15, ImgTarot16, ImgTarot17, ImgTarot18, ImgTarot19, ImgTarot20
                                                }

        ' index is shared state set by the MouseEnter handler just before this call, so k always
        ' names the hovered box.
        k = index
        ' An empty box shows no card; in own-spread mode it gets the hint on how to insert and
        ' remove cards.
        If ImgTarot(k).Image Is Nothing Then
            If wlasny And ImgTarot(k).Image Is Nothing Then ToolTip1.SetToolTip(ImgTarot(k), "Wstaw wybraną w prawym panelu kartę Tarota klikając" & vbCrLf & "pustą kartę Układu, powtórne kliknięcie usunie kartę")
            Return
        End If

        ToolTip1.SetToolTip(ImgTarot(k), wyrObr(k))

        ' The sign of tarup holds the orientation (positive is upright, negative reversed), and
        ' its absolute value minus 1 indexes ark, arkan and the bitmap arrays. In the file name,
        ' Str adds a leading space: tarup = 12 gives Right(" 11", 2) = "11", while tarup = 3 gives
        ' " 2".
        If tarup(k) > 0 Then
            If taliaTarota = "P" Then frmArkan.imgArkan.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tarup(k)) - 1), 2) & ".jpg") _
                            Else frmArkan.imgArkan.Image = bitmapR(tarup(k) - 1)
            frmArkan.Text = " " & Str(tarup(k) - 1) & "  " & ark(tarup(k) - 1)
        ElseIf tarup(k) < 0 Then
            If taliaTarota = "P" Then frmArkan.imgArkan.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tarup(k)) - 1), 2) & "o.jpg") _
                            Else frmArkan.imgArkan.Image = bitmapRo(Math.Abs(tarup(k)) - 1)
            frmArkan.Text = " " & Str(Math.Abs(tarup(k)) - 1) & "  " & ark(Math.Abs(tarup(k)) - 1) & "  (odwr.)"
        Else
            ' A zero means the box already has an image but no card number yet.
            MsgBox("Karta została wstawiona za szybko, przed wyświetleniem całego układu",
                    vbExclamation, układTarota)
            Return
        End If

        ' A True comparison adds -1 here, so the second index is 0 when tarup(k) is above 0
        ' (upright, card 0 included) and 1 otherwise.
        frmArkan.lblZnaczenie.Text = arkan(Math.Abs(tarup(k)) - 1, 1 + (tarup(k) > 0))
        ' frmArkan opens on the half of the main window away from the hovered card, so the card
        ' stays visible.
        If ImgTarot(k).Left > Width / 2 Then frmArkan.Left = frmEzo.Left + 20 _
        Else frmArkan.Left = frmEzo.Left + Width - frmArkan.Width - 20
        ' Centres frmArkan vertically over this form, then moves it down 18 pixels.
        frmArkan.Top = frmEzo.Top + (Height - frmArkan.Height) / 2 + 18
        frmArkan.Show()

    End Sub

    Private Sub wstawKarte()

        Dim ImgTarot() As PictureBox = {
                                ImgTarot0, ImgTarot1, ImgTarot2, ImgTarot3, ImgTarot4, ImgTarot5, ImgTarot6,
                                ImgTarot7, ImgTarot8, ImgTarot9, ImgTarot10, ImgTarot11, ImgTarot12, ImgTarot13,
                                ImgTarot14, ImgTarot15, ImgTarot16, ImgTarot17, ImgTarot18, ImgTarot19, ImgTarot20
                                                }
        Dim i, x, zero As Int16

        ' Cards can be placed or removed only in own-spread mode, and only while mnuWykresl is
        ' visible.
        If wlasny And frmEzo.mnuWykresl.Visible Then

            x = 0
            zero = 0

            If ImgTarot(index).Image Is Nothing Then

                ' A new Bitmap is made so the box keeps its picture after frmWłasny.imgKarta
                ' changes to the next card.
                ImgTarot(index).Image = New Bitmap(frmWłasny.imgKarta.Image)
                ToolTip1.SetToolTip(ImgTarot(zero), ark(Math.Abs(frmWłasny.vscTalia.Value) - 1))
                tarup(index) = Math.Abs(frmWłasny.vscTalia.Value)

                ' The first 2+ls characters of ku(lj, li) hold the position count. When sygk is
                ' nonzero, the comparison adds one pass to cover the skipped i = 2. For example,
                ' with count 5 and sygk set, i runs 1..6 and fills tas(1)..tas(5).
                For i = 1 To CShort(Strings.Left(ku(lj, li), 2 + ls)) - (sygk <> 0)

                    If sygk <> 0 And i = 2 Then zero = 1 : Continue For
                    ' Field i of ku (its last two characters dropped) starts at character
                    ' (2+ls)*i+1 and is 2+ls characters wide; field 0 is the count. The loop finds
                    ' the spread position drawn in the clicked box.
                    If CShort(Mid(Strings.Left(ku(lj, li), Len(ku(lj, li)) - 2), (2 + ls) * i + 1, 2 + ls)) = index Then
                        tas(i - zero) = Math.Abs(frmWłasny.vscTalia.Value)
                        tarwla(tas(i - zero)) = True
                        If frmWłasny.chkOdwrót.Checked Then tas(i - zero) = -tas(i - zero)
                        ' x is the position number shown in brackets, shifted by lz and by the
                        ' skipped slot.
                        x = i - lz - zero : Exit For

                    End If

                Next i

                ' The global odwrócenie, not the checkbox, decides the reversed text, the "o"
                ' suffix, and negating tarup. For decks other than "P", sciezkaTarot stores the
                ' card number (with "o" when reversed) instead of a file path.
                If odwrócenie Then
                    wyrObr(index) = ark(Math.Abs(tarup(index)) - 1) & " (odwr.) [" & Str(x) & " ] - " _
                                & alch(lj, li, x)
                    If taliaTarota = "P" Then sciezkaTarot(x + lz) = Application.StartupPath & "/Tarot/Arkan" _
                                            & Strings.Right(Str(Math.Abs(tarup(index)) - 1), 2) & "o.jpg" Else _
                                             sciezkaTarot(x + lz) = CStr(Math.Abs(tarup(index)) - 1) & "o"


                    tarup(index) = -tarup(index)
                Else
                    wyrObr(index) = ark(Math.Abs(tarup(index)) - 1) & " [" & Str(x) & " ] - " _
                                & alch(lj, li, x)
                    If taliaTarota = "P" Then sciezkaTarot(x + lz) = Application.StartupPath & "/Tarot/Arkan" _
                                            & Strings.Right(Str(Math.Abs(tarup(index)) - 1), 2) & ".jpg" Else _
                                             sciezkaTarot(x + lz) = CStr(Math.Abs(tarup(index)) - 1)

                End If
                ToolTip1.SetToolTip(ImgTarot(index), wyrObr(index))
                ' A position with a blank meaning borrows the first later position that has one
                ' and names it in the tooltip.
                If Trim(alch(lj, li, x)) = Nothing Then
                    For i = x To CShort(Strings.Left(ku(lj, li), 2 + ls))
                        If Trim(alch(lj, li, i)) <> Nothing Then
                            wyrObr(index) = wyrObr(index) & "znaczenie w rozkładzie jak [" & CStr(i) & "]"
                            ToolTip1.SetToolTip(ImgTarot(index), wyrObr(index)) : Exit For
                        End If
                    Next
                End If
                toolcik(x + lz) = wyrObr(index)

                ile += 1
                ok = False
                ' Moves the frmWłasny scroll bar to the lowest card in 1..lt not yet placed. When
                ' no card is left, the right panel is cleared.
                For x = 1 To lt
                    If Not tarwla(x) Then
                        ok = True
                        frmWłasny.vscTalia.Value = x
                        Exit For
                    End If
                Next
                If Not ok Then frmWłasny.imgKarta.Image = Nothing : frmWłasny.lblKarta.Text = Nothing

            Else
                ' The completion step appended 3 characters per placed card, so removing a card
                ' from a full spread first trims those 3*ile characters. For example, with ile = 5
                ' and lz = 0, 15 characters are removed.
                If ile + lz = CShort(Strings.Left(ku(lj, li), ls + 2)) And Len(kartki) >= 3 * ile Then kartki = Strings.Left(kartki, Len(kartki) - 3 * ile)

                ' Finds the position whose signed card matches this box; a zero in tas marks an
                ' empty position and is never matched.
                For i = 1 + lz To CShort(Strings.Left(ku(lj, li), 2 + ls))

                    If tas(i) = tarup(index) And tas(i) <> 0 Then

                        ImgTarot(index).Image = Nothing
                        ToolTip1.SetToolTip(ImgTarot(index), "Wstaw wybraną w prawym panelu kartę Tarota klikając" & vbCrLf & "pustą kartę Układu, powtórne kliknięcie usunie kartę")

                        ' The removed card returns to the right panel only if that panel is empty,
                        ' so a card already selected there is not overwritten.
                        If frmWłasny.imgKarta.Image Is Nothing Then
                            If tas(i) > 0 Then
                                If taliaTarota = "P" Then frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tas(i)) - 1), 2) & ".jpg") _
                                                Else frmWłasny.imgKarta.Image = bitmapR(tas(i) - 1)
                                frmWłasny.chkOdwrót.Checked = False
                            Else
                                If taliaTarota = "P" Then frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tas(i)) - 1), 2) & "o.jpg") _
                                                 Else frmWłasny.imgKarta.Image = bitmapRo(Math.Abs(tas(i)) - 1)
                                frmWłasny.chkOdwrót.Checked = True
                            End If
                            frmWłasny.lblKarta.Text = Str(Math.Abs(tas(i))) & "  " & ark(Math.Abs(tas(i)) - 1)
                            liczbaPaska = Math.Abs(tas(i))
                            frmWłasny.vscTalia.Value = liczbaPaska
                        End If

                        ' Clears every trace of the card (box number, used flag, position, tooltip
                        ' text) and lowers the placed count.
                        tarup(index) = 0
                        tarwla(Math.Abs(tas(i))) = False
                        tas(i) = 0
                        wyrObr(index) = Nothing
                        ile -= 1
                    End If

                Next

            End If

            ' The spread is complete when ile + lz equals the position count. For example, with lz
            ' = 0, a 10-position spread completes on the tenth card.
            If ile + lz = CShort(Strings.Left(ku(lj, li), ls + 2)) Then
                For x = 1 + lz To CShort(Strings.Left(ku(lj, li), ls + 2))
                    ' Each signed card is right-aligned in a 3-character field: 5 becomes "  5"
                    ' and -12 becomes "-12". The trimming step above depends on this width.
                    kartki = kartki & Space(3 - Len(tas(x).ToString)) & tas(x).ToString
                Next

                ' A full spread hides the drawing commands and enables erasing, next, saving,
                ' picture export and printing.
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
                ' While the spread is incomplete, the commands that need every card stay disabled.
                frmEzo.mnuWykresl.Enabled = False
                frmEzo.mnuNastepny.Enabled = False
                frmEzo.mnuZapisz.Enabled = False
                frmEzo.mnuObraz.Enabled = False
                frmEzo.imgDruk.Enabled = False
            End If
        End If
    End Sub

    Private Sub FrmUklad3_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Top = 0 : Left = 0
        ' Resize lays out the cards only while forma holds this value.
        forma = "Uklad3"

    End Sub

    Private Sub FrmUklad3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        BackColor = wybraneTlo

        menuTarot()

        For i As Int16 = 0 To 20
            ' A True comparison counts as -1, so the width is 100 for deck "P", 103 for "L" and
            ' 122 for "Z".
            kartaW(i) = 100 - 3 * (taliaTarota = "L") - 22 * (taliaTarota = "Z")
            kartaH(i) = 175
            ' Columns keep an 11-pixel gap in every deck. For example, in deck "P", box 9 (column
            ' 2) gets 112 + 111*2 = 334.
            kartaL(i) = 112 + 10 * (taliaTarota = "L") + 77 * (taliaTarota = "Z") + (111 - 3 * (taliaTarota = "L") - 22 * (taliaTarota = "Z")) * (i Mod 7)
            ' Int(i / 7) gives rows 0..2 at tops 20, 216 and 412, leaving 21 pixels between
            ' 175-pixel cards.
            kartaT(i) = 20 + 196 * Int(i / 7)
        Next

        rozkład()
        ' The logo box appears only for decks other than "P"; Resize sets its image.
        picAstro.Visible = taliaTarota <> "P"
        If taliaTarota = "P" Then
            lblCartamundi.Text = "Użyty wzór kart ""Tarot Polski"" autorstwa Anny Przykładowej, Copyright Wydawnictwo Przykładowe, ul. Przykładowa 1, 00-001 Miasto, www.wydawnictwo.example"
        ElseIf taliaTarota = "L" Then
            lblCartamundi.Text = "Talia ""Tarot"" autorstwa Jana Przykładowego, Copyright Pracownia Kart, Miasto 2006, www.pracownia.example"
        ElseIf taliaTarota = "Z" Then
            lblCartamundi.Text = "Talia ""Złoty Tarot"" autorstwa tarocistki Ewy i wróżbity Luny, Copyright Pracownia Kart, Miasto 2015, www.pracownia.example"
        End If

    End Sub

    Private Sub FrmUklad3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        ' When the pointer leaves the cards for the form's background, the enlarged card view
        ' closes.
        If ArkanBig Then frmArkan.Hide()
    End Sub

    Private Sub ImgTarot0_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot0.MouseEnter
        ' Each hover handler sets the shared index first, because wyswietlKarte and the click
        ' handlers read it instead of the sender.
        index = 0 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot1.MouseEnter
        index = 1 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot2.MouseEnter
        index = 2 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot3.MouseEnter
        index = 3 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot4.MouseEnter
        index = 4 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot5.MouseEnter
        index = 5 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot6.MouseEnter
        index = 6 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot7.MouseEnter
        index = 7 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot8_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot8.MouseEnter
        index = 8 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot9_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot9.MouseEnter
        index = 9 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot10_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot10.MouseEnter
        index = 10 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot11_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot11.MouseEnter
        index = 11 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot12_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot12.MouseEnter
        index = 12 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot13.MouseEnter
        index = 13 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot14_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot14.MouseEnter
        index = 14 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot15_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot15.MouseEnter
        index = 15 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot16_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot16.MouseEnter
        index = 16 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot17_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot17.MouseEnter
        index = 17 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot18_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot18.MouseEnter
        index = 18 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot19_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot19.MouseEnter
        index = 19 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot20_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgTarot20.MouseEnter
        index = 20 : wyswietlKarte()
    End Sub

    Private Sub ImgTarot0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot0.Click
        ' Exceptions from wstawKarte are caught and discarded for this box only; the other boxes
        ' let them propagate.
        Try
            wstawKarte()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ImgTarot1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot1.Click
        ' wstawKarte works on index, so a click acts on the box whose MouseEnter ran last.
        wstawKarte()
    End Sub

    Private Sub ImgTarot2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot2.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot3.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot4.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot5.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot6.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot7.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot8.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot9.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot10.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot11.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot12.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot13.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot14.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot15.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot16.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot17.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot18.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot19.Click
        wstawKarte()
    End Sub

    Private Sub ImgTarot20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgTarot20.Click
        wstawKarte()
    End Sub

    Private Sub FrmUklad3_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Dim ImgTarot() As PictureBox = {
                                        ImgTarot0, ImgTarot1, ImgTarot2, ImgTarot3, ImgTarot4, ImgTarot5, ImgTarot6,
                                        ImgTarot7, ImgTarot8, ImgTarot9, ImgTarot10, ImgTarot11, ImgTarot12, ImgTarot13,
                                        ImgTarot14, ImgTarot15, ImgTarot16, ImgTarot17, ImgTarot18, ImgTarot19, ImgTarot20
                                                }

        ' Does nothing until Activated has marked this form as the current one.
        If forma = "Uklad3" Then
            If lupka Then
                ' In own-spread mode, the horizontal scale leaves room for 80 pixels and two card
                ' widths of the right panel. Both scales are relative to a 990 by 609 design size.
                If wlasny Then skalaX = (wMax - 80 - 2 * szerokosckart) / 990 Else skalaX = Width / 990
                skalaY = Height / 609
            Else : skalaX = 1 : skalaY = 1
            End If
            ' A zero scale, for example while the window is minimised, would collapse every
            ' control to nothing, so the layout is skipped.
            If (skalaX <> 0) And (skalaY <> 0) Then
                For i As Int16 = 0 To 20
                    ' Card width and height both use skalaY, which keeps the card's proportions
                    ' when the form is stretched unevenly.
                    ImgTarot(i).Width = kartaW(i) * skalaY
                    ImgTarot(i).Height = kartaH(i) * skalaY
                    ImgTarot(i).Left = kartaL(i) * skalaX
                    ImgTarot(i).Top = kartaT(i) * skalaY
                Next

                picAstro.Left = 6 * skalaX
                picAstro.Top = 592 * skalaY
                picAstro.Width = 12 * skalaY
                picAstro.Height = 15 * skalaY
                If taliaTarota = "P" Then picAstro.Image = Nothing _
                Else picAstro.Image = bitmapLogo(iDruk(7))

                ' In deck "P", where no logo is shown, the credit label moves left to 6; otherwise
                ' it starts at 24, after the logo.
                lblCartamundi.Left = (24 + 18 * (taliaTarota = "P")) * skalaX
                lblCartamundi.Top = 594 * skalaY
                lblCartamundi.Width = 532 * skalaX
                lblCartamundi.Height = 12 * skalaY
                ' The font is rebuilt at 6.75 points times skalaY so the text scales with the
                ' label.
                lblCartamundi.Font = New Font(lblCartamundi.Font.Name, 6.75 * skalaY, lblCartamundi.Font.Style, lblCartamundi.Font.Unit)

                ' Setting the size from frmEzo runs this handler again with the new size.
                Width = frmEzo.Width - 20
                Height = frmEzo.Height - 70

            End If

        End If

    End Sub

End Class
