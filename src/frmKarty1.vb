''' <summary>
''' Shows one card of a spread in a single picture box, with its name and description laid out in
''' proportion to the window. In own-layout mode, a click on the empty box places the card chosen in
''' frmWłasny, and a second click takes it back into frmWłasny's preview. wstawKarte does both
''' through the shared arrays tas, tarup, tarwla and wyrObr, using the positions encoded in
''' kau$(lj). It reads the slot from the shared index, which the mouse-enter handler sets. Once
''' every position is filled, the encoded spread is appended to kartki$ and frmEzo's menus for the
''' next steps are shown.
''' </summary>
Public Class frmKarty1
    Dim x, k As Short
    ''' <summary>
    ''' Number of cards placed by this form; together with lz it is compared with the position count
    ''' at the start of kau$(lj) to tell when the spread is full.
    ''' </summary>
    Dim ile As Short = 0
    ''' <summary>
    ''' Result of sprawdzMiejsce: False when the card selected in frmWłasny already lies in one of
    ''' the positions.
    ''' </summary>
    Dim ok As Boolean
    Private Sub sprawdzMiejsce()
        ok = True
        ' The first 2+ls characters of kau$(lj) hold the number of positions, and each following
        ' field of 2+ls characters holds a slot index; with ls = 0, field i starts at character
        ' 2i+1.
        For i As Short = 1 To Microsoft.VisualBasic.Left$(kau$(lj), 2 + ls)
            If Math.Abs(tarup(CShort(Mid(kau$(lj), (2 + ls) * i + 1, ls + 2)))) = frmWłasny.vscTalia.Value Then
                ok = False
            End If
        Next
    End Sub
    Private Sub wstawKarte()
        Dim img As Short
        ' An array of one, so the slot can be addressed through the shared index, which MouseEnter
        ' sets to 0.
        Dim imgo() As PictureBox = {imgKarta0}
        ' Cards can be placed or removed only while the Wykresl menu item is visible.
        If wlasny = True And frmEzo.mnuWykresl.Visible = True Then
            If imgo(index).Image Is Nothing Then
                imgo(index).Image = New Bitmap(frmWłasny.imgKarta.Image) : ToolTip1.SetToolTip(imgo(index), kar(Math.Abs(frmWłasny.vscTalia.Value) - 1))
                tarup(index) = Math.Abs(frmWłasny.vscTalia.Value)
                For i As Short = 1 To Microsoft.VisualBasic.Left$(kau$(lj), 2 + ls)
                    ' Finds the position whose slot index, read from kau$(lj) without its last two
                    ' characters, equals the clicked slot; img keeps that position number for the
                    ' paths and tooltips below.
                    If CShort(Mid(Microsoft.VisualBasic.Left$(kau$(lj), Len(kau$(lj)) - 2), CShort((2 + ls) * i + 1), 2 + ls)) = index Then
                        tas(i) = Math.Abs(frmWłasny.vscTalia.Value)
                        tarwla(tas(i)) = True
                        ' A reversed card is stored as a negative number in tas, while tarwla is
                        ' indexed by the absolute value, so the card is marked as used either way.
                        If frmWłasny.chkOdwrót.Checked = True Then
                            tas(i) = -tas(i)
                        End If
                        img = i
                        Exit For
                    End If
                Next
                lblKarta.Text = kar(Math.Abs(frmWłasny.vscTalia.Value) - 1)
                ' CShort(True) is -1, so the second index is 0 when odwrócenie is False and 1 when
                ' it is True.
                txtOpis.Text = opisKar(Math.Abs(frmWłasny.vscTalia.Value) - 1, 1 + CShort(odwrócenie = False))
                If odwrócenie = True Then
                    ' With rozrozniaj False, card numbers 3, 5 to 20, 23 and 25 to 28 are put in
                    ' upright even if reversal is chosen.
                    If rozrozniaj = False And Math.Abs(tas(img)) > 2 And Math.Abs(tas(img)) <> 4 And Math.Abs(tas(img)) <> 21 And Math.Abs(tas(img)) <> 22 And Math.Abs(tas(img)) <> 24 And Math.Abs(tas(img)) < 29 Then
                        MsgBox("Zostało wybrane nierozróżnianie kart identycznych po odwróceniu. Karta zostanie wstawiona w pozycji nieodwróconej", MsgBoxStyle.Exclamation, "Układ własny kart klasycznych")
                        tas(img) = Math.Abs(tas(img))
                        wyrObr(index) = kar(Math.Abs(tarup(index)) - 1) & " [" & Str(img) & " ] - " & alc(lj, img)
                        ' Str gives non-negative numbers a leading space, so card 13 maps to
                        ' Cassino_12.bmp and card 6 to Cassino_ 5.bmp.
                        sciezkaTarot(img) = Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right$(Str(Math.Abs(tarup(index)) - 1), 2) & ".bmp"
                        imgo(index).Image = New Bitmap(sciezkaTarot(img))
                    Else
                        wyrObr(index) = kar(Math.Abs(tarup(index)) - 1) & " (odwr.) [" & Str(img) & " ] - " & alc(lj, img)
                        sciezkaTarot(img) = Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right$(Str(Math.Abs(tarup(index)) - 1), 2) & "o.bmp"
                        ' tarup keeps the sign as well, so that a later removal can match it
                        ' against tas.
                        tarup(index) = -tarup(index)
                        lblKarta.Text = lblKarta.Text & " (odwr.)"
                    End If
                Else
                    wyrObr(index) = kar(Math.Abs(tarup(index)) - 1) & " [" & Str(img) & " ] - " & alc(lj, img)
                    sciezkaTarot(img) = Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right$(Str(Math.Abs(tarup(index)) - 1), 2) & ".bmp"
                End If
                ToolTip1.SetToolTip(imgo(index), wyrObr(index))
                toolcik(img) = wyrObr(index)
                ile += 1
                ' Moves the selector in frmWłasny to the lowest card not yet placed; if all lt
                ' cards are in use, the selector stays where it was.
                For img = 1 To lt
                    If tarwla(img) = False Then
                        frmWłasny.vscTalia.Value = img
                        Exit For
                    End If
                Next
            Else
                ' On removal from a full spread, this drops the blocks of three characters that
                ' the completion step appended to kartki$ (3 characters for one card), so the
                ' spread is not written twice.
                If ile + lz = CShort(Microsoft.VisualBasic.Left$(kau$(lj), ls + 2)) And Len(kartki$) >= 3 * ile Then kartki$ = Microsoft.VisualBasic.Left$(kartki$, Len(kartki$) - 3 * ile)
                For j As Short = 1 + lz To Microsoft.VisualBasic.Left$(kau$(lj), 2 + ls)
                    If tas(j) = tarup(index) And tas(j) <> 0 Then
                        imgo(index).Image = Nothing : ToolTip1.SetToolTip(imgo(index), "Wstaw wybraną w prawym panelu kartę klasyczną klikając" & vbCrLf & "pustą kartę Układu, powtórne kliknięcie usunie kartę")
                        ' The removed card goes back into the frmWłasny preview only when that
                        ' preview is empty, with the reversal box set from the sign of tas(j).
                        If frmWłasny.imgKarta.Image Is Nothing Then
                            If tas(j) > 0 Then
                                frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right$(Str(Math.Abs(tas(j)) - 1), 2) & ".bmp")
                                frmWłasny.chkOdwrót.Checked = False
                            Else
                                frmWłasny.imgKarta.Image = New Bitmap(Application.StartupPath & "/Karty/Cassino_" & Microsoft.VisualBasic.Right$(Str(Math.Abs(tas(j)) - 1), 2) & "o.bmp")
                                frmWłasny.chkOdwrót.Checked = True
                            End If
                            frmWłasny.lblKarta.Text = Str(Math.Abs(tas(j))) & "  " & kar(Math.Abs(tas(j)) - 1)
                            liczbaPaska = Math.Abs(tas(j))
                            frmWłasny.vscTalia.Value = liczbaPaska
                        End If
                        ' Clearing tarup, tarwla and tas frees both the slot and the card for
                        ' another choice.
                        tarup(index) = 0
                        tarwla(Math.Abs(tas(j))) = False
                        tas(j) = 0
                        wyrObr(index) = Nothing
                        ile -= 1
                    End If
                Next
            End If
            ' When the spread is full, each tas value is right-aligned in three characters (-5
            ' becomes " -5" and 12 becomes " 12") and appended to kartki$, and the next-step menus
            ' are shown; otherwise those menus stay disabled.
            If ile + lz = CShort(Microsoft.VisualBasic.Left$(kau$(lj), ls + 2)) Then
                For img = 1 + lz To Microsoft.VisualBasic.Left$(kau$(lj), ls + 2)
                    kartki$ += Space(3 - Len(tas(img).ToString)) & tas(img).ToString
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
    Private Sub frmKarty1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The form is pinned to the top-left corner of its parent, and forma tells
        ' frmKarty1_Resize that this form is the current one.
        odkryj = Nothing
        Me.Left = 0 : Me.Top = 0
        forma = "Karty1"
    End Sub
    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    Private Sub frmKarty1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.MdiParent = frmEzo
        Me.BackColor = wybraneTloK : Me.lblKarta.BackColor = wybraneTloK : Me.txtOpis.BackColor = wybraneTloK
        menuTarot()
        ' Base sizes and positions of the picture box, label and text box for a 990 by 609 window,
        ' which frmKarty1_Resize scales.
        kartaW(0) = 307 : kartaH(0) = 475 : kartaL(0) = 88 : kartaT(0) = 47
        kartaW(1) = 479 : kartaH(1) = 49 : kartaL(1) = 439 : kartaT(1) = 64
        kartaW(2) = 483 : kartaH(2) = 417 : kartaL(2) = 435 : kartaT(2) = 127
        rozkładKart()
    End Sub
    Private Sub imgKarta0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta0.Click
        Try
            ' Any exception from wstawKarte is caught and ignored, so the click ends without a
            ' message.
            If wlasny = True Then wstawKarte()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub imgKarta0_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta0.MouseEnter
        ' Records slot 0 as the one wstawKarte works on and re-arms the one-time hint shown by
        ' MouseMove.
        index = 0 : ToolTip = True
    End Sub
    Private Sub imgKarta0_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKarta0.MouseMove
        If wlasny = True And imgKarta0.Image Is Nothing And ToolTip = True Then
            ToolTip1.SetToolTip(imgKarta0, "Wstaw wybraną w prawym panelu kartę Tarota klikając" & vbCrLf & "pustą kartę Układu, powtórne kliknięcie usunie kartę") : ToolTip = False
        End If
    End Sub
    Private Sub imgKarta0_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgKarta0.VisibleChanged
        If imgKarta0.Visible = True Then
            lblKarta.Visible = True : txtOpis.Visible = True
            If wlasny = False Then
                ' Outside own-layout mode the text comes from tas(j), with j set elsewhere; a
                ' negative value means reversed and selects description 1.
                lblKarta.Text = kar(Math.Abs(tas(j)) - 1)
                txtOpis.Text = opisKar(Math.Abs(tas(j)) - 1, 1 + CShort(tas(j) > 0))
                If tas(j) < 0 Then lblKarta.Text = lblKarta.Text & " (odwr.)"
            End If
        Else
            lblKarta.Text = Nothing : txtOpis.Text = Nothing
        End If
    End Sub
    Private Sub frmKarty1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If forma = "Karty1" Then
            If lupka = True Then
                ' With lupka on, the scale factors are the window size relative to 990 by 609;
                ' otherwise the base layout is used unchanged.
                skalaX = Me.Width / 990 : skalaY = Me.Height / 609
            Else
                skalaX = 1 : skalaY = 1
            End If
            ' Skips the layout when a factor would give a zero font size, which Font rejects; a
            ' height of 20 gives skalaY about 0.033, and CInt(12 * 0.033) = 0.
            If skalaX <> 0 And CInt(12 * skalaY) <> 0 Then
                ' Widths and heights both use skalaY, keeping the card's proportions, while left
                ' edges follow skalaX.
                imgKarta0.Width = kartaW(0) * skalaY : imgKarta0.Height = kartaH(0) * skalaY : imgKarta0.Left = kartaL(0) * skalaX : imgKarta0.Top = kartaT(0) * skalaY
                lblKarta.Width = kartaW(1) * skalaY : lblKarta.Height = kartaH(1) * skalaY : lblKarta.Left = kartaL(1) * skalaX : lblKarta.Top = kartaT(1) * skalaY
                lblKarta.Font = New Font(lblKarta.Font.Name, CInt(18 * skalaY), lblKarta.Font.Style, lblKarta.Font.Unit)
                txtOpis.Width = kartaW(2) * skalaY : txtOpis.Height = kartaH(2) * skalaY : txtOpis.Left = kartaL(2) * skalaX : txtOpis.Top = kartaT(2) * skalaY
                txtOpis.Font = New Font(txtOpis.Font.Name, CInt(12 * skalaY), txtOpis.Font.Style, txtOpis.Font.Unit)
                lblCartamundi.Left = 6 * skalaX : lblCartamundi.Top = Me.Height - CInt(15 * skalaY) : lblCartamundi.Width = 498 * skalaX : lblCartamundi.Height = 12 * skalaY
                lblCartamundi.Font = New Font(lblCartamundi.Font.Name, 6.75 * skalaY, lblCartamundi.Font.Style, lblCartamundi.Font.Unit)
                ' The form then takes its size from frmEzo, which raises Resize again whenever the
                ' size changes.
                Me.Width = frmEzo.Width - 20 : Me.Height = frmEzo.Height - 70
            End If
        End If
    End Sub
End Class
