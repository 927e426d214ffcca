' Declares the state, construction and cleanup of an MDI child form in a designer-generated
' partial class. The constructor builds the controls through InitializeComponent and then attaches
' the window to frmEzo. Many form-level fields are declared as shared state: integer counters,
' Single arrays, fixed-size String tables and Deklar record buffers. Only sb, kod and blokuj get
' starting values. Dispose releases the components container before the base form cleanup.
Option Explicit On


Imports System.ComponentModel 'sort

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmSpisImion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for designer-created components that need disposal; Dispose releases it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Dim i1 As Integer
    Dim i2 As Integer
    Dim i3 As Integer
    Dim ij As Integer
    Dim ik As Integer
    ''' <summary>
    ''' VB array sizes are upper bounds, so each (9) array here has ten slots, indices 0 through 9.
    ''' </summary>
    Dim ilekum(9) As Integer
    Dim ilezas(9) As Integer
    Dim j As Integer
    Dim j1 As Integer
    Dim j2 As Integer
    Dim k As Integer
    Dim k0 As Integer
    Dim ksiazka As Integer
    Dim l As Integer
    Dim LastImie As Integer
    Dim liczba As Integer
    Dim sumsam As Integer
    Dim sumspg As Integer
    Dim suma As Integer
    Dim sumka As Integer
    Dim X1 As Integer
    Dim X2 As Integer
    Dim x3 As Integer


    Dim oy As Single
    Dim X(9) As Single
    Dim Y(9) As Single
    Dim S(9) As Single


    Dim cykl As Double
    Dim przesun As Double

    Dim blogoslawieni As Boolean
    Dim swieci As Boolean

    Dim alfabet As String
    Dim fal(19) As String
    Dim falword(19) As String
    Dim fala As String
    Dim falla As String
    Dim fi(20) As String
    Dim ksiega(7) As String
    Dim kum(9) As String
    Dim litera As String
    Dim max(9) As String
    Dim num As String
    Dim poziodzial(3) As String
    Dim poziom As String
    Dim regulka As String
    Dim regulka1 As String
    Dim regulka2 As String
    Dim regulka3 As String
    Dim samogloska As String
    Dim skos As String
    Dim szablon(3) As String
    Dim wela As String
    ''' <summary>
    ''' Upper bound 99 gives 100 entries, 0 to 99.
    ''' </summary>
    Dim wib(99) As String
    Dim wibim(9) As String
    Dim wibword(99) As String
    Dim z1(9) As String
    Dim zas(9) As String

    ''' <summary>
    ''' Upper bound 1200 gives 1201 entries, 0 to 1200.
    ''' </summary>
    Dim imie(1200) As String
    Dim lp As String
    Dim wyrazsam As String
    Dim wyrazkod As String
    Dim wyrazkolor As String
    Dim wyrazAnioł As String
    Dim zapImiona As String
    Dim zapRecord As String
    Dim zapWibracja As String

    ''' <summary>
    ''' Starts as a single space rather than an empty string.
    ''' </summary>
    Dim sb As String = " "
    Dim kod As String = Nothing

    Dim Imiona_tmpNum As Byte
    Dim Bierzmo_tmpNum As Byte
    Dim Imiona_tmp As Deklar.ImionaInfo
    Dim Bierzmo_tmp As Deklar.BierzmoInfo


    Dim spisklik As Boolean


    ''' <summary>
    ''' Starts True when the form is created.
    ''' </summary>
    Dim blokuj As Boolean = True

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events with Handles clauses.
    ''' </summary>
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripImiona As ToolStripComboBox
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigator1 As BindingNavigator
    Friend WithEvents idBK As DataGridViewButtonColumn
    Friend WithEvents ImieBK As DataGridViewTextBoxColumn
    Friend WithEvents WibraBK As DataGridViewTextBoxColumn
    Friend WithEvents SBK As DataGridViewTextBoxColumn

    Public Sub New()
        InitializeComponent()
        ' A child window of frmEzo, set before its window exists: set in Load, it recreates the
        ' window, and under Mono the closed form then still gets the old window's messages.
        MdiParent = My.Forms.frmEzo
    End Sub

    ''' <summary>
    ''' The debugger steps over this method by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base form's Dispose even if disposing the components throws.
        Try
            If disposing AndAlso CObj(components) IsNot "" Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
