''' <summary>
''' The start, and the ways between the jobs in one session: from the main menu into a job, back
''' by its Menu, and on into another job (Archiwizacja / Wczytanie among them).
''' </summary>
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

    ''' <summary>
    ''' Runs the steps from the main menu, once its fade is over, and returns what the message loop
    ''' threw meanwhile and in the second after them (a window a closed form left behind gets its
    ''' messages then).
    ''' </summary>
    Private Shared Function Bledy(kroki As Action) As List(Of String)
        ZaSprawdzeniem.Start()
        Dim lista As New List(Of String)
        Dim obsluga As New Threading.ThreadExceptionEventHandler(Sub(s, e) lista.Add(e.Exception.ToString()))
        AddHandler Application.ThreadException, obsluga
        Try
            Assert.True(Czekaj(Function() Forms.frmEzo.MenuEzo1.Enabled AndAlso Not Forms.frmEzo.Timer1.Enabled, 30))
            kroki()
            Czekaj(Function() False, 1)
        Finally
            RemoveHandler Application.ThreadException, obsluga
        End Try
        Return lista
    End Function

    ''' <summary>The Yi Jing archive file with one reading in it, as Zapisz writes it.</summary>
    Private Shared Sub DywinacjaYiJing(nr As Integer)
        Dim plik = FreeFile()
        FileOpen(plik, Sciezka("Archiwum\Iching.dat"), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(YiJing))
        FilePut(plik, New YiJingInfo("   " & nr.ToString, "Pytanie " & nr.ToString & Space(55), "01.02.2025  10:11", "km", "11", "46"), nr)
        FileClose(plik)
    End Sub

    <Fact>
    Sub Numerologia_chinska_Menu_i_nastepna_praca_bez_bledu()
        Dim ezo = Forms.frmEzo
        Assert.Empty(Bledy(
            Sub()
                Komunikaty(Sub() ezo.mnuChinska.PerformClick())
                Assert.True(Forms.frmChi.Visible)
                Czekaj(Function() False, 1)
                ezo.mnuChi.PerformClick()
                Czekaj(Function() False, 1)
                ' Runy, and back to the menu.
                ezo.mnuRuny.PerformClick()
                Assert.True(Forms.frmRuny.Visible)
                Forms.frmRuny.cmdWyjscie.PerformClick()
                Assert.True(ezo.MenuEzo1.Visible)
            End Sub))
    End Sub

    <Fact>
    Sub Archiwum_z_dywinacji_Yi_Jing_i_Menu_bez_bledu()
        Dim ezo = Forms.frmEzo
        Dim dawny = IO.File.ReadAllBytes(Sciezka("Archiwum\Iching.dat"))
        Try
            IO.File.WriteAllBytes(Sciezka("Archiwum\Iching.dat"), {})
            DywinacjaYiJing(1)
            Assert.Empty(Bledy(
                Sub()
                    WykresYiJing()
                    ' Archiwum from the chart, then Menu.
                    ezo.mnuArch.PerformClick()
                    Assert.True(Forms.frmArch_YiJing.Visible)
                    Czekaj(Function() False, 1)
                    ezo.mnuMenu.PerformClick()
                    Assert.True(ezo.MenuEzo1.Visible)
                End Sub))
        Finally
            IO.File.WriteAllBytes(Sciezka("Archiwum\Iching.dat"), dawny)
        End Try
    End Sub

    <Fact>
    Sub Wczytanie_po_archiwum_i_spisie_imion_przywraca_dane()
        Dim ezo = Forms.frmEzo
        Dim pliki = {"Archiwum\Iching.dat", "Numerologia\Imiona_m.dat", "Numerologia\Imiona_k.dat", "Numerologia\Bierzmo_m.dat", "Numerologia\Bierzmo_k.dat"}
        Dim dawne = pliki.Select(Function(p) IO.File.ReadAllBytes(Sciezka(p))).ToList()
        If IO.Directory.Exists(Sciezka("Backup")) Then IO.Directory.Delete(Sciezka("Backup"), True)
        Try
            IO.File.WriteAllBytes(Sciezka("Archiwum\Iching.dat"), {})
            DywinacjaYiJing(1)
            Assert.Empty(Bledy(
                Sub()
                    ' Archiwizacja of one reading; a second one made after it.
                    ezo.mnuBackupZapis.PerformClick()
                    Komunikaty(Sub() Forms.frmBackup.cmdZapisz.PerformClick(), DialogResult.No)
                    Forms.frmBackup.cmdExit.PerformClick()
                    Assert.True(Czekaj(Function() ezo.MenuEzo1.Enabled AndAlso Not ezo.Timer1.Enabled, 30))
                    DywinacjaYiJing(2)
                    ' The archive browsed, the list of names and the numerology data form seen.
                    ezo.mnuArch_Icing.PerformClick()
                    ezo.mnuMenu.PerformClick()
                    ezo.mnuSpisImion.PerformClick()
                    Forms.frmSpisImion.cmdPowrót.PerformClick()
                    Forms.frmNumer.cmdZamknij.PerformClick()

                    Dim teksty = Komunikaty(Sub() ezo.mnuBackupWczyt.PerformClick(), DialogResult.No)
                    Assert.Equal("Przekopiowano pliki archiwizacyjne z folderu Backup do folderów programu Ezoteryk", teksty.Last())
                    ' The archive shows the reloaded data: the one reading.
                    ezo.mnuArch_Icing.PerformClick()
                    Assert.Equal("z {1}", Forms.frmArch_YiJing.BindingNavigatorLastIndex.Text)
                    ezo.mnuMenu.PerformClick()
                End Sub))
            For n = 1 To pliki.Length - 1
                Assert.Equal(dawne(n), IO.File.ReadAllBytes(Sciezka(pliki(n))))
            Next
        Finally
            For n = 0 To pliki.Length - 1
                IO.File.WriteAllBytes(Sciezka(pliki(n)), dawne(n))
            Next
            For Each folder In {"Backup", "Kopia"}
                If IO.Directory.Exists(Sciezka(folder)) Then IO.Directory.Delete(Sciezka(folder), True)
            Next
        End Try
    End Sub

End Class
