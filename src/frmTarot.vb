' A partial Windows Forms form that is always created as an MDI child of frmEzo. Its constructor
' builds the designer controls first and then sets the parent. It declares picture boxes, a
' tooltip, a checkbox, a group box, labels, text boxes, a panel and a combo box as WithEvents
' fields, so event handlers can bind with Handles clauses. It also keeps form-level fields that
' live as long as the form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTarot
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed even if disposing the
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True), not during
            ' finalization, and is skipped when it was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents imgTasuj66 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj65 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj68 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj67 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj69 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj70 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj72 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj71 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj75 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj74 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj73 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkTest As System.Windows.Forms.CheckBox
    Friend WithEvents fraPodgląd As System.Windows.Forms.GroupBox
    Friend WithEvents lblPogląd As System.Windows.Forms.Label
    Friend WithEvents lblPrzełożenia As System.Windows.Forms.Label
    Friend WithEvents txtKupki As System.Windows.Forms.TextBox
    Friend WithEvents lblKupki As System.Windows.Forms.Label
    Friend WithEvents txtPrzełożenia As System.Windows.Forms.TextBox
    Friend WithEvents txtTalia As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents panKarty As System.Windows.Forms.Panel
    Friend WithEvents imgTasuj76 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj0 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj77 As System.Windows.Forms.PictureBox

    Friend WithEvents lblSzukaj As System.Windows.Forms.Label
    Friend WithEvents cboSzukaj As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' These form-level fields keep their values between calls, so any method of the class sees
    ''' what another method last stored.
    ''' </summary>
    Dim datawyraz As String
    Dim dewiwyraz As String

    Dim litera As String
    ''' <summary>
    ''' Short fields hold only -32768 to 32767, and assigning a value outside that range raises an
    ''' overflow exception.
    ''' </summary>
    Dim h As Short, h1 As Short, ij As Short, k As Short, l As Short, lr As Short, lx As Short, ly As Short
    Dim syg As Short
    Dim zet0 As Short
    Dim xObr As Single, x1Obr As Single, yObr As Single, y1Obr As Single
    Dim zet As Double
    Dim lo As Boolean, olo As Boolean

End Class
