' Stand-in for Microsoft Excel (Microsoft.Office.Interop.Excel), a host program that cannot run here.
' A workbook is a plain tab-separated text sheet (GB2312): Workbooks.Open reads the template's rows,
' Worksheet.Cells(r, c) gets and sets values, SaveAs writes every row. Only the members the project calls.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel
    <ProgId("Excel.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks

        ''' <summary>
        ''' Does nothing here, whereas Excel's Quit closes the Excel application.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(ByVal Filename As String) As Workbook
            Return New Workbook(Filename)
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New Sheets

        Friend Sub New(ByVal fileName As String)
            Dim sheet As New Worksheet
            Dim r As Integer = 1
            For Each line As String In File.ReadAllLines(fileName, Text.Encoding.GetEncoding("gb2312"))
                Dim cells() As String = line.Split(CChar(vbTab))
                For c As Integer = 1 To cells.Length
                    If cells(c - 1) <> "" Then sheet.Cells(r, c) = cells(c - 1)
                Next
                r += 1
            Next
            Worksheets.Add(sheet)
        End Sub

        Public Sub SaveAs(ByVal Filename As String)
            Dim sheet As Worksheet = Worksheets(1)
            Dim lines As New List(Of String)
            For r As Integer = 1 To sheet.LastRow
                Dim cells As New List(Of String)
                For c As Integer = 1 To sheet.LastCol
                    cells.Add(sheet.Value(r, c))
                Next
                lines.Add(String.Join(vbTab, cells))
            Next
            File.WriteAllLines(Filename, lines, Text.Encoding.GetEncoding("gb2312"))
        End Sub

        ''' <summary>
        ''' Does nothing here, whereas Excel's Close closes the workbook.
        ''' </summary>
        Public Sub Close()
        End Sub
    End Class

    Public Class Sheets
        Inherits List(Of Worksheet)

        ''' <summary>Sheets are numbered from 1.</summary>
        Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As Worksheet
            Get
                Return MyBase.Item(index - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly values As New Dictionary(Of Point, String)
        Public ReadOnly Property Cells As Range

        Public Sub New()
            Cells = New Range(Me, 0, 0)
        End Sub

        Friend Function Value(ByVal r As Integer, ByVal c As Integer) As String
            Dim v As String = Nothing
            Return If(values.TryGetValue(New Point(c, r), v), v, "")
        End Function

        Friend Sub SetValue(ByVal r As Integer, ByVal c As Integer, ByVal v As Object)
            values(New Point(c, r)) = CStr(v)
        End Sub

        Friend Function LastRow() As Integer
            Return If(values.Count = 0, 0, values.Keys.Max(Function(p) p.Y))
        End Function

        Friend Function LastCol() As Integer
            Return If(values.Count = 0, 0, values.Keys.Max(Function(p) p.X))
        End Function

        ''' <summary>The block between two cells; a text sheet keeps merged cells as they are.</summary>
        Public Function Range(ByVal Cell1 As Range, ByVal Cell2 As Range) As Range
            ' Returns only Cell1 here, whereas Excel returns the whole block from Cell1 to Cell2.
            Return Cell1
        End Function
    End Class

    ''' <summary>A cell (or, for Worksheet.Cells, the whole sheet indexed by row and column).</summary>
    Public Class Range
        Private ReadOnly sheet As Worksheet
        Private ReadOnly row As Integer
        Private ReadOnly col As Integer

        Friend Sub New(ByVal sheet As Worksheet, ByVal row As Integer, ByVal col As Integer)
            Me.sheet = sheet
            Me.row = row
            Me.col = col
        End Sub

        Default Public Property Item(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Object
            Get
                Return New Range(sheet, RowIndex, ColumnIndex)
            End Get
            Set(ByVal value As Object)
                sheet.SetValue(RowIndex, ColumnIndex, value)
            End Set
        End Property

        ''' <summary>
        ''' Does nothing here, whereas Excel merges the range's cells into one.
        ''' </summary>
        Public Sub Merge()
        End Sub
    End Class
End Namespace
