Public Class frmCiagnij

    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    ' Pikcza(n) is imgTasujn (the designer spells box 35 imgtasuj35), the same order as imgCard
    ' in Proced.losujClick.
    Private Function Talia() As PictureBox()
        Return {imgTasuj0, imgTasuj1, imgTasuj2, imgTasuj3, imgTasuj4, imgTasuj5, imgTasuj6, imgTasuj7, imgTasuj8,
                imgTasuj9, imgTasuj10, imgTasuj11, imgTasuj12, imgTasuj13, imgTasuj14, imgTasuj15, imgTasuj16, imgTasuj17,
                imgTasuj18, imgTasuj19, imgTasuj20, imgTasuj21, imgTasuj22, imgTasuj23, imgTasuj24, imgTasuj25, imgTasuj26,
                imgTasuj27, imgTasuj28, imgTasuj29, imgTasuj30, imgTasuj31, imgTasuj32, imgTasuj33, imgTasuj34, imgtasuj35,
                imgTasuj36, imgTasuj37, imgTasuj38, imgTasuj39, imgTasuj40, imgTasuj41, imgTasuj42, imgTasuj43, imgTasuj44,
                imgTasuj45, imgTasuj46, imgTasuj47, imgTasuj48, imgTasuj49, imgTasuj50, imgTasuj51, imgTasuj52, imgTasuj53,
                imgTasuj54, imgTasuj55, imgTasuj56, imgTasuj57, imgTasuj58, imgTasuj59, imgTasuj60, imgTasuj61, imgTasuj62,
                imgTasuj63, imgTasuj64, imgTasuj65, imgTasuj66, imgTasuj67, imgTasuj68, imgTasuj69, imgTasuj70, imgTasuj71,
                imgTasuj72, imgTasuj73, imgTasuj74, imgTasuj75, imgTasuj76, imgTasuj77}
    End Function

    Private Sub CiagnijClick(graph As Graphics)
        Dim Pikcza() As PictureBox = Talia()
        Dim czy As Short = CShort(0)

        ' In random mode a click draws nothing and the user is sent to the Losuj menu item
        ' instead.
        If wyrazTarot = "losuj" Then
            MsgBox("Wybrane zostało losowanie kart a nie ciągnięcie" & vbCrLf &
                "Kliknij w opcję Losuj z paska Menu", MsgBoxStyle.Exclamation, "Losowanie kart")
            Exit Sub
        End If

        wyrazTarot = "ciagnij"
        los = "C"

        ' Box n - k stands for deck card tar(k), where n = lt - lz, as in losujClick.
        k = CByte(lt - lz - index)
        j = CShort(i - k1)
        ' A hidden box receives no clicks, so each card can be drawn only once.
        Pikcza(index).Visible = False

        tas(j) = tar(k)

        If horoskop = "tarot" Then
            RozłóżKarty()
            ' The card count is the first 2 + ls characters of ku(lj, li).
            czy = CShort(Strings.Left(ku(lj, li), 2 + ls))
        ElseIf horoskop = "projekttarot" Then
            RozłóżProjekt()
            czy = CShort(lp)
        End If

        kartki = kartki & Space(3 - Len(CStr(tas(j)))) & CStr(tas(j))
        If i = czy Then
            ' The Marseille spread lays out its remaining positions itself, as in mnuLosuj_Click.
            If lj = 14 And li = 23 And horoskop = "tarot" Then
                ZakończMarsylski() : ikk = CByte(i - 1)
            Else
                ikk = CByte(i)
            End If
            ciagnij = False
            menuShow()
            frmEzo.mnuArch.Visible = True
            frmEzo.mnuObraz.Enabled = True : frmEzo.imgDruk.Enabled = True : frmEzo.imgPDF.Enabled = True
            Me.Close()
            Exit Sub
        End If
        Me.Focus()
        i += 1S
    End Sub
    Private Sub frmCiagnij_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.Height = CInt(26 + 175 * skalaY)
        ' The width fits the fan plus one full card: 100 wide for deck "P", 103 for the others,
        ' as frmEzo_Resize sets it.
        If taliaTarota = "P" Then
            Me.Width = CInt(16 + (10 * (lt - lz) + 100) * skalaY)
        Else
            Me.Width = CInt(16 + (10 * (lt - lz) + 103) * skalaY)
        End If
        Me.Top = CInt(frmEzo.Height - Me.Height - 70)
        Me.Left = CInt(0)
    End Sub
    Private Sub frmCiagnij_FormClosed(sender As Object, e As FormClosedEventArgs) _
                                            Handles MyBase.FormClosed

        frmEzo.mnuKolejne.Visible = False
        frmEzo.mnuLosuj.Visible = False
        frmEzo.mnuCiagnij.Visible = False
        ' Clearing ckt stops Resize (and frmEzo_Resize) from laying out the boxes again.
        ckt = False
    End Sub
    Private Sub frmCiagnij_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim k As Short
        Dim Pikcza() As PictureBox = Talia()
        Dim rewers As Image = Nothing
        Me.Hide()
        Me.BackColor = wybraneTlo
        ' The card back of the chosen deck, as Tarot_Load picks it.
        If taliaTarota = "L" Then
            rewers = My.Resources.RewersL
        ElseIf taliaTarota = "Z" Then
            rewers = My.Resources.RewersZ
        ElseIf taliaTarota = "P" Then
            rewers = My.Resources.REWERS
        End If
        l1 = 10
        ' All 78 boxes are hidden and sized first, so boxes past lt - lz stay hidden.
        For k = 1 To 78
            Pikcza(k - 1).Visible = False
            Pikcza(k - 1).BackgroundImage = rewers
            ' True is -1, so deck "P" gets 100 and the others 103, the widths frmEzo_Resize uses.
            Pikcza(k - 1).Width = CInt((103 + 3 * (taliaTarota = "P")) * skalaY)
            Pikcza(k - 1).Height = CInt(175 * skalaY)
        Next k

        For k = 1 To lt - lz
            Pikcza(k - 1).Left = l1
            Pikcza(k - 1).Top = 10
            Pikcza(k - 1).Visible = True
            l1 = CShort(l1 + 10 * skalaY)
        Next k
        ' tczas (the tarot's own speed of laying out, set in Ustawienia) is in seconds; tkczas
        ' was used, the playing cards' speed, so the tarot's setting did nothing. The timer is
        ' started by KolejneClick, not here.
        Timer1.Interval = CInt(1000 * tczas)
        Me.Show()
        ' Resize does nothing until this flag is set, so it is set last.
        ckt = True
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim Pikcza() As PictureBox = Talia()
        Dim czy As Short
        If horoskop = "tarot" Then
            czy = CShort(Strings.Left(ku(lj, li), 2 + ls))
        ElseIf horoskop = "projekttarot" Then
            czy = CShort(lp)
        End If
        If CShort(i) <= czy Then
            j = CShort(i - k1)
            tas(j) = tar(j)

            If archiwum = False Then
                ' Box lt - lz - j is the box the click path maps to tar(j), so the first tick
                ' removes the rightmost card.
                Pikcza(lt - lz - j).Visible = False
                Pikcza(lt - lz - j).Refresh()
            End If
            If horoskop = "tarot" Then
                RozłóżKarty()
            ElseIf horoskop = "projekttarot" Then
                RozłóżProjekt()
            End If
            kartki = kartki & Space(3 - Len(CStr(tas(j)))) & CStr(tas(j))
            wyraz = kartki
            i += 1S
            ' Only one card is drawn per tick, and later ticks go on until i passes czy.
            Exit Sub
        End If
        Timer1.Stop()
        frmEzo.mnuKolejne.Visible = False
        frmEzo.mnuLosuj.Visible = False
        frmEzo.mnuCiagnij.Visible = False

        ' The Marseille spread lays out its remaining positions itself and leaves i one past the
        ' last one.
        If lj = 14 And li = 23 And horoskop = "tarot" Then ZakończMarsylski()
        ' i was incremented past the last card drawn, hence the minus one.
        ikk = CByte(i - 1)
        frmEzo.mnuKolejne.Enabled = False
        menuShow()
        frmEzo.mnuObraz.Enabled = True
        frmEzo.imgDruk.Enabled = True
        frmEzo.imgPDF.Enabled = True
        frmEzo.mnuArch.Visible = True

        ciagnij = False
        Me.Close()
    End Sub
    Private Sub imgTasuj_Click(sender As Object, e As EventArgs) _
        Handles imgTasuj0.Click, imgTasuj1.Click, imgTasuj2.Click, imgTasuj3.Click, imgTasuj4.Click, imgTasuj5.Click, imgTasuj6.Click, imgTasuj7.Click, _
            imgTasuj8.Click, imgTasuj9.Click, imgTasuj10.Click, imgTasuj11.Click, imgTasuj12.Click, imgTasuj13.Click, imgTasuj14.Click, imgTasuj15.Click, _
            imgTasuj16.Click, imgTasuj17.Click, imgTasuj18.Click, imgTasuj19.Click, imgTasuj20.Click, imgTasuj21.Click, imgTasuj22.Click, imgTasuj23.Click, _
            imgTasuj24.Click, imgTasuj25.Click, imgTasuj26.Click, imgTasuj27.Click, imgTasuj28.Click, imgTasuj29.Click, imgTasuj30.Click, imgTasuj31.Click, _
            imgTasuj32.Click, imgTasuj33.Click, imgTasuj34.Click, imgtasuj35.Click, imgTasuj36.Click, imgTasuj37.Click, imgTasuj38.Click, imgTasuj39.Click, _
            imgTasuj40.Click, imgTasuj41.Click, imgTasuj42.Click, imgTasuj43.Click, imgTasuj44.Click, imgTasuj45.Click, imgTasuj46.Click, imgTasuj47.Click, _
            imgTasuj48.Click, imgTasuj49.Click, imgTasuj50.Click, imgTasuj51.Click, imgTasuj52.Click, imgTasuj53.Click, imgTasuj54.Click, imgTasuj55.Click, _
            imgTasuj56.Click, imgTasuj57.Click, imgTasuj58.Click, imgTasuj59.Click, imgTasuj60.Click, imgTasuj61.Click, imgTasuj62.Click, imgTasuj63.Click, _
            imgTasuj64.Click, imgTasuj65.Click, imgTasuj66.Click, imgTasuj67.Click, imgTasuj68.Click, imgTasuj69.Click, imgTasuj70.Click, imgTasuj71.Click, _
            imgTasuj72.Click, imgTasuj73.Click, imgTasuj74.Click, imgTasuj75.Click, imgTasuj76.Click, imgTasuj77.Click
        ' The number after "imgTasuj" in the box's name is its index.
        index = CShort(Mid(CType(sender, PictureBox).Name, 9))
        CiagnijClick(graph)
    End Sub

    Private Sub frmCiagnij_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Dim Pikcza() As PictureBox = Talia()
        If ckt = False Then
            Exit Sub
        End If
        l1 = 10
        For k As Short = 1S To lt - lz
            Pikcza(k - 1).Left = l1
            Pikcza(k - 1).Top = 10
            Pikcza(k - 1).Height = CInt(175 * skalaY)
            Pikcza(k - 1).Width = CInt((103 + 3 * (taliaTarota = "P")) * skalaY)
            l1 = CShort(l1 + 10 * skalaY)
        Next k
    End Sub
End Class
