<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmProjekt
    Inherits System.Windows.Forms.Form

    'Wymagane przez Projektanta formularzy systemu Windows
    Private components As System.ComponentModel.IContainer

#Region "  ...DEKLARACJE...  "

    ''' <summary>
    ''' The % suffix makes these Integer (32-bit), unlike the Short fields further down.
    ''' </summary>
    Dim rozmiar%, x1%, y1%
    Private ok As Boolean
    ''' <summary>
    ''' VB array bounds are inclusive, so przesun holds 32 flags, indices 0 to 31. blokuj starts
    ''' True, so whatever it guards is blocked until other code sets it False.
    ''' </summary>
    Dim przesun(31) As Boolean, blokuj As Boolean = True

    ''' <summary>
    ''' Short limits these to -32768..32767. Assigning a larger value raises OverflowException.
    ''' </summary>
    Dim ile As Short, k As Short, x As Short

#End Region

    ''' <summary>
    ''' InitializeComponent creates every control declared in this class. Until it returns they are
    ''' all Nothing, so any setup that touches them must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages (a
        ' reading restored with a designed spread, after Następny had closed the one before).
        MdiParent = frmEzo
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes MyBase.Dispose run even if disposing the components throws, so the
        ' window handle and child controls are released in every case.
        Try
            ' components stays Nothing when the designer added nothing that needs a container,
            ' hence the check. With disposing False only the base class runs, because managed
            ' objects must not be touched from a finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
