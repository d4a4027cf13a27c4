' Stand-in for the Microsoft ACE OLE DB provider, which is Windows only: the connection and adapter
' that Form1.cag uses, reading one sheet of an .xlsx workbook through MiniExcel.
Imports MiniExcelLibs

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly DataSource As String

        Public Sub New(ByVal connectionString As String)
            For Each part As String In connectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso pair(0).Trim().Equals("data source", StringComparison.OrdinalIgnoreCase) Then
                    DataSource = pair(1).Trim()
                End If
            Next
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

        ' HDR=YES: the sheet's first row gives the column names.
        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Using stream As IO.Stream = IO.File.OpenRead(connection.DataSource)
                Dim name As String = MiniExcel.GetSheetNames(stream).First(Function(n) n.Equals(sheet, StringComparison.OrdinalIgnoreCase))
                Dim table As DataTable = MiniExcel.QueryAsDataTable(stream, True, name)
                dataSet.Tables.Add(table)
                Return table.Rows.Count
            End Using
        End Function
    End Class

End Namespace
