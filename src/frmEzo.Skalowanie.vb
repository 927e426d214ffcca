' Sizes and places this main form and the one child form it hosts, and routes the main menu to the
' other screens through shared globals. Activated gives the window its fixed normal size from
' horoskop, wlasny, trybOdczyt and the Windows version, and centres it on a pixX by pixY screen.
' Resize does the same on restore; when maximized it derives the scale factors skalaX, skalaY and
' skalaF. It then stretches whichever child forma names, or frm1 when that is visible. Menu
' handlers set horoskop, aw, wyraz or l0 before hiding and re-showing forms, so the sizing code
' reads the new values. Much of the arithmetic relies on VB turning True into -1.
Partial Public Class frmEzo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Panel1 follows MenuEzo1's visibility and is raised or lowered to match; Resize repeats this
    ''' so the panel is right whichever event comes first.
    ''' </summary>
    Private Sub frmEzo_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Panel1.Visible = MenuEzo1.Visible
        If Panel1.Visible = False Then
            Panel1.SendToBack()
        Else
            Panel1.BringToFront()
        End If

        lupka = (WindowState = FormWindowState.Maximized)

        ' Sizing runs only in the normal state, so a maximized window keeps the size Resize gave
        ' it.
        If WindowState = 0 Then 'Minimized = 1
            If frm1.Visible Then
                ' The tall 810 by 1010 layout is used only when orient is off and the screen is
                ' taller than 1010 pixels; otherwise the wide layout is used.
                If Not orient And pixY > 1010 Then
                    Width = 810
                    Height = 1010
                Else
                    Width = 1290
                    ' True counts as -1, so a true condition adds 42: numer with l0 = 1 gives 610
                    ' + 42 = 652. And binds tighter than Or, so runy alone is enough.
                    Height = 610 - 42 * (horoskop = "numer" And l0 <> 3 And l0 <> 9 Or horoskop = "runy")
                End If

            ElseIf horoskop = "tarot" Or horoskop = "projekttarot" Then
                ' With wlasny True and szerokosckart 100, 1010 + 280 = 1290. A projekt horoscope
                ' outside read mode adds another 280.
                Width = 1010 - (80 + 2 * szerokosckart) * wlasny - 280 * (Microsoft.VisualBasic.Left(horoskop, 7) = "projekt" And Not trybOdczyt)
                Height = 679
            Else
                ' Either an editable projekt or wlasny widens the form once by 280, to 1290; both
                ' together still give 1290.
                Width = 1010 - 280 * ((Microsoft.VisualBasic.Left(horoskop, 7) = "projekt" And Not trybOdczyt) Or wlasny)
                Height = 679
            End If

            ' Val reads the leading number of WinVers. Below 6 the height gains 3, exactly 6 loses
            ' 3, and 6.1 loses 1; other versions are unchanged.
            Height = Height - 3 * (Val(WinVers) < 6) + 3 * (Val(WinVers) = 6) + (Val(WinVers) = 6.1)

            If centruj Then
                ' Assigning the Double to Left rounds it: pixX 1920 and Width 1290 give 315. MeX
                ' and MeY keep the centred position.
                Left = (pixX - Width) / 2
                MeX = Left
                Top = (pixY - Height) / 2
                MeY = Top
            End If

            ' porownaj runs at most once, on the first activation in the start state at full
            ' opacity; sprawdz stays True afterwards. The menu is enabled on every such
            ' activation.
            If wyraz = "start" And Opacity = 1 Then
                If Not sprawdz Then
                    porownaj()
                    sprawdz = True
                End If
                MenuEzo1.Enabled = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' The Gold on leave and Black on move pair gives each top menu item a hover colour; the same
    ''' pattern repeats for Exit, Pomoc and Ustawienia.
    ''' </summary>
    Private Sub EdytorToolStripMenuItem_MouseLeave(sender As Object, e As EventArgs) Handles mnuEdytor.MouseLeave
        mnuEdytor.ForeColor = Color.Gold
    End Sub

    Private Sub EdytorToolStripMenuItem_MouseMove(sender As Object, e As MouseEventArgs) Handles mnuEdytor.MouseMove
        mnuEdytor.ForeColor = Color.Black
    End Sub

    Private Sub mnuEdytor_Click(sender As Object, e As EventArgs) Handles mnuEdytor.Click
        ' horoskop is switched to edytor before this form hides, so anything reading it during the
        ' editor's start sees the new mode.
        horoskop = "edytor"
        Hide()
        frmEdytor.Show()
        On Error GoTo L0
        Exit Sub
L0:
        Proced.błąd()
    End Sub

    Private Sub mnuExit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click
        ' The exit is not done here: wyraz is marked meta and the rest is left to Timer1's tick.
        wyraz = "meta"
        Timer1.Start()
    End Sub

    Private Sub mnuExit_MouseLeave(sender As Object, e As EventArgs) Handles mnuExit.MouseLeave
        mnuExit.ForeColor = Color.Gold
    End Sub

    Private Sub mnuExit_MouseMove(sender As Object, e As MouseEventArgs) Handles mnuExit.MouseMove
        mnuExit.ForeColor = Color.Black
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub


    Private Sub PomocToolStripMenuItem_MouseLeave(sender As Object, e As EventArgs) Handles PomocToolStripMenuItem.MouseLeave
        PomocToolStripMenuItem.ForeColor = Color.Gold
    End Sub

    Private Sub PomocToolStripMenuItem_MouseMove1(sender As Object, e As MouseEventArgs) Handles PomocToolStripMenuItem.MouseMove
        PomocToolStripMenuItem.ForeColor = Color.Black
    End Sub

    Private Sub mnuUstawNasze_Click(sender As Object, e As EventArgs) Handles mnuUstawNasze.Click
        wyraz = "nasze"
        Hide()
        ' The menu is hidden before frmUstawienia is shown as an MDI child. This form is shown
        ' again last, so the child appears inside it.
        MenuEzo1.Hide()
        ' An MDI child before it is shown, as under Mono one made in its Load leaves a stray window.
        frmUstawienia.MdiParent = Me
        frmUstawienia.Show()
        Show()
    End Sub

    Private Sub UstawieniaToolStripMenuItem_MouseLeave(sender As Object, e As EventArgs) Handles mnuUstawienia.MouseLeave
        mnuUstawienia.ForeColor = Color.Gold
    End Sub

    Private Sub UstawieniaToolStripMenuItem_MouseMove1(sender As Object, e As MouseEventArgs) Handles mnuUstawienia.MouseMove
        mnuUstawienia.ForeColor = Color.Black
    End Sub

    Private Sub DrukToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DrukToolStripMenuItem1.Click
        ' Prints through frm1's PrintDocument1, so what is printed is whatever frm1's print
        ' handlers draw.
        frm1.PrintDocument1.Print()
    End Sub

    Private Sub frmEzo_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Panel1 always covers the whole client size, so it can mask the form when the menu is
        ' showing.
        Panel1.Width = Width
        Panel1.Height = Height
        Panel1.Visible = MenuEzo1.Visible

        If Panel1.Visible = False Then
            Panel1.SendToBack()
        Else
            Panel1.BringToFront()

        End If
        lupka = (WindowState = FormWindowState.Maximized)

        If WindowState = FormWindowState.Maximized Then
            acti = True
            ' MenuForm.Visible is -1 when shown, so 27 more pixels come off: a height of 1050
            ' gives 1050 - 27 - 33 = 990.
            hMax = Height + 27 * MenuForm.Visible - 33
            wMax = Width - 20
            orient = True
            lupka = True

            If frm1.Visible Then
                skalaX = wMax / 1262
                ' For frm1 the smaller of the two factors becomes skalaF, so the content keeps its
                ' proportions: wMax 1900 and hMax 1000 give 1.506 and 1.852, so skalaF = 1.506.
                skalaY = hMax / (540 - 42 * (horoskop = "numer" And l0 <> 3 And l0 <> 9 Or horoskop = "runy"))

                If skalaX > skalaY Then
                    skalaF = skalaY
                Else
                    skalaF = skalaX
                End If
            Else
                ' Outside frm1 the base size is 990 by 636, less 27 when MenuForm is visible, and
                ' skalaF is not set here.
                skalaX = wMax / 990
                skalaY = hMax / (636 + 27 * MenuForm.Visible)
            End If
        Else 'normal
            ' On a restore after maximizing, if frm1's visibility does not match the width last
            ' recorded (1000 or not), the form is hidden and resi is set. It is shown again at the
            ' end of this handler, after every size is applied. Projekt is left out of this.
            If acti And WindowState = FormWindowState.Normal And forma <> "Projekt" And (frm1.Visible And wOld = 1000 Or Not frm1.Visible And wOld <> 1000) Then
                Hide()
                resi = True
            End If

            ' Leaving maximized clears acti, takes orient back from lupOrient and puts all three
            ' scales back to 1, so children draw at their base size.
            acti = False
            orient = lupOrient
            lupka = False

            'powrót do sytuacji przed powiększeniem ... 
            skalaX = 1
            skalaY = 1
            skalaF = 1

            If frm1.Visible Then
                If Not orient And pixY > 1000 Then
                    Width = 810
                    ' The same Windows-version height correction as in Activated is folded into
                    ' each frm1 height here.
                    Height = 1010 - 3 * (Val(WinVers) < 6) + 3 * (Val(WinVers) = 6) + (Val(WinVers) = 6.1)
                Else
                    Width = 1290
                    Height = 610 - 42 * (horoskop = "numer" And l0 <> 3 And l0 <> 9 Or horoskop = "runy") - 3 * (Val(WinVers) < 6) + 3 * (Val(WinVers) = 6) + (Val(WinVers) = 6.1)
                End If

            ElseIf horoskop = "tarot" Or horoskop = "projekttarot" Then
                Width = 1010 - (80 + 2 * szerokosckart) * wlasny - 280 * (Microsoft.VisualBasic.Left(horoskop, 7) = "projekt" And Not trybOdczyt)
                Height = 679
            Else
                Width = 1010 - 280 * ((Microsoft.VisualBasic.Left(horoskop, 7) = "projekt" And Not trybOdczyt) Or wlasny)
                Height = 679
            End If
            If centruj And WindowState = FormWindowState.Normal Then
                Left = (pixX - Width) / 2
                Left = (pixX - Width) / 2
                Top = (pixY - Height) / 2
            End If
        End If

        If horoskop = "menu" Then
            If lupka Then
                mnuChinska.Text = "Numerologia chińska"
            Else
                mnuChinska.Text = "Numerol. chińska"
            End If
        End If


        ' A visible frm1 wins over forma. Other children get 20 pixels less width and 43, 67 or 70
        ' less height, depending on their own borders.
        If frm1.Visible Then
            frm1.Width = Width - 20
            frm1.Height = Height - 70
            wloz = True
        ElseIf forma = "Numer" Then
            frmNumer.Width = Width - 20
            frmNumer.Height = Height - 43
        ElseIf forma = "Pseudonim" Then
            frmPseudonim.Width = Width - 20
            frmPseudonim.Height = Height - 43
        ElseIf forma = "Podpis" Then
            frmPodpis.Width = Width - 20
            frmPodpis.Height = Height - 43
        ElseIf forma = "SpisImion" Then
            frmSpisImion.Width = Width - 20
            frmSpisImion.Height = Height - 43

        ElseIf forma = "Karty" Then
            frmKarty.Width = Width - 20
            frmKarty.Height = Height - 43

        ElseIf forma = "Tarot" Then
            frmTarot.Width = Width - 20
            frmTarot.Height = Height - 43

        ElseIf forma = "Runy" Then
            ' Maximized runes drop their background image before they are enlarged.
            If lupka Then
                frmRuny.BackgroundImage = Nothing
            End If
            frmRuny.Width = Width - 20
            frmRuny.Height = Height - 43

        ElseIf forma = "Iching" Then
            frmIching.Width = Width - 20
            frmIching.Height = Height - 70

        ElseIf forma = "Icing" Then
            frmIcing.Width = Width - 20
            frmIcing.Height = Height - 70

        ElseIf forma = "Backup" Then
            frmBackup.Width = Width - 20
            frmBackup.Height = Height - 43

        ElseIf forma = "Ustaw" Then
            frmUstawienia.Width = Width - 20
            frmUstawienia.Height = Height - 43

        ElseIf forma = "Chi" Then
            frmChi.Width = Width - 20
            frmChi.Height = Height - 67

        ElseIf forma = "Karty0" Then
            frmKarty0.Width = Width - 20
            frmKarty0.Height = Height - 70

        ElseIf forma = "Karty1" Then
            frmKarty1.Width = Width - 20
            frmKarty1.Height = Height - 70

        ElseIf forma = "Karty2" Then
            frmKarty2.Width = Width - 20
            frmKarty2.Height = Height - 70

        ElseIf forma = "Karty3" Then
            frmKarty3.Width = Width - 20
            frmKarty3.Height = Height - 70

        ElseIf forma = "Karty4" Then
            frmKarty4.Width = Width - 20
            frmKarty4.Height = Height - 70

        ElseIf forma = "Uklad1" Then
            FrmUklad1.Width = Width - 20
            FrmUklad1.Height = Height - 70

        ElseIf forma = "Uklad2" Then
            FrmUklad2.Width = Width - 20
            FrmUklad2.Height = Height - 70

        ElseIf forma = "Uklad3" Then
            FrmUklad3.Width = Width - 20
            FrmUklad3.Height = Height - 70

        ElseIf forma = "Uklad4" Then
            FrmUklad4.Width = Width - 20
            FrmUklad4.Height = Height - 70


        ElseIf forma = "Sygni0a" Then
            frmSygni0a.Width = Width - 20
            frmSygni0a.Height = Height - 43

        ElseIf forma = "Sygni1" Then
            frmSygni1.Width = Width - 20
            frmSygni1.Height = Height - 43

        ElseIf forma = "Runy0" Then
            frmRuny0.Width = Width - 20
            frmRuny0.Height = Height - 70

        ElseIf forma = "Runy1" Then
            frmRuny1.Width = Width - 20
            frmRuny1.Height = Height - 70
        ElseIf forma = "Runy2" Then
            frmRuny2.Width = Width - 20
            frmRuny2.Height = Height - 70
        ElseIf forma = "Runy3" Then
            frmRuny3.Width = Width - 20
            frmRuny3.Height = Height - 70

        ElseIf forma = "Arch_Karty" Then
            frmArch_Karty.Width = Width - 20
            frmArch_Karty.Height = Height - 70

        ElseIf forma = "Projekt" Then
            ' Projekt is resized only in read mode; in edit mode it keeps its own size.
            If trybOdczyt Then
                frmProjekt.Width = Width - 20
                frmProjekt.Height = Height - 70
            End If

        ElseIf forma = "Arch_Numer" Then
            frmArch_Numer.Width = Width - 20
            frmArch_Numer.Height = Height - 70

        ElseIf forma = "Arch_Karty" Then
            frmArch_Karty.Width = Width - 20
            frmArch_Karty.Height = Height - 70

        ElseIf forma = "Arch_Tarot" Then
            frmArch_Tarot.Width = Width - 20
            frmArch_Tarot.Height = Height - 70

        ElseIf forma = "Arch_Runy" Then
            frmArch_Runy.Width = Width - 20
            frmArch_Runy.Height = Height - 70

        ElseIf forma = "Arch_YiJing" Then
            frmArch_YiJing.Width = Width - 20
            frmArch_YiJing.Height = Height - 70

        ElseIf forma = "Arch_Projekt" Then
            frmArch_Projekt.Width = Width - 20
            frmArch_Projekt.Height = Height - 70

        ElseIf forma = "Arch_Projekt" Then
            frmArch_Projekt.Width = Width - 20
            frmArch_Projekt.Height = Height - 70

        ElseIf forma = "Program" Then
            frmProgram.Width = Width - 20
            frmProgram.Height = Height - 70

        ElseIf forma = "Barwy" Then
            frmBarwy.Width = Width - 20
            frmBarwy.Height = Height - 43

        ElseIf forma = "BarwyKlas" Then
            frmBarwyKlas.Width = Width - 20
            frmBarwyKlas.Height = Height - 43

        ElseIf forma = "Kopie" Then
            frmKopie.Width = Width - 20
            frmKopie.Height = Height - 43
        End If

        ' The wlasny side panel takes the form's height minus 70 and is pinned 16 pixels in from
        ' the right edge; runes use their own panel.
        If wlasny Then
            If horoskop = "runy" Then
                frmWłasnyRuny.Height = Height - 70
                frmWłasnyRuny.Left = Width - frmWłasnyRuny.Width - 16
            Else
                frmWłasny.Height = Height - 70
                frmWłasny.Left = Width - frmWłasny.Width - 16
            End If
        End If
        ' lupka is recomputed from the final state, since the restore path may have changed it.
        lupka = (WindowState = FormWindowState.Maximized)

        ' ckk wins over ckt. Example: lt - lz = 5 and skalaY 1 give a height of 26 + 175 = 201 and
        ' a width of 16 + 50 + 113 = 179, placed 73 pixels above the bottom.
        If ckk Then
            frmCiagnijKarty.Height = 26 + 175 * skalaY
            frmCiagnijKarty.Width = 16 + (10 * (lt - lz) + 113) * skalaY
            frmCiagnijKarty.Top = Height - frmCiagnijKarty.Height - 73
            frmCiagnijKarty.Refresh()
        ElseIf ckt Then
            frmCiagnij.Height = 26 + 175 * skalaY
            ' The P deck uses a base of 100 in place of 103, so its strip is 3 * skalaY narrower.
            If taliaTarota = "P" Then
                frmCiagnij.Width = 16 + (10 * (lt - lz) + 100) * skalaY
            Else
                frmCiagnij.Width = 16 + (10 * (lt - lz) + 103) * skalaY
            End If
            frmCiagnij.Top = Height - frmCiagnij.Height - 73
            frmCiagnij.Refresh()
        End If

        ' wOld and hOld are recorded only in the normal state; the restore test above compares
        ' against them next time.
        If WindowState = FormWindowState.Normal Then
            wOld = Width
            hOld = Height
            If resi Then
                Show()
                resi = False
            End If
        End If
    End Sub

    Private Sub mnuDewRzutyKomp_Click(sender As Object, e As EventArgs) Handles mnuDewRzutyKomp.Click
        ' i and aw = km select the coin-throw mode. The controls below reset frmIching to an empty
        ' question with the coin panel on top and the stalks panel hidden.
        i = 0
        aw = "km"
        frmIching.cmdOK.Enabled = True
        frmIching.txtPytanie.Enabled = True
        frmIching.txtPytanie.ReadOnly = False
        frmIching.txtPytanie.Text = ""
        frmIching.txtLodygi1.Visible = False
        frmIching.txtLodygi2.Visible = False
        frmIching.txtInfo.Visible = False

        frmIching.panMonety.Visible = True
        frmIching.panMonety.BringToFront()
        frmIching.panLodygi.Visible = False
        frmIching.panLodygi.SendToBack()

        frmIching.txtPytanie.Visible = True
        frmIching.cmdOK.Visible = True
        frmIching.lblPytanie.Visible = True
        frmIching.txtPytanie.Focus()
        frmIching.txtPytanie.Focus()
        ' This form hides, MenuForm takes over from MenuEzo1, and frmIching is attached as an MDI
        ' child before it shows. Showing this form again last brings both back together.
        Hide()
        MenuEzo1.Hide()
        MenuForm.Show()
        menuHide()
        ' An MDI child before it is shown: made one in its Load, under Mono the closed form
        ' still gets its old window's messages.
        frmIching.MdiParent = Me
        frmIching.Show()
        Text = "EZOTERYK 2.0 DEMO      Y I   J I N G   -   K O M P U T E R O W E   R Z U T Y   T R Z E M A   M O N E T A M I"
        Show()
    End Sub

    Private Sub mnuDewZegar_Click(sender As Object, e As EventArgs) Handles mnuDewZegar.Click
        ' Only aw changes here; frmIching's controls and MdiParent keep whatever the last entry
        ' left.
        aw = "zg"
        Hide()
        MenuEzo1.Hide()
        MenuForm.Show()
        menuHide()
        frmIching.Show()
        Text = "EZOTERYK 2.0 DEMO      Y I   J I N G   -   D Y W I N A C J A   Z E G A R O W A"
        Show()
    End Sub

    Private Sub mnuNumInd_Click(sender As Object, e As EventArgs) Handles mnuNumInd.Click
        ' With l0 = 1 the numer height rule in Activated and Resize applies, adding 42 pixels.
        horoskop = "numer"
        l0 = 1
        Hide()
        MenuEzo1.Hide()
        ' frmEzo is shown first: frmNumer left open behind the life programme's Menu is shown again,
        ' and Mono leaves hidden a child shown again while its parent is hidden.
        Show()
        frmNumer.Show()
    End Sub
End Class
