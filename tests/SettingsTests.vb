Imports POSMySQL.POSControl

Public Class SettingsTests
    ''' <summary>
    ''' Reads one column from the first row of PMSCMC_ConfigSetting over a fresh connection, so it
    ''' sees what the form has committed. If no settings row has been saved yet, Rows(0) throws.
    ''' </summary>
    Private Shared Function Setting(ByVal column As String) As Object
        Return TestDatabase.Query(TestDatabase.POS_DB, "Select * From PMSCMC_ConfigSetting").Rows(0)(column)
    End Function

    ''' <summary>
    ''' The sale, AP, GL and AR tabs each have their own five connection boxes, so the caller passes
    ''' the set to fill. The port goes in as the text "3306" because the form reads it from a text
    ''' box.
    ''' </summary>
    Private Shared Sub FillConnection(ByVal ip As TextBox, ByVal database As TextBox, ByVal port As TextBox, ByVal user As TextBox, ByVal password As TextBox, ByVal databaseName As String)
        ip.Text = TestDatabase.SERVER
        database.Text = databaseName
        port.Text = "3306"
        user.Text = CDBUtil.POS_USER
        password.Text = CDBUtil.POS_PASSWORD
    End Sub

    ''' <summary>
    ''' Show rather than only New, so the form's load handling runs and fills its controls from the
    ''' settings table before the test reads or changes them.
    ''' </summary>
    Private Shared Function ShowSettings() As frmPMSConfigSetting
        Dim settings As New frmPMSConfigSetting
        settings.Show()
        Return settings
    End Function

    ''' <summary>
    ''' Each Using block gets its own DialogDriver, so message boxes are captured rather than
    ''' blocking, and Messages.Last() is the reply to the latest click.
    ''' </summary>
    <Fact>
    Public Sub SaleSettingsNeedTheApiUrlOrAWorkingConnectionAndComeBackOnReopen()
        TestDatabase.Reset()
        Using driver As New DialogDriver, settings As frmPMSConfigSetting = ShowSettings()
            ' Index 1 sends sales to the API. With no URL filled in, the save is refused with a
            ' message naming the API URL, and no settings row is written.
            settings.cboSendSaleToType.SelectedIndex = 1
            settings.xcmdSaveSaleDBSetting.PerformClick()
            Assert.Contains("API URL", driver.Messages.Last())
            Assert.Empty(TestDatabase.Query(TestDatabase.POS_DB, "Select * From PMSCMC_ConfigSetting").Rows)

            settings.txtAPIURLAddress.Text = "http://localhost:8080/"
            ' A 600-character token checks that the whole token is stored, as the assertion below
            ' compares it in full.
            settings.txtAPIToken.Text = New String("t"c, 600)
            settings.xcmdSaveSaleDBSetting.PerformClick()
            Assert.Equal(1, Setting("SendSaleToCMCType"))
            Assert.Equal("http://localhost:8080/", Setting("CMCAPIURLAddress"))
            Assert.Equal(New String("t"c, 600), Setting("CMCAPIToken"))

            ' Index 0 sends sales to a database. The save first tries to connect, and a failed
            ' connection to a missing database is refused, so the stored type stays 1 from the
            ' previous save.
            settings.cboSendSaleToType.SelectedIndex = 0
            FillConnection(settings.txtIPAddress, settings.txtDBName, settings.txtPortNo, settings.txtUserName, settings.txtPassword, "no_such_hotel")
            settings.xcmdSaveSaleDBSetting.PerformClick()
            Assert.Contains("Can not Establish connection", driver.Messages.Last())
            Assert.Equal(1, Setting("SendSaleToCMCType"))

            ' The same click with a reachable database succeeds and also stores the shift, void
            ' and hotel-date options set just before it.
            settings.txtDBName.Text = TestDatabase.HOTEL_DB
            settings.cboUseTimeForShift.SelectedIndex = 1
            settings.chkSendVoidTransaction.Checked = True
            settings.chkCheckHotelDate.Checked = False
            settings.xcmdSaveSaleDBSetting.PerformClick()
            Assert.Contains("Success", driver.Messages.Last())
        End Using
        ' A successful sale save also repoints the program's CMC connection at the newly saved
        ' database.
        Assert.Equal(TestDatabase.HOTEL_DB, GlobalVariable.DefaultConnCMC.Database)

        ' The reopened form loads every value back. The API URL is still there after switching to
        ' type 0, so changing the type does not clear it.
        Using driver As New DialogDriver, reopened As frmPMSConfigSetting = ShowSettings()
            Assert.Equal(0, reopened.cboSendSaleToType.SelectedIndex)
            Assert.Equal(TestDatabase.HOTEL_DB, reopened.txtDBName.Text)
            Assert.Equal("3306", reopened.txtPortNo.Text)
            Assert.Equal("http://localhost:8080/", reopened.txtAPIURLAddress.Text)
            Assert.Equal(1, reopened.cboUseTimeForShift.SelectedIndex)
            Assert.True(reopened.chkSendVoidTransaction.Checked)
            Assert.False(reopened.chkCheckHotelDate.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub ApSettingsSaveTheDocumentTypesPickedInTheirDialog()
        TestDatabase.Reset()
        ' Five rows are inserted, including a second language row that reuses ID 5 and a Count row
        ' with ID 7. The expected list further down shows only three of them reach the dialog.
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into DocumentType(DocumentTypeID, LangID, ShopID, DocumentTypeName, IsAddReduceDoc) Values " &
                             "(2, 2, 1, 'Receive', 0), (5, 2, 1, 'Transfer', 1), (7, 2, 1, 'Count', 0), (39, 2, 1, 'Direct Receive', 0), (5, 1, 1, 'Other language', 1)")
        Using driver As New DialogDriver, settings As frmPMSConfigSetting = ShowSettings()
            Dim listed As New List(Of String)
            ' OnDialog runs this handler when the picker opens modally. It records each row's
            ' "Name(ID)" text and ticks every row except Transfer before submitting.
            driver.OnDialog(Sub(dialog)
                                Dim pick As frmSetExportDocument = CType(dialog, frmSetExportDocument)
                                For Each item As ListViewItem In pick.lvwDocumentType.Items
                                    listed.Add(item.SubItems(1).Text)
                                    item.Checked = item.SubItems(1).Text <> "Transfer(5)"
                                Next
                                pick.cmdSubmit.PerformClick()
                            End Sub)
            settings.tbcDatabaseSetting.SelectedTab = settings.tbpAPDatabase
            settings.xcmdAPSetExportDocument.PerformClick()
            Assert.Equal({"Receive(2)", "Transfer(5)", "Direct Receive(39)"}, listed)
            ' The picked IDs come back joined with ", " in list order: Receive(2) and Direct
            ' Receive(39) give "2, 39".
            Assert.Equal("2, 39", settings.txtAPExportDocumentType.Text)

            FillConnection(settings.txtAPIPAddress, settings.txtAPDBName, settings.txtAPPortNo, settings.txtAPUserName, settings.txtAPPassword, TestDatabase.HOTEL_DB)
            settings.xcmdSaveAPDBSetting.PerformClick()
            Assert.Contains("Success", driver.Messages.Last())
        End Using
        ' These values are read after the form is closed, so they were written by the AP save
        ' click, not by the picker.
        Assert.Equal("2, 39", Setting("AP_ExportDocumentType"))
        Assert.Equal(TestDatabase.HOTEL_DB, Setting("AP_DBName"))

        Using driver As New DialogDriver, reopened As frmPMSConfigSetting = ShowSettings()
            Assert.Equal("2, 39", reopened.txtAPExportDocumentType.Text)
            Assert.Equal(TestDatabase.HOTEL_DB, reopened.txtAPDBName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub GlSettingsAreSavedAfterTheirConnectionIsChecked()
        TestDatabase.Reset()
        Using driver As New DialogDriver, settings As frmPMSConfigSetting = ShowSettings()
            settings.tbcDatabaseSetting.SelectedTab = settings.tbpGLDatabase
            FillConnection(settings.txtGLIPAddress, settings.txtGLDBName, settings.txtGLPortNo, settings.txtGLUserName, settings.txtGLPassword, TestDatabase.HOTEL_DB)
            ' Blanking only the user name shows that a missing user name is refused with a message
            ' naming that field before anything else happens.
            settings.txtGLUserName.Text = ""
            settings.xcmdSaveGLDBSetting.PerformClick()
            Assert.Contains("User Name", driver.Messages.Last())

            settings.txtGLUserName.Text = CDBUtil.POS_USER
            settings.xcmdSaveGLDBSetting.PerformClick()
            Assert.Contains("Success", driver.Messages.Last())
        End Using
        Using driver As New DialogDriver, reopened As frmPMSConfigSetting = ShowSettings()
            Assert.Equal(TestDatabase.HOTEL_DB, reopened.txtGLDBName.Text)
            Assert.Equal(CDBUtil.POS_USER, reopened.txtGLUserName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ArSettingsCheckTheConnectionOnlyWhenExportToArIsTicked()
        TestDatabase.Reset()
        Using driver As New DialogDriver, settings As frmPMSConfigSetting = ShowSettings()
            settings.tbcDatabaseSetting.SelectedTab = settings.tbpARDatabase
            ' The database name does not exist. With Export to AR unticked, the save still
            ' succeeds and stores IsExportToAR as 0 together with the unreachable name, because
            ' the connection is not checked.
            FillConnection(settings.txtARIPAddress, settings.txtARDBName, settings.txtARPortNo, settings.txtARUserName, settings.txtARPassword, "no_such_ar")
            settings.xcmdSaveARDBSetting.PerformClick()
            Assert.Contains("Success", driver.Messages.Last())
            Assert.Equal(0, Setting("IsExportToAR"))
            Assert.Equal("no_such_ar", Setting("AR_DBName"))

            ' Once Export to AR is ticked, the same unreachable name is refused. The save goes
            ' through only after pointing the AR tab at a real database.
            settings.chkIsExportToAR.Checked = True
            settings.xcmdSaveARDBSetting.PerformClick()
            Assert.Contains("Can not Establish connection", driver.Messages.Last())
            settings.txtARDBName.Text = TestDatabase.HOTEL_DB
            settings.xcmdSaveARDBSetting.PerformClick()
            Assert.Contains("Success", driver.Messages.Last())
        End Using
        Using driver As New DialogDriver, reopened As frmPMSConfigSetting = ShowSettings()
            Assert.True(reopened.chkIsExportToAR.Checked)
            Assert.Equal(TestDatabase.HOTEL_DB, reopened.txtARDBName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FormatsAreSavedAndComeBackOnReopen()
        TestDatabase.Reset()
        Using driver As New DialogDriver, settings As frmPMSConfigSetting = ShowSettings()
            ' On a freshly reset database the price format starts as "#,##0.00".
            Assert.Equal("#,##0.00", settings.txtPriceFormat.Text)
            settings.txtQtyFormat.Text = "0.000"
            settings.txtDateFormat.Text = "yyyy-MM-dd"
            settings.cmdSubmit.PerformClick()
            Assert.Contains("Success", driver.Messages.Last())
        End Using
        Using driver As New DialogDriver, reopened As frmPMSConfigSetting = ShowSettings()
            Assert.Equal("0.000", reopened.txtQtyFormat.Text)
            Assert.Equal("#,##0.00", reopened.txtPriceFormat.Text)
            Assert.Equal("yyyy-MM-dd", reopened.txtDateFormat.Text)
            ' The time format was never edited, so "HH:mm:ss" is the default that the form saves
            ' and then reloads.
            Assert.Equal("HH:mm:ss", reopened.txtTimeFormat.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UsageStockTextFileKeepsItsSettingsAndEachShopsColumns()
        TestDatabase.Reset()
        ' Two shops and three document type groups are inserted. Other has Ordering -1 yet is
        ' expected third in the headers, after Sale and Waste.
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into ProductLevel(ProductLevelID, ProductLevelCode, ProductLevelName, IsShop) Values (2, 'S1', 'Shop One', 1), (3, 'S2', 'Shop Two', 1);" &
                             "Insert Into DocumentTypeGroup(DocumentTypeGroupID, GroupHeader, GroupName, Ordering) Values (1, 'Sale', 'Sale', 1), (2, 'Waste', 'Waste', 2), (3, 'Other', 'Other', -1)")
        Dim headers As New List(Of String)
        Using driver As New DialogDriver, settings As frmPMSConfigSetting = ShowSettings()
            ' The dialog first saves the general usage-stock options: export ticked, comma
            ' delimiter and default folder. It then saves column choices per shop, ticking item 1
            ' for the shop at index 0 and item 2 after switching to index 1. Each column save
            ' reports "Column Success", which gives the count of 2 checked below.
            driver.OnDialog(Sub(dialog)
                                Dim usage As frmSetExportUsageStockToTextFile = CType(dialog, frmSetExportUsageStockToTextFile)
                                usage.chkExportUsageStock.Checked = True
                                usage.txtExportDelimeter.Text = ","
                                usage.txtDefaultFolder.Text = "/tmp/usage"
                                usage.xcmdUpdateUsageStockSetting.PerformClick()
                                For Each item As ListViewItem In usage.lvwExportUsageStockColumn.Items
                                    headers.Add(item.SubItems(1).Text)
                                Next
                                usage.lvwExportUsageStockColumn.Items(1).Checked = True
                                usage.xcmdSaveUsageStockColumn.PerformClick()
                                usage.cboExportUsageStockShop.SelectedIndex = 1
                                usage.lvwExportUsageStockColumn.Items(2).Checked = True
                                usage.xcmdSaveUsageStockColumn.PerformClick()
                                usage.Close()
                            End Sub)
            settings.xcmdSetExportUsageStock.PerformClick()
            Assert.Equal(2, driver.Messages.Where(Function(m) m.Contains("Column Success")).Count())
        End Using
        Assert.Equal({"Sale", "Waste", "Other"}, headers)
        Assert.Equal(1, Setting("IsExportSaleUsageStockTextFileAtEndDay"))
        Assert.Equal(",", Setting("DelimeterForExportUsageStockTextFile"))

        ' The dialog is opened directly here, without the settings form, to show that it reloads
        ' its own saved values.
        Using driver As New DialogDriver, usage As New frmSetExportUsageStockToTextFile
            usage.Show()
            Assert.Equal("/tmp/usage", usage.txtDefaultFolder.Text)
            ' Each shop keeps its own ticks: the first shop shows only item 1 ticked, and
            ' selecting the second shop shows only item 2.
            Assert.Equal({False, True, False}, usage.lvwExportUsageStockColumn.Items.Cast(Of ListViewItem).Select(Function(i) i.Checked))
            usage.cboExportUsageStockShop.SelectedIndex = 1
            Assert.Equal({False, False, True}, usage.lvwExportUsageStockColumn.Items.Cast(Of ListViewItem).Select(Function(i) i.Checked))
        End Using
    End Sub

    <Fact>
    Public Sub ApiUrlIsEditedFromItsRowAndCancelLeavesItAsItWas()
        TestDatabase.Reset()
        Dim shown As New List(Of String)
        ' The 300-character tail checks that a long URL is kept whole. The spaces padded around it
        ' below are expected to be trimmed away on save.
        Dim url As String = "api/v2/sale/" & New String("u"c, 300)
        Using driver As New DialogDriver, settings As frmPMSConfigSetting = ShowSettings()
            settings.cboSendSaleToType.SelectedIndex = 1
            ' The edit dialog opens modally from inside the list dialog, so its handler has to be
            ' registered before each ClickCell that opens it.
            driver.OnDialog(Sub(dialog)
                                Dim list As frmListAPIURL = CType(dialog, frmListAPIURL)
                                Dim table As XPTable.Models.Table = list.xptDisplayMappingAPIURL
                                shown.Add(table.TableModel.Rows(0).Cells(1).Text)
                                driver.OnDialog(Sub(edit)
                                                    CType(edit, frmAPIURLSetting).txtAPIURL.Text = " " & url & " "
                                                    CType(edit, frmAPIURLSetting).cmdSubmit.PerformClick()
                                                End Sub)
                                ' Clicking column 3 of row 0 opens the URL editor for that row.
                                ' Cell 2 then shows the trimmed URL, and after the cancelled edit
                                ' it still shows that URL.
                                ClickCell(table, 0, 3)
                                shown.Add(table.TableModel.Rows(0).Cells(2).Text)
                                driver.OnDialog(Sub(edit)
                                                    CType(edit, frmAPIURLSetting).txtAPIURL.Text = "ignored"
                                                    CType(edit, frmAPIURLSetting).cmdCancel.PerformClick()
                                                End Sub)
                                ClickCell(table, 0, 3)
                                shown.Add(table.TableModel.Rows(0).Cells(2).Text)
                                ' Cancelling the list does not undo the edit: the query at the end
                                ' still finds the new URL stored for APIType 1, so the editor's
                                ' Submit writes it on its own.
                                list.cmdCancel.PerformClick()
                            End Sub)
            settings.xcmdAPIURLSetting.PerformClick()
        End Using
        Assert.Equal({"Send Sale Transaction", url, url}, shown)
        Assert.Equal(url, TestDatabase.Query(TestDatabase.POS_DB, "Select CallAPIURL From PMSCMC_APIType Where APIType = 1").Rows(0)(0))
    End Sub
End Class
