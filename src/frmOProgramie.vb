''' <summary>
''' Shows user and licence details built from shared values, and fades the window with one timer
''' whose direction depends on the shared wyraz flag: "start" raises opacity and "meta" lowers it
''' until the form closes.
''' </summary>
Public Class frmOProgramie
    Dim info As String

    Private Sub frmOProgramie_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'wymusza aby zawsze okno "Informacji o programie" było na pierwszym planie programu przed zamknięciem
        Me.BringToFront()
    End Sub

    Private Sub frmOProgramie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Timer startuje
        wyraz = "start"
        info = "UŻYTKOWNIK:" & vbCrLf
        ' In VB a string compared with Nothing is treated as empty, so blank or whitespace-only
        ' fields add no line.
        If Trim(nazwisko) <> Nothing Then info += Trim(nazwisko) & vbCrLf
        If Trim(miejsc) <> Nothing Then info += Trim(miejsc) & vbCrLf
        If Trim(adres) <> Nothing Then info += Trim(adres) & vbCrLf
        info += "Wersja 2.0 " + suma12 + vbCrLf + "Nr programu: " & serialNo & vbCrLf + "Data zakupu programu: " + zakup & vbCrLf
        ' The update date is listed only when it differs from the purchase date.
        If zakup <> haslo Then info += "Data ostatniej atualizacji: " + haslo & vbCrLf
        info += "Nr klucza USB: " + klucz
        lblUzytkownik.Text = info
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Timer startuje
        wyraz = "meta"
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If wyraz = "meta" Then
            ' From full opacity, 0.01 per tick falls below 0.01 after about 100 ticks.
            Me.Opacity -= 0.01
            If Me.Opacity < 0.01 Then Me.Close()
        ElseIf wyraz = "start" Then
            Me.Opacity += 0.004
            ' The form caps Opacity at 1, so this equality can be reached.
            If Me.Opacity = 1 Then Timer1.Stop()
        End If
    End Sub

End Class
