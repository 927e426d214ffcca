' Stand-in for Windows Script Host's network object (ProgId "WScript.Network"), which this machine
' can't have. CreateObject("WScript.Network") in Proced.SetDefaultPrinter finds WshNetwork by its
' ProgId. It has only SetDefaultPrinter, the one member the program calls.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Namespace Global.IWshRuntimeLibrary

    <ProgId("WScript.Network")>
    Public Class WshNetwork

        ''' <summary>
        ''' Makes the printer the default through CUPS (lpoptions -d), so that a new PrinterSettings
        ''' names it. A printer CUPS doesn't know (or no CUPS at all) fails with Windows' error for an
        ''' invalid printer name.
        ''' </summary>
        Public Sub SetDefaultPrinter(ByVal Name As String)
            Dim lpoptions As Process = Process.Start(New ProcessStartInfo("lpoptions", "-d """ & Name & """") With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            lpoptions.StandardOutput.ReadToEnd()
            Dim błąd As String = lpoptions.StandardError.ReadToEnd()
            lpoptions.WaitForExit()
            If lpoptions.ExitCode <> 0 Then
                Throw New COMException("Nieprawidłowa nazwa drukarki: " & Name & " (" & błąd.Trim() & ")", &H80070709)
            End If
            ' Mono reads the default printer again only when it reads the list of printers.
            Dim drukarki = PrinterSettings.InstalledPrinters
        End Sub

    End Class

End Namespace
