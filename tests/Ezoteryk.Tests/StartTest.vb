Public Class StartTest

    <Fact>
    Sub Start_wczytuje_dane_a_frmEzo_otwiera_menu()
        ZaSprawdzeniem.Start()

        ' The loaders filled the tables the jobs read and the settings from ustaw.txt.
        Assert.Equal("N", iDruk(1))
        Assert.True(IO.File.Exists(Sciezka("ustaw.txt")))
        Assert.False(String.IsNullOrEmpty(hexa(1)))
        ' wczytajMenu shows frmEzo with its menu; the fade-in ends with the menu enabled.
        Assert.True(Forms.frmEzo.Visible)
        Assert.True(Forms.frmEzo.MenuEzo1.Visible)
        Assert.Equal("EZOTERYK 2.0 DEMO", Forms.frmEzo.Text)
        Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled, 30))
        Assert.Equal(13, Forms.frmEzo.MenuEzo1.Items.Count)
    End Sub

End Class
