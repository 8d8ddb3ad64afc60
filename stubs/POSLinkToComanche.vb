Imports MySql.Data.MySqlClient
Imports POSMySQL.POSControl

' Stand-in for the library that sends POS sales to the hotel system, which can't be had.
Namespace POSLinkToComanche
    Public Class POSLinkToComanche
        Public Shared Function PMSComanche_ListTransactionForSendDataToComancheDB(ByVal dbUtil As CDBUtil, ByVal conn As MySqlConnection, ByVal shopID As Integer, _
                                                                                ByVal startDate As String, ByVal endDate As String, ByVal onlyNotSent As Boolean) As DataTable
            Throw New NotImplementedException()
        End Function

        Public Shared Function PMSComanche_SendTransactionFromDataTableToComancheDB(ByVal dbUtil As CDBUtil, ByVal conn As MySqlConnection, ByVal transactions As DataTable, _
                                                                                  ByVal selectedRows() As Integer, ByRef message As String) As Boolean
            Throw New NotImplementedException()
        End Function
    End Class
End Namespace
