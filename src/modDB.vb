'数据访问：值一律作为 ? 参数
Module modDB
    Private Function funCommand(strSql As String, oParam() As Object) As Odbc.OdbcCommand
        ' Each command gets its own new, unopened connection, so every caller must open it and
        ' release it.
        funCommand = New Odbc.OdbcCommand(strSql, New Odbc.OdbcConnection(My.Settings.ConnectionString))
        For Each o As Object In oParam
            ' ODBC binds parameters by position, so the values must follow the order of the ?
            ' placeholders in the SQL.
            funCommand.Parameters.AddWithValue("", o)
        Next
    End Function

    Public Function funGetTable(strSql As String, ParamArray oParam() As Object) As DataTable
        funGetTable = New DataTable
        ' Fill opens the closed connection itself and closes it again afterwards.
        Call New Odbc.OdbcDataAdapter(funCommand(strSql, oParam)).Fill(funGetTable)
    End Function

    Public Function funExecute(strSql As String, ParamArray oParam() As Object) As Integer
        Using cmd As Odbc.OdbcCommand = funCommand(strSql, oParam), cn As Odbc.OdbcConnection = cmd.Connection
            cn.Open()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function
End Module
