' Holds the designer-managed parts of a Windows Forms form: two labels, a panel, and the columns
' of a grid with one button column and six text columns. It also holds four form-level fields that
' keep their values between event handlers.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmArch_Tarot
    Inherits System.Windows.Forms.Form

    'Wymagane przez Projektanta formularzy systemu Windows
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods on this form bind to these controls' events with Handles clauses.
    ''' </summary>
    Friend WithEvents lblKarta43 As System.Windows.Forms.Label
    Friend WithEvents lblKarta44 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A button column draws each cell as a clickable button instead of an editable text box.
    ''' </summary>
    Friend WithEvents lp As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents pytanie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rozkładkart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents układkart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents losuj As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents autor As System.Windows.Forms.DataGridViewTextBoxColumn

    Dim keyascii As Integer
    Dim rozkład As String
    Dim dewinacja As String
    ''' <summary>
    ''' This starts as True for every new form instance.
    ''' </summary>
    Dim blokuj As Boolean = True

End Class
