Public Class RunyTest

    Shared Sub Klik(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Shared Sub Log(s As String)
        Console.WriteLine(s)
    End Sub

    Shared Sub krok(nazwa As String, a As Action, Optional odp As DialogResult = DialogResult.OK)
        Try
            Dim msg = Komunikaty(a, odp)
            Log(nazwa & ": " & String.Join("|", msg) & " forma=" & forma & " horoskop=" & horoskop & " j=" & j & " k=" & k & " tekst=" & Forms.frmEzo.Text)
        Catch ex As Exception
            Log(nazwa & " WYJATEK " & ex.ToString())
        End Try
    End Sub

    <Fact>
    Sub Probny()
        ZaSprawdzeniem.Start()
        AddHandler Application.ThreadException, Sub(s, e) Log("THREADEXC " & e.Exception.ToString())
        Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled, 30))
        krok("menu", Sub() Forms.frmEzo.mnuRuny.PerformClick())
        Czekaj(Function() Forms.frmEzo.Opacity = 1, 30)
        Dim f = Forms.frmRuny
        Log("runy vis=" & f.Visible & " items=" & f.cboUkłady.Items.Count & " uwagi=" & f.txtUwagi.Text)
        krok("pyt", Sub() f.txtPytanie.Text = "Czy zdam egzamin?")
        krok("ukl", Sub() f.cboUkłady.SelectedIndex = f.cboUkłady.Items.IndexOf("Trzy Norny [ 2]"))
        krok("rozloz", Sub() f.cmdRozloz.PerformClick())
        Dim widoczne = f.Controls.OfType(Of PictureBox).Where(Function(p) p.Visible AndAlso p.Name.StartsWith("imgRuna")).ToList()
        Log("widoczne " & widoczne.Count & " uwagi=" & f.txtUwagi.Text)
        For n = 0 To 2
            Dim p = widoczne(n)
            krok("klik " & p.Name, Sub() Klik(p))
        Next
        Log("runy1 vis=" & Forms.frmRuny1.Visible & " runka0=" & runka(0) & " runkiarch=[" & runkiarch & "]")
        Application.DoEvents()
        Dim przed = If(IO.File.Exists(Sciezka("Archiwum\Runy.dat")), FileLen(Sciezka("Archiwum\Runy.dat")), -1)
        krok("zapisz", Sub() Forms.frmEzo.mnuZapisz.PerformClick())
        Log("dlug " & przed & " -> " & FileLen(Sciezka("Archiwum\Runy.dat")))
        Application.DoEvents()
        Dim wid = Function(c As Control) CBool(GetType(Control).GetField("is_visible", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(c))
        Log("A runy isvis=" & wid(Forms.frmRuny) & " runy1 isvis=" & wid(Forms.frmRuny1))
        Forms.frmEzo.Hide()
        Log("B runy isvis=" & wid(Forms.frmRuny) & " runy1 isvis=" & wid(Forms.frmRuny1))
        Forms.frmRuny.Show()
        Log("C runy isvis=" & wid(Forms.frmRuny) & " runy1 isvis=" & wid(Forms.frmRuny1))
        Forms.frmRuny1.Close()
        Log("D runy isvis=" & wid(Forms.frmRuny))
        Forms.frmEzo.Show()
        Log("E runy isvis=" & wid(Forms.frmRuny) & " vis=" & Forms.frmRuny.Visible)
        Exit Sub
        f = Forms.frmRuny
        krok("pyt2", Sub() f.txtPytanie.Text = "Czy wyjadę?")
        krok("ukl2", Sub() f.cboUkłady.SelectedIndex = f.cboUkłady.Items.IndexOf("Chusta Eddy [ 5]"))
        krok("rozloz2", Sub() f.cmdRozloz.PerformClick())
        widoczne = f.Controls.OfType(Of PictureBox).Where(Function(p) p.Visible AndAlso p.Name.StartsWith("imgRuna")).ToList()
        Log("widoczne " & widoczne.Count & " uwagi=" & f.txtUwagi.Text)
        For n = 0 To 3
            Dim p = widoczne(n)
            krok("klik " & p.Name, Sub() Klik(p))
        Next
        Log("runy2 vis=" & Forms.frmRuny2.Visible & " runka0=" & runka(0) & " runkiarch=[" & runkiarch & "]")
        krok("zapisz2", Sub() Forms.frmEzo.mnuZapisz.PerformClick(), DialogResult.Yes)
        Log("dlug -> " & FileLen(Sciezka("Archiwum\Runy.dat")))
        krok("menu2", Sub() Forms.frmEzo.mnuMenu.PerformClick())
        krok("archiwum", Sub() Forms.frmEzo.mnuArch_Runy.PerformClick())
        Dim a = Forms.frmArch_Runy
        Log("arch vis=" & a.Visible & " rows=" & a.dgvArchiwum.Rows.Count & " combo=" & a.ToolStripArchiwum.Items.Count & " pyt=" & a.txtPytanie.Text & " ukl=" & a.lblDewinacja.Text & " cur=" & a.BindingNavigatorCurrentIndex.Text)
        krok("ostatni", Sub() a.BindingNavigatorMoveLastIndex.PerformClick())
        Log("arch pyt=" & a.txtPytanie.Text & " ukl=" & a.lblDewinacja.Text & " cur=" & a.BindingNavigatorCurrentIndex.Text & " en=" & a.BindingNavigatorMovePreviousIndex.Enabled)
        krok("poprz", Sub() a.BindingNavigatorMovePreviousIndex.PerformClick())
        Log("arch pyt=" & a.txtPytanie.Text & " ukl=" & a.lblDewinacja.Text & " cur=" & a.BindingNavigatorCurrentIndex.Text & " en=" & a.BindingNavigatorMoveNextIndex.Enabled)
        krok("nast", Sub() a.BindingNavigatorMoveNextIndex.PerformClick())
        Log("arch pyt=" & a.txtPytanie.Text & " ukl=" & a.lblDewinacja.Text & " cur=" & a.BindingNavigatorCurrentIndex.Text)
        krok("odtworz", Sub() Forms.frmEzo.mnuOdtwórz.PerformClick())
        Log("runy2 vis=" & Forms.frmRuny2.Visible & " runy1 vis=" & Forms.frmRuny1.Visible & " runka0=" & runka(0))
        krok("wykresl", Sub() Forms.frmEzo.mnuWykresl.PerformClick())
        krok("menu3", Sub() Forms.frmEzo.mnuMenu.PerformClick())
        krok("archiwum2", Sub() Forms.frmEzo.mnuArch_Runy.PerformClick())
        a = Forms.frmArch_Runy
        Log("arch vis=" & a.Visible & " rows=" & a.dgvArchiwum.Rows.Count)
        krok("ostatni2", Sub() a.BindingNavigatorMoveLastIndex.PerformClick())
        krok("usun", Sub() Forms.frmEzo.mnuUsunDew.PerformClick(), DialogResult.Yes)
        Log("arch vis=" & a.Visible & " rows=" & a.dgvArchiwum.Rows.Count & " dlug=" & FileLen(Sciezka("Archiwum\Runy.dat")))
    End Sub

End Class
