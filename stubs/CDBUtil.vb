Imports MySql.Data.MySqlClient

' Stand-in for the POS database helper library, which can't be had: opens MySQL/MariaDB
' connections and runs SQL through MySql.Data.
Namespace POSMySQL.POSControl
    Public Class CDBUtil
        ''' <summary>
        ''' The account that stubs/setup-db.sh creates; the two-argument EstablishConnection uses it.
        ''' </summary>
        Public Const POS_USER As String = "posuser"
        Public Const POS_PASSWORD As String = "pospassword"

        ''' <summary>
        ''' Returns an open connection to the POS database, or throws.
        ''' </summary>
        Public Function EstablishConnection(ByVal server As String, ByVal database As String) As MySqlConnection
            Return EstablishConnection(server, database, POS_USER, POS_PASSWORD, "")
        End Function

        ''' <summary>
        ''' Returns an open connection, or throws. A blank port means the server's default port.
        ''' </summary>
        Public Function EstablishConnection(ByVal server As String, ByVal database As String, ByVal user As String, ByVal password As String, ByVal port As String) As MySqlConnection
            Dim builder As New MySqlConnectionStringBuilder()
            builder.Server = server
            builder.Database = database
            builder.UserID = user
            builder.Password = password
            builder.SslMode = MySqlSslMode.Disabled
            builder.CharacterSet = "utf8mb4"
            If Trim(port) <> "" Then builder.Port = CUInt(port)
            Dim conn As New MySqlConnection(builder.ConnectionString)
            conn.Open()
            Return conn
        End Function

        Public Function List(ByVal sql As String, ByVal conn As MySqlConnection, Optional ByVal trans As MySqlTransaction = Nothing) As DataTable
            Dim table As New DataTable
            Using cmd As New MySqlCommand(sql, conn, trans), adapter As New MySqlDataAdapter(cmd)
                adapter.Fill(table)
            End Using
            Return table
        End Function

        ''' <summary>
        ''' Runs a statement and returns the number of rows it affected.
        ''' </summary>
        Public Function sqlExecute(ByVal sql As String, ByVal conn As MySqlConnection, Optional ByVal trans As MySqlTransaction = Nothing) As Integer
            Using cmd As New MySqlCommand(sql, conn, trans)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
    End Class
End Namespace
