Imports MySql.Data.MySqlClient
Imports POSMySQL.POSControl

''' <summary>
''' The test databases on the local MariaDB: each test rebuilds them from the schema files and puts
''' in its own rows.
''' </summary>
Friend Module TestDatabase
    Public Const SERVER As String = "localhost"
    Public Const POS_DB As String = "posdb_test"
    Public Const HOTEL_DB As String = "hotel_test"

    ''' <summary>
    ''' Recreates the POS and hotel test databases and connects the program to the POS one, as
    ''' ExportPMSMainModule.main and the main window do.
    ''' </summary>
    Public Sub Reset()
        If GlobalVariable.DefaultConn IsNot Nothing Then GlobalVariable.DefaultConn.Close()
        GlobalVariable.DefaultConnCMC = Nothing
        Recreate(POS_DB, "PMSCMCSchema.sql", "POSSchema.sql")
        Recreate(HOTEL_DB, "HotelSchema.sql")
        GlobalVariable.DefaultDBUtil = New CDBUtil
        GlobalVariable.DefaultConn = GlobalVariable.DefaultDBUtil.EstablishConnection(SERVER, POS_DB)
    End Sub

    ''' <summary>
    ''' Points the sale settings at the hotel test database and connects DefaultConnCMC as the
    ''' program does after a connect.
    ''' </summary>
    Public Sub ConnectHotel()
        Execute(POS_DB, "Insert Into PMSCMC_ConfigSetting(ID, CMCIPAddress, CMCDBName, DBPortNo, UserName, Password) Values (1, @p0, @p1, '', @p2, @p3)",
                SERVER, HOTEL_DB, CDBUtil.POS_USER, CDBUtil.POS_PASSWORD)
        ExportDataUtilModule.TryToConnectToCMCDatabase()
    End Sub

    Public Sub Recreate(ByVal database As String, ByVal ParamArray schemaFiles() As String)
        Execute("", "DROP DATABASE IF EXISTS " & database & "; CREATE DATABASE " & database)
        For Each file As String In schemaFiles
            Execute(database, IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, file)))
        Next
    End Sub

    ''' <summary>
    ''' Runs SQL on a test database; values go in as the parameters @p0, @p1, ...
    ''' </summary>
    Public Sub Execute(ByVal database As String, ByVal sql As String, ByVal ParamArray values() As Object)
        Using conn As MySqlConnection = New CDBUtil().EstablishConnection(SERVER, database), cmd As MySqlCommand = Command(sql, conn, values)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Query(ByVal database As String, ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Using conn As MySqlConnection = New CDBUtil().EstablishConnection(SERVER, database), cmd As MySqlCommand = Command(sql, conn, values), adapter As New MySqlDataAdapter(cmd)
            adapter.Fill(table)
        End Using
        Return table
    End Function

    Private Function Command(ByVal sql As String, ByVal conn As MySqlConnection, ByVal values() As Object) As MySqlCommand
        Dim cmd As New MySqlCommand(sql, conn)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Return cmd
    End Function
End Module
