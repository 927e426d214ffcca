' Declares the fields and lifetime code for a Windows Forms child window. The constructor builds
' the controls and attaches the form to frmEzo as its MDI parent, and Dispose releases the
' component container before handing off to the base form. Most fields are numbered picture boxes
' and labels, plus five data grid columns, all declared WithEvents. A few private fields hold a
' key code, two strings and Excel interop references, and the ClsExcel and ClsWord aliases shorten
' the interop namespaces.
Imports ClsExcel = Microsoft.Office.Interop.Excel
Imports ClsWord = Microsoft.Office.Interop.Word
Imports System.Math
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmArch_Karty
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run first, because the control fields below stay Nothing until
    ''' the designer setup assigns them.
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
        ' The Finally block makes the base Form dispose run even when disposing the container
        ' throws, so the form's own resources are still released.
        Try
            ' Managed components are disposed only when disposing is True, which is an explicit
            ' Dispose call and not finalization. The container can be Nothing, hence the check.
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
    ''' WithEvents lets a method with a Handles clause naming one of these controls receive its
    ''' events, so renaming a field breaks those clauses. This series declares only indexes 0, 2 and
    ''' 3.
    ''' </summary>
    Friend WithEvents ImgTarot2 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot3 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTarot0 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' lblTarot runs 0 to 11, while imgTar and lblTar each cover 0 to 23 but are declared out of
    ''' numeric order. Code that reaches them by name must not rely on declaration order.
    ''' </summary>
    Friend WithEvents lblTarot11 As System.Windows.Forms.Label
    Friend WithEvents lblTarot10 As System.Windows.Forms.Label
    Friend WithEvents lblTarot9 As System.Windows.Forms.Label
    Friend WithEvents lblTarot8 As System.Windows.Forms.Label
    Friend WithEvents lblTarot7 As System.Windows.Forms.Label
    Friend WithEvents lblTarot6 As System.Windows.Forms.Label
    Friend WithEvents lblTarot5 As System.Windows.Forms.Label
    Friend WithEvents lblTarot4 As System.Windows.Forms.Label
    Friend WithEvents lblTarot3 As System.Windows.Forms.Label
    Friend WithEvents lblTarot2 As System.Windows.Forms.Label
    Friend WithEvents lblTarot1 As System.Windows.Forms.Label
    Friend WithEvents lblTarot0 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents lblTar23 As System.Windows.Forms.Label
    Friend WithEvents imgTar23 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTar11 As System.Windows.Forms.Label
    Friend WithEvents lblTar15 As System.Windows.Forms.Label
    Friend WithEvents imgTar22 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar21 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar20 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar19 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar16 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar15 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar14 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar17 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar12 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar18 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar8 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar9 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar7 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar6 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTar0 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTar21 As System.Windows.Forms.Label
    Friend WithEvents lblTar18 As System.Windows.Forms.Label
    Friend WithEvents lblTar17 As System.Windows.Forms.Label
    Friend WithEvents lblTar16 As System.Windows.Forms.Label
    Friend WithEvents lblTar14 As System.Windows.Forms.Label
    Friend WithEvents lblTar13 As System.Windows.Forms.Label
    Friend WithEvents lblTar12 As System.Windows.Forms.Label
    Friend WithEvents lblTar19 As System.Windows.Forms.Label
    Friend WithEvents lblTar22 As System.Windows.Forms.Label
    Friend WithEvents lblTar20 As System.Windows.Forms.Label
    Friend WithEvents lblTar10 As System.Windows.Forms.Label
    Friend WithEvents lblTar9 As System.Windows.Forms.Label
    Friend WithEvents lblTar8 As System.Windows.Forms.Label
    Friend WithEvents lblTar7 As System.Windows.Forms.Label
    Friend WithEvents lblTar6 As System.Windows.Forms.Label
    Friend WithEvents lblTar5 As System.Windows.Forms.Label
    Friend WithEvents lblTar4 As System.Windows.Forms.Label
    Friend WithEvents lblTar3 As System.Windows.Forms.Label
    Friend WithEvents lblTar2 As System.Windows.Forms.Label
    Friend WithEvents lblTar1 As System.Windows.Forms.Label
    Friend WithEvents lblTar0 As System.Windows.Forms.Label
    ''' <summary>
    ''' These columns belong to a DataGridView that is not among these fields. Because lp is a
    ''' button column, its clicks arrive through the grid's cell click events, not through a Click
    ''' on the column.
    ''' </summary>
    Friend WithEvents lp As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents pytanie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents układkart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents wyblos As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Class-level Dim fields are private just like Private ones, so only this class can read
    ''' keyascii, dewinacja and uklad.
    ''' </summary>
    Private keyascii As Integer
    Dim dewinacja As String
    Dim uklad As String
    ''' <summary>
    ''' Both interop fields are typed through the ClsExcel alias. _Workbook is the interop workbook
    ''' interface, so a workbook obtained from objApp can be stored in objBook.
    ''' </summary>
    Private objApp As ClsExcel.Application
    Private objBook As ClsExcel._Workbook
End Class
