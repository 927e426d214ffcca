' Declares a Windows Forms dialog's controls and form-level state, with a constructor that builds
' the controls and a Dispose override that releases them. The controls are a text box, a combo
' box, several labels, six check boxes, two radio buttons and a tooltip. The integer and string
' arrays are created with the form and share a few fixed upper bounds.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPseudonim
	Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtJakość As System.Windows.Forms.TextBox
    Friend WithEvents cboPrzeznaczenie As System.Windows.Forms.ComboBox
    Friend WithEvents lblPodpis As System.Windows.Forms.Label
    Friend WithEvents lblPrzeznaczenie As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents lblLiczby As System.Windows.Forms.Label
	Friend WithEvents lblJakosc As System.Windows.Forms.Label
	Friend WithEvents lblDrogaŻycia As System.Windows.Forms.Label
	''' <summary>
	''' Typed as a Label despite its prefix, so it shows text and cannot be edited.
	''' </summary>
	Friend WithEvents txtDrogaŻycia As System.Windows.Forms.Label
	Friend WithEvents chkAkt6 As System.Windows.Forms.CheckBox
	Friend WithEvents chkAkt5 As System.Windows.Forms.CheckBox
	Friend WithEvents chkAkt4 As System.Windows.Forms.CheckBox
	Friend WithEvents chkAkt3 As System.Windows.Forms.CheckBox
	Friend WithEvents chkAkt2 As System.Windows.Forms.CheckBox
	Friend WithEvents chkAkt1 As System.Windows.Forms.CheckBox
	Friend WithEvents lblPseud As System.Windows.Forms.Label
	Friend WithEvents lblUży As System.Windows.Forms.Label
	Friend WithEvents lblUrz As System.Windows.Forms.Label
	Friend WithEvents lblPse As System.Windows.Forms.Label
	Friend WithEvents optPseudo As System.Windows.Forms.RadioButton
	Friend WithEvents lblPod As System.Windows.Forms.Label
	Friend WithEvents optPodpis As System.Windows.Forms.RadioButton
	Friend WithEvents lblPP As System.Windows.Forms.Label

    ''' <summary>
    ''' An upper bound of 8 gives nine slots, indexed 0 through 8.
    ''' </summary>
    Dim a(8) As Integer
    Dim c(8) As Integer
    Dim celuj As Integer
    Dim da(8) As Integer
    Dim de(8) As Integer
    ''' <summary>
    ''' Upper bound 144 gives 145 slots, matching the other 144-bound arrays.
    ''' </summary>
    Dim ilepis(144) As Integer
    Dim min As Integer
    Dim max As Integer
    Dim ocenka(144) As Integer
    ''' <summary>
    ''' Holds 145 rows of 22 integers.
    ''' </summary>
    Dim pisy(144, 21) As Integer
    Dim wibracja As Integer
    Dim alfabet As String
    Dim dropodprze(144) As String
    Dim klucze As String
    Dim cele As String
    Dim ocena(144) As String
    Dim podpisy(144) As String
    Dim pis(144) As String
    Dim ilePodpisów As Short
    ''' <summary>
    ''' Starts True, while the other Booleans start False.
    ''' </summary>
    Dim blokuj As Boolean = True
    Dim klik As Boolean
    Dim tworz As Boolean

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
