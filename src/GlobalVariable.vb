''' <summary>
''' Shared state for the whole program: configuration file and node names, the default database
''' helper and MySQL connections, connection defaults, and export status codes.
''' </summary>
Module GlobalVariable
    Public Const XML_CONFIGFILE As String = "ExportDataToERPConfig.xml"
    Public Const XML_DATABASESETTINGNODENAME As String = "DatabaseSetting"
    Public DefaultDBUtil As POSMySQL.POSControl.CDBUtil

    Public Const EXPORT_STATUS_SUCCESS As Integer = 2
    Public Const EXPORT_STATUS_FAILED As Integer = 99

    ''' <summary>
    ''' WithEvents lets Handles clauses in this module handle these connections' events.
    ''' </summary>
    Public WithEvents DefaultConn As MySql.Data.MySqlClient.MySqlConnection
    Public WithEvents DefaultConnCMC As MySql.Data.MySqlClient.MySqlConnection

    Public DefaultIPAddress As String = "localhost"
    Public DefaultDBName As String = "promise6"

    Public POSDisplayYear As Integer = 1
End Module
