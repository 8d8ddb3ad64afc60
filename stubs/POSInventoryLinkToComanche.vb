Imports MySql.Data.MySqlClient
Imports POSMySQL.POSControl

' Stand-in for the library that links POS stock documents and vendors with the hotel system's AP
' and GL databases, which can't be had.
Namespace POSInventoryLinkToComanche
    Public Class DocumentToComanche_Data
        Public DocumentID As Integer
        Public DocumentShopID As Integer
        Public DocumentNumber As Integer
        Public DocumentDate As Date
        Public DocumentTypeName As String
        Public InventoryCode As String
        Public InventoryName As String
        Public Remark As String
        Public InvoiceRef As String
    End Class

    Public Class POSInventoryLinkToComanche
        Public Shared Function Vendor_SyncDataFromComancheDBToPOSDB(ByVal dbUtil As CDBUtil, ByVal conn As MySqlConnection, ByVal shopID As Integer, ByRef errText As String) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Shared Function AP_SearchDocumentForExportToAP(ByVal dbUtil As CDBUtil, ByVal conn As MySqlConnection, ByVal inventoryList As String, ByVal startDate As Date, ByVal endDate As Date, _
                                                              ByVal documentTypes As String, ByVal onlyNotExported As Boolean, ByRef documents As List(Of DocumentToComanche_Data), ByRef result As String) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Shared Function AP_ExportDocumentDataToAP(ByVal dbUtil As CDBUtil, ByVal conn As MySqlConnection, ByVal documentID As Integer, ByVal shopID As Integer, _
                                                         ByVal documentNumber As Integer, ByRef result As String) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Shared Function GL_SearchMonthlyStockDocumentForExportToGL(ByVal dbUtil As CDBUtil, ByVal conn As MySqlConnection, ByVal inventoryList As String, _
                                                                          ByVal fromMonth As Integer, ByVal fromYear As Integer, ByVal toMonth As Integer, ByVal toYear As Integer, _
                                                                          ByVal onlyNotExported As Boolean, ByRef documents As List(Of DocumentToComanche_Data), ByRef result As String) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Shared Function GL_ExportMonthlyActualUseDataToGL(ByVal dbUtil As CDBUtil, ByVal conn As MySqlConnection, ByVal documentID As Integer, ByVal shopID As Integer, _
                                                                 ByVal documentNumber As Integer, ByRef result As String) As Boolean
            Throw New NotImplementedException()
        End Function
    End Class
End Namespace
