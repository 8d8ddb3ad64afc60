Imports MySql.Data.MySqlClient
Imports POSMySQL.POSControl

''' <summary>
''' For the link stand-ins: SQL with its values as parameters (@p0, @p1, ...), the program's
''' settings row and the connections that it names.
''' </summary>
Friend Module LinkSql
    Public Function Query(ByVal conn As MySqlConnection, ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Using cmd As MySqlCommand = Command(conn, Nothing, sql, values), adapter As New MySqlDataAdapter(cmd)
            adapter.Fill(table)
        End Using
        Return table
    End Function

    Public Function Execute(ByVal conn As MySqlConnection, ByVal trans As MySqlTransaction, ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Using cmd As MySqlCommand = Command(conn, trans, sql, values)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Private Function Command(ByVal conn As MySqlConnection, ByVal trans As MySqlTransaction, ByVal sql As String, ByVal values() As Object) As MySqlCommand
        Dim cmd As New MySqlCommand(sql, conn, trans)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Adds a value to the list and returns its parameter name.
    ''' </summary>
    Public Function Param(ByVal value As Object, ByVal values As List(Of Object)) As String
        values.Add(value)
        Return "@p" & (values.Count - 1)
    End Function

    ''' <summary>
    ''' Turns a comma-separated list of IDs, such as "3, 7", into parameters for an IN ( ) list.
    ''' </summary>
    Public Function InList(ByVal ids As String, ByVal values As List(Of Object)) As String
        Return String.Join(", ", ids.Split(","c).Select(Function(id) Param(CInt(id), values)))
    End Function

    Public Function Setting(ByVal posConn As MySqlConnection) As DataRow
        Dim rows As DataRowCollection = Query(posConn, "Select * From PMSCMC_ConfigSetting Where ID = 1").Rows
        If rows.Count = 0 Then Throw New InvalidOperationException("The hotel system's databases are not set up in PMS Setting.")
        Return rows(0)
    End Function

    ''' <summary>
    ''' Opens the database whose server, name, user, password and port stand in the given columns of
    ''' the settings row.
    ''' </summary>
    Public Function ConnectTo(ByVal dbUtil As CDBUtil, ByVal setting As DataRow, ByVal server As String, ByVal database As String, ByVal user As String, ByVal password As String, ByVal port As String) As MySqlConnection
        If Convert.ToString(setting(database)) = "" Then Throw New InvalidOperationException(database & " is not set up in PMS Setting.")
        Return dbUtil.EstablishConnection(Convert.ToString(setting(server)), Convert.ToString(setting(database)), Convert.ToString(setting(user)), Convert.ToString(setting(password)), Convert.ToString(setting(port)))
    End Function
End Module
