' Windows Forms form whose constructor builds its controls through the designer's
' InitializeComponent, and whose Dispose releases the designer's component container before the
' base form. It also holds Integer, Short and String fields and a Boolean flag.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmChi
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim d As Integer
    Dim m As Integer
    Dim y As Integer
    Dim dold As Integer
    Dim mold As Integer
    Dim yold As Integer
    Dim yb As Integer
    Dim mb As Integer
    Dim db As Integer
    Dim dbold As Integer
    Dim mbold As Integer
    Dim ybold As Integer
    Dim chi As Short
    Dim chiD As Short
    Dim chiDT As Short
    Dim chiMU As Short
    Dim chiMT As Short
    Dim chiT As Short
    Dim chistr As String
    ''' <summary>
    ''' The field initializer runs before the constructor body, so blokuj is already True while
    ''' InitializeComponent runs.
    ''' </summary>
    Dim blokuj As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Skips the container when called with disposing False or when no container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block ensures the base Form is disposed even if the container's Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
