''' <summary>
''' Shows the remaining deck as a fan of face-down cards and moves cards from tar into the spread
''' tas, either one per user click or one per Timer1 tick. Load lays out lt - lz card backs 10 *
''' skalaY pixels apart, Activated sizes the window around that fan, and Resize redraws it while ckk
''' is set. Each picture's click handler stores its position in the shared index and calls
''' CiagnijClick, which maps it to a deck position, hides the picture, runs RozłóżCassino or
''' RozłóżProjekt and appends the card number to kartki. Both paths advance the shared counter i
''' until it reaches the card count czy, then set ikk, re-enable frmEzo's menus and close the form;
''' FormClosed hides the draw menu items and clears ckk.
''' </summary>
Public Class frmCiagnijKarty

    Private Sub CiagnijClick(graph As Graphics)

        ' Pikcza maps a position to its picture control: entry n is imgTasuj n (imgtasuj33 at 33),
        ' 52 entries in all, so index must stay within 0 to 51.
        Dim Pikcza() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8,
                                      imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17,
                                      imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26,
                                      imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgtasuj33, imgTasuj34, imgTasuj35,
                                      imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44,
                                      imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51}
        Dim czy As Short = CShort(0)

        ' A session already set to random drawing blocks clicking; the method returns with nothing
        ' changed.
        If wyrazTarot = "losuj" Then
            MsgBox("Wybrane zostało losowanie kart a nie ciągnięcie" & vbCrLf &
                "Kliknij w opcję Losuj z paska Menu", MsgBoxStyle.Exclamation, "Losowanie kart")
            Exit Sub
        End If

        ' Claims the session for click-drawing; los is set to "C" here, while the timer's wlasny
        ' path sets "W".
        wyrazTarot = "ciagnij"
        los = "C"

        ' Pictures are numbered from the left, so the deck position counts from the right end of
        ' the fan: with lt - lz = 22, the rightmost picture (index 21) gives k = 1 and the
        ' leftmost (index 0) gives k = 22. j is the spread slot for this draw, e.g. i = 5 and k1 =
        ' 1 give j = 4.
        k = CByte(lt - lz - index)
        j = CShort(i - k1)
        Pikcza(index).Visible = False

        tas(j) = tar(k)

        ' tas(j) is filled first, so the new card is already in tas when the layout routine runs.
        ' czy, the number of cards to draw, is recomputed on every click: from the first 2 + ls
        ' characters of kau(lj) when li = 0, from lp otherwise.
        If li = 0 Then
            RozłóżCassino()
            czy = CShort(Strings.Left(kau(lj), 2 + ls))
        Else
            RozłóżProjekt()
            czy = CShort(lp)
        End If

        ' Each card number is right-aligned in a three-character field, 7 becoming "  7" and 12
        ' becoming " 12", so kartki grows by three characters per card of up to three digits.
        kartki = kartki & Space(3 - Len(CStr(tas(j)))) & CStr(tas(j))
        ' i is compared before it is incremented, so ikk gets the number of the card just drawn;
        ' the timer path increments first and therefore uses i - 1.
        If i = czy Then
            ikk = CByte(i)
            ciagnij = False
            menuShow()
            frmEzo.mnuArch.Visible = True
            frmEzo.mnuObraz.Enabled = True : frmEzo.imgDruk.Enabled = True : frmEzo.imgPDF.Enabled = True
            Me.Close()
            Exit Sub
        End If
        ' Not finished yet: keep focus on the fan and advance the counter for the next click.
        Me.Focus()
        i += 1S
    End Sub
    Private Sub frmCiagnijKarty_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Height is one scaled card (175) plus 26 for the frame; width spans the fan, e.g. 22
        ' cards at skalaY = 1 give 16 + (220 + 113) = 349. The window sits at frmEzo's left edge
        ' with its bottom 70 pixels above frmEzo's bottom.
        Me.Height = CInt(26 + 175 * skalaY)
        Me.Width = CInt(16 + (10 * (lt - lz) + 113) * skalaY)
        Me.Top = CInt(frmEzo.Height - Me.Height - 70)
        Me.Left = CInt(0)
    End Sub
    Private Sub frmCiagnijKarty_FormClosed(sender As Object, e As FormClosedEventArgs) _
                                            Handles MyBase.FormClosed

        ' Runs however the form closes; clearing ckk makes Resize skip its layout until the next
        ' Load sets it again.
        frmEzo.mnuKolejne.Visible = False
        frmEzo.mnuLosuj.Visible = False
        frmEzo.mnuCiagnij.Visible = False
        ckk = False
    End Sub
    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    Private Sub frmCiagnijKarty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim k As Short
        Dim Pikcza() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8,
                                      imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17,
                                      imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26,
                                      imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgtasuj33, imgTasuj34, imgTasuj35,
                                      imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44,
                                      imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51}
        ' Kept hidden while the pictures are arranged and shown at the end.
        Me.Hide()
        Me.MdiParent = frmEzo
        Me.BackColor = wybraneTloK
        l1 = 10
        ' All 52 pictures are hidden and sized first, so any beyond the lt - lz shown below stay
        ' hidden.
        For k = 1 To 52
            Pikcza(k - 1).Visible = False
            Pikcza(k - 1).Width = CInt(113 * skalaY)
            Pikcza(k - 1).Height = CInt(175 * skalaY)
        Next k

        ' Fan layout: each card starts 10 * skalaY right of the previous one. l1 is a Short, so
        ' CShort rounds every step half to even: with skalaY = 1.25 the lefts run 10, 22, 34, 46
        ' rather than 10, 22.5, 35, 47.5.
        For k = 1 To lt - lz
            Pikcza(k - 1).Left = l1
            Pikcza(k - 1).Top = 10
            Pikcza(k - 1).Visible = True
            l1 = CShort(l1 + 10 * skalaY)
        Next k
        ' tkczas is in seconds, e.g. 0.5 gives 500 ms between automatic draws.
        Timer1.Interval = CInt(1000 * tkczas)
        Me.Show()
        ' ckk turns on the Resize handler's layout and is set only after Show; FormClosed clears
        ' it.
        ckk = True
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim Pikcza() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8,
                                      imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17,
                                      imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26,
                                      imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgtasuj33, imgTasuj34, imgTasuj35,
                                      imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44,
                                      imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51}
        Dim czy As Short
        ' czy is the number of cards to draw; for any other horoskop value it stays 0, so a tick
        ' with i above 0 goes straight to finishing.
        If horoskop = "karty" Then
            czy = CShort(Strings.Left(kau(lj), 2 + ls))
        ElseIf horoskop = "projektkarty" Then
            czy = CShort(lp)
        End If
        ' One card per tick: while the counter has not passed czy, the card at the same position j
        ' moves from tar to tas and the method returns.
        If CShort(i) <= czy Then
            j = CShort(i - k1)
            tas(j) = tar(j)

            ' With archiwum set the fan is left as it is; otherwise the picture counted from the
            ' right end is hidden and repainted at once, e.g. lt - lz = 22 and j = 1 hide picture
            ' 21.
            If archiwum = False Then
                Pikcza(lt - lz - j).Visible = False
                Pikcza(lt - lz - j).Refresh()
            End If
            If li = 0 Then
                RozłóżCassino()
            ElseIf li = 1 Then
                RozłóżProjekt()
            End If
            ' With wlasny set kartki is not extended, but wyraz is still refreshed from it.
            If wlasny = False Then
                kartki = kartki & Space(3 - Len(CStr(tas(j)))) & CStr(tas(j))
            End If
            wyraz = kartki
            i += 1S
            Exit Sub
        End If
        ' All czy cards are drawn: stop the timer and hand control back to frmEzo's menus.
        Timer1.Stop()
        frmEzo.mnuKolejne.Visible = False
        frmEzo.mnuLosuj.Visible = False
        frmEzo.mnuCiagnij.Visible = False

        ' i was already advanced past the last card, hence i - 1.
        ikk = CByte(i - 1)
        frmEzo.mnuKolejne.Enabled = False
        menuShow()
        frmEzo.mnuObraz.Enabled = True
        frmEzo.imgDruk.Enabled = True
        frmEzo.imgPDF.Enabled = True
        frmEzo.mnuArch.Visible = True
        ' The wlasny path hides mnuArch again right after it was made visible and clears the cards
        ' listed in kau(lj).
        If wlasny = True Then
            frmEzo.mnuNastepny.Enabled = False
            frmEzo.mnuZapisz.Enabled = False
            frmEzo.mnuWykresl.Enabled = False
            frmEzo.mnuArch.Visible = False

            ' kau(lj) is read as fixed-width fields of 2 + ls characters: the first holds the card
            ' count and field k starts at (2 + ls) * k + 1. With ls = 0 the count is characters
            ' 1-2 and field 1 is characters 3-4; each listed card's tarup entry is zeroed, as is
            ' tas slot k from 1 + lz on.
            For k As Short = 1S + lz To CShort(Strings.Left(kau(lj), 2 + ls))
                tarup(CShort(Mid(kau(lj), (2 + ls) * k + 1, ls + 2))) = 0
                tas(k) = CShort(0)
            Next k
            ' With lz = 1, slot 1 is refilled with the last deck card tar(lt) after the clearing.
            If lz = 1 Then
                tas(1) = tar(lt)
            End If
            los = "W"
            frmWłasny.vscTalia.Enabled = True
        End If

        ciagnij = False
        Me.Close()
    End Sub
    Private Sub imgTasuj31_Click(sender As Object, e As EventArgs) Handles imgTasuj31.Click
        ' The picture handlers differ only in the index they store; index must equal the picture's
        ' position in Pikcza, since CiagnijClick hides Pikcza(index) and derives the deck position
        ' from it.
        index = 31
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj32_Click(sender As Object, e As EventArgs) Handles imgTasuj32.Click
        index = 32
        CiagnijClick(graph)
    End Sub

    ''' <summary>
    ''' imgtasuj33's handler stores 33, matching its place in Pikcza.
    ''' </summary>
    Private Sub imgTasuj33_Click(sender As Object, e As EventArgs) Handles imgtasuj33.Click
        index = 33
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj34_Click(sender As Object, e As EventArgs) Handles imgTasuj34.Click
        index = 34
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj35_Click(sender As Object, e As EventArgs) Handles imgTasuj35.Click
        index = 35
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj36_Click(sender As Object, e As EventArgs) Handles imgTasuj36.Click
        index = 36
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj37_Click(sender As Object, e As EventArgs) Handles imgTasuj37.Click
        index = 37
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj38_Click(sender As Object, e As EventArgs) Handles imgTasuj38.Click
        index = 38
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj39_Click(sender As Object, e As EventArgs) Handles imgTasuj39.Click
        index = 39
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj40_Click(sender As Object, e As EventArgs) Handles imgTasuj40.Click
        index = 40
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj0_Click(sender As Object, e As EventArgs) Handles imgTasuj0.Click
        index = 0
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj1_Click(sender As Object, e As EventArgs) Handles imgTasuj1.Click
        index = 1
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj10_Click(sender As Object, e As EventArgs) Handles imgTasuj10.Click
        index = 10
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj11_Click(sender As Object, e As EventArgs) Handles imgTasuj11.Click
        index = 11
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj12_Click(sender As Object, e As EventArgs) Handles imgTasuj12.Click
        index = 12
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj13_Click(sender As Object, e As EventArgs) Handles imgTasuj13.Click
        index = 13
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj14_Click(sender As Object, e As EventArgs) Handles imgTasuj14.Click
        index = 14
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj15_Click(sender As Object, e As EventArgs) Handles imgTasuj15.Click
        index = 15
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj16_Click(sender As Object, e As EventArgs) Handles imgTasuj16.Click
        index = 16
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj17_Click(sender As Object, e As EventArgs) Handles imgTasuj17.Click
        index = 17
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj18_Click(sender As Object, e As EventArgs) Handles imgTasuj18.Click
        index = 18
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj19_Click(sender As Object, e As EventArgs) Handles imgTasuj19.Click
        index = 19
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj2_Click(sender As Object, e As EventArgs) Handles imgTasuj2.Click
        index = 2
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj20_Click(sender As Object, e As EventArgs) Handles imgTasuj20.Click
        index = 20
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj21_Click(sender As Object, e As EventArgs) Handles imgTasuj21.Click
        index = 21
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj22_Click(sender As Object, e As EventArgs) Handles imgTasuj22.Click
        index = 22
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj23_Click(sender As Object, e As EventArgs) Handles imgTasuj23.Click
        index = 23
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj24_Click(sender As Object, e As EventArgs) Handles imgTasuj24.Click
        index = 24
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj25_Click(sender As Object, e As EventArgs) Handles imgTasuj25.Click
        index = 25
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj26_Click(sender As Object, e As EventArgs) Handles imgTasuj26.Click
        index = 26
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj27_Click(sender As Object, e As EventArgs) Handles imgTasuj27.Click
        index = 27
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj28_Click(sender As Object, e As EventArgs) Handles imgTasuj28.Click
        index = 28
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj29_Click(sender As Object, e As EventArgs) Handles imgTasuj29.Click
        index = 29
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj3_Click(sender As Object, e As EventArgs) Handles imgTasuj3.Click
        index = 3
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj30_Click(sender As Object, e As EventArgs) Handles imgTasuj30.Click
        index = 30
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj4_Click(sender As Object, e As EventArgs) Handles imgTasuj4.Click
        index = 4
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj5_Click(sender As Object, e As EventArgs) Handles imgTasuj5.Click
        index = 5
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj6_Click(sender As Object, e As EventArgs) Handles imgTasuj6.Click
        index = 6
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj7_Click(sender As Object, e As EventArgs) Handles imgTasuj7.Click
        index = 7
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj8_Click(sender As Object, e As EventArgs) Handles imgTasuj8.Click
        index = 8
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj9_Click(sender As Object, e As EventArgs) Handles imgTasuj9.Click
        index = 9
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj41_Click(sender As Object, e As EventArgs) Handles imgTasuj41.Click
        index = 41
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj42_Click(sender As Object, e As EventArgs) Handles imgTasuj42.Click
        index = 42
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj43_Click(sender As Object, e As EventArgs) Handles imgTasuj43.Click
        index = 43
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj44_Click(sender As Object, e As EventArgs) Handles imgTasuj44.Click
        index = 44
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj45_Click(sender As Object, e As EventArgs) Handles imgTasuj45.Click
        index = 45
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj46_Click(sender As Object, e As EventArgs) Handles imgTasuj46.Click
        index = 46
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj47_Click(sender As Object, e As EventArgs) Handles imgTasuj47.Click
        index = 47
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj48_Click(sender As Object, e As EventArgs) Handles imgTasuj48.Click
        index = 48
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj49_Click(sender As Object, e As EventArgs) Handles imgTasuj49.Click
        index = 49
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj50_Click(sender As Object, e As EventArgs) Handles imgTasuj50.Click
        index = 50
        CiagnijClick(graph)
    End Sub

    Private Sub imgTasuj51_Click(sender As Object, e As EventArgs) Handles imgTasuj51.Click
        index = 51
        CiagnijClick(graph)
    End Sub

    Private Sub frmCiagnijKarty_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Dim Pikcza() As PictureBox = {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8,
                                      imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17,
                                      imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26,
                                      imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgtasuj33, imgTasuj34, imgTasuj35,
                                      imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44,
                                      imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51}
        ' Skipped before Load has finished and after the form has closed.
        If ckk = False Then
            Exit Sub
        End If
        l1 = 10
        ' Same fan spacing and rounding as in Load, with the card size reapplied for the current
        ' skalaY.
        For k As Short = 1S To lt - lz
            Pikcza(k - 1).Left = l1
            Pikcza(k - 1).Top = 10
            Pikcza(k - 1).Height = CInt(175 * skalaY)
            Pikcza(k - 1).Width = CInt(113 * skalaY)
            ' Pictures still shown get a freshly loaded back image from Karty/Rewers.jpg under the
            ' startup folder; hidden pictures lose their image.
            If Pikcza(k - 1).Visible = True Then
                Pikcza(k - 1).Image = New Bitmap(Application.StartupPath & "/Karty/Rewers.jpg")
            Else
                Pikcza(k - 1).Image = Nothing
            End If
            l1 = CShort(l1 + 10 * skalaY)
        Next k
    End Sub
End Class
