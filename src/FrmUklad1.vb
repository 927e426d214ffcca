Public Class FrmUklad1

    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    ''' <summary>
    ''' Forma umożliwia ręczne rozrzucenie kart na "stole" w tym formularzu
    ''' </summary>
    Private x As Short, k As Short, ile As Short = 0, ok As Boolean
    '---------------------------- W S T A W    W Y B R A N Ą    K A R T Ę
    Private Sub wstawKarte()
        Dim karty() As PictureBox, poz As Short
        karty = {ImgTarot0} '---------------------------- 5.a - miejsce wstawienia K A R T Y
        ' Placing or removing a card works only in the user's own spread while mnuWykresl is
        ' visible.
        If Not (wlasny And (frmEzo.mnuWykresl.Visible)) Then Exit Sub
        If karty(index).Image Is Nothing Then
            ' New Bitmap makes a separate copy, so the panel image can change without changing the
            ' card on the table.
            karty(index).Image = New Bitmap(frmWłasny.imgKarta.Image)
            ToolTip1.SetToolTip(karty(k), ark(Math.Abs(frmWłasny.vscTalia.Value) - 1))
            ' The sign of tarup and tas marks the orientation: positive is upright and negative is
            ' reversed.
            tarup(index) = Math.Abs(frmWłasny.vscTalia.Value) 'wstawia kartę
            For i As Short = 1 To Strings.Left(ku(lj, li), 2 + ls)
                ' The first 2+ls characters of ku(lj, li) hold the position count, and each later
                ' field is 2+ls wide. With the last two characters cut off, field i starts at
                ' (2+ls)*i+1. For example, with ls=0 field 1 is characters 3-4.
                If CShort(Mid$(Strings.Left(ku(lj, li), Len(ku(lj, li)) - 2), (2 + ls) * i + 1, 2 + ls)) = index Then
                    tas(i) = Math.Abs(frmWłasny.vscTalia.Value) : tarwla(tas(i)) = True '--------------------------- blokowanie powtórnego wylosowania karty
                    If frmWłasny.chkOdwrót.Checked Then : tas(i) = -tas(i)
                    End If
                    poz = i : Exit For
                End If
            Next
            lblKarta.Text = Str$(Math.Abs(frmWłasny.vscTalia.Value) - 1) & ". " & ark(Math.Abs(frmWłasny.vscTalia.Value) - 1)
            ' Not odwrócenie is -1 when upright and 0 when reversed, so column 0 holds the upright
            ' meaning and column 1 the reversed one.
            txtOpis.Text = arkan(Math.Abs(frmWłasny.vscTalia.Value) - 1, 1 + (Not odwrócenie))
            '--------------------------oznaczenie, że położona karta jest odwrócona
            If odwrócenie Then '------------------------OPIS z prawej strony
                wyrObr(index) = ark(Math.Abs(tarup(index)) - 1) & " (odwr.) - " & alch(lj, li, poz) 'opis kodowanej karty
                ' Str$ puts a leading space before a non-negative number, so Right(...,2) gives
                ' "12" for 12 but " 5" for 5.
                If taliaTarota = "P" Then : sciezkaTarot(poz) = Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str$(Math.Abs(frmWłasny.vscTalia.Value) - 1), 2) + "o.jpg"
                Else : sciezkaTarot(poz) = (Math.Abs(frmWłasny.vscTalia.Value) - 1).ToString & "o"
                End If : tarup(index) = -tarup(index) 'oznaczenie odwrócenia karty
                lblKarta.Text = lblKarta.Text & " (odwr.)"
            Else '----------------------------------OPIS z prawej strony
                wyrObr(index) = ark(Math.Abs(tarup(index)) - 1) & " - " & alch(lj, li, poz) 'opis kodowanej karty
                If taliaTarota = "P" Then : sciezkaTarot(poz) = Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str$(Math.Abs(frmWłasny.vscTalia.Value) - 1), 2) + ".jpg"
                Else : sciezkaTarot(poz) = (Math.Abs(frmWłasny.vscTalia.Value) - 1).ToString
                End If
            End If
            toolcik(poz + lz) = wyrObr(index)
            ToolTip1.SetToolTip(karty(index), wyrObr(index)) '--- tooltip
            ile = ile + 1
            ' This moves the deck scroll bar to the first card that has not been used yet.
            For poz = 1 To lt
                If tarwla(poz) = False Then : frmWłasny.vscTalia.Value = poz : Exit For
                End If
            Next
        Else ' ----------------------------------------------- usunięcie karty, gdy chcemy ją podmienić na inną
            ' A card taken out of a full spread takes the cards it wrote to kartki off again.
            If ile + lz = CShort(Strings.Left(ku(lj, li), ls + 2)) And Len(kartki) >= 3 * ile Then kartki = Strings.Left(kartki, Len(kartki) - 3 * ile)
            For m As Short = 1 + lz To Strings.Left(ku(lj, li), 2 + ls) '-------- m - miejsce umieszczenia karty
                ' The <> 0 test stops an empty slot from matching, since tarup(index) is 0 for an
                ' empty slot too.
                If tas(m) = tarup(index) And tas(m) <> 0 Then
                    karty(index).Image = Nothing : lblKarta.Text = Nothing
                    txtOpis.Text = Nothing
                    ToolTip1.SetToolTip(karty(index), "Wstaw wybraną w prawym panelu kartę Tarota klikając" _
               & vbCrLf & "pustą kartę Układu, powtórne kliknięcie usunie kartę")
                    ' The removed card goes back to the right panel only if that panel is empty,
                    ' so a card already chosen there is not overwritten.
                    If frmWłasny.imgKarta.Image Is Nothing Then
                        If tas(m) > 0 Then
                            If taliaTarota = "P" Then : frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str$(Math.Abs(tas(m)) - 1), 2) + ".jpg")
                            Else : frmWłasny.imgKarta.Image = bitmapR(tas(m) - 1)
                            End If : frmWłasny.chkOdwrót.Checked = False
                        Else
                            If taliaTarota = "P" Then : frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Tarot/Arkan" & Strings.Right(Str$(Math.Abs(tas(m)) - 1), 2) + "o.jpg")
                            Else : frmWłasny.imgKarta.Image = bitmapRo(Math.Abs(tas(m)) - 1) '------------------ odwrócenie 
                            End If : frmWłasny.chkOdwrót.Checked = True
                        End If
                        frmWłasny.lblKarta.Text = Str$(Math.Abs(tas(m))) & "  " & ark(Math.Abs(tas(m)) - 1)
                        liczbaPaska = Math.Abs(tas(m))
                        frmWłasny.vscTalia.Value = liczbaPaska
                    End If
                    tarup(index) = 0 '--- usunięcie karty
                    ' This must run before tas(m) is cleared on the next line, because it uses
                    ' that value as the card number.
                    tarwla(Math.Abs(tas(m))) = False '--- dopuszczenie karty do powtórzenia (losowania)
                    tas(m) = Nothing : wyrObr(index) = Nothing
                    ile = ile - 1
                End If
            Next
        End If
        ' The spread is full when the placed cards plus the lz offset equal the position count.
        ' Only then is the save, next, print and image menu turned on.
        If ile + lz = CShort(Strings.Left(ku(lj, li), ls + 2)) Then '------------------------------------------------------------- menu
            'kodowanie odwrócenia
            For poz = lz + 1 To Strings.Left(ku(lj, li), ls + 2)
                ' Each card is right-aligned in a 3-character field: -5 becomes " -5" and 12
                ' becomes " 12".
                kartki &= Space$(3 - Len(tas(poz).ToString)) + tas(poz).ToString
            Next
            frmEzo.mnuKolejne.Visible = False : frmEzo.mnuLosuj.Visible = False : frmEzo.mnuCiagnij.Visible = False
            frmEzo.mnuWykresl.Visible = True : frmEzo.mnuNastepny.Visible = True : frmEzo.mnuZapisz.Visible = True
            frmEzo.mnuWykresl.Enabled = True : frmEzo.mnuNastepny.Enabled = True
            frmEzo.mnuZapisz.Enabled = True
            frmEzo.mnuObraz.Enabled = True : frmEzo.imgDruk.Enabled = True
        Else
            frmEzo.mnuWykresl.Enabled = False : frmEzo.mnuNastepny.Enabled = False
            frmEzo.mnuZapisz.Enabled = False
            frmEzo.mnuObraz.Enabled = False : frmEzo.imgDruk.Enabled = False
        End If
    End Sub
    '---------------------------- W Y S W I E T L A N I E    F O R M U L A R Z A
    Private Sub Uklad1_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Resize does its scaling only while forma is "Uklad1".
        Left = 0 : Top = 0 : forma = "Uklad1"
    End Sub
    '---------------------------- Ł A D O W A N I E      F O R M U L A R Z A
    Private Sub Uklad1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BackColor = wybraneTlo
        lblKarta.BackColor = wybraneTlo : txtOpis.BackColor = wybraneTlo
        menuTarot() '--------------------- wyłączanie menu odpowiedniego do bieżącego rozrzucenia
        ' VB treats True as -1, so each comparison adds its number for a matching deck: "L" gives
        ' 272+8=280, "Z" gives 272+61=333, and any other deck keeps 272.
        kartaW(0) = 272 - 8 * (taliaTarota = "L") - 61 * (taliaTarota = "Z") : kartaH(0) = 475
        ' The wider card keeps its middle at 224, as the "P" card (88+272/2): "L" gives 88-4=84 and
        ' "Z" gives 88-30=58 (30 was given to "L" as well, and the "Z" card reached the description).
        kartaL(0) = 88 + 4 * (taliaTarota = "L") + 30 * (taliaTarota = "Z") : kartaT(0) = 47
        kartaW(1) = 479 : kartaH(1) = 44 : kartaL(1) = 430 : kartaT(1) = 59 'opis[1]
        kartaW(2) = 483 : kartaH(2) = 412 : kartaL(2) = 426 : kartaT(2) = 122
        rozkład() '--------------------------------- wczytanie definicji rozrzucenia do zmiennych pomocniczych
        Me.picAstro.Visible = taliaTarota <> "P"
        If taliaTarota = "P" Then : lblCartamundi.Text = "Użyty wzór kart ""Tarot Polski"" autorstwa Ewy Malarskiej, Copyright PWH Siedmioróg Sp.z o.o. ul.Krakowska 90, 50-427 Wrocław, www.siedmiorog.pl"
        ElseIf taliaTarota = "L" Then : lblCartamundi.Text = "Talia ""Tarot"" autorstwa Jana Kartowskiego, Copyright Studio Astropsychologii, Białystok 2006, www.studioastro.pl"
        ElseIf taliaTarota = "Z" Then : lblCartamundi.Text = "Talia ""Złoty Tarot"" autorstwa tarocistki Ireny i wróżbity Orion, Copyright Studio Astropsychologii, Białystok 2015, www.studioastro.pl"
        End If
    End Sub
    Private Sub ImgTarot0_MouseEnter(sender As Object, e As EventArgs) Handles ImgTarot0.MouseEnter
        ' This form has one slot, so index is always 0. The flag lets MouseMove set the hint only
        ' once.
        index = 0 : ToolTip = True
    End Sub
    Private Sub ImgTarot0_VisibleChanged(sender As Object, e As EventArgs) Handles ImgTarot0.VisibleChanged
        If ImgTarot0.Visible Then
            lblKarta.Visible = True : txtOpis.Visible = True
            If Not wlasny Then
                lblKarta.Text = Math.Abs(tas(j)) - 1 & ". " & ark(Math.Abs(tas(j)) - 1)
                ' The same column rule as in wstawKarte: a positive tas(j) gives column 0
                ' (upright), a negative one gives column 1 (reversed).
                txtOpis.Text = arkan(Math.Abs(tas(j)) - 1, 1 + (tas(j) > 0))
                If tas(j) < 0 Then : lblKarta.Text = lblKarta.Text & " (odwr.)"
                End If
            End If
        Else : lblKarta.Text = Nothing : txtOpis.Text = Nothing
        End If
    End Sub
    Private Sub ImgTarot0_Click(sender As Object, e As EventArgs) Handles ImgTarot0.Click
        Try
            If wlasny Then
                wstawKarte() '---------------------------------------- WSTAW KARTĘ
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ImgTarot0_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgTarot0.MouseMove
        If wlasny And ImgTarot0.Image Is Nothing And ToolTip Then
            ToolTip1.SetToolTip(ImgTarot0, "Wstaw wybraną w prawym panelu kartę Tarota klikając" _
               & vbCrLf & "pustą kartę Układu, powtórne kliknięcie usunie kartę")
            ToolTip = False
        End If
    End Sub
    '---------------------------- S K A L O W A N I E
    Private Sub FrmUklad1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim kartki() As PictureBox
        kartki = {ImgTarot0}
        If forma = "Uklad1" Then
            If lupka Then
                ' The scale is measured against the designed client size of 990x609.
                If wlasny Then : skalaX = (wMax - 80 - 2 * szerokosckart) / 990
                Else : skalaX = Me.Width / 990
                End If
                skalaY = Me.Height / 609 'wysokość 
            Else : skalaX = 1
                skalaY = 1
            End If
            ' A zero scale, or a vertical scale so small that the smallest rounded font (12)
            ' rounds to 0, would give a font size of 0 below, and Font rejects that.
            If skalaX = 0 Or CInt(12 * skalaY) = 0 Then Exit Sub
            ' Widths use skalaY like the heights, so cards and text boxes keep their proportions.
            ' Only the left edges follow skalaX.
            kartki(0).Width = kartaW(0) * skalaY 'kartaW(0) --- skaluje obrazy kart.
            kartki(0).Height = kartaH(0) * skalaY
            kartki(0).Left = kartaL(0) * skalaX 'kartaL(0) --- skaluje obrazy kart.
            kartki(0).Top = kartaT(0) * skalaY
            lblKarta.Width = kartaW(1) * skalaY '----------------- skaluje nazwę karty
            lblKarta.Height = kartaH(1) * skalaY
            lblKarta.Left = kartaL(1) * skalaX
            lblKarta.Top = kartaT(1) * skalaY
            lblKarta.Font = New Font(lblKarta.Font.Name, CInt(18 * skalaY),
                            lblKarta.Font.Style, lblKarta.Font.Unit)
            txtOpis.Width = kartaW(2) * skalaY '--------------- skalowanie Opisu karty
            txtOpis.Height = kartaH(2) * skalaY
            txtOpis.Left = kartaL(2) * skalaX
            txtOpis.Top = kartaT(2) * skalaY
            txtOpis.Font = New Font(txtOpis.Font.Name, CInt(12 * skalaY), txtOpis.Font.Style, txtOpis.Font.Unit)
            picAstro.Left = 6 * skalaX
            picAstro.Top = 592 * skalaY
            picAstro.Width = 12 * skalaY
            picAstro.Height = 15 * skalaY
            If taliaTarota = "P" Then : picAstro.Image = Nothing
            Else : picAstro.Image = bitmapLogo(iDruk(7))
            End If
            ' For deck "P" this is (24-18)=6 times skalaX; other decks start at 24.
            lblCartamundi.Left = (24 + 18 * (taliaTarota = "P")) * skalaX
            lblCartamundi.Top = 594 * skalaY
            lblCartamundi.Width = 532 * skalaX
            lblCartamundi.Height = 12 * skalaY
            lblCartamundi.Font = New Font(lblCartamundi.Font.Name, 6.75 * skalaY, lblCartamundi.Font.Style, lblCartamundi.Font.Unit)
            ' Setting the size here raises Resize again.
            Me.Width = frmEzo.Width - 20
            Me.Height = frmEzo.Height - 70
        End If
    End Sub
End Class
