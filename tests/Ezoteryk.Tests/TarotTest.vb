Public Class TarotTest

    Shared Sub Klik(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Shared Sub Log(s As String)
        Console.WriteLine(s)
    End Sub

    <Fact>
    Sub Probny()
        ZaSprawdzeniem.Start()
        Dim bledy As New List(Of String)
        AddHandler Application.ThreadException, Sub(s, e)
                                                    If bledy.Count < 5 Then Log("THREADEXC " & e.Exception.ToString().Substring(0, 1500))
                                                    bledy.Add(e.Exception.Message)
                                                End Sub
        Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled, 30))
        Log("ezo bounds " & Forms.frmEzo.Bounds.ToString() & " screen " & Screen.PrimaryScreen.Bounds.ToString() & " cursor " & Cursor.Position.ToString())
        Cursor.Position = New Point(Screen.PrimaryScreen.Bounds.Width - 1, Screen.PrimaryScreen.Bounds.Height - 1)
        Forms.frmEzo.mnuTarot.PerformClick()
        Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1, 30))
        Dim t = Forms.frmTarot
        Dim msg As List(Of String)
        Dim krok = Sub(nazwa As String, a As Action)
                       Try
                           msg = Komunikaty(a)
                           Log(nazwa & ": " & String.Join("|", msg) & " uwagi=" & t.txtUwagi.Text & " lj=" & lj & " li=" & li & " lt=" & lt & " lz=" & lz & " sygn=" & sygn & " zloz=" & zloz & " vis=" & t.Visible & " can=" & t.cmdMieszaj.CanSelect & " en=" & t.cmdMieszaj.Enabled & " op=" & Forms.frmEzo.Opacity & " ezovis=" & Forms.frmEzo.Visible)
                       Catch ex As Exception
                           Log(nazwa & " WYJATEK " & ex.ToString())
                       End Try
                   End Sub
        krok("nowa", Sub() t.cmdNowaSesja.PerformClick())
        krok("rozk", Sub() t.cboRozkład.SelectedIndex = 1)
        krok("ukl", Sub() t.cboUkład.SelectedIndex = t.cboUkład.Items.IndexOf("Cztery karty [ 2]"))
        krok("pyt", Sub() t.txtPytanie.Text = "Czy zdam egzamin?")
        krok("wybor0", Sub() t.cmdWybór0.PerformClick())
        Log("sygni0a visible " & Forms.frmSygni0a.Visible)
        krok("klik5", Sub() Klik(Forms.frmSygni0a.ImgTarot5))
        Log("mdi " & (t.MdiParent Is Forms.frmEzo) & " sygmdi " & (Forms.frmSygni0a.MdiParent Is Forms.frmEzo))
        krok("mieszaj", Sub() t.cmdMieszaj.PerformClick())
        krok("tasuj", Sub() t.cmdTasuj.PerformClick())
        krok("przeloz2", Sub() t.cmdPrzełóż2.PerformClick())
        krok("zloz", Sub() t.cmdZłóż.PerformClick())
        krok("rozloz", Sub() t.cmdRozkład.PerformClick())
        Log("uklad2 " & Forms.FrmUklad2.Visible & " kolejne " & Forms.frmEzo.mnuKolejne.Visible)
        krok("kolejne", Sub() Forms.frmEzo.mnuKolejne.PerformClick())
        Czekaj(Function() ikk > 0, 30)
        Log("kartki=" & kartki & " ikk=" & ikk & " i=" & i & " tas=" & String.Join(",", Enumerable.Range(1, 6).Select(Function(n) tas(n))) & " tarup=" & String.Join(",", Enumerable.Range(0, 10).Select(Function(n) tarup(n))))
        Dim u = Forms.FrmUklad2
        Log("imgs " & String.Join(",", {u.ImgTarot0, u.ImgTarot1, u.ImgTarot2, u.ImgTarot3, u.ImgTarot4, u.ImgTarot5, u.ImgTarot6, u.ImgTarot7, u.ImgTarot8, u.ImgTarot9}.Select(Function(p) If(p.Image Is Nothing, "-", "X") & If(p.Visible, "v", "h"))))
        Log("menu zapisz=" & Forms.frmEzo.mnuZapisz.Visible & " odtworz=" & Forms.frmEzo.mnuOdtwórz.Visible & " usun=" & Forms.frmEzo.mnuUsunDew.Visible)
        krok("enter", Sub() GetType(Control).GetMethod("OnMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(u.ImgTarot1, {EventArgs.Empty}))
        Log("arkan " & Forms.frmArkan.Visible & " " & Forms.frmArkan.Text & " / " & Forms.frmArkan.lblZnaczenie.Text)
        krok("zapisz", Sub() Forms.frmEzo.mnuZapisz.PerformClick())
        Log("tarot.dat " & FileLen(Sciezka("Archiwum\Tarot.dat")))
        Log("bledy: " & String.Join(vbLf, bledy.Distinct()))
    End Sub

End Class
