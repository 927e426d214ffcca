''' <summary>
''' Shows a 36-slot tarot layout as a child window of frmEzo and lets the user inspect or hand-place
''' cards in it. Each picture box's MouseEnter and Click handlers store their slot number in the
''' shared index and then call wyswietlKarte to preview the card in frmArkan, or wstawKarte to place
''' or remove a card taken from frmWłasny. Both methods keep several shared arrays in step: tarup
''' per slot (signed 1-based card number, 0 when empty), tas per layout position, tarwla marking
''' cards already used, and wyrObr/toolcik holding tooltip text. Load computes each slot's base
''' geometry from the chosen deck, and Resize scales it against a 990×609 design size once Activated
''' has set forma.
''' </summary>
Public Class FrmUklad4

    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    Dim x, k As Int16
    ''' <summary>
    ''' Count of cards the user has placed on this form; it is compared against the layout's card
    ''' count to decide when the layout is complete.
    ''' </summary>
    Dim ile As Int16 = 0
    ''' <summary>
    ''' Set when a still-unused card is found to preselect in frmWłasny after a placement.
    ''' </summary>
    Dim ok As Boolean
    Private Sub wyswietlKarte()
        ' Array position equals slot number, so tarot(i) matches kartaL(i), tarup(i) and
        ' wyrObr(i); the order must not change.
        Dim tarot() As PictureBox = {ImgTarot0, ImgTarot1, ImgTarot2, ImgTarot3, ImgTarot4, ImgTarot5, ImgTarot6, ImgTarot7, ImgTarot8, ImgTarot9, ImgTarot10, ImgTarot11, ImgTarot12, ImgTarot13, ImgTarot14, ImgTarot15, ImgTarot16, ImgTarot17, ImgTarot18, ImgTarot19, ImgTarot20, ImgTarot21, ImgTarot22, ImgTarot23, ImgTarot24, ImgTarot25, ImgTarot26, ImgTarot27, ImgTarot28, ImgTarot29, ImgTarot30, ImgTarot31, ImgTarot32, ImgTarot33, ImgTarot34, ImgTarot35}

        ' index is set by the MouseEnter handler just before this call; k keeps a copy of it.
        k = index
        If tarot(k).Image IsNot Nothing Then
            ToolTip1.SetToolTip(tarot(index), wyrObr(k))
            ' A positive tarup value means an upright card and a negative one means reversed;
            ' values are 1-based, so subtracting 1 gives the index into ark and the bitmap arrays.
            If tarup(k) > 0 Then
                If taliaTarota = "P" Then
                    ' The file name uses the last two characters of Str(n), for example Str(12) =
                    ' " 12" gives "Arkan12.jpg"; the "P" deck loads from disk, the other decks use
                    ' preloaded bitmaps.
                    frmArkan.imgArkan.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tarup(k)) - 1), 2) & ".jpg")
                Else
                    frmArkan.imgArkan.Image = bitmapR(tarup(k) - 1)
                End If
                frmArkan.Text = " " & Str(tarup(k) - 1) & "  " & ark(tarup(k) - 1)
            Else
                If tarup(k) < 0 Then
                    If taliaTarota = "P" Then
                        frmArkan.imgArkan.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tarup(k)) - 1), 2) & "o.jpg")
                    Else
                        frmArkan.imgArkan.Image = bitmapRo(Math.Abs(tarup(k)) - 1)
                    End If
                    frmArkan.Text = " " & Str(Math.Abs(tarup(k)) - 1) & "  " & ark(Math.Abs(tarup(k)) - 1) & "  (odwr.)"
                Else
                    ' A slot with an image but tarup still 0 is caught here, and the method stops
                    ' before it indexes ark with -1.
                    MsgBox("Karta została wstawiona za szybko, przed wyświetleniem całego układu", vbExclamation, układTarota)
                    Exit Sub
                End If
            End If

            ' In VB a True comparison is -1, so an upright card reads column 1 + (-1) = 0 and a
            ' reversed card reads column 1 + 0 = 1 of arkan.
            frmArkan.lblZnaczenie.Text = arkan(Math.Abs(tarup(k)) - 1, 1 + (tarup(k) > 0))

            ' frmArkan is placed on the half of the window away from the hovered card, so the
            ' preview does not cover it.
            If tarot(index).Left > Me.Width / 2 Then
                frmArkan.Left = frmEzo.Left + 20
            Else
                frmArkan.Left = frmEzo.Left + Me.Width - frmArkan.Width - 20
            End If
            ' Vertically centred within this form's height and offset by 18 from frmEzo's top.
            frmArkan.Top = CInt(frmEzo.Top + (Me.Height - frmArkan.Height) / 2) + 18
            frmArkan.Show()
        ElseIf wlasny And tarot(k).Image Is Nothing Then
            ToolTip1.SetToolTip(tarot(k), "Wstaw wybraną w prawym panelu kartę Tarota klikając" & vbNewLine & "pustą kartę Układu, powtórne kliknięcie usunie kartę")
        End If
    End Sub
    Private Sub wstawKarte()

        Dim tarot() As PictureBox = {ImgTarot0, ImgTarot1, ImgTarot2, ImgTarot3, ImgTarot4, ImgTarot5, ImgTarot6, ImgTarot7, ImgTarot8, ImgTarot9, ImgTarot10, ImgTarot11, ImgTarot12, ImgTarot13, ImgTarot14, ImgTarot15, ImgTarot16, ImgTarot17, ImgTarot18, ImgTarot19, ImgTarot20, ImgTarot21, ImgTarot22, ImgTarot23, ImgTarot24, ImgTarot25, ImgTarot26, ImgTarot27, ImgTarot28, ImgTarot29, ImgTarot30, ImgTarot31, ImgTarot32, ImgTarot33, ImgTarot34, ImgTarot35}

        ' Placing and removing run only in the user's own layout mode, and only while the
        ' mnuWykresl menu item is visible.
        If wlasny And frmEzo.mnuWykresl.Visible = True Then

            Dim i, j As Int16

            j = 0
            ' An empty slot takes the card previewed in frmWłasny; a filled slot falls through to
            ' the removal branch.
            If tarot(index).Image Is Nothing Then
                tarot(index).Image = New Bitmap(frmWłasny.imgKarta.Image)
                ToolTip1.SetToolTip(tarot(j), ark(Math.Abs(frmWłasny.vscTalia.Value) - 1))

                ' The slot stores the card number without sign here; its sign is set further down
                ' from odwrócenie.
                tarup(index) = Math.Abs(frmWłasny.vscTalia.Value)

                ' ku(lj, li) begins with the card count in 2+ls characters, followed by slot
                ' numbers of the same width. If sygk is nonzero, CShort(True) = -1 adds one extra
                ' iteration to cover the field skipped at m = 2.
                For m As Int16 = 1 To CShort(Strings.Left(ku(lj, li), 2 + ls)) - CShort(sygk <> 0)
                    ' When sygk is set, field 2 is skipped and j = 1 shifts every later field down
                    ' one position in tas.
                    If sygk And m = 2 Then
                        j = 1
                    Else
                        ' Field m is read at offset (2+ls)*m+1 after the last two characters are
                        ' dropped. For example, with ls = 0, "03051220.." gives 05 for m = 1, 12
                        ' for m = 2 and 20 for m = 3, so clicking slot 12 matches m = 2.
                        If CShort(Mid(Strings.Left(ku(lj, li), Len(ku(lj, li)) - 2), (2 + ls) * m + 1, 2 + ls)) = index Then

                            tas(m - j) = Math.Abs(frmWłasny.vscTalia.Value)

                            tarwla(tas(m - j)) = True

                            ' The sign stored in tas follows the frmWłasny checkbox, while the
                            ' sign of tarup and the image path follow odwrócenie.
                            If frmWłasny.chkOdwrót.Checked = True Then
                                tas(m - j) = -tas(m - j)
                            End If
                            ' i is the position number shown in brackets in the tooltip; lz and j
                            ' are subtracted so numbering ignores the leading and skipped fields.
                            i = m - lz - j
                            Exit For
                        End If
                    End If
                Next
                If odwrócenie Then
                    wyrObr(index) = ark(Math.Abs(tarup(index)) - 1) & " (odwr.)" & " [" & Str(i) & " ]" & " - " & alch(lj, li, i)
                    If taliaTarota = "P" Then
                        ' sciezkaTarot is indexed by i + lz, which is the same position as tas,
                        ' and holds either a file path for the "P" deck or a bitmap number with an
                        ' "o" suffix for a reversed card.
                        sciezkaTarot(i + lz) = Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tarup(index)) - 1), 2) & "o.jpg"
                    Else
                        sciezkaTarot(i + lz) = (Math.Abs(tarup(index)) - 1).ToString & "o"
                    End If
                    tarup(index) = -tarup(index)
                Else
                    wyrObr(index) = ark(Math.Abs(tarup(index)) - 1) & " " & "[" & Str(i) & " ]" & " - " & alch(lj, li, i)
                    If taliaTarota = "P" Then
                        sciezkaTarot(i + lz) = Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tarup(index)) - 1), 2) & ".jpg"
                    Else
                        sciezkaTarot(i + lz) = (Math.Abs(tarup(index)) - 1).ToString
                    End If

                End If
                ToolTip1.SetToolTip(tarot(index), wyrObr(index))
                ' If this position has no text in alch, the loop finds the next position up to the
                ' card count that has text and appends a reference to it.
                If Trim(alch(lj, li, i)) = Nothing Then
                    For h As Int16 = i To Strings.Left(ku(lj, li), 2 + ls)
                        If Trim(alch(lj, li, h)) <> Nothing Then

                            wyrObr(index) = wyrObr(index) & "znaczenie w rozkładzie jak [" & h.ToString & "]"
                            ToolTip1.SetToolTip(tarot(index), wyrObr(index))
                            Exit For
                        End If
                    Next
                End If

                toolcik(i + lz) = wyrObr(index)
                ile = ile + 1

                ok = False
                ' Moves the frmWłasny scrollbar to the first card from 1 to lt that is not yet
                ' used; if every card is used, the preview is cleared.
                For n As Int16 = 1 To lt
                    If tarwla(n) = False Then
                        ok = True
                        frmWłasny.vscTalia.Value = n
                        Exit For
                    End If
                Next
                If ok = False Then
                    frmWłasny.imgKarta.Image = Nothing
                    frmWłasny.lblKarta.Text = Nothing
                End If
            Else
                ' If the layout was complete, its 3-characters-per-card record was appended to
                ' kartki at the end of this method; it is trimmed off here so a later completion
                ' can append a fresh one.
                If ile + lz = CShort(Strings.Left(ku(lj, li), ls + 2)) And Len(kartki) >= 3 * ile Then kartki = Strings.Left(kartki, Len(kartki) - 3 * ile)
                For m As Int16 = 1 + lz To Strings.Left(ku(lj, li), 2 + ls)
                    ' A slot is matched by its card value, and a zero value is excluded so that
                    ' empty positions are not cleared again.
                    If tas(m) = tarup(index) And tas(m) <> 0 Then

                        tarot(index).Image = Nothing

                        ToolTip1.SetToolTip(tarot(index), "Wstaw wybraną w prawym panelu kartę Tarota klikając" & vbNewLine & "pustą kartę Układu, powtórne kliknięcie usunie kartę")

                        ' The removed card returns to frmWłasny's preview only when that preview
                        ' is empty, and it keeps its orientation through chkOdwrót.
                        If frmWłasny.imgKarta.Image Is Nothing Then

                            If tas(m) > 0 Then
                                If taliaTarota = "P" Then
                                    frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tas(m)) - 1), 2) & ".jpg")
                                Else
                                    frmWłasny.imgKarta.Image = bitmapR(tas(m) - 1)
                                End If
                                frmWłasny.chkOdwrót.Checked = False
                            Else
                                If taliaTarota = "P" Then
                                    frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str(Math.Abs(tas(m)) - 1), 2) & "o.jpg")
                                Else
                                    frmWłasny.imgKarta.Image = bitmapRo(Math.Abs(tas(m)) - 1)
                                End If
                                frmWłasny.chkOdwrót.Checked = True
                            End If

                            frmWłasny.lblKarta.Text = Str(Math.Abs(tas(m))) & "  " & ark(Math.Abs(tas(m)) - 1)
                            liczbaPaska = Math.Abs(tas(m))
                            frmWłasny.vscTalia.Value = liczbaPaska
                        End If

                        tarup(index) = 0

                        ' Clears the used flag so the card can be chosen again, and resets this
                        ' slot's entries in tas, tarup and wyrObr.
                        tarwla(Math.Abs(tas(m))) = False
                        tas(m) = 0
                        wyrObr(index) = vbNullString
                        ile = ile - 1
                    End If
                Next
            End If

            ' The layout is complete when placed cards plus lz equal the count at the start of ku.
            ' Completion appends each value right-aligned in 3 characters (5 becomes "  5", -12
            ' becomes "-12") and switches the menus to save/next mode.
            If ile + lz = CShort(Strings.Left(ku(lj, li), ls + 2)) Then
                For n As Int16 = 1 + lz To Strings.Left(ku(lj, li), ls + 2)
                    kartki = kartki & Space(3 - Len(tas(n).ToString)) & tas(n).ToString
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
                frmEzo.imgDruk.Enabled = True
            Else
                ' An incomplete layout disables saving, printing and moving to the next layout.
                frmEzo.mnuWykresl.Enabled = False
                frmEzo.mnuNastepny.Enabled = False
                frmEzo.mnuZapisz.Enabled = False
                frmEzo.mnuObraz.Enabled = False
                frmEzo.imgDruk.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' forma = "Uklad4" is what makes Resize apply this form's layout, so nothing is scaled before
    ''' the first activation.
    ''' </summary>
    Private Sub FrmUklad4_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Left = 0
        Top = 0
        forma = "Uklad4"
    End Sub
    Private Sub FrmUklad4_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        BackColor = wybraneTlo

        ' Card geometry is filled in before rozkład() runs.
        menuTarot()

        For i As Int16 = 0 To 35
            ' Comparisons count as -1 when true, so the width is 75 for "P", 77 for "L" and 91 for
            ' "Z"; every height is 131.
            kartaW(i) = 75 - 2 * (taliaTarota = "L") - 16 * (taliaTarota = "Z") 'Rozmiary kart z talii Tarot wersja "P"
            kartaH(i) = 131
            ' Slots form 4 rows of 9. The left edge is 113 + step*(i Mod 9), with the base moved
            ' to 104 for "L" and 41 for "Z" and the step set to 86, 88 or 102, so column 8 of "Z"
            ' ends at 41 + 816 + 91 = 948, within the 990 design width.
            kartaL(i) = 113 + 9 * (taliaTarota = "L") + 72 * (taliaTarota = "Z") + (86 - 2 * (taliaTarota = "L") - 16 * (taliaTarota = "Z")) * (i Mod 9) 'Lewy górny róg
            ' The row is Int(i / 9), so slots 0–8 are at top 12, 9–17 at 160, 18–26 at 308 and
            ' 27–35 at 456.
            kartaT(i) = 12 + 148 * Int(i / 9) 'Górny róg
        Next

        rozkład()
        ' The small logo is shown only for the "L" and "Z" decks; the label's left edge in Resize
        ' moves into its space for "P".
        picAstro.Visible = taliaTarota <> "P"
        If taliaTarota = "P" Then
            lblCartamundi.Text = "Użyty wzór kart ""Tarot Polski"" autorstwa Ewy Przykładowej, Copyright PWH Siedmioróg Sp.z o.o. ul.Krakowska 90, 50-427 Wrocław, www.siedmiorog.pl"
        Else
            If taliaTarota = "L" Then
                lblCartamundi.Text = "Talia ""Tarot"" autorstwa Piotra Wzorowskiego, Copyright Studio Astropsychologii, Białystok 2006, www.studioastro.pl"
            Else
                If taliaTarota = "Z" Then
                    lblCartamundi.Text = "Talia ""Złoty Tarot"" autorstwa tarocistki Oli i wróżbity Lumen, Copyright Studio Astropsychologii, Białystok 2015, www.studioastro.pl"
                End If
            End If
        End If
    End Sub

    Private Sub ImgTarot0_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot0.MouseEnter
        ' Each MouseEnter handler only sets the shared slot number that wyswietlKarte reads; the
        ' other 35 handlers follow the same pattern.
        index = 0
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot1_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot1.MouseEnter
        index = 1
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot2_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot2.MouseEnter
        index = 2
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot3_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot3.MouseEnter
        index = 3
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot4_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot4.MouseEnter
        index = 4
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot5_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot5.MouseEnter
        index = 5
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot6_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot6.MouseEnter
        index = 6
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot7_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot7.MouseEnter
        index = 7
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot8_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot8.MouseEnter
        index = 8
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot9_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot9.MouseEnter
        index = 9
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot10_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot10.MouseEnter
        index = 10
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot11_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot11.MouseEnter
        index = 11
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot12_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot12.MouseEnter
        index = 12
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot13_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot13.MouseEnter
        index = 13
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot14_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot14.MouseEnter
        index = 14
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot15_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot15.MouseEnter
        index = 15
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot16_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot16.MouseEnter
        index = 16
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot17_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot17.MouseEnter
        index = 17
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot18_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot18.MouseEnter
        index = 18
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot19_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot19.MouseEnter
        index = 19
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot20_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot20.MouseEnter
        index = 20
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot21_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot21.MouseEnter
        index = 21
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot22_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot22.MouseEnter
        index = 22
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot23_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot23.MouseEnter
        index = 23
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot24_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot24.MouseEnter
        index = 24
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot25_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot25.MouseEnter
        index = 25
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot26_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot26.MouseEnter
        index = 26
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot27_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot27.MouseEnter
        index = 27
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot28_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot28.MouseEnter
        index = 28
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot29_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot29.MouseEnter
        index = 29
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot30_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot30.MouseEnter
        index = 30
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot31_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot31.MouseEnter
        index = 31
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot32_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot32.MouseEnter
        index = 32
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot33_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot33.MouseEnter
        index = 33
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot34_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot34.MouseEnter
        index = 34
        wyswietlKarte()
    End Sub
    Private Sub ImgTarot35_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot35.MouseEnter
        index = 35
        wyswietlKarte()
    End Sub
    '
    'Przy wstawianiu kart
    '
    Private Sub ImgTarot0_Click(sender As Object, e As EventArgs) Handles ImgTarot0.Click
        ' For slot 0 alone, any exception from wstawKarte is caught and ignored; the other Click
        ' handlers let exceptions propagate.
        Try
            wstawKarte()
        Catch ex As Exception
        End Try

    End Sub
    Private Sub ImgTarot1_Click(sender As Object, e As EventArgs) Handles ImgTarot1.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot2_Click(sender As Object, e As EventArgs) Handles ImgTarot2.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot3_Click(sender As Object, e As EventArgs) Handles ImgTarot3.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot4_Click(sender As Object, e As EventArgs) Handles ImgTarot4.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot5_Click(sender As Object, e As EventArgs) Handles ImgTarot5.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot6_Click(sender As Object, e As EventArgs) Handles ImgTarot6.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot7_Click(sender As Object, e As EventArgs) Handles ImgTarot7.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot8_Click(sender As Object, e As EventArgs) Handles ImgTarot8.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot9_Click(sender As Object, e As EventArgs) Handles ImgTarot9.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot10_Click(sender As Object, e As EventArgs) Handles ImgTarot10.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot11_Click(sender As Object, e As EventArgs) Handles ImgTarot11.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot12_Click(sender As Object, e As EventArgs) Handles ImgTarot12.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot13_Click(sender As Object, e As EventArgs) Handles ImgTarot13.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot14_Click(sender As Object, e As EventArgs) Handles ImgTarot14.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot15_Click(sender As Object, e As EventArgs) Handles ImgTarot15.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot16_Click(sender As Object, e As EventArgs) Handles ImgTarot16.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot17_Click(sender As Object, e As EventArgs) Handles ImgTarot17.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot18_Click(sender As Object, e As EventArgs) Handles ImgTarot18.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot19_Click(sender As Object, e As EventArgs) Handles ImgTarot19.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot20_Click(sender As Object, e As EventArgs) Handles ImgTarot20.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot21_Click(sender As Object, e As EventArgs) Handles ImgTarot21.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot22_Click(sender As Object, e As EventArgs) Handles ImgTarot22.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot23_Click(sender As Object, e As EventArgs) Handles ImgTarot23.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot24_Click(sender As Object, e As EventArgs) Handles ImgTarot24.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot25_Click(sender As Object, e As EventArgs) Handles ImgTarot25.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot26_Click(sender As Object, e As EventArgs) Handles ImgTarot26.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot27_Click(sender As Object, e As EventArgs) Handles ImgTarot27.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot28_Click(sender As Object, e As EventArgs) Handles ImgTarot28.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot29_Click(sender As Object, e As EventArgs) Handles ImgTarot29.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot30_Click(sender As Object, e As EventArgs) Handles ImgTarot30.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot31_Click(sender As Object, e As EventArgs) Handles ImgTarot31.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot32_Click(sender As Object, e As EventArgs) Handles ImgTarot32.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot33_Click(sender As Object, e As EventArgs) Handles ImgTarot33.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot34_Click(sender As Object, e As EventArgs) Handles ImgTarot34.Click
        wstawKarte()

    End Sub
    Private Sub ImgTarot35_Click(sender As Object, e As EventArgs) Handles ImgTarot35.Click
        wstawKarte()

    End Sub
    Private Sub FrmUklad4_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim tarot() As PictureBox = {ImgTarot0, ImgTarot1, ImgTarot2, ImgTarot3, ImgTarot4, ImgTarot5, ImgTarot6, ImgTarot7, ImgTarot8, ImgTarot9, ImgTarot10, ImgTarot11, ImgTarot12, ImgTarot13, ImgTarot14, ImgTarot15, ImgTarot16, ImgTarot17, ImgTarot18, ImgTarot19, ImgTarot20, ImgTarot21, ImgTarot22, ImgTarot23, ImgTarot24, ImgTarot25, ImgTarot26, ImgTarot27, ImgTarot28, ImgTarot29, ImgTarot30, ImgTarot31, ImgTarot32, ImgTarot33, ImgTarot34, ImgTarot35}
        If forma = "Uklad4" Then
            ' With scaling on, the design size 990×609 is stretched to the window. In own-layout
            ' mode the width is measured from wMax minus 80 and two card widths, for example (1400
            ' - 80 - 200) / 990 ≈ 1.13.
            If lupka Then
                If wlasny = True Then
                    skalaX = (wMax - 80 - 2 * szerokosckart) / 990
                Else
                    skalaX = Me.Width / 990
                End If
                skalaY = Me.Height / 609
            Else
                skalaX = 1
                skalaY = 1
            End If
            ' A zero scale would give zero-sized controls, and New Font below rejects a size of 0.
            If skalaX = 0 Or skalaY = 0 Then Exit Sub '1.20
            For i As Int16 = 0 To 35
                ' Width and height both use skalaY so cards keep their proportions, while
                ' horizontal positions use skalaX.
                tarot(i).Width = kartaW(i) * skalaY
                tarot(i).Height = kartaH(i) * skalaY
                tarot(i).Left = kartaL(i) * skalaX
                tarot(i).Top = kartaT(i) * skalaY
            Next i
            picAstro.Left = 6 * skalaX
            picAstro.Top = 592 * skalaY
            picAstro.Width = 12 * skalaY
            picAstro.Height = 15 * skalaY
            If taliaTarota = "P" Then
                picAstro.Image = Nothing
            Else
                picAstro.Image = bitmapLogo(iDruk(7))
            End If
            ' True is -1, so the label starts at 6 for the "P" deck, where the logo is hidden, and
            ' at 24 for the others.
            lblCartamundi.Left = (24 + 18 * (taliaTarota = "P")) * skalaX
            lblCartamundi.Top = 594 * skalaY
            lblCartamundi.Width = 532 * skalaX
            lblCartamundi.Height = 12 * skalaY
            lblCartamundi.Font = New Font(lblCartamundi.Font.Name, 6.75 * skalaY, lblCartamundi.Font.Style, lblCartamundi.Font.Unit)
            ' Changing the size here raises Resize again, and that pass recomputes the layout with
            ' the final size.
            Me.Width = frmEzo.Width - 20
            Me.Height = frmEzo.Height - 70
        End If
    End Sub
    Private Sub FrmUklad4_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        If ArkanBig Then
            ' The form is checked through My.Forms.m_frmArkan first, because reading the default
            ' instance frmArkan would create the form when none exists.
            If My.Forms.m_frmArkan IsNot Nothing Then frmArkan.Hide()
        End If
    End Sub

    Private Sub FrmUklad4_TextChanged(sender As Object, e As EventArgs) Handles Me.TextChanged

    End Sub
End Class
