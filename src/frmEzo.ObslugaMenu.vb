' Handles frmEzo's menu: returning to the start menu, restarting the current reading, opening each
' reading mode, drawing cards one by one and fading the window in and out. The handlers share no
' local state; they read and reset module-level variables such as horoskop, forma, wlasny, los,
' archiwum and the draw counters i and j, and choose from them which forms to close or show. Most
' handlers hide frmEzo, switch child forms and show frmEzo again before the child. The fade is
' driven by Timer1 through wyraz, and frmEzo_Deactivate can cut the opening fade short.
Option Strict Off
Option Explicit On
Imports System
Imports System.Media
Imports System.Drawing.SystemIcons
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Color

Partial Public Class frmEzo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes whatever reading or archive form forma names, then the shared helper forms, resets
    ''' the per-reading flags and rebuilds the start menu, leaving horoskop as "menu".
    ''' </summary>
    Private Sub mnuMenu_Click(sender As Object, e As EventArgs) Handles mnuMenu.Click

        ' Set first, so later code reading wyrazik knows the start menu was reached.
        wyrazik = "menu"
        If forma = "Numer" Then
            frmNumer.Close()
        ElseIf forma = "Iching" Then
            frmIching.Close()
        ElseIf forma = "Icing" Then
            ' For "Icing" both forms are dealt with: frmIching is closed and frmIcing only hidden.
            frmIching.Close()
            frmIcing.Hide()
        ElseIf forma = "Arch_YiJing" Then
            frmArch_YiJing.Close()
            ' Leaving a YiJing, rune, tarot or card archive also clears zapis; the numerology and
            ' project archives keep it.
            zapis = False
        ElseIf forma = "Arch_Runy" Then
            frmArch_Runy.Close()
            zapis = False
        ElseIf forma = "Arch_Tarot" Then
            frmArch_Tarot.Close()
            zapis = False
        ElseIf forma = "Arch_Karty" Then
            frmArch_Karty.Close()
            zapis = False
        ElseIf forma = "Arch_Numer" Then
            ' These two items belong only to the numerology archive, so they are hidden before it
            ' closes.
            mnuNowaBaza.Visible = False
            mnuUsunBaze.Visible = False
            frmArch_Numer.Close()
        ElseIf forma = "Arch_Projekt" Then
            frmArch_Projekt.Close()
        ElseIf forma = "Projekt" Then
            ' A reading of a designed spread: left open, the next restore reused it without its
            ' Load and Activated, and its chart drew nothing.
            frmProjekt.Close()
        ElseIf forma = "Runy" Then
            frmRuny.Close()
        ElseIf forma = "Runy0" Then
            frmRuny0.Close()
        ElseIf forma = "Runy1" Then
            frmRuny1.Close()
        ElseIf forma = "Runy2" Then
            frmRuny2.Close()
        ElseIf forma = "Runy3" Then
            frmRuny3.Close()
        ElseIf forma = "Uklad1" Then
            FrmUklad1.Close()
        ElseIf forma = "Uklad2" Then
            FrmUklad2.Close()
        ElseIf forma = "Uklad3" Then
            FrmUklad3.Close()
        ElseIf forma = "Uklad4" Then
            FrmUklad4.Close()
        ElseIf forma = "Sygni0a" Then
            frmSygni0a.Close()
        ElseIf forma = "Sygni1" Then
            frmSygni1.Close()
        ElseIf forma = "Arch_ICing" Then
            frmArch_YiJing.Close()
        ElseIf forma = "Karty" Then
            frmKarty.Close()
        ElseIf forma = "Karty0" Then
            frmKarty0.Close()
        ElseIf forma = "Karty1" Then
            frmKarty1.Close()
        ElseIf forma = "Karty3" Then
            frmKarty3.Close()
        ElseIf forma = "Karty4" Then
            frmKarty4.Close()
        ElseIf forma = "Program" Then
            frmProgram.Close()
        End If
        ' Matched by prefix, so every Uklad1-4 and Sygni0a/Sygni1 value also closes frmTarot and
        ' frmCiagnij, and every forma starting with "Karty" closes frmCiagnijKarty.
        If Strings.Left(forma, 5) = "Uklad" Or Strings.Left(forma, 5) = "Sygni" Then
            frmTarot.Close()
            frmCiagnij.Close()
        ElseIf Strings.Left(forma, 5) = "Karty" Then
            frmKarty.Close()
            frmCiagnijKarty.Close()
        End If
        ' A custom spread is closed only when wlasny is set or los is "W". For cards and tarot
        ' powKar is cleared whatever the source.
        If horoskop = "karty" Or horoskop = "tarot" Or horoskop = "projektkarty" Or horoskop = "projekttarot" Then
            powKar = False
            If wlasny Or los = "W" Then
                frmWłasny.Close()
            End If
        ElseIf (horoskop = "runy" Or horoskop = "projektruny") AndAlso (wlasny Or los = "W") Then
            frmWłasnyRuny.Close()

        End If
        wlasny = False
        los = Nothing
        ' Only an archive session clears odkryj and hides mnuArch. archiwum is then cleared on
        ' every path.
        If archiwum = True Then
            odkryj = Nothing
            archiwum = False
            mnuArch.Visible = False
        End If
        archiwum = False
        Me.Hide() : MenuForm.Hide()
        frm1.Close() : aktywna = False
        If frmEdytor.Visible = True Then frmEdytor.Close()
        ' With centruj set, the window goes back to the stored MeX, MeY position before it is
        ' shown again.
        If centruj = True Then
            Me.Left = MeX
            Me.Top = MeY
        End If
        MenuForm.Visible = False
        MenuForm.BackColor = Color.White
        ' menuHide runs before wczytajMenu, so the menu is rebuilt from a hidden state. horoskop
        ' is set afterwards, so the rebuild still sees the previous mode.
        menuHide()
        wczytajMenu()
        horoskop = "menu"
        MenuEzo1.Show() : Me.Show()

    End Sub


    ''' <summary>
    ''' Restarts the current mode with a fresh layout and no return to the start menu. The mode is
    ''' chosen by forma for I Ching, by horoskop for the others and, for numerology, by l0.
    ''' </summary>
    Private Sub mnuNastepny_Click(sender As Object, e As EventArgs) Handles mnuNastepny.Click

        If frm1.Visible = True Then frm1.Hide() : aktywna = False
        Me.Hide() : MenuForm.Hide()

        menuHide() : zapis = False
        ' gFlag is set to 3 on every path, before any branch runs.
        gFlag = 3
        If centruj = True Then
            Me.Left = MeX
            Me.Top = MeY
        End If

        If forma = "Iching" Or forma = "Icing" Then
            archiwum = False : Me.Hide() : frmIcing.Hide() : frmIching.Show() : Me.Show()
        ElseIf horoskop = "tarot" Or horoskop = "projekttarot" Then
            If wlasny Or los = "W" Then frmWłasny.Close()
            ' A designed spread restored from the archive is closed, as for the cards below (left open
            ' it stayed over frmTarot).
            If horoskop = "projekttarot" Then frmProjekt.Close()
            ' Clears the archive and custom-spread state so the new layout starts as a plain
            ' reading.
            los = Nothing : wlasny = False : odkryj = Nothing : archiwum = False : mnuArch.Visible = False

            powrotTarot()
            ' frmEzo is shown before frmTarot: Mono leaves hidden a child shown again while its
            ' parent is hidden.
            Me.Show()
            frmTarot.Show()
            Me.Text = "EZOTERYK 2.0 DEMO      T A R O T"
            zet = 1
            lz = 0
            lt = lk
            ' Each of the three significator slots is cleared only if it is set, and its counter
            ' is reset to 0.
            If sygn <> 0 Then
                frmTarot.imgSygnifikator.Image = Nothing
                frmTarot.chkSygnifikator.Checked = False
                sygn = 0
            End If
            If sygp <> 0 Then
                frmTarot.imgPartner.Image = Nothing
                frmTarot.chkPartner.Checked = False
                sygp = 0
            End If
            If sygk <> 0 Then
                frmTarot.imgUkład.Visible = False
                frmTarot.lblUkład.Visible = False
                frmTarot.imgUkład.Image = Nothing
                sygk = 0
            End If
            sygni = "n"
            sygwła = "brak"
            sygpar = "brak"
            zmsyg = Nothing
            zmjak = Nothing
            cgn = "n"
            ciagnij = False
            lj = 0
            frmTarot.cboRozkład.Text = "Talia Tarota [ 0]"
            ' The deck option decides the card count lk and the index li. For example, with
            ' optDuże checked: talia = "duże", lk = 22, li = 2, and lt becomes 22. If none is
            ' checked, lk keeps its earlier value.
            If frmTarot.optTalia.Checked = True Then
                talia = "cała"
                lk = 78
                li = 1
                frmTarot.cboUkład.Text = "Talia Tarota [ 1]"
            ElseIf frmTarot.optDuże.Checked = True Then
                talia = "duże"
                lk = 22
                li = 2
                frmTarot.cboUkład.Text = "Duże Arkana [ 2]"
            ElseIf frmTarot.optMałe.Checked = True Then
                talia = "małe"
                li = 3
                lk = 56
                frmTarot.cboUkład.Text = "Małe Arkana [ 3]"
            End If
            lt = lk
            lz = 0
            ' These four calls come only after talia, lk, li, lt and lz hold their new values.
            frmTarot.WczytajRozkłady()
            frmTarot.UkryjKart78()
            frmTarot.SprawdzLz()
            frmTarot.UłóżKolejno()
            frmTarot.txtUwagi.Text = " Karty zostały ułożone kolejno - potasuj karty, wybierz rozkład i sygifikatora, zadaj pytanie"
            frmTarot.txtPytanie.Text = Nothing
            frmTarot.txtPytanie.Focus()
        ElseIf horoskop = "runy" Or horoskop = "projektruny" Then
            odkryj = Nothing
            Me.Text = "EZOTERYK 2.0 DEMO      R U N Y"
            If horoskop = "projektruny" Then frmProjekt.Close()
            ' A project rune reading continues as an ordinary one, so later code sees horoskop =
            ' "runy".
            horoskop = "runy"
            ' frmEzo is shown before frmRuny (Mono leaves hidden a child shown again while its parent
            ' is hidden), so the result form is closed first: frmRuny's Activated sets forma.
            powrotRuny() : Me.Show() : frmRuny.Show() : forma = "Runy"
        ElseIf horoskop = "karty" Or horoskop = "projektkarty" Then
            powKar = False
            ' ElseIf: when a custom spread is closed, frmProjekt is left as it is.
            If wlasny Or los = "W" Then
                frmWłasny.Close()
            ElseIf horoskop = "projektkarty" Then
                frmProjekt.Close()
            End If
            los = Nothing : wlasny = False : odkryj = Nothing : archiwum = False : mnuArch.Visible = False
            ' frmEzo is shown before frmKarty, as for the runes above.
            AktForm = 1 : powrotKarty() : Me.Show() : frmKarty.Show()
        ElseIf horoskop = "numer" Then
            AktForm = 1
            ' l0 picks which numerology screen reopens. 8 is set by mnuSpisImion_Click and reopens
            ' the name list. 4 also clears progzyc and closes frmProgram. Any other value shows
            ' frmNumer without extra text.
            If l0 = 8 Then
                partra = ""
                ' Shown after frmEzo, as in mnuSpisImion_Click.
                Me.Hide() : frm1.Hide() : aktywna = False : Me.Show() : frmSpisImion.Show()
            ElseIf l0 = 5 Then
                ' frmNumer is shown after frmEzo here too, as in Powrót.
                Me.Show() : frmNumer.Show()
                frmNumer.txtInfo.Text = "Wpisz płeć dziecka lub wybierz płeć, nazwisko i datę urodzenia dziecka ze spisu danych numerologicznych"
            ElseIf l0 = 4 Then
                progzyc = 0
                frmProgram.Close()
                Me.Show() : frmNumer.Show()
            Else
                Me.Show() : frmNumer.Show()
            End If
        End If
        Me.Show()
    End Sub

    Private Sub mnuTarot_Click(sender As Object, e As EventArgs) Handles mnuTarot.Click

        horoskop = "tarot" : Me.Hide() : MenuEzo1.Hide()
        ' frmEzo is shown first: Mono leaves hidden a child shown again while its parent is
        ' hidden.
        Me.Show() : frmTarot.Show()

    End Sub

    ''' <summary>
    ''' Lays out all remaining cards at once. los = "K" marks this mode, and the three draw items
    ''' are disabled so no other draw can start alongside it.
    ''' </summary>
    Private Sub mnuKolejne_Click(sender As Object, e As EventArgs) Handles mnuKolejne.Click

        wyrazTarot = "kolejne"
        If horoskop = "tarot" Or horoskop = "projekttarot" Then
            ' Tarot modes draw through frmCiagnij; every other horoskop uses frmCiagnijKarty.
            frmCiagnij.Show()
        Else
            frmCiagnijKarty.Show()
        End If
        mnuCiagnij.Enabled = False : mnuKolejne.Enabled = False : mnuLosuj.Enabled = False : los = "K"
        KolejneClick()
    End Sub

    ''' <summary>
    ''' Each menu label pairs MouseMove (black) with MouseLeave (gold) to give a hover highlight;
    ''' the same pattern repeats for Tarot, Runy, Numer and Karty below.
    ''' </summary>
    Private Sub mnuArchiwum_MouseLeave(sender As Object, e As EventArgs) Handles mnuArchiwum.MouseLeave

        mnuArchiwum.ForeColor = Gold

    End Sub

    ''' <summary>
    ''' Starts fully transparent with wyraz = "start", so Timer1_Tick fades the window in.
    ''' </summary>
    Private Sub frmEzo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        MenuForm.Visible = False
        horoskop = "menu"
        Me.Opacity = 0
        wyraz = "start"
        Timer1.Enabled = True

    End Sub


    ''' <summary>
    ''' wyraz selects the fade. "meta" fades out by 0.004 a tick and calls koniec below 0.01.
    ''' "start" fades in by 0.004 a tick. Any other non-empty value fades out ten times faster and
    ''' closes the form it names.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        If wyraz = "meta" Then
            MenuEzo1.Enabled = False
            Me.Opacity = Opacity - 0.004
            If Opacity < 0.01 Then
                koniec()
            End If
            Exit Sub
        ElseIf wyraz = "start" Then
            MenuEzo1.Enabled = False
            Me.Opacity = Opacity + 0.004
            ' The Opacity setter caps values at 1, so the equality is reached after about 250
            ' ticks (1 / 0.004). porownaj runs only once, guarded by sprawdz, which
            ' frmEzo_Deactivate shares.
            If Me.Opacity = 1 Then
                Timer1.Stop()
                If sprawdz = False Then porownaj() : sprawdz = True
                MenuEzo1.Enabled = True
            End If
            Exit Sub
        End If
        If wyraz <> Nothing Then
            ' From full opacity, 0.04 a tick goes under 0.01 in about 25 ticks. Only then is the
            ' named form closed and the menu reloaded.
            Me.Opacity = Opacity - 0.04
            If Me.Opacity < 0.01 Then
                Timer1.Stop()
                If wyraz = "winieta" Then
                    frmWinieta.Close()
                ElseIf wyraz = "edytor" Then
                    frmEdytor.Close()
                ElseIf wyraz = "barwa" Then
                    frmBarwy.Close()
                End If
                wczytajMenu()
            End If
        End If

    End Sub

    Private Sub mnuArchiwum_MouseMove(sender As Object, e As Windows.Forms.MouseEventArgs) Handles mnuArchiwum.MouseMove

        mnuArchiwum.ForeColor = Black

    End Sub

    ''' <summary>
    ''' Starts a card-by-card draw. i starts at 1 + k1 and j at 1, and los = "C" marks the mode.
    ''' </summary>
    Private Sub mnuCiagnij_Click(sender As Object, e As EventArgs) Handles mnuCiagnij.Click

        mnuCiagnij.Enabled = False
        mnuKolejne.Enabled = False : mnuLosuj.Enabled = False
        i = 1 + k1 : j = 1 : los = "C"
        If horoskop = "tarot" Or horoskop = "projekttarot" Then
            frmCiagnij.Show()
        Else
            frmCiagnijKarty.Show()
        End If

    End Sub

    ''' <summary>
    ''' Each click draws one card. On the first click (i = 1) it sets up the counters and the draw
    ''' form as mnuCiagnij does. The spread is finished when i reaches b.
    ''' </summary>
    Private Sub mnuLosuj_Click(sender As Object, e As EventArgs) Handles mnuLosuj.Click

        If i = 1 Then
            mnuCiagnij.Enabled = False
            mnuKolejne.Enabled = False
            i = 1 + k1 : j = 1
            If horoskop = "tarot" Or horoskop = "projekttarot" Then
                frmCiagnij.Show()
            Else
                frmCiagnijKarty.Show()
            End If
        End If
        los = "L"
        Dim b As Short
        ' b is the number of positions to fill. For tarot and cards it comes from the first 2 + ls
        ' characters of the spread table entry, converted to Short under Option Strict Off;
        ' project spreads use lp. For any other horoskop b stays 0.
        If horoskop = "tarot" Then
            losujClick(graph)
            b = Strings.Left(ku(lj, li), 2 + ls)
        ElseIf horoskop = "karty" Then
            losujKartyClick(graph)
            b = Strings.Left(kau(lj), 2 + ls)
        ElseIf horoskop = "projektkarty" Then
            losujKartyClick(graph)
            b = lp
        ElseIf horoskop = "projekttarot" Then
            losujClick(graph)
            b = lp
        End If
        ' Example with k1 = 0 and b = 3: click 1 sets i to 1 and then 2, click 2 sets i to 3,
        ' click 3 finds i = b and finishes, so three clicks lay out three cards.
        If i = b Then
            ' Only the tarot spread with lj = 14 and li = 23 calls ZakończMarsylski, and it
            ' records one fewer card in ikk.
            If lj = 14 And li = 23 And horoskop = "tarot" Then
                ZakończMarsylski() : ikk = i - 1
            Else
                ikk = i
            End If
            mnuLosuj.Enabled = False : menuShow() : mnuArch.Visible = True : ciagnij = False
            ' The spread is laid out: picture, print and PDF are offered, as after Kolejne.
            mnuObraz.Enabled = True : imgDruk.Enabled = True : imgPDF.Enabled = True
            ' The draw form opened for the spread is closed, chosen by the same horoskop test that
            ' opened it.
            If horoskop = "tarot" Or horoskop = "projekttarot" Then
                frmCiagnij.Close()
            Else
                frmCiagnijKarty.Close()
            End If
        Else
            i = i + 1 : j = j + 1
        End If

    End Sub

    Private Sub mnuTarot_MouseLeave(sender As Object, e As EventArgs) Handles mnuTarot.MouseLeave

        mnuTarot.ForeColor = Gold

    End Sub

    Private Sub mnuTarot_MouseMove(sender As Object, e As Windows.Forms.MouseEventArgs) Handles mnuTarot.MouseMove

        mnuTarot.ForeColor = Black

    End Sub

    Private Sub mnuRuny_MouseLeave(sender As Object, e As EventArgs) Handles mnuRuny.MouseLeave

        mnuRuny.ForeColor = Gold

    End Sub

    Private Sub mnuRuny_MouseMove(sender As Object, e As Windows.Forms.MouseEventArgs) Handles mnuRuny.MouseMove

        mnuRuny.ForeColor = Black

    End Sub

    Private Sub mnuNumer_MouseLeave(sender As Object, e As EventArgs) Handles mnuNumer.MouseLeave

        mnuNumer.ForeColor = Gold

    End Sub

    Private Sub mnuNumer_MouseMove(sender As Object, e As Windows.Forms.MouseEventArgs) Handles mnuNumer.MouseMove

        mnuNumer.ForeColor = Black

    End Sub

    Private Sub mnuKarty_MouseLeave(sender As Object, e As EventArgs) Handles mnuKarty.MouseLeave

        mnuKarty.ForeColor = Gold

    End Sub

    Private Sub mnuKarty_MouseMove(sender As Object, e As Windows.Forms.MouseEventArgs) Handles mnuKarty.MouseMove

        mnuKarty.ForeColor = Black

    End Sub

    Private Sub mnuRuny_Click(sender As Object, e As EventArgs) Handles mnuRuny.Click
        horoskop = "runy" : Me.Hide() : MenuEzo1.Hide()
        ' frmEzo is shown first: Mono leaves hidden a child shown again while its parent is
        ' hidden.
        Me.Show() : frmRuny.Show()
    End Sub

    ''' <summary>
    ''' Switches frmEzo to the Chinese menu: the start menu is hidden and the Chi items are shown
    ''' before frmChi opens.
    ''' </summary>
    Private Sub mnuChinska_Click(sender As Object, e As EventArgs) Handles mnuChinska.Click

        MsgBox("W wersji Demo trygramy indywidualnee obliczane są tylko dla roku 1985, a tranzytowe dla roku 2025", MsgBoxStyle.Information, "Ezoteryk 2.0_Demo   Numerologiq chińska")
        Me.Hide() : MenuEzo1.Hide() : MenuChi.Visible = True : mnuTranzyty.Visible = True : mnuRadix.Visible = True : mnuObrazChi.Visible = True
        ' An MDI child before it is shown: made one in its Load, under Mono the closed form still
        ' gets its old window's messages.
        frmChi.MdiParent = Me
        ' horoskop becomes "chi" only after frmChi has been shown.
        frmChi.Show() : horoskop = "chi" : Me.Show()

    End Sub

    ''' <summary>
    ''' Only records the mode; no form is opened here.
    ''' </summary>
    Private Sub mnuIcing_Click(sender As Object, e As EventArgs) Handles mnuIcing.Click

        horoskop = "icing"

    End Sub

    Private Sub mnuRadix_Click(sender As Object, e As EventArgs) Handles mnuRadix.Click

        ' The radix and transit items differ only in tranzyty, which is set before frmChi is
        ' shown. Mono raises no Activated for an MDI child that is already active, so its
        ' handler, which switches the mode, is called here as well.
        Me.Hide() : tranzyty = False : frmChi.Show() : frmChi.frmChi_Activated(Nothing, Nothing) : Me.Show()

    End Sub

    Private Sub mnuTranzyty_Click(sender As Object, e As EventArgs) Handles mnuTranzyty.Click

        ' Same as mnuRadix_Click, with tranzyty = True selecting the transit mode.
        Me.Hide() : tranzyty = True : frmChi.Show() : frmChi.frmChi_Activated(Nothing, Nothing) : Me.Show()

    End Sub

    Private Sub mnuAnalizuj_Click(sender As Object, e As EventArgs) Handles mnuAnaliza.Click

        Me.Hide()
        ' An MDI child before it is shown: made one in its Load, under Mono a stray black window
        ' was left, which covered the chart of a later Wykreśl and its Obraz.
        frmIcing.MdiParent = Me
        ' This form is shown before frmIcing: Mono leaves hidden a child shown again while its
        ' parent is hidden.
        If wyrazik = "frm1" Then
            Me.Show() : frmIcing.Show() : frm1.Hide() : aktywna = False
        ElseIf forma = "Iching" Then
            wyrazik = LCase(forma)
            Me.Show() : frmIcing.Show() : frmIching.Hide()
        End If
        Me.Show()
        ' Hidden once used, so the analysis cannot be opened a second time from this item.
        mnuAnaliza.Visible = False
    End Sub

    Private Sub mnuSpisImion_Click(sender As Object, e As EventArgs) Handles mnuSpisImion.Click
        ' l0 = 8 lets mnuNastepny_Click reopen this list later.
        horoskop = "numer" : l0 = 8
        ' frmSpisImion, a child of frmEzo, is shown after frmEzo: shown again while frmEzo is
        ' hidden it stays hidden under Mono.
        Me.Hide() : MenuEzo1.Hide() : Me.Show() : frmSpisImion.Show()
    End Sub

    ''' <summary>
    ''' Switching away during the opening fade skips the rest of it: full opacity, timer stopped,
    ''' menu enabled. porownaj still runs once here if the fade never finished.
    ''' </summary>
    Private Sub frmEzo_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate

        If wyraz = "start" And Me.Opacity < 1 Then
            Me.Opacity = 1
            Timer1.Stop()
            MenuEzo1.Enabled = True
        End If
        If sprawdz = False Then porownaj() : sprawdz = True

    End Sub

End Class
