' Handles frmEzo's menu and mouse events: opening the archive, numerology and help windows,
' switching the I Ching view between the hexagram before and after its change, and starting the
' gender-specific I Ching interpretation. Handlers pass data through shared values such as forma,
' odkryj, aw, wyrazik, sciezka and przemiana rather than parameters, so each reads state that
' earlier steps must have set. The rune and Tarot archive handlers first check the archive file
' through PustaBaza, then hide frmEzo, show the archive as an MDI child and show frmEzo again.
Imports Ezoteryk.Proced
Imports Ezoteryk.Deklar

Partial Public Class frmEzo
    Inherits System.Windows.Forms.Form

    Private Sub mnuArchiwum_Click(sender As Object, e As EventArgs) Handles mnuArchiwum.Click
        ' wyrazik takes forma in lowercase, so "Iching" becomes "iching".
        wyrazik = LCase(forma)
        menuDrukHide() 'Procedury
        mnuAnaliza.Visible = False
    End Sub
#Region "Odkrywanie krosów, mandal, anagramów i gramatics"
    Private Sub mnuInterpretuj_MouseEnter(sender As Object, e As EventArgs) Handles mnuInterpretuj.MouseEnter
        ' Both gender entries appear only while odkryj is "icing"; for any other value each hover
        ' hides them again.
        mnuKobieta.Visible = If(odkryj = "icing", True, False)
        mnuMężczyzna.Visible = If(odkryj = "icing", True, False)
    End Sub
    Private Sub mnuKobieta_Click(sender As Object, e As EventArgs) Handles mnuKobieta.Click
        If odkryj = "icing" Then
            ' The gender option is set on frmEdytor before interpretujIching runs, so the
            ' interpretation sees the chosen option.
            frmEdytor.optKobieta.Checked = True
            Iching1.interpretujIching()
        End If
    End Sub
    Private Sub mnuMężczyzna_Click(sender As Object, e As EventArgs) Handles mnuMężczyzna.Click
        If odkryj = "icing" Then
            frmEdytor.optMezczyzna.Checked = True
            Iching1.interpretujIching()
        End If
    End Sub
    Private Sub mnuPo_Click(sender As Object, e As EventArgs) Handles mnuPo.Click
        ' Acts only in the I Ching form with aw equal to "zg"; otherwise the click is ignored and
        ' both menus keep their state.
        If forma = "Iching" And aw = "zg" Then
            Timer1.Stop()
            'Obraz przemiany po ze zdjęciem
            frmIching.lblHex.Text = "Heksagram " & Trim(heks(tgz, tdz).ToString) & " " & hexa(heks(tgz, tdz))
            frmIching.lblHeksagram.Text = hexapl(heks(tgz, tdz))
            ' hex must be set before Icing1.heksagramy runs, and hex_tekst is read only after that
            ' call, so these steps keep this order.
            hex = heks(tgz, tdz)
            Icing1.heksagramy()
            frmIching.lblOpis.Visible = True
            frmIching.lblOpis.Text = "Obraz:" & vbCrLf & hex_tekst
            frmIching.imgZegar.Visible = True
            ' The image name is built from the hexagram number, e.g. 12 gives "Icing/hex 12.jpg"
            ' under the startup folder; sciezka keeps the same path.
            frmIching.imgZegar.Image = New Bitmap(Application.StartupPath + "/Icing/hex " & heks(tgz, tdz) & ".jpg")
            sciezka = Application.StartupPath + "/Icing/hex " & heks(tgz, tdz) & ".jpg"
            ' Po and Przed swap here, leaving only Przed visible, while przemiana records that the
            ' changed hexagram is on screen.
            mnuPo.Visible = False
            mnuPrzed.Visible = True
            mnuPrzed.Enabled = True
            przemiana = True 'Deklaracje
        End If
    End Sub
    Private Sub mnuPrzed_Click(sender As Object, e As EventArgs) Handles mnuPrzed.Click
        If forma = "Iching" And aw = "zg" Then
            Timer1.Stop()
            'Obraz przemiany przed ze zdjęciem
            frmIching.lblHex.Text = "Heksagram " & Trim(heks(tg, td).ToString) & " " & hexa(heks(tg, td))
            frmIching.lblHeksagram.Text = hexapl(heks(tg, td))
            hex = heks(tg, td)
            Icing1.heksagramy()
            frmIching.lblOpis.Visible = True
            frmIching.lblOpis.Text = "Obraz:" & vbCrLf & hex_tekst
            frmIching.imgZegar.Visible = True
            frmIching.imgZegar.Image = New Bitmap(Application.StartupPath + "/Icing/hex " & heks(tg, td) & ".jpg")
            sciezka = Application.StartupPath + "/Icing/hex " & heks(tg, td) & ".jpg"
            mnuPrzed.Visible = False
            mnuPo.Visible = True
            mnuPo.Enabled = True
            ' przemiana returns to False, matching the hexagram before the change.
            przemiana = False 'Deklaracje
        End If
    End Sub
#End Region
#Region "Menu runy"
    ''' <summary>
    ''' True when the archive of a kind of reading (horoskop, a designed spread's as its reading's)
    ''' is missing or holds no record, after the program's message is given: the archive form is
    ''' then not shown. Other kinds have no such archive: False.
    ''' </summary>
    Private Function PustaBaza(rodzaj As String) As Boolean
        Dim plik, tekst, tytul As String
        Dim dlugosc As Integer
        Select Case rodzaj
            Case "tarot", "projekttarot"
                ' dlugosc is what Len gives for the archive's record variable, the least size of a
                ' file that holds one record.
                plik = "Tarot" : dlugosc = Len(Tarot) : tekst = "Baza rozkładów Tarota jest pusta" : tytul = "Archiwum Tarota"
            Case "karty", "projektkarty"
                plik = "Karty" : dlugosc = Len(Karty) : tekst = "Baza rozkładów kart klasycznych jest pusta" : tytul = "Archiwum Kart klasycznych"
            Case "runy", "projektruny"
                plik = "Runy" : dlugosc = Len(Runy) : tekst = "Baza uładów Run jest pusta" : tytul = "Archiwum Run"
            Case "icing"
                plik = "Iching" : dlugosc = Len(YiJing) : tekst = "Baza dywinacji I Ching jest pusta" : tytul = "Archiwum I Ching"
            Case Else
                Return False
        End Select
        ' This local sciezka hides the shared one that mnuPo_Click and mnuPrzed_Click set, so
        ' those values stay untouched.
        Dim sciezka As String = Application.StartupPath & "\Archiwum\" & plik & ".dat"
        ' Example: a missing file or a 0-byte one fails this test and gets the message, while a
        ' file at least dlugosc bytes long returns False.
        If IO.File.Exists(sciezka) AndAlso FileLen(sciezka) >= dlugosc Then Return False
        MsgBox(tekst, MsgBoxStyle.Information, tytul)
        Return True
    End Function
    Private Sub mnuArch_Runy_Click(sender As Object, e As EventArgs) Handles mnuArch_Runy.Click
        wyrazik = "menu"
        ' A missing or empty archive is told of before the form is shown, and frmEzo keeps its menu:
        ' a child window closed in its own Load throws under Mono.
        If PustaBaza("runy") Then Exit Sub
        MenuEzo1.Hide()
        Hide()
        MenuForm.BackColor = Color.FromArgb(209, 211, 212)
        MenuForm.Visible = True
        menuIcing() 'Procedury
        mnuWykresl.Visible = False
        mnuZapisz.Visible = False
        ' An MDI child before it is shown, as under Mono one made in its Load leaves a stray window.
        frmArch_Runy.MdiParent = Me
        frmArch_Runy.Show()
        ' frmEzo, hidden above, is shown again after the child so the archive opens inside it.
        Show()
    End Sub
    Private Sub mnuArch_Tarot_Click(sender As Object, e As EventArgs) Handles mnuArch_Tarot.Click
        wyrazik = "menu"
        ' An empty archive is told of before the form is shown, as in mnuArch_Runy_Click.
        If PustaBaza("tarot") Then Exit Sub
        MenuEzo1.Hide()
        Hide()
        MenuForm.BackColor = Color.FromArgb(209, 211, 212)
        frmArch_Tarot.MdiParent = Me
        frmArch_Tarot.Show()
        Show()
    End Sub
#End Region
    Private Sub frmEzo_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' sprawdz makes Roboczy.porownaj run once, on the first move after the form reaches full
        ' opacity; MenuEzo1 is enabled on every such move.
        If Opacity = 1 Then
            If sprawdz = False Then
                Roboczy.porownaj()
                sprawdz = True
            End If
            MenuEzo1.Enabled = True
        End If
    End Sub
#Region "های چٹ وڈڎموڈεДڈగౘມက"
    Private Sub mnuBazaNumer_Click(sender As Object, e As EventArgs) Handles mnuBazaNumer.Click
        MenuEzo1.Hide()
        ' Unlike mnuNumerologia_Click, frmEzo stays visible and no menu setup runs.
        frmArch_Numer.Show()
    End Sub
    Private Sub mnuNumerologia_Click(sender As Object, e As EventArgs) Handles mnuNumerologia.Click
        wyrazik = "menu"
        MenuEzo1.Hide()
        Hide()
        MenuForm.BackColor = Color.FromArgb(209, 211, 212)
        MenuForm.Visible = True
        menuShow() 'Procedury
        mnuWykresl.Visible = False
        mnuZapisz.Visible = False
        ' No PustaBaza check runs here, so the numerology archive is shown whatever its file
        ' holds.
        frmArch_Numer.Show()
        Show()
    End Sub
#End Region
    Private Sub mnuInfo_Click(sender As Object, e As EventArgs) Handles mnuInfo.Click
        frmOProgramie.Show()
    End Sub
    Private Sub mnuInstrukcja_Click(sender As Object, e As EventArgs) Handles mnuInstrukcja.Click
        ' The path is wrapped in quotes so a startup folder with spaces stays one command for
        ' Shell.
        Shell("""" & System.Windows.Forms.Application.StartupPath & "\pomoc.bat""")
    End Sub
End Class
