''' <summary>
''' Drives each export window of the program against real MySQL test databases, then checks both the
''' refreshed list in the window and the rows written to the hotel, AP or GL target. Each test seeds
''' the POS database with SQL, opens the window inside a DialogDriver so its message boxes are
''' answered and recorded, searches, ticks one row, exports, and checks that a Success message
''' appeared. SetTarget creates an AP or GL target database and writes its connection into the POS
''' settings row. The sales test instead reaches the hotel database through
''' TestDatabase.ConnectHotel. Joined reads a target table back as one space-joined string per row,
''' so a whole row is compared with one literal.
''' </summary>
Public Class ExportTests
    Private Const AP_DB As String = "hotelap_test"
    Private Const GL_DB As String = "hotelgl_test"

    ''' <summary>
    ''' Creates a target database from the hotel system's stand-in schema and names it in the
    ''' settings under the column prefix AP_ or GL_.
    ''' </summary>
    Private Shared Sub SetTarget(ByVal prefix As String, ByVal database As String)
        TestDatabase.Recreate(database, "HotelSchema.sql")
        ' Writes settings row ID 1 and fills only the four columns of the given prefix, such as
        ' AP_IPAddress and AP_DBName. The parameters @p0 to @p3 take the trailing arguments in
        ' order: the server, the new database name, and the POS user and password.
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into PMSCMC_ConfigSetting(ID, " & prefix & "IPAddress, " & prefix & "DBName, " & prefix & "UserName, " & prefix & "Password) " &
                             "Values (1, @p0, @p1, @p2, @p3)", TestDatabase.SERVER, database, POSMySQL.POSControl.CDBUtil.POS_USER, POSMySQL.POSControl.CDBUtil.POS_PASSWORD)
    End Sub

    Private Shared Function Joined(ByVal database As String, ByVal sql As String) As String()
        ' Joins each row's values with single spaces, so a row is checked against one literal such
        ' as "OUT1 E T20 RC2612/000001 150.00". An empty value still adds its separating space.
        Return TestDatabase.Query(database, sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)).ToArray()
    End Function

    <Fact>
    Public Sub SalesOfTheTickedReceiptsGoToTheHotelSystemWithOutletAndShiftAndAreNotListedAgain()
        TestDatabase.Reset()
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into ProductLevel(ProductLevelID, ProductLevelCode, ProductLevelName, IsShop) Values (2, 'S1', 'Shop One', 1);" &
                             "Insert Into PMSCMC_OutletMapping(ProductLevelID, OutletCode) Values (2, 'OUT1');" &
                             "Insert Into PMSCMC_ShiftMapping(ProductLevelID, ShiftID, ShiftCode, StartTime, EndTime, TranCode) Values " &
                             "(2, 1, 'M', '2000-01-01 06:00', '2000-01-01 15:00', 'T10'), (2, 2, 'E', '2000-01-01 15:00', '2000-01-01 23:00', 'T20')")
        ' Receipt 1 opens at 14:30 and is paid at 15:30, which is in the morning shift by open
        ' time but in the evening shift by paid time; the row expected in POSSale carries E and
        ' T20, so the paid time picks the shift. Receipt 2 opens and is paid at 14:30, and receipt
        ' 3's sale date is 40 days back.
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into OrderTransaction(TransactionID, ProductLevelID, SaleDate, DocumentTypeHeader, ReceiptYear, ReceiptMonth, ReceiptID, ReceiptPayPrice, OpenTime, PaidTime) Values " &
                             "(1, 2, @p0, 'RC', 2026, 12, 1, 150, @p1, @p2), (2, 2, @p0, 'RC', 2026, 12, 2, 80, @p1, @p1), (3, 2, @p3, 'RC', 2026, 11, 9, 10, @p1, @p1)",
                             Date.Today, Date.Today.AddHours(14.5), Date.Today.AddHours(15.5), Date.Today.AddDays(-40))
        TestDatabase.ConnectHotel()
        Using driver As New DialogDriver, export As New frmExportSaleTransaction
            export.Show()
            export.xcmdSearchTransaction.PerformClick()
            ' Only today's two receipts are listed. Column 3 reads RC2612/000001: header RC, year
            ' 2026 as 26, month 12, and receipt ID 1 padded to six digits.
            Assert.Equal({"RC2612/000001", "RC2612/000002"}, export.lvwExportSaleData.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text))
            export.lvwExportSaleData.Items(0).Checked = True
            export.xcmdExportData.PerformClick()
            Assert.Contains("Success", driver.Messages.Last())

            ' A second search leaves out exported receipt 1 and still lists unticked receipt 2.
            export.xcmdSearchTransaction.PerformClick()
            Assert.Equal({"RC2612/000002"}, export.lvwExportSaleData.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text))
        End Using
        ' Only the ticked receipt reaches POSSale, with outlet code OUT1 mapped to product level
        ' 2, shift E with its TranCode T20, and ReceiptPayPrice 150 as the amount.
        Assert.Equal({"OUT1 E T20 RC2612/000001 150.00"}, Joined(TestDatabase.HOTEL_DB, "Select OutletCode, ShiftCode, TranCode, ReceiptNo, Amount From POSSale"))
    End Sub

    <Fact>
    Public Sub TickedStockDocumentsGoToApWithTheStoreCodeAndAreNotListedAgain()
        TestDatabase.Reset()
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into ProductLevel(ProductLevelID, ProductLevelCode, ProductLevelName, IsInv) Values (5, 'I1', 'Main Store', 1);" &
                             "Insert Into PMSCMC_Inv_InventoryMapping(ProductLevelID, StoreCode) Values (5, 'ST01');" &
                             "Insert Into DocumentType(DocumentTypeID, LangID, ShopID, DocumentTypeName) Values (2, 2, 1, 'Receive'), (7, 2, 1, 'Count');" &
                             "Insert Into Vendors(VendorID, ShopID, VendorCode, VendorName) Values (1, 1, 'V001', 'Fresh Farm');" &
                             "Insert Into DocDetail(DocumentID, ShopID, MaterialID, Amount, TotalPrice) Values (1, 5, 101, 2, 100), (1, 5, 102, 1, 50)")
        ' Documents 1 and 3 have type 2, Receive; document 2 has type 7, Count, and is not listed
        ' below. Document 1's two detail rows total 100 + 50 = 150, the amount expected in
        ' APDocument.
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into Document(DocumentID, ShopID, DocumentTypeID, DocumentNumber, DocumentDate, VendorID, InvoiceRef, Remark) Values " &
                             "(1, 5, 2, 15, @p0, 1, 'INV-9', 'Meat'), (2, 5, 7, 16, @p0, 1, '', 'Count'), (3, 5, 2, 17, @p0, 1, 'INV-10', 'Fish')", Date.Today)
        SetTarget("AP_", AP_DB)
        Using driver As New DialogDriver, export As New frmExportDocumenttoAP
            export.Show()
            export.xcmdSearchDocument.PerformClick()
            Assert.Equal({"15", "17"}, export.lvwExportDocumentData.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text))
            ' Column 6 shows the document type's name from DocumentType rather than its ID.
            Assert.Equal("Receive", export.lvwExportDocumentData.Items(0).SubItems(6).Text)
            export.lvwExportDocumentData.Items(0).Checked = True
            export.xcmdExportData.PerformClick()
            Assert.Contains("Success", driver.Messages.Last())
            ' No second search is clicked here: the list refreshes itself after the export, and
            ' document 15 drops out.
            Assert.Equal({"17"}, export.lvwExportDocumentData.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text))
        End Using
        Assert.Equal({"ST01 15 V001 INV-9 150.00"}, Joined(AP_DB, "Select StoreCode, DocumentNo, VendorCode, InvoiceRef, Amount From APDocument"))
    End Sub

    <Fact>
    Public Sub TickedMonthlyActualUseGoesToGlWithTheMappedAccountsAndIsNotListedAgain()
        TestDatabase.Reset()
        ' Materials 101 and 102 are in dept 11 under group 1 (major MJ1), and material 201 is in
        ' dept 21 under group 2 (major MJ2). The inventory's GL_ExportType 2 selects the account
        ' rows keyed by those major codes.
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into ProductLevel(ProductLevelID, ProductLevelCode, ProductLevelName, IsInv) Values (5, 'I1', 'Main Store', 1);" &
                             "Insert Into PMSCMC_Inv_InventoryMapping(ProductLevelID, StoreCode, GL_ExportType) Values (5, 'ST01', 2);" &
                             "Insert Into MaterialGroup(MaterialGroupID, MaterialGroupCode, MaterialGroupName) Values (1, 'MG1', 'Meat'), (2, 'MG2', 'Fish');" &
                             "Insert Into MaterialDept(MaterialDeptID, MaterialGroupID, MaterialDeptCode, MaterialDeptName) Values (11, 1, 'MD1', 'Beef'), (21, 2, 'MD2', 'Sea');" &
                             "Insert Into Materials(MaterialID, MaterialDeptID, MaterialCode, MaterialName) Values (101, 11, 'M1', 'Beef'), (102, 11, 'M2', 'Veal'), (201, 21, 'M3', 'Tuna');" &
                             "Insert Into PMSCMC_Inv_MaterialGroupMapping(MaterialGroupID, MainID, MajorCode) Values (1, 0, 'MJ1'), (2, 0, 'MJ2');" &
                             "Insert Into PMSCMC_Inv_GLAccountMapping(ProductLevelID, GL_ExportType, GLCode, Cost_AccountNo, Invent_AccountNo) Values (5, 2, 'MJ1', '5100', '1300'), (5, 2, 'MJ2', '5200', '1400');" &
                             "Insert Into MonthlyStockDetail(DocumentID, ShopID, MaterialID, UseCost) Values (1, 5, 101, 70), (1, 5, 102, 30), (1, 5, 201, 40)")
        ' Both documents have this month, but document 2 has last year. Only document 1 is listed
        ' below.
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into MonthlyStockDocument(DocumentID, ShopID, DocumentNumber, DocumentMonth, DocumentYear, DocumentDate, Remark) Values " &
                             "(1, 5, 30, @p0, @p1, @p2, 'This month'), (2, 5, 31, @p0, @p3, @p2, 'Last year')", Date.Today.Month, Date.Today.Year, Date.Today, Date.Today.Year - 1)
        SetTarget("GL_", GL_DB)
        Using driver As New DialogDriver, export As New frmExportActualUseToGL
            export.Show()
            export.xcmdSearchDocument.PerformClick()
            Assert.Equal({"This month"}, export.lvwExportDocumentData.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text))
            export.lvwExportDocumentData.Items(0).Checked = True
            export.xcmdExportData.PerformClick()
            Assert.Contains("Success", driver.Messages.Last())
            ' After the export the list is empty, since its one document has gone out.
            Assert.Equal(0, export.lvwExportDocumentData.Items.Count)
        End Using
        ' MJ1 collects UseCost 70 + 30 = 100 from materials 101 and 102, and MJ2 takes 40 from
        ' material 201. Each row carries the cost and inventory accounts mapped for its code.
        Assert.Equal({"ST01 30 MJ1 5100 1300 100.00", "ST01 30 MJ2 5200 1400 40.00"},
                     Joined(GL_DB, "Select StoreCode, DocumentNo, GLCode, Cost_AccountNo, Invent_AccountNo, Amount From GLActualUse Order By GLCode"))
    End Sub

    <Fact>
    Public Sub SyncVendorCopiesTheApVendorsIntoThePosDatabase()
        TestDatabase.Reset()
        SetTarget("AP_", AP_DB)
        TestDatabase.Execute(AP_DB, "Insert Into Vendor(VendorCode, VendorName) Values ('V001', 'Fresh Farm Co.'), ('V002', 'Sea Food')")
        ' The POS side starts with V001 under an older name. The AP side has V001 renamed and
        ' V002, which is new.
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into Vendors(ShopID, VendorCode, VendorName) Values (1, 'V001', 'Fresh Farm')")
        GlobalVariable.DefaultIPAddress = TestDatabase.SERVER
        GlobalVariable.DefaultDBName = TestDatabase.POS_DB
        ExportPMSMainModule.UpdateSettingValueIntoXMLOrGetDataFromXML(True)
        Using driver As New DialogDriver, main As New frmMainExportDataToPMS
            main.Show()
            main.xcmdSyncVendor.PerformClick()
            ' A successful sync shows no message at all.
            Assert.Empty(driver.Messages)
            ' Dropping the AP database makes the next sync fail, and that must give exactly one
            ' message, containing Error.
            TestDatabase.Execute("", "DROP DATABASE " & AP_DB)
            main.xcmdSyncVendor.PerformClick()
            Assert.Contains("Error", driver.Messages.Single())
        End Using
        ' V001 takes the AP name and V002 is added under shop 1. What the first sync wrote
        ' survives the failed second one.
        Assert.Equal({"1 V001 Fresh Farm Co.", "1 V002 Sea Food"}, Joined(TestDatabase.POS_DB, "Select ShopID, VendorCode, VendorName From Vendors Order By VendorCode"))
    End Sub
End Class
