<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRuny
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents optRozkład As System.Windows.Forms.RadioButton
    Friend WithEvents optZapis As System.Windows.Forms.RadioButton
    Friend WithEvents cboRozkłady As System.Windows.Forms.ComboBox
    Friend WithEvents chkWspak As System.Windows.Forms.CheckBox
    Friend WithEvents chkSort As System.Windows.Forms.CheckBox
    Friend WithEvents picTlo As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' As a field, this value belongs to the form instance and is kept from one method call to the
    ''' next.
    ''' </summary>
    Private i As Integer

    ''' <summary>
    ''' InitializeComponent must run before anything else touches a control field, because every
    ''' field here stays Nothing until it creates the control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The parent is set before the window exists: Mono gives a shown form a new window when it
        ' gets its parent and leaves the old one behind.
        Me.MdiParent = frmEzo
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is always disposed, even when disposing the
        ' component list throws; without it the window handle and child controls could be left
        ' undisposed.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched then. The components field stays Nothing when no component on
            ' the form needed a container, so it is checked first.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
