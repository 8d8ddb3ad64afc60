Imports System.Globalization
Imports MySql.Data.MySqlClient
Imports POSMySQL.POSControl

' Stand-in for the library that sends POS sales to the hotel system, which can't be had. Receipts
' come from the POS stand-in table OrderTransaction. Each one sent becomes a POSSale row in the
' hotel system's database, or in API mode a JSON post to the API URL, and is then marked sent.
Namespace POSLinkToComanche
    Public Class POSLinkToComanche
        Private Const EXPORT_STATUS_SUCCESS As Integer = 2
        Private Const SENDSALETYPE_TOAPI As Integer = 1
        Private Const USETIMEFORMAPPINGSHIFT_OPENTIME As Integer = 1
        Private Const APITYPE_SENDSALE As Integer = 1

        ''' <summary>
        ''' The shop's receipts from startDate to endDate, quoted SQL date literals as
        ''' FormatDateForMySQL gives them; with onlyNotSent, those not sent yet.
        ''' </summary>
        Public Shared Function PMSComanche_ListTransactionForSendDataToComancheDB(ByVal dbUtil As CDBUtil, ByVal conn As MySqlConnection, ByVal shopID As Integer, _
                                                                                ByVal startDate As String, ByVal endDate As String, ByVal onlyNotSent As Boolean) As DataTable
            Dim sql As String = "Select t.TransactionID, t.ProductLevelID, pl.ProductLevelCode, pl.ProductLevelName, t.SaleDate, t.DocumentTypeHeader, t.ReceiptYear, t.ReceiptMonth, " & _
                                "t.ReceiptID, t.ReceiptPayPrice, t.OpenTime, t.PaidTime From OrderTransaction t Inner Join ProductLevel pl On pl.ProductLevelID = t.ProductLevelID " & _
                                "Where t.ProductLevelID = @p0 And t.SaleDate Between @p1 And @p2"
            If onlyNotSent Then sql &= " And t.ExportStatus <> " & EXPORT_STATUS_SUCCESS
            Return LinkSql.Query(conn, sql & " Order By t.SaleDate, t.ReceiptID", shopID, SqlDate(startDate), SqlDate(endDate))
        End Function

        Private Shared Function SqlDate(ByVal literal As String) As Date
            Return Date.ParseExact(literal.Trim("'"c), "yyyy-MM-dd", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' Sends the receipts at selectedRows of the listed table. Returns False, with the reason in
        ''' message, where the hotel system is not set up or refuses; receipts sent before that stay
        ''' sent.
        ''' </summary>
        Public Shared Function PMSComanche_SendTransactionFromDataTableToComancheDB(ByVal dbUtil As CDBUtil, ByVal conn As MySqlConnection, ByVal transactions As DataTable, _
                                                                                  ByVal selectedRows() As Integer, ByRef message As String) As Boolean
            Dim hotel As MySqlConnection = Nothing
            Try
                Dim setting As DataRow = LinkSql.Setting(conn)
                Dim toApi As Boolean = CInt(setting("SendSaleToCMCType")) = SENDSALETYPE_TOAPI
                If Not toApi Then hotel = LinkSql.ConnectTo(dbUtil, setting, "CMCIPAddress", "CMCDBName", "UserName", "Password", "DBPortNo")
                For Each index As Integer In selectedRows
                    Dim receipt As DataRow = transactions.Rows(index)
                    Dim sale As SaleData = SaleOf(conn, setting, receipt)
                    If toApi Then
                        Post(conn, setting, sale)
                    Else
                        LinkSql.Execute(hotel, Nothing, "Insert Into POSSale(OutletCode, ShiftCode, TranCode, ReceiptNo, SaleDate, Amount) Values (@p0, @p1, @p2, @p3, @p4, @p5)", _
                                        sale.OutletCode, sale.ShiftCode, sale.TranCode, sale.ReceiptNo, sale.SaleDate, sale.Amount)
                    End If
                    LinkSql.Execute(conn, Nothing, "Update OrderTransaction Set ExportStatus = @p0 Where TransactionID = @p1", EXPORT_STATUS_SUCCESS, receipt("TransactionID"))
                Next
            Catch ex As Exception
                message = ex.Message
                Return False
            Finally
                If hotel IsNot Nothing Then hotel.Close()
            End Try
            Return True
        End Function

        Private Class SaleData
            Public OutletCode As String
            Public ShiftCode As String
            Public TranCode As String
            Public ReceiptNo As String
            Public SaleDate As String
            Public Amount As Decimal
        End Class

        ''' <summary>
        ''' The receipt with its shop's outlet code and the shift whose times hold its paid time, or
        ''' its open time where the settings say so.
        ''' </summary>
        Private Shared Function SaleOf(ByVal conn As MySqlConnection, ByVal setting As DataRow, ByVal receipt As DataRow) As SaleData
            Dim receiptNo As String = pRoMiSeUtil.GetReceiptHeader(Convert.ToString(receipt("DocumentTypeHeader")), CInt(receipt("ReceiptYear")), CInt(receipt("ReceiptMonth")), CStr(receipt("ReceiptID")))
            Dim outlet As DataTable = LinkSql.Query(conn, "Select OutletCode From PMSCMC_OutletMapping Where ProductLevelID = @p0", receipt("ProductLevelID"))
            If outlet.Rows.Count = 0 OrElse Convert.ToString(outlet.Rows(0)("OutletCode")) = "" Then
                Throw New InvalidOperationException("Shop " & CStr(receipt("ProductLevelCode")) & " has no outlet code.")
            End If
            Dim saleTime As Date = CDate(receipt(If(CInt(setting("UseTimeForMappingShift")) = USETIMEFORMAPPINGSHIFT_OPENTIME, "OpenTime", "PaidTime")))
            Dim shifts As DataTable = LinkSql.Query(conn, "Select ShiftCode, TranCode, StartTime, EndTime From PMSCMC_ShiftMapping Where ProductLevelID = @p0 And Deleted = 0 And StartTime Is Not Null And EndTime Is Not Null Order By StartTime", receipt("ProductLevelID"))
            Dim shift As DataRow = shifts.Rows.Cast(Of DataRow).FirstOrDefault(Function(s) pRoMiSeUtil.IsTimeBetween(saleTime, CDate(s("StartTime")), CDate(s("EndTime"))))
            If shift Is Nothing Then Throw New InvalidOperationException("No shift of shop " & CStr(receipt("ProductLevelCode")) & " holds receipt " & receiptNo & " at " & saleTime.ToString("HH:mm") & ".")
            Return New SaleData With {.OutletCode = CStr(outlet.Rows(0)("OutletCode")), .ShiftCode = Convert.ToString(shift("ShiftCode")), .TranCode = Convert.ToString(shift("TranCode")), _
                                      .ReceiptNo = receiptNo, .SaleDate = CDate(receipt("SaleDate")).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture), .Amount = CDec(receipt("ReceiptPayPrice"))}
        End Function

        ''' <summary>
        ''' Posts the sale as JSON to the sale API's URL, taken relative to the API URL address.
        ''' </summary>
        Private Shared Sub Post(ByVal conn As MySqlConnection, ByVal setting As DataRow, ByVal sale As SaleData)
            Dim path As DataTable = LinkSql.Query(conn, "Select CallAPIURL From PMSCMC_APIType Where APIType = @p0", APITYPE_SENDSALE)
            Dim url As New Uri(New Uri(Convert.ToString(setting("CMCAPIURLAddress"))), If(path.Rows.Count = 0, "", Convert.ToString(path.Rows(0)("CallAPIURL"))))
            Using client As New Net.WebClient
                client.Headers(Net.HttpRequestHeader.ContentType) = "application/json"
                client.Headers("Token") = Convert.ToString(setting("CMCAPIToken"))
                client.Headers("ApplicationID") = Convert.ToString(setting("CMCAPIApplicationID"))
                client.UploadString(url, New Web.Script.Serialization.JavaScriptSerializer().Serialize(sale))
            End Using
        End Sub
    End Class
End Namespace
