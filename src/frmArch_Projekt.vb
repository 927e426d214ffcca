' Defines a Windows Forms form whose fields hold a data grid with a button column and five text
' columns, a binding navigator with a combo box, and labels, combo boxes, a numeric selector, a
' text box, a picture box and three buttons. Controls are created through InitializeComponent, and
' Dispose releases the component container before the base form. Seven Short counters and two
' Boolean flags are form-level state shared by every member of this partial class.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmArch_Projekt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor's only step is InitializeComponent, so any extra setup added here must
    ''' follow that call, since the control fields are Nothing before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'MDIChild overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container is released only on an explicit Dispose (disposing is
            ' True), never from finalization, and is skipped when it was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placing this in Finally means the base form is disposed even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wymagane przez Projektanta formularzy systemu Windows
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning a new object to a field
    ''' moves those handlers to it.
    ''' </summary>
    Friend WithEvents dgvArchiwum As DataGridView
    Friend WithEvents panArchiwum As Panel
    Friend WithEvents BindingNavigator1 As BindingNavigator
    Friend WithEvents BindingNavigatorLastIndex As ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteIndex As ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstIndex As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousIndex As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents BindingNavigatorCurrentIndex As ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextIndex As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastIndex As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As ToolStripSeparator
    Friend WithEvents cboArchiwum As ToolStripComboBox
    Friend WithEvents lblUklad As Label
    Friend WithEvents cboBaza As ComboBox
    Friend WithEvents lblData As Label
    Friend WithEvents lblDataproj As Label
    Friend WithEvents lblIle As Label
    Friend WithEvents lblIlekart As Label
    Friend WithEvents lblRozmiarKart As Label
    Friend WithEvents lblRozmiar As Label
    Friend WithEvents lblSygnif As Label
    Friend WithEvents lblZnaczenie As Label
    Friend WithEvents lblIndex As Label
    Friend WithEvents numKarta As NumericUpDown
    Friend WithEvents lblBaza As Label
    Friend WithEvents txtZnaczenie As TextBox
    Friend WithEvents imgSygnif As PictureBox
    Friend WithEvents cmdKorekta As Button
    Friend WithEvents lblFormataDaty As Label
    Friend WithEvents cboData As ComboBox
    Friend WithEvents lblSygUkł As Label
    Friend WithEvents lblRecord As Label
    Friend WithEvents lblRekord As Label
    Friend WithEvents txtUklad As TextBox
    Friend WithEvents cmdZapis As Button
    Friend WithEvents cmdAnuluj As Button
    ''' <summary>
    ''' Because lp is a button column, its clicks reach code through the grid's CellContentClick
    ''' event, not through a Button Click.
    ''' </summary>
    Friend WithEvents lp As DataGridViewButtonColumn
    Friend WithEvents data As DataGridViewTextBoxColumn
    Friend WithEvents układ As DataGridViewTextBoxColumn
    Friend WithEvents ilosckart As DataGridViewTextBoxColumn
    Friend WithEvents rozmiar As DataGridViewTextBoxColumn
    Friend WithEvents sygnif As DataGridViewTextBoxColumn

    ''' <summary>
    ''' These counters start at 0, and assigning an Integer above 32767 to one throws
    ''' OverflowException.
    ''' </summary>
    Dim LastRecord1, LastRecord2, LastRecord3, LastRecord4 As Short
    Dim LastRecord5, LastRecord6, LastRecord7 As Short
    ''' <summary>
    ''' korekta starts False and blokuj starts True, before any event handler runs.
    ''' </summary>
    Dim korekta As Boolean = False
    Dim blokuj As Boolean = True
End Class
