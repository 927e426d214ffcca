' Holds the designer-side half of a child form: its controls, a few fields, a constructor and
' disposal. The constructor calls InitializeComponent, which builds the controls, and then
' attaches the form to frmEzo as an MDI parent. The short and Boolean fields in the Dcls region
' are instance state that any method of the form can share. Dispose releases the designer's
' component container before the base form disposes itself.
Option Strict On
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmKarty
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to each control through Handles clauses. Each field stays
    ''' Nothing until InitializeComponent runs in the constructor, so no control can be used before
    ''' then.
    ''' </summary>
    Friend WithEvents imgTasuj10 As System.Windows.Forms.PictureBox
    Friend WithEvents fraTalia As System.Windows.Forms.GroupBox
    Friend WithEvents opt52 As System.Windows.Forms.RadioButton
    Friend WithEvents opt24 As System.Windows.Forms.RadioButton
    Friend WithEvents opt32 As System.Windows.Forms.RadioButton
    Friend WithEvents fraPodgląd As System.Windows.Forms.GroupBox
    Friend WithEvents txtTalia As System.Windows.Forms.TextBox
    Friend WithEvents txtPrzełożenia As System.Windows.Forms.TextBox
    Friend WithEvents lblPogląd As System.Windows.Forms.Label
    Friend WithEvents lblPrzełożenia As System.Windows.Forms.Label
    Friend WithEvents txtKupki As System.Windows.Forms.TextBox
    Friend WithEvents lblKupki As System.Windows.Forms.Label
    Friend WithEvents lblRozklad As System.Windows.Forms.Label
    Friend WithEvents cboRozkład As System.Windows.Forms.ComboBox
    Friend WithEvents chkSort As System.Windows.Forms.CheckBox
    Friend WithEvents imgTasuj43 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj42 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj41 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj40 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj39 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj38 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj37 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj36 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj35 As System.Windows.Forms.PictureBox
    Friend WithEvents imgtasuj34 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj33 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj32 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj51 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj50 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj49 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj48 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj47 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj46 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj45 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTasuj44 As System.Windows.Forms.PictureBox

#Region "Dcls"
    ''' <summary>
    ''' These fields live for as long as the form instance does. The Short fields start at 0 and the
    ''' Boolean fields start at False until code assigns them.
    ''' </summary>
    Dim k As Short
    Dim lr As Short
    Dim l As Short
    Dim lo As Boolean
    Dim olo As Boolean
#End Region

    ''' <summary>
    ''' InitializeComponent comes first, so every control exists before the form is given its MDI
    ''' parent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = frmEzo
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is still disposed even if disposing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True). When called
            ' from the finalizer, other managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
