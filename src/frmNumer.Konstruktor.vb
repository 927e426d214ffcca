Option Explicit On
Partial Public Class frmNumer
  Inherits System.Windows.Forms.Form
  ''' <summary>
  ''' VB array bounds give the highest index, so cel(15) holds 16 elements (0 to 15). The same holds
  ''' for every array declared below.
  ''' </summary>
  Dim cel(15) As Integer
  Dim peks(4) As Integer
  Dim xmant(9), ymant(9) As Single
  ''' <summary>
  ''' Two bounds give 16 rows by 333 columns, with indexes 0..15 and 0..332.
  ''' </summary>
  Dim doskoewent(15, 332) As String
  Dim dureacel(9) As String
  Dim maxmant(9) As String
  Dim osoba1num(7) As String
  Dim osoba2num(7) As String
  Dim poziodzial(3) As String
  Dim szablon(3) As String
  Dim tabzgo(9, 9) As String
  Dim wyrazPE(4) As String
  Dim wyrnum(9) As String
  Dim z1mant(9) As String
  Dim z3mant(9) As String

  Private a1(9) As Short
  Private a2(9) As Short
  Private blokuj As Boolean = True

  ''' <summary>
  ''' Entry i here pairs with entry i of lblCyfra: nine entries, indexed 0 to 8. Keep both lists in
  ''' the same order.
  ''' </summary>
  Dim txtWibra() As TextBox
  Dim lblCyfra() As Label

  Public Sub New()
    MyBase.New()
    InitializeComponent()
    txtWibra = New TextBox() {txtWibra0, txtWibra1, txtWibra2, txtWibra3, txtWibra4, txtWibra5, txtWibra6, txtWibra7, txtWibra8}
    lblCyfra = New Label() {lblCyfra0, lblCyfra1, lblCyfra2, lblCyfra3, lblCyfra4, lblCyfra5, lblCyfra6, lblCyfra7, lblCyfra8}
    ' The parent is set before the window exists: under Mono, setting it in Load makes the window
    ' anew and leaves the first one on screen, which still sends messages after the form is closed.
    ' Load's own assignment then changes nothing.
    MdiParent = frmEzo
  End Sub

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
    ' Finally lets the base form release its resources even if a component throws while disposing.
    Try
      ' Components are released only on an explicit dispose, not on the finalizer path, where
      ' managed objects may already be gone.
      If Disposing AndAlso Not components Is Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(Disposing)
    End Try
  End Sub
End Class
