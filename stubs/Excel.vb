' Stand-in for Excel's automation object, which needs Excel installed: the late-bound members that
' Exportar_Excel and Exportar_Excel1 call. It keeps the cell values and, at saveas, writes them
' through MiniExcel to a real .xlsx, each value in the row and column that the program set.
Imports System.Runtime.InteropServices
Imports MiniExcelLibs

<ProgId("Excel.Application")>
Public Class ExcelApplication
    Public ReadOnly Property WorkBooks As ExcelApplication
        Get
            Return Me
        End Get
    End Property

    Public Function Add() As ExcelWorkbook
        Return New ExcelWorkbook
    End Function

    Public Sub Quit()
    End Sub
End Class

Public Class ExcelWorkbook
    Private ReadOnly sheet As New ExcelWorksheet

    Public Function WorkSheets(ByVal index As Integer) As ExcelWorksheet
        Return sheet
    End Function

    Public Sub SaveAs(ByVal path As String)
        Dim table As New DataTable
        For Each cell As ExcelCell In sheet.CellsSet.Values
            While table.Columns.Count < cell.Column
                table.Columns.Add(Nothing, GetType(Object))
            End While
            While table.Rows.Count < cell.Row
                table.Rows.Add()
            End While
            table.Rows(cell.Row - 1)(cell.Column - 1) = If(cell.Value, DBNull.Value)
        Next
        MiniExcel.SaveAs(path, table, False, overwriteFile:=True)
    End Sub
End Class

Public Class ExcelWorksheet
    Friend ReadOnly CellsSet As New Dictionary(Of String, ExcelCell)

    Public Function Cells(ByVal row As Integer, ByVal column As Integer) As ExcelCell
        Dim key As String = row & "," & column
        If Not CellsSet.ContainsKey(key) Then CellsSet(key) = New ExcelCell With {.Row = row, .Column = column}
        Return CellsSet(key)
    End Function
End Class

Public Class ExcelCell
    Friend Row, Column As Integer
    Public Property Value As Object
End Class
