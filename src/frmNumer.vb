' Declares the state of a Windows Forms form: the designer-made controls and the form-level
' working variables that the class's methods share. Because the class is Partial, every field here
' is visible to all parts of the class. The controls are declared WithEvents so that methods with
' Handles clauses can receive their events. Class-level Dim fields are Private and keep their
' values for the lifetime of the form instance.
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNumer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' IContainer follows the designer pattern, which holds non-control components so they are
    ''' disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend makes each control reachable from other code in the same assembly. WithEvents lets
    ''' Handles clauses bind event handlers to whatever instance the field currently holds.
    ''' </summary>
    Friend WithEvents txtWibra6I As System.Windows.Forms.TextBox
    Friend WithEvents txtWibra5I As System.Windows.Forms.TextBox
    Friend WithEvents txtPłećI As System.Windows.Forms.TextBox
    Friend WithEvents txtWibra4I As System.Windows.Forms.TextBox
    ''' <summary>
    ''' DataI and DzienTygodniaI are the form's two DateTimePicker controls, and they are separate
    ''' instances.
    ''' </summary>
    Friend WithEvents DataI As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtWibra3I As System.Windows.Forms.TextBox
    Friend WithEvents txtWibra2I As System.Windows.Forms.TextBox
    Friend WithEvents txtWibra1I As System.Windows.Forms.TextBox
    Friend WithEvents lblCyfra7I As System.Windows.Forms.Label
    Friend WithEvents lblCyfra6I As System.Windows.Forms.Label
    Friend WithEvents lblCyfra5I As System.Windows.Forms.Label
    Friend WithEvents lblCyfra4I As System.Windows.Forms.Label
    Friend WithEvents lblImie1I As System.Windows.Forms.Label
    Friend WithEvents lblWibracjeI As System.Windows.Forms.Label
    Friend WithEvents lblImie2I As System.Windows.Forms.Label
    Friend WithEvents lblCyfra3I As System.Windows.Forms.Label
    Friend WithEvents lblCyfra2I As System.Windows.Forms.Label
    Friend WithEvents lblCyfra1I As System.Windows.Forms.Label
    Friend WithEvents txtWibra0I As System.Windows.Forms.TextBox
    Friend WithEvents DzienTygodniaI As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCyfra0I As System.Windows.Forms.Label
    ''' <summary>
    ''' fraBierzmowanie, fraBierzmo and fraImiona are GroupBox containers. Radio buttons placed
    ''' inside the same container are mutually exclusive.
    ''' </summary>
    Friend WithEvents fraBierzmowanie As System.Windows.Forms.GroupBox
    Friend WithEvents txtImię2I As System.Windows.Forms.TextBox
    Friend WithEvents txtImię1I As System.Windows.Forms.TextBox
    Friend WithEvents fraBierzmo As System.Windows.Forms.GroupBox
    Friend WithEvents chkŚwięci As System.Windows.Forms.CheckBox
    Friend WithEvents chkBłogo As System.Windows.Forms.CheckBox
    Friend WithEvents txtLiczby As System.Windows.Forms.TextBox
    Friend WithEvents cboCele As System.Windows.Forms.ComboBox
    Friend WithEvents lblCele As System.Windows.Forms.Label
    Friend WithEvents lblBierzmo As System.Windows.Forms.Label
    Friend WithEvents lblPseudonim2 As System.Windows.Forms.Label
    Friend WithEvents lblPseudonim1 As System.Windows.Forms.Label
    Friend WithEvents txtNazwiskoM As System.Windows.Forms.TextBox
    Friend WithEvents lblNazwiskoM As System.Windows.Forms.Label
    Friend WithEvents fraImiona As System.Windows.Forms.GroupBox
    Friend WithEvents optPrzeglądBazy As System.Windows.Forms.RadioButton
    Friend WithEvents optDobierzBierzmo As System.Windows.Forms.RadioButton
    Friend WithEvents txtNazwiskoI As System.Windows.Forms.TextBox
    Friend WithEvents lblNazwiskoI As System.Windows.Forms.Label
    Friend WithEvents chkUży2M As System.Windows.Forms.CheckBox
    Friend WithEvents chkUży1M As System.Windows.Forms.CheckBox
    Friend WithEvents lblUżyM As System.Windows.Forms.Label
    Friend WithEvents chkUży3I As System.Windows.Forms.CheckBox
    Friend WithEvents chkUży2I As System.Windows.Forms.CheckBox
    Friend WithEvents chkUży1I As System.Windows.Forms.CheckBox
    Friend WithEvents lblUżywaneI As System.Windows.Forms.Label
    Friend WithEvents optMarsylianski As System.Windows.Forms.RadioButton
    Friend WithEvents chkNazw2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNazw1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDataUr As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' These numeric fields start at zero when the form is constructed. They are then read and
    ''' written across calls, so a value set in one event is still present in the next.
    ''' </summary>
    Dim BierzmoRecord As Integer
    Dim Cele1 As Integer
    Dim Cele2 As Integer
    Dim d1 As Integer
    Dim d2 As Integer
    Dim h4 As Integer
    Dim h5 As Integer
    Dim h6 As Integer
    Dim ha As Integer
    Dim i1 As Integer
    Dim i2 As Integer
    Dim l3 As Integer
    Dim l4 As Integer
    Dim l5 As Integer
    Dim l6 As Integer
    Dim l7 As Integer
    Dim liczba As Integer
    Dim LiczbaDuszy1 As Integer
    Dim LiczbaDuszy2 As Integer
    Dim LiczbaRealizacji1 As Integer
    Dim LiczbaRealizacji2 As Integer
    Dim m1 As Integer
    Dim m2 As Integer
    Dim max As Integer
    Dim min As Integer
    Dim n6 As Integer
    Dim n7 As Integer
    Dim n8 As Integer
    Dim ni1 As Integer
    Dim ni2 As Integer
    Dim Przeznaczenie1 As Integer
    Dim Y1 As Integer
    Dim Y2 As Integer
    Dim Żywioł As Integer
    ''' <summary>
    ''' Short holds values from -32768 to 32767, so results stored here must stay within that range.
    ''' </summary>
    Dim DrogaŻycia1 As Short
    Dim DrogaŻycia2 As Short
    ''' <summary>
    ''' Byte holds only 0 to 255. With default overflow checking, assigning 256 or -1 raises an
    ''' OverflowException.
    ''' </summary>
    Dim Imiona_kNum As Byte
    Dim Imiona_mNum As Byte
    ''' <summary>
    ''' String fields start as Nothing rather than holding text. Calling a member such as .Length
    ''' before assignment throws a NullReferenceException.
    ''' </summary>
    Dim alfabet As String
    Dim celle As String
    Dim databior As String
    Dim karmi1 As String
    Dim karmi2 As String
    Dim litera As String
    Dim mistr1 As String
    Dim mistr2 As String
    Dim szcze1 As String
    Dim szcze2 As String

#Region "Deklaracje zmiennych frmNumer"
    Dim k As Short 'kontrola przegladania bazy
    Dim yb As Integer 'bierzmo-rok
    Dim mb As Integer 'bierzmo-miesiac
    Dim db As Integer 'bierzmo-dzien
    Dim wk1 As Short 'ilosc liter 1 imienia
    Dim wk2 As Short 'ilosc liter 2 imienia
    ''' <summary>
    ''' wksort starts as False until some method sets it.
    ''' </summary>
    Dim wksort As Boolean
    Dim num As String 'numer rekordu osoby wybranej z cboNumer: "[n"
    ''' <summary>
    ''' num1 and g1 are Short and start at zero.
    ''' </summary>
    Dim num1 As Short
    Dim g1 As Short
    Dim NazwiskoC As String 'nazwisko używane na karcie indywidualnej
    ''' <summary>
    ''' The name lists (1 name, 2 number) and confirmation name lists (1 name, 2 number, 3 ranga:
    ''' "s" saint, "b" blessed) read in frmNumer_Load; row i is record i of the file, row 0 is empty.
    ''' </summary>
    Dim imie_m(,), imie_k(,) As String
    ''' <summary>
    ''' These arrays are declared without bounds, so they are Nothing until ReDim or an assignment
    ''' creates them. Indexing them before that throws a NullReferenceException.
    ''' </summary>
    Dim bierz_m(,), bierz_k(,) As String
    ''' <summary>
    ''' As Short fields, these counts start at zero and cannot exceed 32767.
    ''' </summary>
    Dim LastImb As Short 'ilość imion bierzmowania męskich
    Dim LastIkb As Short 'ilość imion bierzmowania żeńskich

#End Region

End Class
