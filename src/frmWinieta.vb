''' <summary>
''' Splash form that fades in from Opacity 0. It shows the number from plik.dat only when the file
''' is exactly 500 bytes; otherwise it leaves a message in wyrazPlik.
''' </summary>
Public Class frmWinieta

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Opacity += 0.004
        ' Form.Opacity clamps values above 1 to 1, so after about 250 steps of 0.004 this test is
        ' met despite rounding.
        If Opacity = 1 Then
            Proced.Main()
            ' Stop the timer here so the switch to frmEzo runs only once.
            Timer1.Enabled = False
            Me.Hide()
            frmEzo.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub frmWinieta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        framework = True
        Timer1.Start()
        '.. odczyt numeru z pliku.dat 
        If IO.File.Exists(Application.StartupPath & "\plik.dat") = True Then
            'sprawdza czy plik ma 500 bajtów -jeżeli tak to ok
            If FileLen(Application.StartupPath & "\plik.dat") = 500 Then

                pliknum1 = FreeFile() 'numer przyszłego pliku

                'otwiera plik
                FileOpen(pliknum1, Application.StartupPath & "\plik.dat", _
                OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 4)

                odczytajLong(5) 'nodczyt numeru z pliku

                Menu1.Visible = True
                Menu1.Text = ("Nr " & sumaLong)
                'zglasza plik
                FileClose(pliknum1)
                pliknum1 = Nothing
                wyrazPlik = Nothing
            Else
                'jeżeli plik nie ma 500 bajtów - podaje komunikat
                wyrazPlik = "Błędny plik.dat"
            End If
        Else
            'jeżeli nie ma pliku - podaje komunikat
            wyrazPlik = "Brak pliku.dat"
        End If

    End Sub

End Class
