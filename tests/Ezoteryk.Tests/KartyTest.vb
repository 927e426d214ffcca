Public Class KartyTest

    Shared Sub Klik(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub
    Shared Sub Wejdz(c As Control)
        GetType(Control).GetMethod("OnMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Shared Sub Log(s As String)
        Console.WriteLine(s)
    End Sub

    <Fact>
    Sub Probny()
        ZaSprawdzeniem.Start()
        Dim bledy As New List(Of String)
        AddHandler Application.ThreadException, Sub(s, e)
                                                   If bledy.Count < 3 Then Log("THREADEXC " & e.Exception.ToString())
                                                   bledy.Add("x")
                                               End Sub
        Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled, 30))
        Dim krok = Sub(nazwa As String, a As Action)
                       Try
                           Dim msg = Komunikaty(a)
                           Log(nazwa & ": " & String.Join("|", msg) & " uwagi=" & Forms.frmKarty.txtUwagi.Text & " lj=" & lj & " li=" & li & " lt=" & lt & " lz=" & lz & " syg=" & syg & " zloz=" & zloz & " talia=" & talia)
                       Catch ex As Exception
                           Log(nazwa & " WYJATEK " & ex.ToString())
                       End Try
                   End Sub
        krok("menu", Sub() Forms.frmEzo.mnuKarty.PerformClick())
        Assert.True(Czekaj(Function() Forms.frmEzo.Opacity = 1, 30))
        Dim f = Forms.frmKarty
        Log("opt32=" & f.opt32.Checked & " items=" & String.Join(";", f.cboUkład.Items.Cast(Of Object)))
        krok("ukl", Sub() f.cboUkład.SelectedIndex = f.cboUkład.Items.IndexOf("Drzewo życia [2]"))
        krok("pyt", Sub() f.txtPytanie.Text = "Czy zdam egzamin?")
        krok("wybor", Sub() f.cmdWybór.PerformClick())
        Log("karty0 visible " & Forms.frmKarty0.Visible)
        Czekaj(Function() False, 2)
        Log("po czekaj bledy=" & bledy.Count)
        'krok("wejdz5", Sub() Wejdz(Forms.frmKarty0.imgKarta5))
        Log("karta visible " & Forms.frmKarta.Visible & " " & Forms.frmKarta.Text)
        krok("klik5", Sub() Klik(Forms.frmKarty0.imgKarta5))
        For n = 1 To 3
            Try
                Application.DoEvents()
                Log("doevents ok " & n & " bledy=" & bledy.Count)
            Catch ex As Exception
                Log("doevents " & n & " " & ex.ToString())
            End Try
        Next
        krok("mieszaj", Sub() f.cmdMieszaj.PerformClick())
        krok("tasuj", Sub() f.cmdTasuj.PerformClick())
        krok("zloz", Sub() f.cmdZłóż.PerformClick())
        krok("rozloz", Sub() f.cmdRozkład.PerformClick())
        Log("karty3 " & Forms.frmKarty3.Visible & " kolejne " & Forms.frmEzo.mnuKolejne.Visible)
        krok("kolejne", Sub() Forms.frmEzo.mnuKolejne.PerformClick())
        Czekaj(Function() Not Forms.frmCiagnijKarty.Visible, 60)
        Log("kartki=" & kartki & " ikk=" & ikk & " zapisz=" & Forms.frmEzo.mnuZapisz.Visible)
        krok("wejdzK3", Sub() Wejdz(Forms.frmKarty3.imgKarta0))
        Log("karta visible " & Forms.frmKarta.Visible & " " & Forms.frmKarta.Text)
        Dim przed = FileLen(Sciezka("Archiwum\Karty.dat"))
        krok("zapisz", Sub() Forms.frmEzo.mnuZapisz.PerformClick())
        Log("dlug " & przed & " -> " & FileLen(Sciezka("Archiwum\Karty.dat")))
        Application.DoEvents()
        Log("bledy: " & String.Join(vbLf, bledy))
    End Sub

End Class
