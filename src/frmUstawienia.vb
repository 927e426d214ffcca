' Declares a Windows Forms dialog's controls: label and text box pairs, a combo box, check boxes,
' radio buttons, group boxes, panels, buttons, and a DataGridView with seven text columns. The
' constructor builds these controls through InitializeComponent, and Dispose releases the
' component container together with the form. Every control is a Friend WithEvents field, so other
' code in the assembly can read and set them, and handlers can attach with Handles clauses. The
' only state that is not a control is the Boolean blokuj, which starts as True.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUstawienia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing until
    ''' it does; any code that touches controls has to go after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures MyBase.Dispose still runs if releasing the container throws, so the
        ' base form's resources are freed in every case.
        Try
            ' disposing is False when the finalizer calls this, and other managed objects may
            ' already be finalized then, so the container is released only on an explicit Dispose;
            ' components stays Nothing if nothing was ever added to it, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same disposing flag is passed on so the base Form chooses between full and
            ' finalizer-only cleanup on its own.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend gives the rest of the assembly access to these controls, and WithEvents means that
    ''' assigning a new control to a field unhooks Handles-clause handlers from the old one and
    ''' hooks them to the new one.
    ''' </summary>
    Friend WithEvents lblF As System.Windows.Forms.Label
    Friend WithEvents lblE As System.Windows.Forms.Label
    Friend WithEvents lblD As System.Windows.Forms.Label
    Friend WithEvents lblC As System.Windows.Forms.Label
    Friend WithEvents lblB As System.Windows.Forms.Label
    Friend WithEvents lblA As System.Windows.Forms.Label
    Friend WithEvents txtAnd As System.Windows.Forms.TextBox
    Friend WithEvents txtZ As System.Windows.Forms.TextBox
    Friend WithEvents txtY As System.Windows.Forms.TextBox
    Friend WithEvents txtX As System.Windows.Forms.TextBox
    Friend WithEvents txtW As System.Windows.Forms.TextBox
    Friend WithEvents txtV As System.Windows.Forms.TextBox
    Friend WithEvents txtU As System.Windows.Forms.TextBox
    Friend WithEvents txtT As System.Windows.Forms.TextBox
    Friend WithEvents txtS As System.Windows.Forms.TextBox
    Friend WithEvents txtR As System.Windows.Forms.TextBox
    Friend WithEvents txtQ As System.Windows.Forms.TextBox
    Friend WithEvents txtP As System.Windows.Forms.TextBox
    Friend WithEvents txtO As System.Windows.Forms.TextBox
    Friend WithEvents txtN As System.Windows.Forms.TextBox
    Friend WithEvents txtM As System.Windows.Forms.TextBox
    Friend WithEvents txtL As System.Windows.Forms.TextBox
    Friend WithEvents txtK As System.Windows.Forms.TextBox
    Friend WithEvents txtJ As System.Windows.Forms.TextBox
    Friend WithEvents txtA As System.Windows.Forms.TextBox
    Friend WithEvents txtZ2 As System.Windows.Forms.TextBox
    Friend WithEvents txtZ1 As System.Windows.Forms.TextBox
    Friend WithEvents txtS1 As System.Windows.Forms.TextBox
    Friend WithEvents txtO1 As System.Windows.Forms.TextBox
    Friend WithEvents txtN1 As System.Windows.Forms.TextBox
    Friend WithEvents txtL1 As System.Windows.Forms.TextBox
    Friend WithEvents txtE1 As System.Windows.Forms.TextBox
    Friend WithEvents txtC1 As System.Windows.Forms.TextBox
    Friend WithEvents txtA1 As System.Windows.Forms.TextBox
    Friend WithEvents lblZ2 As System.Windows.Forms.Label
    Friend WithEvents lblZ1 As System.Windows.Forms.Label
    Friend WithEvents lblS1 As System.Windows.Forms.Label
    Friend WithEvents lblO1 As System.Windows.Forms.Label
    Friend WithEvents lblN1 As System.Windows.Forms.Label
    Friend WithEvents lblL1 As System.Windows.Forms.Label
    Friend WithEvents lblE1 As System.Windows.Forms.Label
    Friend WithEvents lblC1 As System.Windows.Forms.Label
    Friend WithEvents lblAnd As System.Windows.Forms.Label
    Friend WithEvents lblZ As System.Windows.Forms.Label
    Friend WithEvents lblY As System.Windows.Forms.Label
    Friend WithEvents lblX As System.Windows.Forms.Label
    Friend WithEvents lblW As System.Windows.Forms.Label
    Friend WithEvents lblV As System.Windows.Forms.Label
    Friend WithEvents lblU As System.Windows.Forms.Label
    Friend WithEvents lblT As System.Windows.Forms.Label
    Friend WithEvents lblS As System.Windows.Forms.Label
    Friend WithEvents lblR As System.Windows.Forms.Label
    Friend WithEvents lblQ As System.Windows.Forms.Label
    Friend WithEvents lblP As System.Windows.Forms.Label
    Friend WithEvents lblO As System.Windows.Forms.Label
    Friend WithEvents lblN As System.Windows.Forms.Label
    Friend WithEvents lblM As System.Windows.Forms.Label
    Friend WithEvents lblL As System.Windows.Forms.Label
    Friend WithEvents lblK As System.Windows.Forms.Label
    Friend WithEvents lblJ As System.Windows.Forms.Label
    Friend WithEvents lblA1 As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents lblDiament As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox holds a selection list; code reading it must allow for SelectedIndex being -1
    ''' when nothing is chosen.
    ''' </summary>
    Friend WithEvents cboDiament As System.Windows.Forms.ComboBox
    Friend WithEvents optKwadrat As System.Windows.Forms.RadioButton
    Friend WithEvents optDiagram As System.Windows.Forms.RadioButton
    Friend WithEvents panForma As System.Windows.Forms.Panel
    Friend WithEvents chkStylXP As System.Windows.Forms.CheckBox
    Friend WithEvents fraDruk As System.Windows.Forms.GroupBox
    Friend WithEvents optKolor As System.Windows.Forms.RadioButton
    Friend WithEvents optMono As System.Windows.Forms.RadioButton
    Friend WithEvents chkCentruj As System.Windows.Forms.CheckBox
    Friend WithEvents fraOrientacja As System.Windows.Forms.GroupBox
    Friend WithEvents optPion As System.Windows.Forms.RadioButton
    Friend WithEvents optPoziom As System.Windows.Forms.RadioButton
    Friend WithEvents fraTaliaWybrana As System.Windows.Forms.GroupBox
    Friend WithEvents optPolski As System.Windows.Forms.RadioButton
    Friend WithEvents optZłoty As System.Windows.Forms.RadioButton
    Friend WithEvents optLich As System.Windows.Forms.RadioButton
    Friend WithEvents cmdDefinicje As System.Windows.Forms.Button
    Friend WithEvents panDefin As System.Windows.Forms.Panel
    ''' <summary>
    ''' The grid's seven columns are kept as separate fields, so code can refer to a column directly
    ''' instead of by index or by a name string.
    ''' </summary>
    Friend WithEvents dgvDefin As System.Windows.Forms.DataGridView
    Friend WithEvents cmdWyjdź As System.Windows.Forms.Button
    ''' <summary>
    ''' Keeping columns as fields ties the code to the column objects, so reordering columns in the
    ''' grid does not change which column each field refers to.
    ''' </summary>
    Friend WithEvents autor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents diament As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkPodliczby As System.Windows.Forms.CheckBox
    Friend WithEvents lblDefin As System.Windows.Forms.Label
    Friend WithEvents chkPDF As System.Windows.Forms.CheckBox
    Friend WithEvents fraOffice As System.Windows.Forms.GroupBox
    Friend WithEvents optWord As System.Windows.Forms.RadioButton
    Friend WithEvents optOpen As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Dim at class level makes this field Private; its initializer runs for each new instance
    ''' after the base constructor and before the rest of New, so it is True before
    ''' InitializeComponent is called.
    ''' </summary>
    Dim blokuj As Boolean = True
End Class
