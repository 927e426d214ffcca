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
        AddHandler Application.ThreadException, Sub(s, e) bledy.Add(e.Exception.ToString())
        Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled, 30))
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
        t.Show() : Log("po show " & t.Visible)
        Application.DoEvents() : Log("po doevents " & t.Visible)
        t.Visible = True : Log("po visible " & t.Visible)
        krok("mieszaj", Sub() t.cmdMieszaj.PerformClick())
        krok("tasuj", Sub() t.cmdTasuj.PerformClick())
        krok("przeloz2", Sub() t.cmdPrzełóż2.PerformClick())
        krok("zloz", Sub() t.cmdZłóż.PerformClick())
        krok("rozloz", Sub() t.cmdRozkład.PerformClick())
        Log("uklad2 " & Forms.FrmUklad2.Visible & " kolejne " & Forms.frmEzo.mnuKolejne.Visible)
        Exit Sub
        krok("kolejne", Sub() Forms.frmEzo.mnuKolejne.PerformClick())
        Czekaj(Function() Not Forms.frmCiagnij.Visible, 30)
        Log("kartki=" & kartki & " ikk=" & ikk)
        Application.DoEvents()
        Log("bledy: " & String.Join(vbLf, bledy))
    End Sub

End Class
