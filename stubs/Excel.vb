' Stand-in for Microsoft Excel (ProgId "Excel.Application", types Microsoft.Office.Interop.Excel),
' which this machine can't have. CreateObject("Excel.Application") finds Application by its ProgId.
' It has only the members that frmEzo.ArchiwumExcel.vb (Archiwum -> Excel) calls, and the types that
' frmArch_Karty.vb declares. A workbook has one sheet, which keeps the cells and bold set on it;
' SaveAs writes the sheet into the file named, as plain text (a row is one line, its cells split by
' tabs).
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Global.Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Public Property DisplayAlerts As Boolean
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Add() As _Workbook
            Return New _Workbook
        End Function
    End Class

    Public Class _Workbook
        Private ReadOnly arkusz As New Worksheet

        Public ReadOnly Property Worksheets(ByVal Index As Object) As Worksheet
            Get
                Return arkusz
            End Get
        End Property

        Public Sub SaveAs(ByVal FileName As Object)
            File.WriteAllText(FileName, arkusz.Wiersze())
        End Sub
    End Class

    Public Class Worksheet
        ' Komórki arkusza: X to kolumna, Y to wiersz, od 1
        Friend ReadOnly komórki As New Dictionary(Of Point, Object)
        Friend ReadOnly pogrubione As New HashSet(Of Point)

        ''' <summary>
        ''' Cell1 is one cell ("A1") or a block ("A1:E1"); the program passes no Cell2.
        ''' </summary>
        Public Function Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
            Dim rogi() As String = Split(Cell1, ":")
            Dim róg As Point = Adres(rogi(0)), koniec As Point = Adres(rogi(UBound(rogi)))
            Return New Range(Me, róg, New Size(koniec.X - róg.X + 1, koniec.Y - róg.Y + 1))
        End Function

        Private Shared Function Adres(ByVal a As String) As Point
            Dim kolumna As Integer, i As Integer = 1
            Do While Char.IsLetter(a, i - 1)
                kolumna = kolumna * 26 + Asc(UCase(Mid(a, i, 1))) - 64
                i += 1
            Loop
            Return New Point(kolumna, CInt(Mid(a, i)))
        End Function

        Friend Function Wiersze() As String
            Dim tekst As New StringBuilder
            Dim kolumny As Integer = komórki.Keys.Max(Function(p) p.X)
            For w As Integer = 1 To komórki.Keys.Max(Function(p) p.Y)
                For k As Integer = 1 To kolumny
                    Dim wartość As Object = Nothing
                    komórki.TryGetValue(New Point(k, w), wartość)
                    tekst.Append(wartość & If(k < kolumny, vbTab, vbCrLf))
                Next
            Next
            Return tekst.ToString
        End Function
    End Class

    Public Class Range
        Private ReadOnly arkusz As Worksheet
        Private ReadOnly róg As Point, rozmiar As Size
        Public ReadOnly Property Font As Font

        Friend Sub New(ByVal arkusz As Worksheet, ByVal róg As Point, ByVal rozmiar As Size)
            Me.arkusz = arkusz
            Me.róg = róg
            Me.rozmiar = rozmiar
            Font = New Font(Me)
        End Sub

        Public Function Resize(ByVal RowSize As Object, ByVal ColumnSize As Object) As Range
            Return New Range(arkusz, róg, New Size(ColumnSize, RowSize))
        End Function

        ''' <summary>
        ''' A two-dimensional array fills the range from its first element on; the rest of the
        ''' array is left out.
        ''' </summary>
        Public WriteOnly Property Value As Object
            Set(ByVal value As Object)
                Dim tablica As Array = value
                For w As Integer = 0 To rozmiar.Height - 1
                    For k As Integer = 0 To rozmiar.Width - 1
                        arkusz.komórki(New Point(róg.X + k, róg.Y + w)) = tablica.GetValue(tablica.GetLowerBound(0) + w, tablica.GetLowerBound(1) + k)
                    Next
                Next
            End Set
        End Property

        Friend Sub Pogrub(ByVal tak As Boolean)
            For w As Integer = 0 To rozmiar.Height - 1
                For k As Integer = 0 To rozmiar.Width - 1
                    If tak Then
                        arkusz.pogrubione.Add(New Point(róg.X + k, róg.Y + w))
                    Else
                        arkusz.pogrubione.Remove(New Point(róg.X + k, róg.Y + w))
                    End If
                Next
            Next
        End Sub
    End Class

    Public Class Font
        Private ReadOnly obszar As Range

        Friend Sub New(ByVal obszar As Range)
            Me.obszar = obszar
        End Sub

        Public WriteOnly Property Bold As Boolean
            Set(ByVal value As Boolean)
                obszar.Pogrub(value)
            End Set
        End Property
    End Class

End Namespace
