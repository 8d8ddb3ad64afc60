Imports MySql.Data.MySqlClient
Imports POSMySQL.POSControl

' Stand-in for the POS front SQL library, which can't be had: the database server's clock.
Namespace POSDBSQLFront
    Public Class POSUtilSQL
        Public Shared Function GetServerCurrentDateTime(ByVal dbUtil As CDBUtil, ByVal conn As MySqlConnection) As DateTime
            Return CDate(dbUtil.List("Select NOW() AS ServerNow", conn).Rows(0)("ServerNow"))
        End Function
    End Class
End Namespace
