' Stand-in for the Microsoft ACE OLE DB provider, which is Windows only: the connection and adapter
' that Form1.cag uses, reading one sheet of an .xlsx workbook through MiniExcel.
Imports MiniExcelLibs

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly DataSource As String
        Friend ReadOnly HeaderRow As Boolean

        ' As with the provider, the Excel settings (Excel 12.0, IMEX, HDR) count only inside Extended
        ' Properties, and a workbook is not opened without them. HDR=YES, the default, takes the
        ' sheet's first row as column names.
        Public Sub New(ByVal connectionString As String)
            Dim settings As New Common.DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dim properties As New Common.DbConnectionStringBuilder With {.ConnectionString = settings("extended properties")}
            DataSource = settings("data source")
            HeaderRow = Not properties.ContainsKey("hdr") OrElse String.Equals(properties("hdr"), "YES", StringComparison.OrdinalIgnoreCase)
        End Sub

        Public Sub Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly sheet As String
        Private ReadOnly connection As OleDbConnection

        ' Only "select * from[sheet$range]" is understood: the sheet name stands before the "$".
        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Dim start As Integer = selectCommandText.IndexOf("["c) + 1
            sheet = selectCommandText.Substring(start, selectCommandText.IndexOf("$"c, start) - start)
            connection = selectConnection
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Using stream As IO.Stream = IO.File.OpenRead(connection.DataSource)
                Dim name As String = MiniExcel.GetSheetNames(stream).First(Function(n) n.Equals(sheet, StringComparison.OrdinalIgnoreCase))
                Dim table As DataTable = MiniExcel.QueryAsDataTable(stream, connection.HeaderRow, name)
                dataSet.Tables.Add(table)
                Return table.Rows.Count
            End Using
        End Function
    End Class

End Namespace
