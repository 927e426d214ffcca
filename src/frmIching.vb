' Declares a Windows Forms form: its controls, the private fields its methods share, a Dispose
' override and a constructor. The constructor calls InitializeComponent to create the controls.
' Each control is held in a Friend WithEvents field, so handler methods can attach to it through
' Handles clauses. The remaining private fields are plain instance state that lives as long as the
' form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmIching
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose always runs, even if disposing the component
        ' container throws, so the form's own window and base resources are still released.
        Try
            ' The container is only disposed on an explicit Dispose call, when disposing is True.
            ' The Nothing check is needed because the field has no initializer and stays Nothing
            ' until something assigns it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents binds any Handles clauses to whatever control the field currently holds.
    ''' Assigning a different control moves those handlers to it, and the fields stay Nothing until
    ''' InitializeComponent runs.
    ''' </summary>
    Friend WithEvents lblPytanie As System.Windows.Forms.Label
    Friend WithEvents txtPytanie As System.Windows.Forms.TextBox
    Friend WithEvents panWynik As System.Windows.Forms.Panel
    Friend WithEvents fraWynik6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSuma6 As System.Windows.Forms.TextBox
    Friend WithEvents txt17 As System.Windows.Forms.TextBox
    Friend WithEvents txt16 As System.Windows.Forms.TextBox
    Friend WithEvents txt15 As System.Windows.Forms.TextBox
    Friend WithEvents fraWynik5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSuma5 As System.Windows.Forms.TextBox
    Friend WithEvents txt14 As System.Windows.Forms.TextBox
    Friend WithEvents txt13 As System.Windows.Forms.TextBox
    Friend WithEvents txt12 As System.Windows.Forms.TextBox
    Friend WithEvents fraWynik4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSuma4 As System.Windows.Forms.TextBox
    Friend WithEvents txt11 As System.Windows.Forms.TextBox
    Friend WithEvents txt10 As System.Windows.Forms.TextBox
    Friend WithEvents txt9 As System.Windows.Forms.TextBox
    Friend WithEvents fraWynik3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSuma3 As System.Windows.Forms.TextBox
    Friend WithEvents txt8 As System.Windows.Forms.TextBox
    Friend WithEvents txt7 As System.Windows.Forms.TextBox
    Friend WithEvents txt6 As System.Windows.Forms.TextBox
    Friend WithEvents fraWynik2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSuma2 As System.Windows.Forms.TextBox
    Friend WithEvents txt5 As System.Windows.Forms.TextBox
    Friend WithEvents txt4 As System.Windows.Forms.TextBox
    Friend WithEvents txt3 As System.Windows.Forms.TextBox
    Friend WithEvents fraWynik1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSuma1 As System.Windows.Forms.TextBox
    Friend WithEvents txt2 As System.Windows.Forms.TextBox
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents txt0 As System.Windows.Forms.TextBox
    Friend WithEvents fraMoneta3 As System.Windows.Forms.GroupBox
    Friend WithEvents optReszka3 As System.Windows.Forms.RadioButton
    Friend WithEvents optOrzel3 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can read and change
    ''' these controls directly without marshalling through Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents fraMoneta1 As System.Windows.Forms.GroupBox
    Friend WithEvents optReszka1 As System.Windows.Forms.RadioButton
    Friend WithEvents optOrzel1 As System.Windows.Forms.RadioButton
    Friend WithEvents fraMoneta2 As System.Windows.Forms.GroupBox
    Friend WithEvents optOrzel2 As System.Windows.Forms.RadioButton
    Friend WithEvents optReszka2 As System.Windows.Forms.RadioButton
    Friend WithEvents panLodygi As System.Windows.Forms.Panel
    Friend WithEvents txtLodygi2 As System.Windows.Forms.TextBox
    Friend WithEvents fraLiczenie As System.Windows.Forms.GroupBox
    Friend WithEvents txtSuma0 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox3 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox2 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lblHex As System.Windows.Forms.Label
    Friend WithEvents lblHeksagram As System.Windows.Forms.Label
    Friend WithEvents txtLodygi1 As System.Windows.Forms.TextBox
    Friend WithEvents panMonety As System.Windows.Forms.Panel
    Friend WithEvents imgMoneta1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta0 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta16 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta17 As System.Windows.Forms.PictureBox

    Private zet0 As Integer
    Private zet1 As Integer
    Private bw As String
    Private wyraz As String
    Private wyraz1 As String
    Private wyraz2 As String
    Private wej As Boolean
    ''' <summary>
    ''' VB array declarations give the upper bound, so this array has seven elements, indices 0
    ''' through 6, and k(3) below has four, indices 0 through 3.
    ''' </summary>
    Private d(6) As Byte
    ''' <summary>
    ''' Byte fields hold only 0 to 255. With VB's default integer overflow checking, assigning a
    ''' result outside that range, such as 255 + 1, raises an OverflowException instead of wrapping
    ''' to 0.
    ''' </summary>
    Private i, ij, ik1, ik2 As Byte
    Private k(3) As Byte
    Private k1, k2 As Byte
    Private l, li, lj, lk, lp As Byte

    ''' <summary>
    ''' InitializeComponent has to run before any control field is used, since every WithEvents
    ''' field is Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
