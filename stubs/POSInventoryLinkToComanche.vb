Imports MySql.Data.MySqlClient
Imports POSMySQL.POSControl

' Stand-in for the library that links the POS stock documents and vendors with the hotel system's
' AP and GL databases, which can't be had. Stock documents come from the POS stand-in tables
' Document and MonthlyStockDocument; an exported one becomes APDocument or GLActualUse rows in the
' database that PMS Setting names, and is then marked exported.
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
        Private Const EXPORT_STATUS_SUCCESS As Integer = 2

        ''' <summary>
        ''' Copies the AP database's vendors into the POS database under shopID, updating the name of
        ''' a vendor code already there.
        ''' </summary>
        Public Shared Function Vendor_SyncDataFromComancheDBToPOSDB(ByVal dbUtil As CDBUtil, ByVal conn As MySqlConnection, ByVal shopID As Integer, ByRef errText As String) As Boolean
            Try
                Using ap As MySqlConnection = ConnectToAP(dbUtil, LinkSql.Setting(conn))
                    For Each vendor As DataRow In LinkSql.Query(ap, "Select VendorCode, VendorName From Vendor").Rows
                        LinkSql.Execute(conn, Nothing, "Insert Into Vendors(ShopID, VendorCode, VendorName) Values (@p0, @p1, @p2) On Duplicate Key Update VendorName = @p2", _
                                        shopID, vendor("VendorCode"), vendor("VendorName"))
                    Next
                End Using
            Catch ex As Exception
                errText = ex.Message
                Return False
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Stock documents of the listed inventories and document types (comma-separated IDs) dated
        ''' from startDate to endDate; with onlyNotExported, those not exported to AP yet.
        ''' </summary>
        Public Shared Function AP_SearchDocumentForExportToAP(ByVal dbUtil As CDBUtil, ByVal conn As MySqlConnection, ByVal inventoryList As String, ByVal startDate As Date, ByVal endDate As Date, _
                                                              ByVal documentTypes As String, ByVal onlyNotExported As Boolean, ByRef documents As List(Of DocumentToComanche_Data), ByRef result As String) As Boolean
            Dim values As New List(Of Object) From {startDate, endDate}
            Return Search(conn, Function() "Select d.DocumentID, d.ShopID, d.DocumentNumber, d.DocumentDate, d.Remark, d.InvoiceRef, dt.DocumentTypeName, pl.ProductLevelCode, pl.ProductLevelName " & _
                                           "From Document d Inner Join ProductLevel pl On pl.ProductLevelID = d.ShopID " & _
                                           "Left Join DocumentType dt On dt.DocumentTypeID = d.DocumentTypeID And dt.LangID = 2 And dt.ShopID = 1 " & _
                                           "Where d.DocumentDate Between @p0 And @p1 And d.ShopID In (" & LinkSql.InList(inventoryList, values) & ") " & _
                                           "And d.DocumentTypeID In (" & LinkSql.InList(documentTypes, values) & ")", _
                          values, "ExportToAPStatus", onlyNotExported, documents, result)
        End Function

        ''' <summary>
        ''' Writes the document, with its inventory's store code, its vendor and the total of its
        ''' lines, into the AP database and marks it exported.
        ''' </summary>
        Public Shared Function AP_ExportDocumentDataToAP(ByVal dbUtil As CDBUtil, ByVal conn As MySqlConnection, ByVal documentID As Integer, ByVal shopID As Integer, _
                                                         ByVal documentNumber As Integer, ByRef result As String) As Boolean
            Try
                Dim document As DataRow = LinkSql.Query(conn, "Select d.DocumentDate, d.InvoiceRef, d.Remark, v.VendorCode, im.StoreCode, " & _
                                                        "(Select Coalesce(Sum(dd.TotalPrice), 0) From DocDetail dd Where dd.DocumentID = d.DocumentID And dd.ShopID = d.ShopID) As Amount " & _
                                                        "From Document d Left Join Vendors v On v.VendorID = d.VendorID Left Join PMSCMC_Inv_InventoryMapping im On im.ProductLevelID = d.ShopID " & _
                                                        "Where d.DocumentID = @p0 And d.ShopID = @p1", documentID, shopID).Rows(0)
                Using ap As MySqlConnection = ConnectToAP(dbUtil, LinkSql.Setting(conn))
                    LinkSql.Execute(ap, Nothing, "Insert Into APDocument(StoreCode, DocumentNo, DocumentDate, VendorCode, InvoiceRef, Remark, Amount) Values (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", _
                                    StoreCodeOf(document), documentNumber, document("DocumentDate"), document("VendorCode"), document("InvoiceRef"), document("Remark"), document("Amount"))
                End Using
                LinkSql.Execute(conn, Nothing, "Update Document Set ExportToAPStatus = @p0 Where DocumentID = @p1 And ShopID = @p2", EXPORT_STATUS_SUCCESS, documentID, shopID)
            Catch ex As Exception
                result = ex.Message
                Return False
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Monthly stock documents of the listed inventories from fromMonth/fromYear to
        ''' toMonth/toYear; with onlyNotExported, those not exported to GL yet.
        ''' </summary>
        Public Shared Function GL_SearchMonthlyStockDocumentForExportToGL(ByVal dbUtil As CDBUtil, ByVal conn As MySqlConnection, ByVal inventoryList As String, _
                                                                          ByVal fromMonth As Integer, ByVal fromYear As Integer, ByVal toMonth As Integer, ByVal toYear As Integer, _
                                                                          ByVal onlyNotExported As Boolean, ByRef documents As List(Of DocumentToComanche_Data), ByRef result As String) As Boolean
            Dim values As New List(Of Object) From {fromYear * 12 + fromMonth, toYear * 12 + toMonth}
            Return Search(conn, Function() "Select d.DocumentID, d.ShopID, d.DocumentNumber, d.DocumentDate, d.Remark, '' As InvoiceRef, '' As DocumentTypeName, pl.ProductLevelCode, pl.ProductLevelName " & _
                                           "From MonthlyStockDocument d Inner Join ProductLevel pl On pl.ProductLevelID = d.ShopID " & _
                                           "Where d.DocumentYear * 12 + d.DocumentMonth Between @p0 And @p1 And d.ShopID In (" & LinkSql.InList(inventoryList, values) & ")", _
                          values, "ExportToGLStatus", onlyNotExported, documents, result)
        End Function

        ''' <summary>
        ''' Writes the document's use into the GL database, one row a code of its materials under the
        ''' inventory's GL export type (1 main, 2 major, 3 minor code), with the cost and inventory
        ''' account numbers that the GL account mapping gives that code, and marks it exported.
        ''' </summary>
        Public Shared Function GL_ExportMonthlyActualUseDataToGL(ByVal dbUtil As CDBUtil, ByVal conn As MySqlConnection, ByVal documentID As Integer, ByVal shopID As Integer, _
                                                                 ByVal documentNumber As Integer, ByRef result As String) As Boolean
            Try
                Dim document As DataRow = LinkSql.Query(conn, "Select d.DocumentDate, im.StoreCode, im.GL_ExportType From MonthlyStockDocument d " & _
                                                        "Left Join PMSCMC_Inv_InventoryMapping im On im.ProductLevelID = d.ShopID Where d.DocumentID = @p0 And d.ShopID = @p1", documentID, shopID).Rows(0)
                Dim storeCode As String = StoreCodeOf(document)
                Dim lines As DataTable = LinkSql.Query(conn, "Select c.GLCode, c.Amount, gl.Cost_AccountNo, gl.Invent_AccountNo From (" & _
                        "Select Case @p2 When 1 Then mm.MainCode When 2 Then gm.MajorCode When 3 Then dm.MinorCode End As GLCode, Sum(d.UseCost) As Amount " & _
                        "From MonthlyStockDetail d Inner Join Materials m On m.MaterialID = d.MaterialID Inner Join MaterialDept md On md.MaterialDeptID = m.MaterialDeptID " & _
                        "Left Join PMSCMC_Inv_MaterialGroupMapping gm On gm.MaterialGroupID = md.MaterialGroupID Left Join PMSCMC_Inv_MaterialMainMapping mm On mm.MaterialMainID = gm.MainID " & _
                        "Left Join PMSCMC_Inv_MaterialDeptMapping dm On dm.MaterialDeptID = md.MaterialDeptID " & _
                        "Where d.DocumentID = @p0 And d.ShopID = @p1 Group By GLCode) c " & _
                        "Left Join PMSCMC_Inv_GLAccountMapping gl On gl.ProductLevelID = @p1 And gl.GL_ExportType = @p2 And gl.GLCode = c.GLCode Order By c.GLCode", _
                        documentID, shopID, document("GL_ExportType"))
                For Each line As DataRow In lines.Rows
                    If Convert.ToString(line("Cost_AccountNo")) = "" Then
                        Throw New InvalidOperationException("Code '" & Convert.ToString(line("GLCode")) & "' of document " & documentNumber & " has no GL account mapping.")
                    End If
                Next
                Using gl As MySqlConnection = LinkSql.ConnectTo(dbUtil, LinkSql.Setting(conn), "GL_IPAddress", "GL_DBName", "GL_UserName", "GL_Password", "GL_DBPortNo")
                    Dim trans As MySqlTransaction = gl.BeginTransaction()
                    For Each line As DataRow In lines.Rows
                        LinkSql.Execute(gl, trans, "Insert Into GLActualUse(StoreCode, DocumentNo, DocumentDate, GLCode, Cost_AccountNo, Invent_AccountNo, Amount) Values (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", _
                                        storeCode, documentNumber, document("DocumentDate"), line("GLCode"), line("Cost_AccountNo"), line("Invent_AccountNo"), line("Amount"))
                    Next
                    trans.Commit()
                End Using
                LinkSql.Execute(conn, Nothing, "Update MonthlyStockDocument Set ExportToGLStatus = @p0 Where DocumentID = @p1 And ShopID = @p2", EXPORT_STATUS_SUCCESS, documentID, shopID)
            Catch ex As Exception
                result = ex.Message
                Return False
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Runs a document search built by query, with its values; with onlyNotExported, only the
        ''' documents whose statusColumn does not mark them exported. A failure's reason goes into
        ''' result.
        ''' </summary>
        Private Shared Function Search(ByVal conn As MySqlConnection, ByVal query As Func(Of String), ByVal values As List(Of Object), ByVal statusColumn As String, _
                                       ByVal onlyNotExported As Boolean, ByRef documents As List(Of DocumentToComanche_Data), ByRef result As String) As Boolean
            Try
                Dim sql As String = query()
                If onlyNotExported Then sql &= " And d." & statusColumn & " <> " & EXPORT_STATUS_SUCCESS
                documents = ToDocuments(LinkSql.Query(conn, sql & " Order By d.DocumentDate, d.DocumentNumber", values.ToArray()))
            Catch ex As Exception
                result = ex.Message
                Return False
            End Try
            Return True
        End Function

        Private Shared Function ConnectToAP(ByVal dbUtil As CDBUtil, ByVal setting As DataRow) As MySqlConnection
            Return LinkSql.ConnectTo(dbUtil, setting, "AP_IPAddress", "AP_DBName", "AP_UserName", "AP_Password", "AP_DBPortNo")
        End Function

        Private Shared Function StoreCodeOf(ByVal document As DataRow) As String
            Dim storeCode As String = Convert.ToString(document("StoreCode"))
            If storeCode = "" Then Throw New InvalidOperationException("The inventory has no store code in Inventory Mapping.")
            Return storeCode
        End Function

        Private Shared Function ToDocuments(ByVal table As DataTable) As List(Of DocumentToComanche_Data)
            Return table.Rows.Cast(Of DataRow).Select(Function(row) New DocumentToComanche_Data With { _
                .DocumentID = CInt(row("DocumentID")), .DocumentShopID = CInt(row("ShopID")), .DocumentNumber = CInt(row("DocumentNumber")), _
                .DocumentDate = CDate(row("DocumentDate")), .DocumentTypeName = Convert.ToString(row("DocumentTypeName")), .InventoryCode = Convert.ToString(row("ProductLevelCode")), _
                .InventoryName = Convert.ToString(row("ProductLevelName")), .Remark = Convert.ToString(row("Remark")), .InvoiceRef = Convert.ToString(row("InvoiceRef"))}).ToList()
        End Function
    End Class
End Namespace
