' Reads the default printer's name, and measures the primary screen's physical pixel size through
' GDI so it can store its ratio to the screen bounds as scale factors.
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Globalization.CultureInfo

Partial Public Class frmEzo
    Inherits System.Windows.Forms.Form

    Public Shared Function DefaultPrintername() As String
        Dim ps As PrinterSettings = New PrinterSettings()
        Try
            Return ps.PrinterName
        Catch ex As Exception
            ' Any exception while reading the printer name gives an empty string to the caller.
            Return ""
        Finally
            ps = Nothing
        End Try
    End Function

    Private Const DESKTOPVERTRES As Integer = 117
    Private Const DESKTOPHORZRES As Integer = 118
    <DllImport("gdi32.dll")>
    Private Shared Function GetDeviceCaps(
    ByVal hdc As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    Sub odczytajSkale()
        ' A Graphics on the zero handle wraps the desktop's device context.
        Using g = Graphics.FromHwnd(IntPtr.Zero)
            Dim desktop = g.GetHdc()
            Dim LogicX =
            GetDeviceCaps(desktop, DESKTOPHORZRES)
            Dim LogicY =
            GetDeviceCaps(desktop, DESKTOPVERTRES)

            Dim sz = New Drawing.Size(LogicX, LogicY)
            TruepixX = sz.Width
            TruepixY = sz.Height

            ' With a physical width of 1920 and bounds of 1536, this gives 1.25 after rounding to
            ' two decimals.
            sclX = Math.Round(sz.Width / Screen.PrimaryScreen.Bounds.Width, 2)
            sclY = Math.Round(sz.Height / Screen.PrimaryScreen.Bounds.Height, 2)

            ' The HDC is released only after both GetDeviceCaps calls have read from it.
            g.ReleaseHdc(desktop)
        End Using
    End Sub

End Class
