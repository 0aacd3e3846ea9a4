' Stand-in for Excel, which the program drives through CreateObject("Excel.Application"). There
' is no Excel and no COM here: CreateObject makes this class by its ProgId. Only the members the
' program calls. The template file is not read. When the application is made visible, the filled
' cells of each sheet are written to a text file in <temp>/ActuatorSizing/, one "row,column<TAB>value"
' line a cell, so the sheet can be read.
Imports System.Collections.Generic
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("Excel.Application")>
Public Class ExcelApplication
    Private ReadOnly books As New ExcelWorkbooks
    Private shown As Boolean

    Public ReadOnly Property Workbooks As Object
        Get
            Return books
        End Get
    End Property

    Public Property Visible As Boolean
        Get
            Return shown
        End Get
        Set(ByVal value As Boolean)
            shown = value
            If value Then
                For Each book In books.Opened
                    book.Sheet.WriteOut()
                Next
            End If
        End Set
    End Property

    ' Closes every workbook still open; a closed book is never written out.
    Public Sub Quit()
        books.Opened.Clear()
    End Sub
End Class

Public Class ExcelWorkbooks
    Friend ReadOnly Opened As New List(Of ExcelWorkbook)

    Public Function Add(Optional ByVal Template As Object = Nothing) As Object
        Dim book As New ExcelWorkbook With {.Owner = Me}
        Opened.Add(book)
        Return book
    End Function
End Class

Public Class ExcelWorkbook
    Friend ReadOnly Sheet As New ExcelWorksheet
    Friend Owner As ExcelWorkbooks

    Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
        Owner.Opened.Remove(Me)
    End Sub

    Public ReadOnly Property ActiveSheet As Object
        Get
            Return Sheet
        End Get
    End Property
End Class

Public Class ExcelWorksheet
    Private ReadOnly filled As New SortedDictionary(Of Long, ExcelRange)
    Private ReadOnly shapes As New Dictionary(Of String, ExcelPicture)(StringComparer.OrdinalIgnoreCase)
    Private locked As Boolean

    Public Property Cells(ByVal row As Integer, ByVal col As Integer) As Object
        Get
            Dim key As Long = CLng(row) * 100000 + col
            If Not filled.ContainsKey(key) Then filled(key) = New ExcelRange With {.Row = row, .Column = col}
            Return filled(key)
        End Get
        Set(ByVal value As Object)
            DirectCast(Cells(row, col), ExcelRange).Value = value
        End Set
    End Property

    Public Function Pictures(ByVal name As String) As Object
        If Not shapes.ContainsKey(name) Then shapes(name) = New ExcelPicture
        Return shapes(name)
    End Function

    Public Sub Protect(Optional ByVal DrawingObjects As Object = Nothing, Optional ByVal Contents As Object = Nothing, Optional ByVal Scenarios As Object = Nothing, Optional ByVal Password As Object = Nothing)
        locked = True
    End Sub

    Public Sub Unprotect(Optional ByVal Password As Object = Nothing)
        locked = False
    End Sub

    Friend Sub WriteOut()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "ActuatorSizing")
        Directory.CreateDirectory(folder)
        Dim lines As New List(Of String)
        For Each cell In filled.Values
            If cell.Value IsNot Nothing Then lines.Add(cell.Row & "," & cell.Column & vbTab & cell.Value.ToString())
        Next
        For Each pic In shapes
            If pic.Value.Visible Then lines.Add("picture" & vbTab & pic.Key)
        Next
        If locked Then lines.Add("protected")
        File.WriteAllLines(Path.Combine(folder, "sheet-" & DateTime.Now.ToString("yyyyMMdd-HHmmss-fffffff") & ".txt"), lines)
    End Sub
End Class

Public Class ExcelRange
    Friend Row, Column As Integer
    Public Property Value As Object
    Public ReadOnly Property Font As New ExcelFont
End Class

Public Class ExcelFont
    Public Property Color As Object
End Class

Public Class ExcelPicture
    Public Property Visible As Boolean = True
End Class
