' Reads and writes the settings and code mappings used to export point-of-sale sales and inventory
' data to outside systems. These cover one configuration row, per-shop shift, outlet, payment,
' product group and department mappings, and inventory material and GL account mappings. Each
' function builds SQL text and, except for one fragment builder, passes it to the caller's CDBUtil
' on the caller's open MySqlConnection. Most writes are plain inserts, so saving an entry means
' deleting its old rows and then inserting, usually on one MySqlTransaction supplied by the
' caller. Text values go through ReplaceSuitableStringForSQL and are quoted, while integers and
' date expressions are spliced in as they are.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports POSMySQL.POSControl
Imports pRoMiSeUtil.pRoMiSeUtil

''' <summary>
''' Methods that take objTrans run inside the caller's transaction and leave commit or rollback to
''' the caller. Those without it run on the connection alone, so their writes are not part of any
''' grouped save.
''' </summary>
Public Class ExportDataSQL

    ''' <summary>
    ''' Returns the whole configuration table. Any exception from the query is caught and turned
    ''' into an empty DataTable, so a failed read and a missing row both reach the caller as zero
    ''' rows.
    ''' </summary>
    Public Shared Function GetPMSCMCSetting(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection) As DataTable
        Try
            Dim sSQL As String = "Select * From PMSCMC_ConfigSetting "
            Return (dbUtil.List(sSQL, objCnn))
        Catch ex As Exception
            Return New DataTable
        End Try
    End Function

    ''' <summary>
    ''' Makes sure a configuration row exists before an update runs. It inserts a row with ID 1 only
    ''' when the table is completely empty; if any row already exists, whatever its ID, nothing is
    ''' inserted. The return value is always 0 and does not say whether an insert happened.
    ''' </summary>
    Public Shared Function CheckAndAutoInsertConfigPMSCMCConfigSetting(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction) As Integer
        Dim sSQL As String = "Select * From PMSCMC_ConfigSetting "
        ' The read runs on the caller's transaction, the same one the insert below may use.
        Dim tbl As DataTable = dbUtil.List(sSQL, objCnn, objTrans)

        If (tbl.Rows.Count = 0) Then
            ' Only ID is given, so the other columns hold whatever the table assigns until one of
            ' the Update...ConfigSetting methods fills them.
            sSQL = "Insert INTO PMSCMC_ConfigSetting(ID) VALUES(1); "
            dbUtil.sqlExecute(sSQL, objCnn, objTrans)
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Saves the four display formats into the configuration row. It first calls
    ''' CheckAndAutoInsertConfigPMSCMCConfigSetting so the Where ID = 1 update has a row to change,
    ''' then returns what sqlExecute returns for the update.
    ''' </summary>
    Public Shared Function UpdateFormatForPMSCMCConfigSetting(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, ByVal amountFormat As String, _
                                                      ByVal priceFormat As String, ByVal dateFormat As String, ByVal timeFormat As String) As Integer
        CheckAndAutoInsertConfigPMSCMCConfigSetting(dbUtil, objCnn, objTrans)

        ' All four columns are overwritten together, so a caller changing one format must pass the
        ' current values of the other three.
        Dim sSQL As String = "Update PMSCMC_ConfigSetting Set" & _
                    " AmountFormat = '" & ReplaceSuitableStringForSQL(amountFormat) & "'" & _
                    ", PriceFormat = '" & ReplaceSuitableStringForSQL(priceFormat) & "'" & _
                    ", DateFormat = '" & ReplaceSuitableStringForSQL(dateFormat) & "'" & _
                    ", TimeFormat = '" & ReplaceSuitableStringForSQL(timeFormat) & "'" & _
                    "  Where ID = 1"
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Saves the sales-sending settings: the send type, the outside database connection values, the
    ''' API address, token and application ID, and three integer switches. It follows the same
    ''' ensure-then-update order as the other config writers, all on the caller's transaction.
    ''' </summary>
    Public Shared Function UpdateSaleDBSettingPMSCMCConfigSetting(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, _
                                                                  ByVal sendSaleCMCType As Integer, ByVal cmcIPAddr As String, _
                                                                  ByVal cmcDBName As String, ByVal portNo As String, ByVal userName As String, _
                                                                  ByVal password As String, ByVal cmcAPIURL As String, ByVal cmcAPIToken As String, _
                                                                  ByVal cmcAPIApplicationID As String, ByVal useTimeForMappingShift As Integer, ByVal isSendVoidTransaction As Integer, _
                                                                  ByVal isCheckSaleDateAndHotelDate As Integer) As Integer
        CheckAndAutoInsertConfigPMSCMCConfigSetting(dbUtil, objCnn, objTrans)

        ' Integer switches are concatenated unquoted, while every text value, the port number
        ' included, is quoted. The update rewrites all twelve columns at once.
        Dim sSQL As String = "Update PMSCMC_ConfigSetting Set" & _
                    " SendSaleToCMCType = " & sendSaleCMCType & _
                    ", CMCIPAddress = '" & ReplaceSuitableStringForSQL(cmcIPAddr) & "'" & _
                    ", CMCDBName = '" & ReplaceSuitableStringForSQL(cmcDBName) & "'" & _
                    ", UserName = '" & ReplaceSuitableStringForSQL(userName) & "'" & _
                    ", DBPortNo = '" & ReplaceSuitableStringForSQL(portNo) & "'" & _
                    ", Password = '" & ReplaceSuitableStringForSQL(password) & "'" & _
                    ", CMCAPIURLAddress = '" & ReplaceSuitableStringForSQL(cmcAPIURL) & "'" & _
                    ", CMCAPIToken = '" & ReplaceSuitableStringForSQL(cmcAPIToken) & "'" & _
                    ", CMCAPIApplicationID = '" & ReplaceSuitableStringForSQL(cmcAPIApplicationID) & "'" & _
                    ", UseTimeForMappingShift = " & useTimeForMappingShift & _
                    ", SendVoidTransactionToCMC = " & isSendVoidTransaction & _
                    ", CheckHotelDateWhenSendCMC = " & isCheckSaleDateAndHotelDate & _
                    " Where ID = 1"
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Stores the AP database connection values and the export document type in the single
    ''' configuration row, after making sure the row exists.
    ''' </summary>
    Public Shared Function UpdateAPDBSettingPMSCMCConfigSetting(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, _
                                                          ByVal apIPAddr As String, _
                                                          ByVal apDBName As String, ByVal apPortNo As String, ByVal apUserName As String, _
                                                          ByVal apPassword As String, ByVal apExportDocType As String) As Integer
        CheckAndAutoInsertConfigPMSCMCConfigSetting(dbUtil, objCnn, objTrans)
        ' Only AP_ columns change, so the sales, GL and AR settings saved by the sibling methods
        ' stay untouched.
        Dim sSQL As String = "Update PMSCMC_ConfigSetting Set" & _
                    " AP_IPAddress = '" & ReplaceSuitableStringForSQL(apIPAddr) & "'" & _
                    ", AP_DBName = '" & ReplaceSuitableStringForSQL(apDBName) & "'" & _
                    ", AP_UserName = '" & ReplaceSuitableStringForSQL(apUserName) & "'" & _
                    ", AP_DBPortNo = '" & ReplaceSuitableStringForSQL(apPortNo) & "'" & _
                    ", AP_Password = '" & ReplaceSuitableStringForSQL(apPassword) & "'" & _
                    ", AP_ExportDocumentType = '" & ReplaceSuitableStringForSQL(apExportDocType) & "'" & _
                    "  Where ID = 1"
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Stores the GL database connection values in the configuration row. Like its siblings, it
    ''' writes only its own GL_ prefixed columns.
    ''' </summary>
    Public Shared Function UpdateGLDBSettingPMSCMCConfigSetting(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, _
                                                          ByVal glIPAddr As String, _
                                                          ByVal glDBName As String, ByVal glPortNo As String, ByVal glUserName As String, _
                                                          ByVal glPassword As String) As Integer
        CheckAndAutoInsertConfigPMSCMCConfigSetting(dbUtil, objCnn, objTrans)
        Dim sSQL As String = "Update PMSCMC_ConfigSetting Set" & _
                    " GL_IPAddress = '" & ReplaceSuitableStringForSQL(glIPAddr) & "'" & _
                    ", GL_DBName = '" & ReplaceSuitableStringForSQL(glDBName) & "'" & _
                    ", GL_UserName = '" & ReplaceSuitableStringForSQL(glUserName) & "'" & _
                    ", GL_DBPortNo = '" & ReplaceSuitableStringForSQL(glPortNo) & "'" & _
                    ", GL_Password = '" & ReplaceSuitableStringForSQL(glPassword) & "'" & _
                    "  Where ID = 1"
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Stores the AR switch and AR database connection values. isExportToAR is written as a bare
    ''' integer, while the connection values are quoted text.
    ''' </summary>
    Public Shared Function UpdateARDBSettingPMSCMCConfigSetting(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, _
                                                          ByVal isExportToAR As Integer, ByVal arIPAddr As String, _
                                                          ByVal arDBName As String, ByVal arPortNo As String, ByVal arUserName As String, _
                                                          ByVal arPassword As String) As Integer
        CheckAndAutoInsertConfigPMSCMCConfigSetting(dbUtil, objCnn, objTrans)
        Dim sSQL As String = "Update PMSCMC_ConfigSetting Set" & _
                    " IsExportToAR = " & isExportToAR & _
                    ", AR_IPAddress = '" & ReplaceSuitableStringForSQL(arIPAddr) & "'" & _
                    ", AR_DBName = '" & ReplaceSuitableStringForSQL(arDBName) & "'" & _
                    ", AR_UserName = '" & ReplaceSuitableStringForSQL(arUserName) & "'" & _
                    ", AR_DBPortNo = '" & ReplaceSuitableStringForSQL(arPortNo) & "'" & _
                    ", AR_Password = '" & ReplaceSuitableStringForSQL(arPassword) & "'" & _
                    "  Where ID = 1"
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Lists shops that are not deleted, are flagged IsShop, have an ID above 1 and are not master
    ''' shops, sorted by code and then name.
    ''' </summary>
    Public Shared Function ListAllShopData(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection) As DataTable
        Dim sSQL As String = "Select pl.ProductLevelID, pl.ProductLevelCode, pl.ProductLevelName " & _
                            " From ProductLevel pl Where Deleted = 0 AND IsShop = 1 AND ProductLevelID > 1 AND MasterShop = 0 Order By ProductLevelCode, ProductLevelName "
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Lists inventory locations using the same Deleted and ID filters as ListAllShopData. It keys
    ''' on IsInv instead of IsShop and has no MasterShop condition.
    ''' </summary>
    Public Shared Function ListAllInventoryData(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection) As DataTable
        Dim sSQL As String = "Select pl.ProductLevelID, pl.ProductLevelCode, pl.ProductLevelName " & _
                            " From ProductLevel pl Where Deleted = 0 AND IsInv = 1 AND ProductLevelID > 1 Order By ProductLevelCode, ProductLevelName "
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Returns live shift mappings ordered by start and end time. A shopID of 0 or below drops the
    ''' shop filter and returns live shifts for every shop.
    ''' </summary>
    Public Shared Function GetPMSCMCShiftMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal shopID As Integer) As DataTable
        Dim sSQL As String = "Select * From PMSCMC_ShiftMapping Where Deleted = 0 "
        If shopID > 0 Then sSQL = sSQL & " AND ProductLevelID = " & shopID & " "
        sSQL = sSQL & " Order By StartTime, EndTime "
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Computes a shop's next shift number as its largest ShiftID plus one. Deleted is not checked,
    ''' so numbers of soft-deleted shifts are not handed out again. Example: a shop with shifts 1, 2
    ''' and a deleted 3 gets 4.
    ''' </summary>
    Public Shared Function GetPMSCMCNewShiftMappingID(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal shopID As Integer) As Integer
        Dim sSQL As String = "Select Max(ShiftID) as MaxShiftID From PMSCMC_ShiftMapping Where ProductLevelID = " & shopID
        Dim tbl As DataTable = dbUtil.List(sSQL, objCnn)
        If (tbl.Rows.Count = 0) Then
            Return 1
        Else
            ' MAX over no matching rows still returns one row holding NULL, so a shop's first
            ' shift goes through this branch and gets 1.
            If (IsDBNull(tbl.Rows(0).Item("MaxShiftID"))) Then
                Return 1
            Else
                ' The column value is an Object, so adding 1 relies on late-bound arithmetic, and
                ' the result is narrowed to Integer on return.
                Return tbl.Rows(0).Item("MaxShiftID") + 1
            End If
        End If
    End Function


    ''' <summary>
    ''' Returns the outlet mapping rows for one shop. An empty result means no row has been created
    ''' for it with InsertPMSCMCOutletMapping.
    ''' </summary>
    Public Shared Function GetPMSCMCOutletMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal shopID As Integer) As DataTable
        Dim sSQL As String = "Select * From PMSCMC_OutletMapping Where ProductLevelID = " & shopID & " "
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Creates a shop's outlet mapping with an empty OutletCode. UpdatePMSCMCOutletMapping only
    ''' changes existing rows, so this must run once before a code can be stored.
    ''' </summary>
    Public Shared Function InsertPMSCMCOutletMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal shopID As Integer) As Integer
        Dim sSQL As String = "Insert INTO PMSCMC_OutletMapping(ProductLevelID, OutletCode) VALUES(" & shopID & ", '') "
        Return dbUtil.sqlExecute(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Sets the outlet code on every mapping row of the shop. With no row, the update matches
    ''' nothing and the code is not stored.
    ''' </summary>
    Public Shared Function UpdatePMSCMCOutletMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal shopID As Integer, ByVal outletCode As String) As Integer
        Dim sSQL As String = "Update PMSCMC_OutletMapping Set OutletCode = '" & ReplaceSuitableStringForSQL(outletCode) & "' Where ProductLevelID = " & shopID
        Return dbUtil.sqlExecute(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Soft-deletes a shift by setting Deleted to 1 and stamping UpdateDate. The row remains, so
    ''' its ShiftID still counts in GetPMSCMCNewShiftMappingID. updateDate goes in unquoted, so it
    ''' must already be a complete SQL value or expression.
    ''' </summary>
    Public Shared Function DeletePMSCMCShiftMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal shopID As Integer, ByVal shiftID As Integer, ByVal updateDate As String) As Integer
        Dim sSQL As String = "Update PMSCMC_ShiftMapping Set Deleted =  1, UpdateDate = " & updateDate & " Where ProductLevelID = " & shopID & " AND ShiftID = " & shiftID
        Return dbUtil.sqlExecute(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Inserts a live shift mapping under a shift number the caller supplies, such as one from
    ''' GetPMSCMCNewShiftMappingID. startTime, endTime and updateDate are spliced in without quotes,
    ''' so each must be a ready SQL literal or expression; the text codes are quoted.
    ''' </summary>
    Public Shared Function AddNewPMSCMCShiftMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal shopID As Integer, ByVal shiftID As Integer, ByVal shiftCode As String, ByVal shiftName As String, ByVal startTime As String, ByVal endTime As String, ByVal tranCode As String, ByVal vatAccountCode As String, ByVal scAccountCode As String, ByVal updateDate As String) As Integer
        Dim sSQL As String = "INSERT INTO PMSCMC_ShiftMapping(ProductLevelID, ShiftID, ShiftCode, ShiftName, StartTime, EndTime, TranCode, VAT_AccountCode, Service_AccountCode, Deleted, UpdateDate) VALUE (" & _
                                shopID & ", " & shiftID & ", '" & ReplaceSuitableStringForSQL(shiftCode) & "', '" & ReplaceSuitableStringForSQL(shiftName) & "', " & _
                                startTime & ", " & endTime & ", '" & ReplaceSuitableStringForSQL(tranCode) & "', '" & ReplaceSuitableStringForSQL(vatAccountCode) & "', '" & _
                                ReplaceSuitableStringForSQL(scAccountCode) & "', 0, " & _
                                updateDate & ") "

        Return dbUtil.sqlExecute(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Overwrites every editable column of one shift, identified by shop and shift number, leaving
    ''' ShiftID and Deleted as they are. The same unquoted rule applies to startTime, endTime and
    ''' updateDate.
    ''' </summary>
    Public Shared Function UpdatePMSCMCShiftMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal shopID As Integer, ByVal shiftID As Integer, ByVal shiftCode As String, ByVal shiftName As String, ByVal startTime As String, ByVal endTime As String, ByVal tranCode As String, ByVal vatAccountCode As String, ByVal scAccountCode As String, ByVal updateDate As String) As Integer
        Dim sSQL As String = "Update PMSCMC_ShiftMapping Set ShiftCode = '" & ReplaceSuitableStringForSQL(shiftCode) & "', ShiftName = '" & ReplaceSuitableStringForSQL(shiftName) & "', StartTime = " & startTime & ", EndTime = " & endTime & _
                                ", TranCode = '" & ReplaceSuitableStringForSQL(tranCode) & "', VAT_AccountCode = '" & ReplaceSuitableStringForSQL(vatAccountCode) & "', Service_AccountCode = '" & ReplaceSuitableStringForSQL(scAccountCode) & "', UpdateDate = " & updateDate & _
                                " Where ProductLevelID = " & shopID & " AND ShiftID = " & shiftID
        Return dbUtil.sqlExecute(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Reports whether a live shift in any shop already uses shiftCode. The single row named by
    ''' notShopID and notShiftID is ignored, so re-saving a shift under its own code is not a clash.
    ''' For a new shift, a pair matching no row checks against all shifts.
    ''' </summary>
    Public Shared Function IsShiftCodeExist(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal shiftCode As String, ByVal notShopID As Integer, ByVal notShiftID As Integer) As Boolean
        Dim sSQL As String = "Select * From PMSCMC_ShiftMapping Where ShiftCode = '" & ReplaceSuitableStringForSQL(shiftCode) & "' AND Deleted = 0 AND " & _
                                " NOT (ProductLevelID = " & notShopID & " AND ShiftID = " & notShiftID & ") "

        Dim tbl As DataTable = dbUtil.List(sSQL, objCnn)
        If (tbl.Rows.Count = 0) Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Shared Function ListPMSCMCPaymentMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal shopID As Integer) As DataTable
        ' The first query lists every live pay type with CCTypeID 0, joined to its mapping stored
        ' under CreditCardTypeID 0. The second pairs pay type 2 with every credit card type and
        ' joins the mapping stored for that card. Unmapped entries carry NULL mapping columns.
        ' Example: with two card types, pay type 2 appears three times.
        Dim sSQL As String = "Select pt.TypeID, pt.PayType, pt.DisplayName, 0 as CCTypeID, '' as CreditCardType, pp.* From PayType pt " & _
                             "LEFT OUTER JOIN PMSCMC_PaymentMapping pp ON pt.TypeID = pp.PayTypeID AND pp.ProductLevelID = " & shopID & _
                             " AND  pp.CreditCardTypeID = 0" & _
                             " Where pt.Deleted = 0 " & _
                             " UNION " & _
                                "Select pt.TypeID, pt.PayType, pt.DisplayName, cc.CCTypeID, cc.CreditCardType, pp.* From PayType pt " & _
                             "INNER JOIN CreditCardType cc " & _
                             " LEFT OUTER JOIN PMSCMC_PaymentMapping pp ON pt.TypeID = pp.PayTypeID AND pp.ProductLevelID = " & shopID & _
                             " AND  pp.CreditCardTypeID = cc.CCTypeID" & _
                             " Where pt.Deleted = 0 AND pt.TypeID = 2" & _
                             " Order By TypeID, PayType, CCTypeID "
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Deletes a shop's payment mappings for one card type across a set of pay types.
    ''' groupOfPayTypeID is placed inside IN ( ) as is, so it must be a comma-separated ID list such
    ''' as 1,3,4; a single ID works as a one-item list.
    ''' </summary>
    Public Shared Function DeletePMSCMCPaymentMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, ByVal shopID As Integer, ByVal groupOfPayTypeID As String, ByVal creditCardTypeID As Integer) As Integer
        Dim sSQL As String = "Delete From PMSCMC_PaymentMapping Where ProductLevelID = " & shopID & " AND PayTypeID IN (" & groupOfPayTypeID & ") AND CreditCardTypeID = " & creditCardTypeID
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Removes a shop's payment mappings that match both the dummy room and the transaction code,
    ''' whatever their pay type or card type.
    ''' </summary>
    Public Shared Function DeletePMSCMCPaymentMappingFromDummyRoom(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, ByVal shopID As Integer, ByVal dummyRoom As String, ByVal tranCode As String) As Integer
        Dim sSQL As String = "Delete From PMSCMC_PaymentMapping Where ProductLevelID = " & shopID & " AND DummyRoom = '" & ReplaceSuitableStringForSQL(dummyRoom) & "' AND " & _
                             " TranCode = '" & ReplaceSuitableStringForSQL(tranCode) & "' "
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Builds the inside of one VALUES tuple in the column order of
    ''' AddUpdateGroupOfPMSCMCPaymentMapping: shop, pay type, card type, the quoted dummy room and
    ''' tran code, an empty TranCodeForP, then updateDate unquoted. For shop 3, pay type 2 and card
    ''' 5 the text starts 3, 2, 5, and the caller adds the parentheses.
    ''' </summary>
    Public Shared Function StringForAddPMSCMCPaymentMapping(ByVal shopID As Integer, ByVal payTypeID As Integer, ByVal ccTypeID As Integer, _
                                ByVal dummyRoom As String, ByVal tranCode As String, ByVal updateDate As String) As String
        Return shopID & ", " & payTypeID & ", " & ccTypeID & ", '" & ReplaceSuitableStringForSQL(dummyRoom) & "', '" & _
                                    ReplaceSuitableStringForSQL(tranCode) & "', '', " & _
                                    updateDate
    End Function

    ''' <summary>
    ''' Replaces the mapping for one shop, pay type and card type by deleting any existing row for
    ''' that key and inserting a fresh one, both on the caller's transaction. The integer payTypeID
    ''' becomes the text of the delete's IN list. IsChargeToRoom and the AR fields are not carried
    ''' over from the deleted row, so UpdateIsChargeToRoomInPaymentMapping must set them again.
    ''' </summary>
    Public Shared Function AddUpdatePMSCMCPaymentMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, ByVal shopID As Integer, ByVal payTypeID As Integer, ByVal ccTypeID As Integer, _
                                ByVal dummyRoom As String, ByVal tranCode As String, ByVal updateDate As String) As Integer

        DeletePMSCMCPaymentMapping(dbUtil, objCnn, objTrans, shopID, payTypeID, ccTypeID)

        ' Wrapping the fragment in parentheses makes exactly one tuple, so the group insert adds a
        ' single row.
        Dim groupOfPaymentMapping As String = "(" & StringForAddPMSCMCPaymentMapping(shopID, payTypeID, ccTypeID, _
                                            dummyRoom, tranCode, updateDate) & ")"

        Return AddUpdateGroupOfPMSCMCPaymentMapping(dbUtil, objCnn, objTrans, groupOfPaymentMapping)
    End Function

    ''' <summary>
    ''' Inserts one or more payment mappings in a single statement. groupOfPaymentMapping is
    ''' appended after VALUES, so it must hold parenthesised tuples separated by commas, each built
    ''' with StringForAddPMSCMCPaymentMapping. Nothing is deleted here, so the caller removes old
    ''' rows first.
    ''' </summary>
    Public Shared Function AddUpdateGroupOfPMSCMCPaymentMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, ByVal groupOfPaymentMapping As String) As Integer
        Dim sSQL As String = "INSERT INTO PMSCMC_PaymentMapping(ProductLevelID, PayTypeID, CreditCardTypeID, DummyRoom, TranCode, TranCodeForP, UpdateDate) VALUES " & groupOfPaymentMapping
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Sets the charge-to-room and AR fields on an existing payment mapping row for the shop, pay
    ''' type and card type. If that row has not been inserted yet, nothing changes, so this runs
    ''' after the insert.
    ''' </summary>
    Public Shared Function UpdateIsChargeToRoomInPaymentMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, ByVal shopID As Integer, ByVal payTypeID As Integer, ByVal ccTypeID As Integer, _
                                                                    ByVal isChargeToRoom As Integer, ByVal isExportToAR As Integer, _
                                                                    ByVal arAccountNo As String, ByVal mstArNo As String) As Integer
        Dim sSQL As String = "Update PMSCMC_PaymentMapping Set IsChargeToRoom = " & isChargeToRoom & ", IsSendPayTypeToAR = " & isExportToAR & _
                                ", AccountNoForAR = '" & ReplaceSuitableStringForSQL(arAccountNo) & "', MST_ARNo = '" & ReplaceSuitableStringForSQL(mstArNo) & "'" & _
                                " Where ProductLevelID = " & shopID & " AND PayTypeID = " & payTypeID & " AND CreditCardTypeID = " & ccTypeID
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Reads the transaction code list through the separate connection objCnnCMC rather than the
    ''' local POS connection, sorted by code.
    ''' </summary>
    Public Shared Function CMC_ListTranList(ByVal dbUtil As CDBUtil, ByVal objCnnCMC As MySqlConnection) As DataTable
        Dim sSQL As String = "Select Code, Description From Tranlist Order By Code"
        Return dbUtil.List(sSQL, objCnnCMC)
    End Function

    ''' <summary>
    ''' Lists all export group types. These rows also hold the GL descriptions that
    ''' GetGL_ExportTypeName reads.
    ''' </summary>
    Public Shared Function ListAP_ExportGRPType(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection) As DataTable
        Dim sSQL As String = "Select * From PMSCMC_Inv_ExportGRPType Order By ExportGRPType "
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Returns the GLDescription of one export type. It returns an empty string when the type has
    ''' no row or its description is NULL.
    ''' </summary>
    Public Shared Function GetGL_ExportTypeName(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal exportType As Integer) As String
        Dim sSQL As String = "Select * From PMSCMC_Inv_ExportGRPType Where ExportGRPType = " & exportType
        Dim tbl As DataTable = dbUtil.List(sSQL, objCnn)
        If (tbl.Rows.Count = 0) Then
            Return ""
        Else
            If (IsDBNull(tbl.Rows(0).Item("GLDescription"))) Then
                Return ""
            Else
                Return CStr(tbl.Rows(0).Item("GLDescription"))
            End If
        End If
    End Function

    ''' <summary>
    ''' Lists every live inventory location with its inventory mapping columns, aliasing the
    ''' ProductLevel fields as Inventory names. Locations without a mapping come back with NULL
    ''' mapping columns.
    ''' </summary>
    Public Shared Function ListPMSCMCInventoryMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection) As DataTable
        Dim sSQL As String = "Select pl.ProductLevelCode as InventoryCode, pl.ProductLevelName as InventoryName, " & _
                                " pl.ProductLevelID as InventoryID, im.* From ProductLevel pl LEFT OUTER JOIN PMSCMC_Inv_InventoryMapping im ON pl.ProductLevelID = im.ProductLevelID" & _
                             " Where pl.Deleted = 0 AND pl.IsInv = 1 Order By InventoryCode, InventoryName "
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Plain insert of one inventory mapping with an unquoted updateDate. It never updates, so
    ''' DeletePMSCMCInventoryMapping runs for the location first to keep a single row.
    ''' </summary>
    Public Shared Function AddUpdatePMSCMCInventoryMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, _
                                                           ByVal shopID As Integer, ByVal storeCode As String, ByVal accountCode As String, ByVal apExportGRPType As Integer, _
                                                           ByVal glExportType As Integer, ByVal updateDate As String) As Integer
        Dim sSQL As String = "Insert INTO PMSCMC_Inv_InventoryMapping(ProductLevelID, StoreCode, AccountCode, AP_ExportGRPType, GL_ExportType, " & _
                                                                     "UpdateDate) VALUES(" & shopID & ", '" & ReplaceSuitableStringForSQL(storeCode) & "', '" & ReplaceSuitableStringForSQL(accountCode) & "', " & _
                                                                        apExportGRPType & ", " & glExportType & ", " & _
                                                                        updateDate & ") "

        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Removes all inventory mapping rows of one location, clearing the way for
    ''' AddUpdatePMSCMCInventoryMapping.
    ''' </summary>
    Public Shared Function DeletePMSCMCInventoryMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, _
                                                           ByVal shopID As Integer) As Integer
        Dim sSQL As String = "Delete From PMSCMC_Inv_InventoryMapping Where ProductLevelID = " & shopID
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Lists the main material codes that are not soft-deleted, sorted by code and then name.
    ''' </summary>
    Public Shared Function ListPMSCMCMaterialMainMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection) As DataTable
        Dim sSQL As String = "Select * From PMSCMC_Inv_MaterialMainMapping Where Deleted = 0 Order By MainCode, MainName "
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Reports whether another live main mapping already uses mainCode. The row with mainID is
    ''' skipped, so an edit that keeps its own code passes; a mainID matching no row checks all
    ''' rows.
    ''' </summary>
    Public Shared Function IsMaterialMainCodeExist(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal mainCode As String, ByVal mainID As Integer) As Boolean
        Dim sSQL As String = "Select * From PMSCMC_Inv_MaterialMainMapping Where MainCode = '" & ReplaceSuitableStringForSQL(mainCode) & "' AND MaterialMainID <> " & mainID & _
                                " AND Deleted = 0 "
        Dim tbl As DataTable = dbUtil.List(sSQL, objCnn)
        If (tbl.Rows.Count = 0) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Adds a main material mapping and returns its new MaterialMainID, not the insert result. The
    ''' ID is the largest existing ID plus one, soft-deleted rows included, so rows 1 to 4 give 5.
    ''' The read and the insert both use the caller's transaction.
    ''' </summary>
    Public Shared Function AddNewPMSCMCMaterialMainMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, _
                                                            ByVal mainCode As String, ByVal mainName As String, ByVal updateDate As String) As Integer
        Dim sSQL As String = "Select Max(MaterialMainID) as MaxMainID From PMSCMC_Inv_MaterialMainMapping "
        Dim tbl As DataTable = dbUtil.List(sSQL, objCnn, objTrans)
        Dim materialMainID As Integer
        If (tbl.Rows.Count = 0) Then
            materialMainID = 1
        Else
            ' An empty table makes MAX return NULL, which gives ID 1.
            If (IsDBNull(tbl.Rows(0).Item("MaxMainID"))) Then
                materialMainID = 1
            Else
                materialMainID = tbl.Rows(0).Item("MaxMainID") + 1
            End If
        End If
        sSQL = "Insert INTO PMSCMC_Inv_MaterialMainMapping(MaterialMainID, MainCode, MainName, Deleted, UpdateDate) VALUES(" & _
                         materialMainID & ", '" & ReplaceSuitableStringForSQL(mainCode) & "', '" & ReplaceSuitableStringForSQL(mainName) & "', 0, " & _
                            updateDate & ") "
        ' The insert's result is discarded; only the computed ID goes back to the caller.
        dbUtil.sqlExecute(sSQL, objCnn, objTrans)

        Return materialMainID
    End Function

    ''' <summary>
    ''' Changes a main mapping's code and name by ID. Type 1 GL mappings join on MainCode, so GL
    ''' rows stored under the old code no longer line up with this entry.
    ''' </summary>
    Public Shared Function UpdatePMSCMCMaterialMainMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, _
                                                            ByVal mainID As Integer, ByVal mainCode As String, ByVal mainName As String, ByVal updateDate As String) As Integer
        Dim sSQL As String = "Update PMSCMC_Inv_MaterialMainMapping Set MainCode = '" & ReplaceSuitableStringForSQL(mainCode) & "', MainName = '" & ReplaceSuitableStringForSQL(mainName) & "', UpdateDate = " & updateDate & _
                                " Where MaterialMainID = " & mainID & " "
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Soft-deletes a main mapping. The row stays, so its ID keeps counting in
    ''' AddNewPMSCMCMaterialMainMapping, and ListPMSCMCMaterialMainMapping stops returning it.
    ''' </summary>
    Public Shared Function DeletePMSCMCMaterialMainMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, _
                                                           ByVal mainID As Integer, ByVal updateDate As String) As Integer
        Dim sSQL As String = "Update PMSCMC_Inv_MaterialMainMapping Set Deleted = 1, UpdateDate = " & updateDate & _
                               " Where MaterialMainID = " & mainID & " "
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function


    ''' <summary>
    ''' Lists every live material group with its mapping columns, which are NULL when the group is
    ''' unmapped. MainID in the mapping links the group to a main material entry.
    ''' </summary>
    Public Shared Function ListPMSCMCMaterialGroupMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection) As DataTable
        Dim sSQL As String = "Select mg.MaterialGroupID, mg.MaterialGroupCode, mg.MaterialGroupName, im.* From MaterialGroup mg LEFT OUTER JOIN PMSCMC_Inv_MaterialGroupMapping im ON mg.MaterialGroupID = im.MaterialGroupID" & _
                             " Where mg.Deleted = 0 Order By MaterialGroupCode, MaterialGroupName "
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Reports whether a different live group already holds majorCode. Mappings of deleted groups
    ''' and of materialGroupID itself are ignored.
    ''' </summary>
    Public Shared Function IsMaterialMajorCodeExist(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal majorCode As String, ByVal materialGroupID As Integer) As Boolean
        Dim sSQL As String = "Select im.* From PMSCMC_Inv_MaterialGroupMapping im, MaterialGroup mg Where im.MaterialGroupID = mg.MaterialGroupID AND mg.Deleted = 0 AND MajorCode = '" & ReplaceSuitableStringForSQL(majorCode) & "' AND " & _
                                                                " im.MaterialGroupID <> " & materialGroupID
        Dim tbl As DataTable = dbUtil.List(sSQL, objCnn)
        If (tbl.Rows.Count = 0) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Plain insert of a group's main ID and major code. DeletePMSCMCMaterialGroupMapping removes
    ''' the group's old row first, so a group keeps one mapping.
    ''' </summary>
    Public Shared Function AddUpdatePMSCMCMaterialGroupMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, _
                                                                ByVal materialGroupID As Integer, ByVal mainID As Integer, ByVal majorCode As String, ByVal updateDate As String) As Integer
        Dim sSQL As String = "Insert INTO PMSCMC_Inv_MaterialGroupMapping(MaterialGroupID, MainID, MajorCode, UpdateDate) VALUES(" & _
                                materialGroupID & ", " & mainID & ", '" & ReplaceSuitableStringForSQL(majorCode) & "', " & updateDate & ") "
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Removes the mapping of one material group, the first half of a save.
    ''' </summary>
    Public Shared Function DeletePMSCMCMaterialGroupMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, _
                                                            ByVal materialGroupID As Integer) As Integer
        Dim sSQL As String = "Delete From PMSCMC_Inv_MaterialGroupMapping Where MaterialGroupID = " & materialGroupID
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Lists the live departments of one material group with their mapping columns, which are NULL
    ''' when a department is unmapped.
    ''' </summary>
    Public Shared Function ListPMSCMCMaterialDeptMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal materialGroupID As Integer) As DataTable
        Dim sSQL As String = "Select md.MaterialDeptID, md.MaterialDeptCode, md.MaterialDeptName, im.* From MaterialDept md LEFT OUTER JOIN PMSCMC_Inv_MaterialDeptMapping im ON md.MaterialDeptID = im.MaterialDeptID" & _
                             " Where md.Deleted = 0 AND md.MaterialGroupID = " & materialGroupID & " Order By MaterialDeptCode, MaterialDeptName "
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Reports whether another live department of the same material group already holds minorCode.
    ''' Uniqueness applies only within materialGroupID, so two groups may share a minor code.
    ''' </summary>
    Public Shared Function IsMaterialMinorCodeExist(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal minorCode As String, ByVal materialDeptID As Integer, ByVal materialGroupID As Integer) As Boolean
        Dim sSQL As String = "Select im.* From PMSCMC_Inv_MaterialDeptMapping im, MaterialDept md Where im.MaterialDeptID = md.MaterialDeptID AND md.Deleted = 0 AND MinorCode = '" & ReplaceSuitableStringForSQL(minorCode) & "' AND " & _
                                                                " im.MaterialDeptID <> " & materialDeptID & " AND md.MaterialGroupID = " & materialGroupID
        Dim tbl As DataTable = dbUtil.List(sSQL, objCnn)
        If (tbl.Rows.Count = 0) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Removes one department mapping ahead of AddUpdatePMSCMCMaterialDeptMapping.
    ''' </summary>
    Public Shared Function DeletePMSCMCMaterialDeptMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, _
                                                           ByVal materialDeptID As Integer) As Integer
        Dim sSQL As String = "Delete From PMSCMC_Inv_MaterialDeptMapping Where MaterialDeptID = " & materialDeptID
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Plain insert of a department's minor code, with updateDate spliced in unquoted.
    ''' </summary>
    Public Shared Function AddUpdatePMSCMCMaterialDeptMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, ByVal materialDeptID As Integer, ByVal minorCode As String, ByVal updateDate As String) As Integer
        Dim sSQL As String = "Insert INTO PMSCMC_Inv_MaterialDeptMapping(MaterialDeptID, MinorCode, UpdateDate) VALUES(" & _
                                materialDeptID & ", '" & ReplaceSuitableStringForSQL(minorCode) & "', " & updateDate & ") "
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Lists live product groups owned by productGroupShopID, joined to mappings saved for shopID
    ''' and shiftID, so one shop can map groups defined under another. Groups with no mapping for
    ''' that shift have NULL mapping columns.
    ''' </summary>
    Public Shared Function ListPMSCMCProductGroupMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal productGroupShopID As Integer, ByVal shopID As Integer, ByVal shiftID As Integer) As DataTable
        Dim sSQL As String = "Select pg.ProductGroupID, pg.ProductGroupCode, pg.ProductGroupName, gm.*" & _
                                " From ProductGroup pg LEFT OUTER JOIN PMSCMC_ProductGroupMapping gm ON gm.ProductLevelID = " & shopID & " AND " & _
                                               " gm.ShiftID = " & shiftID & " AND pg.ProductGroupID = gm.ProductGroupID" & _
                                " Where pg.Deleted = 0 AND pg.ProductLevelID = " & productGroupShopID & _
                                " Order By ProductGroupCode, ProductGroupName "
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Inserts one product group's major code and account codes for a shop and shift. It never
    ''' overwrites, so DeletePMSCMCProductGroupMapping runs first when a mapping changes.
    ''' </summary>
    Public Shared Function AddUpdatePMSCMCProductGroupMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, ByVal shopID As Integer, ByVal shiftID As Integer, ByVal productGroupID As Integer, ByVal majorCode As String, ByVal majorName As String, ByVal tranCode As String, ByVal totalPrice_AccCode As String, ByVal discountPrice_AccCode As String, ByVal vat_AccCode As String, ByVal sc_AccCode As String, ByVal updateDate As String) As Integer
        Dim sSQL As String = "Insert INTO PMSCMC_ProductGroupMapping(ProductLevelID, ShiftID, ProductGroupID, Major, MajorName, TranCode, TotalPrice_AccountCode, DiscountPrice_AccountCode, VAT_AccountCode, Service_AccountCode, UpdateDate) VALUES(" & _
                               shopID & ", " & shiftID & ", " & productGroupID & ", '" & ReplaceSuitableStringForSQL(majorCode) & "', '" & ReplaceSuitableStringForSQL(majorName) & "', '" & ReplaceSuitableStringForSQL(tranCode) & "', '" & ReplaceSuitableStringForSQL(totalPrice_AccCode) & "', '" & ReplaceSuitableStringForSQL(discountPrice_AccCode) & "', '" & ReplaceSuitableStringForSQL(vat_AccCode) & "', '" & ReplaceSuitableStringForSQL(sc_AccCode) & "', " & _
                               updateDate & ") "
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Removes one product group's mapping for a single shop and shift, leaving its mappings for
    ''' other shifts in place.
    ''' </summary>
    Public Shared Function DeletePMSCMCProductGroupMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, ByVal shopID As Integer, ByVal shiftID As Integer, ByVal productGroupID As Integer) As Integer
        Dim sSQL As String = "Delete From PMSCMC_ProductGroupMapping Where ProductLevelID = " & shopID & " AND ShiftID = " & shiftID & " AND ProductGroupID = " & productGroupID
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Lists the live departments of one product group with their mappings for the given shop and
    ''' shift. NULL mapping columns mark departments not yet mapped.
    ''' </summary>
    Public Shared Function ListPMSCMCProductDeptMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal shopID As Integer, ByVal shiftID As Integer, ByVal productGroupID As Integer) As DataTable
        Dim sSQL As String = "Select pd.ProductDeptID, pd.ProductDeptCode, pd.ProductDeptName, dm.*" & _
                                " From ProductDept pd LEFT OUTER JOIN PMSCMC_ProductDeptMapping dm ON dm.ProductLevelID = " & shopID & " AND " & _
                                               " dm.ShiftID = " & shiftID & " AND pd.ProductDeptID = dm.ProductDeptID" & _
                                " Where pd.Deleted = 0 AND pd.ProductGroupID = " & productGroupID & _
                                " Order By ProductDeptCode, ProductDeptName "
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Returns only departments that have a mapping for the shop and shift, together with their
    ''' group ID, ordered by group and then department. Because it uses an inner join, unmapped
    ''' departments are left out, unlike ListPMSCMCProductDeptMapping.
    ''' </summary>
    Public Shared Function ListPMSCMCAllDataInProductDeptMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal shopID As Integer, ByVal shiftID As Integer) As DataTable
        Dim sSQL As String = "Select pd.ProductGroupID, dm.* From ProductDept pd,  PMSCMC_ProductDeptMapping dm" & _
                                " Where pd.Deleted = 0 AND dm.ProductLevelID = " & shopID & " AND dm.ShiftID = " & shiftID & _
                                " AND  pd.ProductDeptID = dm.ProductDeptID Order By ProductGroupID, ProductDeptID "
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Inserts one product department's minor code and account codes for a shop and shift. An
    ''' existing row is not replaced, so DeletePMSCMCProductDeptMapping runs first.
    ''' </summary>
    Public Shared Function AddUpdatePMSCMCProductDeptMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, _
                                                             ByVal shopID As Integer, ByVal shiftID As Integer, ByVal productDeptID As Integer, _
                                                             ByVal minorCode As String, ByVal minorName As String, _
                                                             ByVal totalPrice_AccCode As String, _
                                                             ByVal discountPrice_AccCode As String, ByVal vat_AccCode As String, _
                                                             ByVal sc_AccCode As String, ByVal updateDate As String) As Integer
        Dim sSQL As String = "Insert INTO PMSCMC_ProductDeptMapping(ProductLevelID, ShiftID, ProductDeptID, Minor, MinorName, " & _
                             "TotalPrice_AccountCode,  DiscountPrice_AccountCode, VAT_AccountCode, Service_AccountCode, UpdateDate) " & _
                             "VALUES(" & _
                                shopID & ", " & shiftID & ", " & productDeptID & ", '" & ReplaceSuitableStringForSQL(minorCode) & "', '" & ReplaceSuitableStringForSQL(minorName) & "', " & _
                                "'" & ReplaceSuitableStringForSQL(totalPrice_AccCode) & "', " & _
                                "'" & ReplaceSuitableStringForSQL(discountPrice_AccCode) & "', '" & ReplaceSuitableStringForSQL(vat_AccCode) & "', '" & ReplaceSuitableStringForSQL(sc_AccCode) & "', " & _
                                updateDate & ") "
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Removes one department's mapping for a single shop and shift.
    ''' </summary>
    Public Shared Function DeletePMSCMCProductDeptMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, ByVal shopID As Integer, ByVal shiftID As Integer, ByVal productDeptID As Integer) As Integer
        Dim sSQL As String = "Delete From PMSCMC_ProductDeptMapping Where ProductLevelID = " & shopID & " AND ShiftID = " & shiftID & " AND ProductDeptID = " & productDeptID
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Lists live document types limited to fixed LangID and ShopID values, ordered by ID.
    ''' </summary>
    Public Shared Function ListDocumentType(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection) As DataTable
        Dim sSQL As String = "Select * From DocumentType Where LangID = 2 AND ShopID = 1 AND Deleted = 0 Order By DocumentTypeID "
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Returns 0 when the shop does not exist, and the shop's own ID when MasterShopLink is 0.
    ''' Otherwise it returns the first shop whose MasterShop equals that link and that owns a live
    ''' product group, falling back to the shop's own ID when none qualifies.
    ''' </summary>
    Public Shared Function GetMasterShopIDForProductGroup(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal shopID As Integer) As Integer
        Dim sSQL As String = "Select ProductLevelID, MasterShop, MasterShopLink From ProductLevel Where ProductLevelID = " & shopID
        Dim tbl As DataTable = dbUtil.List(sSQL, objCnn)
        If (tbl.Rows.Count = 0) Then
            Return 0
        Else
            If (tbl.Rows(0).Item("MasterShopLink") <> 0) Then

                ' chi goi theo 1 cap ( 2 level ben duoi thoi
                Dim result As Integer = tbl.Rows(0).Item("ProductLevelID")
                ' The join to ProductGroup limits candidates to shops owning a live group. A shop
                ' with several groups yields several rows, and only the first row is read.
                sSQL = "Select pl.ProductLevelID, pg.ProductGroupID From ProductLevel pl, ProductGroup pg Where pl.MasterShop = " & tbl.Rows(0).Item("MasterShopLink") & " AND pg.ProductLevelID = pl.ProductLevelID AND pg.Deleted = 0 "
                tbl = dbUtil.List(sSQL, objCnn)
                If tbl.Rows.Count <> 0 Then result = tbl.Rows(0).Item("ProductLevelID")
                Return result
            Else
                Return tbl.Rows(0).Item("ProductLevelID")
            End If
        End If
    End Function

    ''' <summary>
    ''' Lists GL account mappings at a level chosen by exportGLType: 1 uses main material codes, 2
    ''' the major codes of material groups, 3 the minor codes of departments. Each level is
    ''' left-joined to the shop's GL rows of that type whose GLCode equals the level's code, so
    ''' unmapped codes still appear. Any other type returns an empty table without querying.
    ''' </summary>
    Public Shared Function ListGL_AccountMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal shopID As Integer, ByVal exportGLType As Integer) As DataTable
        Dim sSQL As String = ""
        Select Case exportGLType
            Case 1
                sSQL = "Select m.MaterialMainID as GLID, m.MainCode as DisplayGLCode, m.MainName as DisplayGLName, gl.* From PMSCMC_Inv_MaterialMainMapping m LEFT OUTER JOIN PMSCMC_Inv_GLAccountMapping gl ON " & _
                             " m.MainCode = gl.GLCode AND ProductLevelID = " & shopID & " AND GL_ExportType = " & exportGLType & _
                             " Where m.Deleted = 0 Order By DisplayGLCode, DisplayGLName "
            Case 2
                ' Only groups that already have a major code mapping appear, because the group
                ' mapping table is inner-joined to MaterialGroup.
                sSQL = "Select m.MaterialGroupID as GLID, m.MajorCode as DisplayGLCode, mg.MaterialGroupName as DisplayGLName, gl.* From PMSCMC_Inv_MaterialGroupMapping m INNER JOIN MaterialGroup mg ON m.MaterialGroupID = mg.MaterialGroupID " & _
                             " LEFT OUTER JOIN PMSCMC_Inv_GLAccountMapping gl ON m.MajorCode = gl.GLCode AND ProductLevelID = " & shopID & " AND GL_ExportType = " & exportGLType & _
                             " Where mg.Deleted = 0 Order By GLCode, DisplayGLName "
            Case 3
                sSQL = "Select m.MaterialDeptID as GLID, m.MinorCode as DisplayGLCode, md.MaterialDeptName as DisplayGLName, gl.* From PMSCMC_Inv_MaterialDeptMapping m INNER JOIN MaterialDept md ON m.MaterialDeptID = md.MaterialDeptID " & _
                             " LEFT OUTER JOIN PMSCMC_Inv_GLAccountMapping gl ON m.MinorCode = gl.GLCode AND ProductLevelID = " & shopID & " AND GL_ExportType = " & exportGLType & _
                             " Where md.Deleted = 0 Order By DisplayGLCode, DisplayGLName "
            Case Else
                Return New DataTable
        End Select
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Deletes a shop's GL mappings of every export type except glExportType, so after a type
    ''' switch only the current type's rows remain.
    ''' </summary>
    Public Shared Function DeletePMSCMCGLAccountMappingNotThisExportType(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, _
                                                                        ByVal shopID As Integer, ByVal glExportType As Integer) As Integer
        Dim sSQL As String = "Delete From PMSCMC_Inv_GLAccountMapping Where ProductLevelID = " & shopID & " AND GL_ExportType <> " & glExportType

        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Removes the GL mapping of one code for a shop and type, making room for
    ''' AddUpdatePMSCMCGLAccountMapping.
    ''' </summary>
    Public Shared Function DeletePMSCMCGLAccountMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, ByVal shopID As Integer, ByVal glExportType As Integer, ByVal glCode As String) As Integer
        Dim sSQL As String = "Delete From PMSCMC_Inv_GLAccountMapping Where ProductLevelID = " & shopID & " AND GL_ExportType = " & glExportType & " AND GLCode = '" & ReplaceSuitableStringForSQL(glCode) & "' "

        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Inserts the cost and inventory account numbers for one GL code. It never updates, so the
    ''' matching DeletePMSCMCGLAccountMapping call comes first.
    ''' </summary>
    Public Shared Function AddUpdatePMSCMCGLAccountMapping(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, ByVal shopID As Integer, ByVal glExportType As Integer, ByVal glCode As String, _
                                                        ByVal costAccountNo As String, ByVal inventAccountNo As String, ByVal updateDate As String) As Integer
        Dim sSQL As String = "Insert INTO PMSCMC_Inv_GLAccountMapping(ProductLevelID, GL_ExportType, GLCode, Cost_AccountNo, Invent_AccountNo, UpdateDate) VALUES (" & _
                                shopID & ", " & glExportType & ", '" & ReplaceSuitableStringForSQL(glCode) & "', '" & ReplaceSuitableStringForSQL(costAccountNo) & "', '" & ReplaceSuitableStringForSQL(inventAccountNo) & "', " & _
                                          updateDate & ") "

        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Stores the end-of-day usage-stock text file switch, delimiter and default folder in the
    ''' configuration row, after making sure the row exists.
    ''' </summary>
    Public Shared Function UpdateExportUsageStockTextSettingPMSCMCConfigSetting(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, _
                                                            ByVal isExportUsageStockTextFile As Integer, _
                                                            ByVal delimeter As String, ByVal exportDefaultFolder As String) As Integer
        CheckAndAutoInsertConfigPMSCMCConfigSetting(dbUtil, objCnn, objTrans)

        Dim sSQL As String = "Update PMSCMC_ConfigSetting Set IsExportSaleUsageStockTextFileAtEndDay = " & isExportUsageStockTextFile & _
                    ", DelimeterForExportUsageStockTextFile = '" & ReplaceSuitableStringForSQL(delimeter) & "'" & _
                    ", DefaultFolderExportUsageStockTextFile = '" & ReplaceSuitableStringForSQL(exportDefaultFolder) & "'" & _
                    "  Where ID = 1"
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Lists every document type group as a candidate column for a shop's usage-stock text file.
    ''' Groups with Ordering 0 or above get ColumnType 0 and negative ones get 1, so Orderings 2, 0
    ''' and -1 come out as 0, 2, -1. A non-NULL ProductLevelID marks a group already chosen for
    ''' shopID.
    ''' </summary>
    Public Shared Function GetExportUsageStockSettingColumn(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal shopID As Integer) As DataTable
        Dim sSQL As String = "Select dg.DocumentTypeGroupID, dg.GroupHeader, dg.GroupName, dg.Ordering, 0 as ColumnType, s.ProductLevelID From DocumentTypeGroup dg LEFT OUTER JOIN PMSCMC_ExportUsageStockTextFileColumn s ON dg.DocumentTypeGroupID = s.DocumentTypeGroupID AND " & _
                             " s.ProductLevelID = " & shopID & _
                             " Where dg.Ordering >= 0  UNION " & _
                                "Select dg.DocumentTypeGroupID, dg.GroupHeader, dg.GroupName, dg.Ordering, 1 as ColumnType, s.ProductLevelID From DocumentTypeGroup dg LEFT OUTER JOIN PMSCMC_ExportUsageStockTextFileColumn s ON dg.DocumentTypeGroupID = s.DocumentTypeGroupID AND " & _
                             " s.ProductLevelID = " & shopID & " Where dg.Ordering < 0 Order By ColumnType, Ordering "
        Return dbUtil.List(sSQL, objCnn)
    End Function

    ''' <summary>
    ''' Clears every chosen column of a shop. Saving a new choice is this delete followed by one
    ''' AddExportUsageStockColumnConfig per chosen group, all on one transaction.
    ''' </summary>
    Public Shared Function DeleteExportUsageStockColumnConfig(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, ByVal shopID As Integer) As Integer
        Dim sSQL As String = "Delete From PMSCMC_ExportUsageStockTextFileColumn Where ProductLevelID = " & shopID
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Marks one document type group as a column for the shop. Duplicates are not checked here, so
    ''' the clear-then-add order keeps each group once.
    ''' </summary>
    Public Shared Function AddExportUsageStockColumnConfig(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal objTrans As MySqlTransaction, ByVal shopID As Integer, ByVal docTypeGroupID As Integer) As Integer
        Dim sSQL As String = "INSERT INTO PMSCMC_ExportUsageStockTextFileColumn(ProductLevelID, DocumentTypeGroupID) VALUES(" & shopID & ", " & docTypeGroupID & ") "
        Return dbUtil.sqlExecute(sSQL, objCnn, objTrans)
    End Function

    ''' <summary>
    ''' Returns all API types sorted by type, or an empty table if the query throws.
    ''' </summary>
    Public Shared Function GetPMSCMCAPIType(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection) As DataTable
        Try
            Dim sSQL As String
            sSQL = "Select * From PMSCMC_APIType Order By APIType "
            Return (dbUtil.List(sSQL, objCnn))
        Catch ex As Exception
            Return New DataTable
        End Try
    End Function

    ''' <summary>
    ''' Changes the stored URL of one API type. No row is created when apiType does not exist.
    ''' </summary>
    Public Shared Function UpdatePMSCMCAPIURL(ByVal dbUtil As CDBUtil, ByVal objCnn As MySqlConnection, ByVal apiType As Integer, ByVal apiURL As String) As Integer
        Dim sSQL As String = "Update PMSCMC_APIType Set CallAPIURL = '" & ReplaceSuitableStringForSQL(apiURL) & "'  Where APIType = " & apiType
        Return dbUtil.sqlExecute(sSQL, objCnn)
    End Function
End Class
