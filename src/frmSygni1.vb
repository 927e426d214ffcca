''' <summary>
''' Lets the user pick a significator card, for themself or for a partner, from three cards. Load
''' works out the base position and size of each of the three pictures in the shared
''' kartaL/kartaT/kartaW/kartaH arrays, and Resize scales them by skalaX/skalaY. Pointing at or
''' clicking a picture sets the shared index. A click then stores the card tar(tas(index + 1)) in
''' sygn or sygp, depending on sygni, and copies its picture and tooltip to frmTarot. It then
''' restacks frmTarot's card pictures, closes this form and brings frmTarot forward.
''' </summary>
Public Class frmSygni1

    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    Dim x, k, i As Int16
    ''' <summary>
    ''' Holds the font last given to lblCartamundi, so Resize can dispose the one it replaces.
    ''' </summary>
    Private czcionkaEtykiety As Font

    ''' <summary>
    ''' Reads index, which the click handler has just set. If sygni is neither "n" nor "p", no card
    ''' is stored, but frmTarot's pictures are still reset and the form still closes.
    ''' </summary>
    Private Sub KliknijSygnifikator()
        Dim PicTreść(), PicSyg() As PictureBox
        ' Lists frmTarot's 78 card pictures in order, so card x is PicTreść(x - 1).
        PicTreść = New PictureBox() {frmTarot.imgTasuj0, frmTarot.imgTasuj1, frmTarot.imgTasuj2, frmTarot.imgTasuj3, frmTarot.imgTasuj4, frmTarot.imgTasuj5,
frmTarot.imgTasuj6, frmTarot.imgTasuj7, frmTarot.imgTasuj8, frmTarot.imgTasuj9, frmTarot.imgTasuj10, frmTarot.imgTasuj11, frmTarot.imgTasuj12,
frmTarot.imgTasuj13, frmTarot.imgTasuj14, frmTarot.imgTasuj15, frmTarot.imgTasuj16, frmTarot.imgTasuj17, frmTarot.imgTasuj18, frmTarot.imgTasuj19,
frmTarot.imgTasuj20, frmTarot.imgTasuj21, frmTarot.imgTasuj22, frmTarot.imgTasuj23, frmTarot.imgTasuj24, frmTarot.imgTasuj25, frmTarot.imgTasuj26, frmTarot.imgTasuj27,
frmTarot.imgTasuj28, frmTarot.imgTasuj29, frmTarot.imgTasuj30, frmTarot.imgTasuj31, frmTarot.imgTasuj32, frmTarot.imgTasuj33, frmTarot.imgTasuj34, frmTarot.imgTasuj35,
frmTarot.imgTasuj36, frmTarot.imgTasuj37, frmTarot.imgTasuj38, frmTarot.imgTasuj39, frmTarot.imgTasuj40, frmTarot.imgTasuj41, frmTarot.imgTasuj42, frmTarot.imgTasuj43,
frmTarot.imgTasuj44, frmTarot.imgTasuj45, frmTarot.imgTasuj46, frmTarot.imgTasuj47, frmTarot.imgTasuj48, frmTarot.imgTasuj49, frmTarot.imgTasuj50, frmTarot.imgTasuj51,
frmTarot.imgTasuj52, frmTarot.imgTasuj53, frmTarot.imgTasuj54, frmTarot.imgTasuj55, frmTarot.imgTasuj56, frmTarot.imgTasuj57, frmTarot.imgTasuj58, frmTarot.imgTasuj59,
frmTarot.imgtasuj60, frmTarot.imgTasuj61, frmTarot.imgTasuj62, frmTarot.imgTasuj63, frmTarot.imgTasuj64, frmTarot.imgTasuj65, frmTarot.imgTasuj66, frmTarot.imgTasuj67,
frmTarot.imgTasuj68, frmTarot.imgTasuj69, frmTarot.imgTasuj70, frmTarot.imgTasuj71, frmTarot.imgTasuj72, frmTarot.imgTasuj73, frmTarot.imgTasuj74, frmTarot.imgTasuj75,
frmTarot.imgTasuj76, frmTarot.imgTasuj77}
        PicSyg = New PictureBox() {imgSyg0, imgSyg1, imgSyg2}
        frmArkan.Hide()

        If sygni = "n" Then
            ' sygold keeps the previous card, so BadajZmianę gets both the new card and the old
            ' one.
            sygold = sygn
            ' Indexes 0, 1 and 2 map to tas(1), tas(2) and tas(3); for example, index 2 takes
            ' tar(tas(3)).
            If index = 0 Then sygn = tar(tas(1))
            If index = 1 Then sygn = tar(tas(2))
            If index = 2 Then sygn = tar(tas(3))
            zmsyg = "własny"
            frmTarot.BadajZmianę(sygn, sygold)
        ElseIf sygni = "p" Then
            sygold = sygp
            If index = 0 Then sygp = tar(tas(1))
            If index = 1 Then sygp = tar(tas(2))
            If index = 2 Then sygp = tar(tas(3))
            zmsyg = "partner"
            frmTarot.BadajZmianę(sygp, sygold)
        End If
        If sygni = "n" Then
            frmTarot.imgSygnifikator.Image = PicSyg(index).Image
            ' Copies the tooltip text that MouseEnter took from wyrObr for this picture.
            frmTarot.ToolTip1.SetToolTip(frmTarot.imgSygnifikator, ToolTip1.GetToolTip(PicSyg(index)))
            frmTarot.chkSygnifikator.Enabled = True
            frmTarot.chkSygnifikator.Checked = True
            frmTarot.txtUwagi.Text = " Została wybrana karta Sygnifikatora"
        ElseIf sygni = "p" Then
            frmTarot.imgPartner.Image = PicSyg(index).Image
            frmTarot.ToolTip1.SetToolTip(frmTarot.imgPartner, ToolTip1.GetToolTip(PicSyg(index)))
            frmTarot.chkPartner.Enabled = True
            frmTarot.chkPartner.Checked = True
            frmTarot.txtUwagi.Text = " Została wybrana karta Sygnifikator Partnera"
        End If
        cgn = "n"
        ' First hides all lt pictures, then shows the first lt - lz of them stacked at 0,0; with
        ' lt 78 and lz 3, pictures 1 to 75 reappear.
        For x As Int16 = 1 To lt
            PicTreść(x - 1).Visible = False
        Next x
        For x As Int16 = 1 To lt - lz
            PicTreść(x - 1).Left = 0
            PicTreść(x - 1).Top = 0
            PicTreść(x - 1).Visible = True
        Next x
        zloz = True
        Me.Close()
        frmEzo.Hide()
        ' frmTarot, a child of frmEzo, is shown after frmEzo: shown while frmEzo is hidden it
        ' stays hidden under Mono.
        frmEzo.Show()
        frmTarot.Show()

    End Sub

    ''' <summary>
    ''' Records forma, because Resize does nothing unless forma is "Sygni1".
    ''' </summary>
    Private Sub frmSygni1_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.Left = 0
        Me.Top = 0
        forma = "Sygni1"
    End Sub

    Private Sub frmSygni1_Load(sender As Object, e As EventArgs) Handles Me.Load

        If skalaX > 1 And skalaY > 1 Then Me.BackgroundImage = Nothing
        ' The parent's caption names the cards as drawn at random or as pulled, according to
        ' optLosowanie.
        If frmTarot.optLosowanie.Checked = True Then
            frmEzo.Text = "             W y b ó r     S y g n i f i k a t o r a     z     t r z e c h     w y l o s o w a n y c h     k a r t"
        Else
            frmEzo.Text = "             W y b ó r     S y g n i f i k a t o r a     z     t r z e c h    w y c i ą g n i ę t y c h     k a r t"
        End If

        ' Base layout at scale 1: each slot is 2*szerokosckart wide, 350 high and 132 from the
        ' top, and slots are 2*szerokosckart + 45 apart. With szerokosckart 100, the lefts are
        ' 150, 395 and 640.
        For x As Int16 = 0 To 2
            kartaW(x) = 2 * szerokosckart
            kartaH(x) = 350
            kartaL(x) = CInt((900 - 6 * szerokosckart) / 2) + (2 * szerokosckart + 45) * x
            kartaT(x) = 132
        Next x

        ' The small logo picture appears for every deck except "P".
        picAstro.Visible = taliaTarota <> "P"

        ' Any deck letter other than P, L or Z leaves the label text unchanged.
        If taliaTarota = "P" Then lblCartamundi.Text = "Użyty wzór kart " & Chr(34) & "Tarot Polski" & Chr(34) & " autorstwa Ewy Przykładowej, Copyright Wydawnictwo Przykładowe Sp.z o.o. ul.Przykładowa 1, 00-000 Miasto, www.wydawca.example"
        If taliaTarota = "L" Then lblCartamundi.Text = "Talia " & Chr(34) & "Tarot" & Chr(34) & " autorstwa Jana Przykładowego, Copyright Pracownia Przykładowa, Gród 2015, www.pracownia.example"
        If taliaTarota = "Z" Then lblCartamundi.Text = "Talia " & Chr(34) & "Złoty Tarot" & Chr(34) & " autorstwa tarocistki Marty i wróżbity Oriona, Copyright Pracownia Przykładowa, Gród 2015, www.pracownia.example"
    End Sub

    ''' <summary>
    ''' Each picture's click sets index before the shared handler runs, because that handler reads
    ''' it.
    ''' </summary>
    Private Sub imgSyg0_Click(sender As Object, e As EventArgs) Handles imgSyg0.Click
        index = 0
        KliknijSygnifikator()
    End Sub

    Private Sub imgSyg1_Click(sender As Object, e As EventArgs) Handles imgSyg1.Click
        index = 1
        KliknijSygnifikator()
    End Sub

    Private Sub imgSyg2_Click(sender As Object, e As EventArgs) Handles imgSyg2.Click
        index = 2
        KliknijSygnifikator()
    End Sub

    ''' <summary>
    ''' The tooltip is set on entry, so it is ready before a click copies it to frmTarot.
    ''' </summary>
    Private Sub imgSyg2_MouseEnter(sender As Object, e As EventArgs) Handles imgSyg2.MouseEnter
        index = 2
        ToolTip1.SetToolTip(imgSyg2, wyrObr(2))
    End Sub

    Private Sub imgSyg1_MouseEnter(sender As Object, e As EventArgs) Handles imgSyg1.MouseEnter
        index = 1
        ToolTip1.SetToolTip(imgSyg1, wyrObr(1))
    End Sub

    Private Sub imgSyg0_MouseEnter(sender As Object, e As EventArgs) Handles imgSyg0.MouseEnter
        index = 0
        ToolTip1.SetToolTip(imgSyg0, wyrObr(0))
    End Sub

    Private Sub frmSygni1_QueryAccessibilityHelp(sender As Object, e As QueryAccessibilityHelpEventArgs) Handles Me.QueryAccessibilityHelp

    End Sub

    ''' <summary>
    ''' Skips the work while horoskop starts with "projekt" or another form is active. With lupka
    ''' set, the scale is the current size over a 990 by 636 base; for example, 1485 by 954 gives
    ''' 1.5 on both axes.
    ''' </summary>
    Private Sub frmSygni1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim imgSyg() As PictureBox = {imgSyg0, imgSyg1, imgSyg2}
        If Strings.Left(horoskop, 7) = "projekt" Then Exit Sub
        If forma <> "Sygni1" Then Exit Sub
        If lupka = True Then
            skalaX = (Me.Width) / 990
            skalaY = (Me.Height) / 636
        Else
            skalaX = 1
            skalaY = 1
        End If
        If skalaX = 0 Or skalaY = 0 Then Exit Sub
        For k As Int16 = 0 To 2
            ' Width uses skalaY, like height, so cards keep their proportions when the form is
            ' stretched unevenly.
            imgSyg(k).Width = kartaW(k) * skalaY
            imgSyg(k).Height = kartaH(k) * skalaY
            imgSyg(k).Left = kartaL(k) * skalaX
            imgSyg(k).Top = kartaT(k) * skalaY
        Next k
        picAstro.Left = 6 * skalaX
        picAstro.Top = 619 * skalaY
        picAstro.Width = 12 * skalaY
        picAstro.Height = 15 * skalaY
        If taliaTarota = "P" Then
            picAstro.Image = Nothing
        Else
            picAstro.Image = bitmapLogo(iDruk(7))
        End If
        ' In VB, True converts to -1, so for deck "P" the left is (24 - 18) = 6 units, taking the
        ' place of the hidden logo.
        lblCartamundi.Left = (24 + 18 * (taliaTarota = "P")) * skalaX
        lblCartamundi.Top = 621 * skalaY
        lblCartamundi.Width = 532 * skalaX
        lblCartamundi.Height = 12 * skalaY
        Dim staraCzcionka As Font = czcionkaEtykiety
        ' The base size of 6.75 points is scaled by skalaY, so the text grows with the label's
        ' height.
        czcionkaEtykiety = New Font(lblCartamundi.Font.Name, 6.75 * skalaY, lblCartamundi.Font.Style, lblCartamundi.Font.Unit)
        lblCartamundi.Font = czcionkaEtykiety
        ' A font equal to the label's is not taken, so the label may still hold the old one.
        czcionkaEtykiety = lblCartamundi.Font
        ' Disposes the old font only when the label no longer holds it.
        If staraCzcionka IsNot Nothing AndAlso staraCzcionka IsNot czcionkaEtykiety Then staraCzcionka.Dispose()
        ' Keeps this form sized just inside frmEzo.
        Me.Width = frmEzo.Width - 20
        Me.Height = frmEzo.Height - 43
    End Sub

End Class
