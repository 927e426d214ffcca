' Declares the designer-managed half of a Windows Forms dialog: two group boxes, many display
' labels and one DateTimePicker. Each control is a Friend WithEvents field, so Handles clauses
' elsewhere in the partial class can bind to its events, and code in the same assembly can reach
' it. The plain fields at the end are private per-instance state that keeps its values between
' calls and is shared by every method of the form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPodpis
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents fraPodpis As System.Windows.Forms.GroupBox
    Friend WithEvents fraPseudonim As System.Windows.Forms.GroupBox
    Friend WithEvents lblInfo1 As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents lblPseudo0 As System.Windows.Forms.Label
    ''' <summary>
    ''' With lblPseudoA0 and lblPseudoA21 to A23 below, this series covers A0 through A23, 24
    ''' labels, while the D series declares only D0, D22 and D23.
    ''' </summary>
    Friend WithEvents lblPseudoA20 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA19 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA18 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA17 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA16 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA15 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA14 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA13 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA12 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA11 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA10 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA9 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA8 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA7 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA6 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA5 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA4 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA3 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA2 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA1 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA21 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA23 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA22 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoA0 As System.Windows.Forms.Label
    Friend WithEvents lblSamogłoski2 As System.Windows.Forms.Label
    Friend WithEvents lblSamogłoski1 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD0 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD23 As System.Windows.Forms.Label
    Friend WithEvents lblPseudoD22 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisB1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite the txt prefix, these are Labels, so they only display values and the user cannot
    ''' type into them.
    ''' </summary>
    Friend WithEvents txtJakość As System.Windows.Forms.Label
    Friend WithEvents txtPrzyszłość As System.Windows.Forms.Label
    Friend WithEvents txtObecnyPodpis As System.Windows.Forms.Label
    Friend WithEvents txtDrogaŻycia As System.Windows.Forms.Label
    Friend WithEvents lblJakość As System.Windows.Forms.Label
    Friend WithEvents lblPodpisik As System.Windows.Forms.Label
    Friend WithEvents txtOczekiwana As System.Windows.Forms.Label
    Friend WithEvents txtObecna As System.Windows.Forms.Label
    Friend WithEvents lblPodpis2 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisA9 As System.Windows.Forms.Label
    Friend WithEvents lblPodpisB9 As System.Windows.Forms.Label
    Friend WithEvents lblData As System.Windows.Forms.Label
    ''' <summary>
    ''' The only control in this list that takes user input.
    ''' </summary>
    Friend WithEvents Data As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblPodpisC9 As System.Windows.Forms.Label
    Friend WithEvents lblPrzeznaczenie As System.Windows.Forms.Label

    ''' <summary>
    ''' In VB one As clause types every name in the list, so all nine are Integer, and as
    ''' class-level Dim fields they start at 0.
    ''' </summary>
    Dim ij, j, lo, l1, l2, l3, k0, k1, k2 As Integer
    ''' <summary>
    ''' Holds only 0 to 255; under VB's default overflow checking, assigning a value outside that
    ''' range throws.
    ''' </summary>
    Dim k3 As Byte
    Dim sugerowanaSam As Long
    Dim klik As Boolean

    ''' <summary>
    ''' Starts as Nothing, not an empty string, until first assigned.
    ''' </summary>
    Dim alfasam As String

End Class
