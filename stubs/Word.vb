' Stand-in for Microsoft Word (ProgId "Word.Application", types Microsoft.Office.Interop.Word), which
' this machine can't have. CreateObject("Word.Application") finds Application by its ProgId. It has
' only the members that frmSpisImion.Analiza.vb, frmSpisImion.ListyImion.vb and frmEdytor.vb call. A document keeps
' the text written into it, each piece with the font it was written in, and its tables; SaveAs and
' Close write it into the file named, as plain text (a table row is one line, its cells split by tabs).
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Global.Microsoft.Office.Interop.Word

    <ProgId("Word.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean
        Public Property ActiveDocument As Document
        Public ReadOnly Property Documents As Documents

        Public Sub New()
            Documents = New Documents(Me)
        End Sub
    End Class

    Public Class Documents
        Private ReadOnly aplikacja As Application

        Friend Sub New(ByVal aplikacja As Application)
            Me.aplikacja = aplikacja
        End Sub

        Public Function Add() As Document
            aplikacja.ActiveDocument = New Document
            Return aplikacja.ActiveDocument
        End Function
    End Class

    Public Class Document
        ' Fragmenty tekstu i tabele w kolejności zapisu
        Friend ReadOnly części As New List(Of Object)
        ' Czcionka tekstu dopisywanego na końcu dokumentu
        Friend ReadOnly czcionka As New Font
        Private plik As String
        Public ReadOnly Property Content As Range
        Public ReadOnly Property Tables As Tables

        Public Sub New()
            Content = New Range(Me)
            Tables = New Tables(Me)
        End Sub

        Friend Sub Dopisz(ByVal tekst As String)
            części.Add(New Fragment With {.tekst = tekst, .czcionka = czcionka.Kopia()})
        End Sub

        Public Sub SaveAs(ByVal FileName As Object, Optional ByVal FileFormat As Object = Nothing)
            plik = FileName
            Zapisz()
        End Sub

        ''' <summary>
        ''' With alerts off Word saves the changes made since SaveAs when the document is closed.
        ''' </summary>
        Public Sub Close()
            If plik <> Nothing Then Zapisz()
        End Sub

        Private Sub Zapisz()
            Dim tekst As New StringBuilder
            For Each część In części
                If TypeOf część Is Table Then
                    tekst.Append(DirectCast(część, Table).Wiersze())
                Else
                    tekst.Append(DirectCast(część, Fragment).tekst)
                End If
            Next
            File.WriteAllText(plik, tekst.ToString)
        End Sub
    End Class

    ' Tekst zapisany w dokumencie razem z jego czcionką
    Friend Class Fragment
        Friend tekst As String
        Friend czcionka As Font
    End Class

    Public Class Font
        Public Property Name As String
        Public Property Size As Single
        Public Property Bold As Boolean
        Public Property Italic As Boolean
        Public Property Underline As Boolean

        Friend Function Kopia() As Font
            Return DirectCast(MemberwiseClone(), Font)
        End Function
    End Class

    Public Class Paragraphs
        Private ReadOnly dokument As Document

        Friend Sub New(ByVal dokument As Document)
            Me.dokument = dokument
        End Sub

        Public Function Add() As Paragraph
            Return New Paragraph With {.Range = New Range(dokument)}
        End Function
    End Class

    Public Class Paragraph
        Public Property Range As Range
    End Class

    ''' <summary>
    ''' The end of a document, where text set is added in the font set; or one cell of a table, whose
    ''' text reads back with Word's two-character end-of-cell mark; or a whole table (Cells, Rows).
    ''' </summary>
    Public Class Range
        Private ReadOnly dokument As Document
        Private ReadOnly komórka As Cell
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property Cells As New Cells
        Public ReadOnly Property Rows As New Rows

        Friend Sub New(ByVal dokument As Document)
            Me.dokument = dokument
            Font = dokument.czcionka
        End Sub

        Friend Sub New(Optional ByVal komórka As Cell = Nothing)
            Me.komórka = komórka
        End Sub

        Public ReadOnly Property Paragraphs As Paragraphs
            Get
                Return New Paragraphs(dokument)
            End Get
        End Property

        Public Property Text As String
            Get
                If komórka IsNot Nothing Then Return komórka.tekst & vbCr & Chr(7)
                Return ""
            End Get
            Set(ByVal value As String)
                If komórka IsNot Nothing Then
                    komórka.tekst = value
                Else
                    dokument.Dopisz(value)
                End If
            End Set
        End Property

        Public Sub InsertParagraphAfter()
            dokument.Dopisz(vbCrLf)
        End Sub
    End Class

    Public Class Tables
        Private ReadOnly dokument As Document

        Friend Sub New(ByVal dokument As Document)
            Me.dokument = dokument
        End Sub

        ' The table goes at the end of the document, where Range is.
        Public Function Add(ByVal Range As Range, ByVal NumRows As Integer, ByVal NumColumns As Integer) As Table
            Add = New Table(NumRows, NumColumns)
            dokument.części.Add(Add)
        End Function
    End Class

    Public Class Table
        Private ReadOnly komórki(,) As Cell
        Public ReadOnly Property Range As New Range
        Public ReadOnly Property Borders As New Borders
        Public ReadOnly Property Rows As New Rows
        Public ReadOnly Property Columns As New Columns
        Public Property LeftPadding As Single
        Public Property TopPadding As Single

        Friend Sub New(ByVal wiersze As Integer, ByVal kolumny As Integer)
            ReDim komórki(wiersze - 1, kolumny - 1)
            For w As Integer = 0 To wiersze - 1
                For k As Integer = 0 To kolumny - 1
                    komórki(w, k) = New Cell
                Next
            Next
        End Sub

        Public Function Cell(ByVal Row As Integer, ByVal Column As Integer) As Cell
            Return komórki(Row - 1, Column - 1)
        End Function

        Friend Function Wiersze() As String
            Dim tekst As New StringBuilder
            For w As Integer = 0 To komórki.GetUpperBound(0)
                For k As Integer = 0 To komórki.GetUpperBound(1)
                    tekst.Append(komórki(w, k).tekst & If(k < komórki.GetUpperBound(1), vbTab, vbCrLf))
                Next
            Next
            Return tekst.ToString
        End Function
    End Class

    Public Class Cell
        Friend tekst As String = ""
        Public ReadOnly Property Range As Range
        Public Property Width As Single
        Public Property LeftPadding As Single

        Friend Sub New()
            Range = New Range(Me)
        End Sub
    End Class

    Public Class Cells
        Public Property Height As Single
        Public Property Width As Single
    End Class

    Public Class Rows
        Public Property Height As Single
    End Class

    Public Class Columns
        Public Property Width As Single
    End Class

    Public Class Borders
        Public Property Enable As Boolean
    End Class

End Namespace
