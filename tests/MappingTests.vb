''' <summary>
''' Drives each mapping window of the program through its list, pick, edit and save steps, then
''' queries the POS database directly to check what was written. Each form is created and shown by
''' Shown and disposed by a Using block together with a DialogDriver. The driver answers message
''' boxes and hands each sub-dialog to the action queued with OnDialog. Every queued action ends by
''' pressing a button that closes its dialog, because the driver records a failure for a dialog left
''' open. Several checks read back rows marked Deleted that the lists no longer show.
''' </summary>
Public Class MappingTests
    Private Shared Function Rows(ByVal sql As String) As DataRowCollection
        Return TestDatabase.Query(TestDatabase.POS_DB, sql).Rows
    End Function

    Private Shared Function Shown(Of T As {Form, New})() As T
        ' The New constraint lets any form type be created here, and showing it runs its Load
        ' code, so its lists are filled before the test reads them. The caller disposes the form.
        Dim form As New T
        form.Show()
        Return form
    End Function

    Private Shared Sub SetTimes(ByVal shifts As frmListShiftMapping, ByVal startHour As Integer, ByVal startMinute As Integer, ByVal endHour As Integer, ByVal endMinute As Integer)
        ' Each time combo holds one entry ahead of hour or minute 0, so the index is the value
        ' plus one: 08:00 picks hour index 9 and minute index 1.
        shifts.cboStartHour.SelectedIndex = startHour + 1
        shifts.cboStartMinute.SelectedIndex = startMinute + 1
        shifts.cboEndHour.SelectedIndex = endHour + 1
        shifts.cboEndMinute.SelectedIndex = endMinute + 1
    End Sub

    <Fact>
    Public Sub ShiftsAreAddedUpdatedAndDeletedWithCodesAndTimesCheckedAndTheOutletCodeSaved()
        TestDatabase.Reset()
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into ProductLevel(ProductLevelID, ProductLevelCode, ProductLevelName, IsShop) Values (2, 'S1', 'Shop One', 1)")
        TestDatabase.Execute(TestDatabase.HOTEL_DB, "Insert Into Tranlist(Code, Description) Values ('T10', 'Food'), ('T20', 'Beverage')")
        TestDatabase.ConnectHotel()
        Using driver As New DialogDriver, shifts As frmListShiftMapping = Shown(Of frmListShiftMapping)()
            ' With the hotel connected, the TranCode is picked from a combo filled from the
            ' hotel's Tranlist as "code - description". Index 2 is T20, so T10 is at index 1 after
            ' one leading entry.
            Assert.True(shifts.cboTranCode.Visible)
            Assert.Equal("T20 - Beverage", shifts.cboTranCode.Items(2))

            shifts.xcmdAddNewShift.PerformClick()
            shifts.txtShiftCode.Text = "M"
            shifts.txtShiftName.Text = "Morning"
            SetTimes(shifts, 8, 0, 16, 0)
            shifts.cboTranCode.SelectedIndex = 2
            shifts.xcmdUpdateShift.PerformClick()
            ' A new shift is written as soon as Update is pressed after Add New.
            Assert.Equal("T20", Rows("Select TranCode From PMSCMC_ShiftMapping Where ShiftCode = 'M'")(0)(0))

            shifts.xcmdAddNewShift.PerformClick()
            shifts.txtShiftCode.Text = "M"
            shifts.txtShiftName.Text = "Evening"
            SetTimes(shifts, 16, 0, 20, 0)
            shifts.cboTranCode.SelectedIndex = 1
            shifts.xcmdUpdateShift.PerformClick()
            ' Reusing code M is refused with a Shift Code message, and the typed values stay in
            ' the fields for the next try.
            Assert.Contains("Shift Code", driver.Messages.Last())
            shifts.txtShiftCode.Text = "E"
            SetTimes(shifts, 15, 30, 20, 0)
            ' 15:30 to 20:00 overlaps Morning's 08:00 to 16:00 and is refused with a second
            ' message. The list still holds one shift.
            shifts.xcmdUpdateShift.PerformClick()
            Assert.Equal(2, driver.Messages.Count)
            Assert.Equal(1, shifts.lvwDisplayShiftMapping.Items.Count)
            SetTimes(shifts, 16, 0, 20, 0)
            ' 16:00 to 20:00 meets Morning exactly at 16:00 and is accepted with no new message,
            ' so a shared end and start minute is not an overlap.
            shifts.xcmdUpdateShift.PerformClick()
            Assert.Equal(2, shifts.lvwDisplayShiftMapping.Items.Count)
            shifts.xcmdAddNewShift.PerformClick()
            shifts.txtShiftCode.Text = "L"
            shifts.txtShiftName.Text = "Long"
            SetTimes(shifts, 7, 0, 21, 0)
            shifts.cboTranCode.SelectedIndex = 1
            ' Long, 07:00 to 21:00, spans both saved shifts and is refused as the third message,
            ' so it never gets a row or a ShiftID.
            shifts.xcmdUpdateShift.PerformClick()
            Assert.Equal(3, driver.Messages.Count)
            Assert.Equal(2, shifts.lvwDisplayShiftMapping.Items.Count)

            ' Picking row 1 loads Evening back into the fields, with the TranCode combo on T10 at
            ' index 1. The shift is then renamed Late in place.
            Pick(shifts.lvwDisplayShiftMapping, 1)
            Assert.Equal("E", shifts.txtShiftCode.Text)
            Assert.Equal(1, shifts.cboTranCode.SelectedIndex)
            shifts.txtShiftName.Text = "Late"
            shifts.xcmdUpdateShift.PerformClick()
            Assert.Equal("Late", shifts.lvwDisplayShiftMapping.Items(1).SubItems(2).Text)

            Pick(shifts.lvwDisplayShiftMapping, 0)
            ' Deleting Morning removes it from the list but keeps its row with Deleted = 1, as the
            ' query after the block shows.
            shifts.xcmdDeleteShift.PerformClick()
            Assert.Equal(1, shifts.lvwDisplayShiftMapping.Items.Count)

            shifts.txtOutletCode.Text = "OUT1"
            shifts.xcmdUpdateOutlet.PerformClick()
        End Using
        ' ShiftIDs follow the order of saving, Morning 1 and Evening 2, and the refused shifts
        ' took none.
        Dim saved As DataRowCollection = Rows("Select ShiftID, ShiftCode, ShiftName, TranCode, Deleted, Date_Format(StartTime, '%H:%i') As StartAt From PMSCMC_ShiftMapping Order By ShiftID")
        Assert.Equal({"1 M Morning T20 1 08:00", "2 E Late T10 0 16:00"}, saved.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Assert.Equal("OUT1", Rows("Select OutletCode From PMSCMC_OutletMapping Where ProductLevelID = 2")(0)(0))

        ' With the hotel connection cleared, the next window offers a free-text TranCode box in
        ' place of the combo and still loads the saved outlet code.
        GlobalVariable.DefaultConnCMC = Nothing
        ' A shift with no times and no TranCode is stored directly before the second window opens,
        ' so that window starts with it in its list.
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into PMSCMC_ShiftMapping(ProductLevelID, ShiftID, ShiftCode, ShiftName) Values (2, 9, 'U', 'Unset')")
        Using driver As New DialogDriver, typed As frmListShiftMapping = Shown(Of frmListShiftMapping)()
            Assert.True(typed.txtTranCode.Visible)
            Assert.Equal("OUT1", typed.txtOutletCode.Text)
            typed.xcmdAddNewShift.PerformClick()
            typed.txtShiftCode.Text = "N"
            typed.txtShiftName.Text = "Night"
            ' Night runs over midnight, from 22:00 to 02:00. It is refused only for its blank
            ' TranCode, not for its times.
            SetTimes(typed, 22, 0, 2, 0)
            typed.xcmdUpdateShift.PerformClick()
            Assert.Contains("TranCode", driver.Messages.Last())
            typed.txtTranCode.Text = "T99"
            ' With no hotel list to check against, the typed T99 is saved as it stands.
            typed.xcmdUpdateShift.PerformClick()
        End Using
        Assert.Equal("T99", Rows("Select TranCode From PMSCMC_ShiftMapping Where ShiftCode = 'N'")(0)(0))
    End Sub

    <Fact>
    Public Sub ProductGroupAndDeptCodesAreSavedPerShiftAndTheGroupShowsItsMinorSetting()
        TestDatabase.Reset()
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into ProductLevel(ProductLevelID, ProductLevelCode, ProductLevelName, IsShop) Values (2, 'S1', 'Shop One', 1), (3, 'S2', 'Shop Two', 1);" &
                             "Insert Into PMSCMC_ShiftMapping(ProductLevelID, ShiftID, ShiftCode, ShiftName) Values (2, 1, 'M', 'Morning');" &
                             "Insert Into ProductGroup(ProductGroupID, ProductLevelID, ProductGroupCode, ProductGroupName) Values (10, 2, 'G1', 'Food'), (11, 2, 'G2', 'Drink');" &
                             "Insert Into ProductDept(ProductDeptID, ProductGroupID, ProductDeptCode, ProductDeptName) Values (100, 10, 'D1', 'Rice'), (101, 10, 'D2', 'Soup')")
        ' Collects the department rows seen inside the dialog, so they can be checked after the
        ' form has closed.
        Dim deptNames As New List(Of String)
        Using driver As New DialogDriver, groups As frmListProductGroupMapping = Shown(Of frmListProductGroupMapping)()
            ' Shop 2 comes first in the shop combo, its one shift is shown as code:name, and both
            ' of its groups are listed.
            Assert.Equal("M:Morning", groups.cboShiftName.Text)
            Assert.Equal(2, groups.lvwDisplayProductGroupMapping.Items.Count)
            Pick(groups.lvwDisplayProductGroupMapping, 0)
            ' The padded " MJ1 " is saved and listed as MJ1, with the spaces trimmed.
            groups.txtMajor.Text = " MJ1 "
            groups.txtTranCode.Text = "T10"
            groups.txtTotalPriceAccCode.Text = "4000"
            groups.xcmdUpdateProductGroupSetting.PerformClick()
            Assert.Equal("MJ1", groups.lvwDisplayProductGroupMapping.Items(0).SubItems(2).Text)

            Pick(groups.lvwDisplayProductGroupMapping, 0)
            ' The action is queued before the click that opens the department dialog. It runs
            ' while that dialog is modal and ends with Cancel, which closes it.
            driver.OnDialog(Sub(dialog)
                                Dim depts As frmListProductDeptMapping = CType(dialog, frmListProductDeptMapping)
                                For Each item As ListViewItem In depts.lvwDisplayProductDeptMapping.Items
                                    deptNames.Add(item.SubItems(1).Text)
                                Next
                                Pick(depts.lvwDisplayProductDeptMapping, 1)
                                ' A minor name with no minor code is refused with the one message
                                ' this test expects, which contains "minor code".
                                depts.txtMinorName.Text = "Soup"
                                depts.xcmdUpdateProductDeptSetting.PerformClick()
                                depts.txtMinor.Text = "MN2"
                                depts.txtVATAccCode.Text = "2100"
                                ' The second try, with code MN2 and VAT account 2100, is saved for
                                ' dept 101 under shop 2 and shift 1.
                                depts.xcmdUpdateProductDeptSetting.PerformClick()
                                depts.cmdCancel.PerformClick()
                            End Sub)
            groups.xcmdProductDeptSetting.PerformClick()
            Assert.Contains("minor code", driver.Messages.Single())
            ' Column 8 turns Yes once one of the group's departments has a minor setting. The
            ' reopened window still shows Yes for G1 and No for G2.
            Assert.Equal("Yes", groups.lvwDisplayProductGroupMapping.Items(0).SubItems(8).Text)

            Pick(groups.lvwDisplayProductGroupMapping, 1)
            ' Switching to Shop Two, which has no shift or groups here, empties the list and
            ' disables Update, so the group picked under Shop One cannot be saved for the other
            ' shop.
            groups.cboShopName.SelectedIndex = 1
            Assert.Equal(0, groups.lvwDisplayProductGroupMapping.Items.Count)
            Assert.False(groups.xcmdUpdateProductGroupSetting.Enabled)
        End Using
        Assert.Equal({"D1:Rice", "D2:Soup"}, deptNames)
        ' Group mappings are keyed by shop, shift and group, and department mappings likewise by
        ' shop, shift and department.
        Assert.Equal("MJ1 T10 4000", String.Join(" ", Rows("Select Major, TranCode, TotalPrice_AccountCode From PMSCMC_ProductGroupMapping Where ProductLevelID = 2 And ShiftID = 1 And ProductGroupID = 10")(0).ItemArray))
        Assert.Equal("MN2 Soup 2100", String.Join(" ", Rows("Select Minor, MinorName, VAT_AccountCode From PMSCMC_ProductDeptMapping Where ProductLevelID = 2 And ShiftID = 1 And ProductDeptID = 101")(0).ItemArray))

        Using driver As New DialogDriver, reopened As frmListProductGroupMapping = Shown(Of frmListProductGroupMapping)()
            Assert.Equal({"Yes", "No"}, reopened.lvwDisplayProductGroupMapping.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(8).Text))
        End Using
    End Sub

    <Fact>
    Public Sub PaymentMappingIsSavedPerPayAndCardTypeAndTheMultipleScreenSetsTheTickedOnes()
        TestDatabase.Reset()
        ' Cash has an empty DisplayName and is listed by its PayType. Credit is listed once on its
        ' own and once for each card type. The config row with IsExportToAR = 1 makes the AR group
        ' visible.
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into ProductLevel(ProductLevelID, ProductLevelCode, ProductLevelName, IsShop) Values (2, 'S1', 'Shop One', 1);" &
                             "Insert Into PayType(TypeID, PayType, DisplayName) Values (1, 'Cash', ''), (2, 'Credit', 'Credit Card'), (3, 'Voucher', 'Voucher');" &
                             "Insert Into CreditCardType(CCTypeID, CreditCardType) Values (1, 'VISA'), (2, 'MASTER');" &
                             "Insert Into PMSCMC_ConfigSetting(ID, IsExportToAR) Values (1, 1)")
        Dim multipleShows As New List(Of String)
        Using driver As New DialogDriver, payments As frmListPaymentMapping = Shown(Of frmListPaymentMapping)()
            Dim names As IEnumerable(Of String) = payments.lvwDisplayPaymentMapping.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text)
            Assert.Equal({"Cash", "Credit Card", "Credit Card - VISA", "Credit Card - MASTER", "Voucher"}, names)
            Assert.True(payments.grbExportToAR.Visible)

            ' Row 2 is Credit Card - VISA, so its settings are saved under pay type 2 with card
            ' type 1.
            Pick(payments.lvwDisplayPaymentMapping, 2)
            payments.txtDummyRoom.Text = "9001"
            payments.txtTranCode.Text = "P10"
            payments.cboChargeToRoomType.SelectedIndex = 1
            payments.chkIsExportToAR.Checked = True
            payments.txtARAccountCode.Text = "1100"
            payments.txtARMSTArNo.Text = "AR7"
            payments.xcmdUpdateSetting.PerformClick()
            Assert.Equal("9001", payments.lvwDisplayPaymentMapping.Items(2).SubItems(2).Text)

            ' Cash's new values are typed but never saved with Update. The multiple window opens
            ' with them already filled in, as multipleShows records.
            Pick(payments.lvwDisplayPaymentMapping, 0)
            payments.txtDummyRoom.Text = "9999"
            payments.txtTranCode.Text = "P99"
            driver.OnDialog(Sub(dialog)
                                Dim multiple As frmMultiplePaymentMappingSetting = CType(dialog, frmMultiplePaymentMappingSetting)
                                multipleShows.Add(multiple.txtDummyRoom.Text & "/" & multiple.txtTranCode.Text)
                                ' The multiple window lists the same five rows, so the ticks at 0,
                                ' 2 and 4 are Cash, VISA and Voucher. VISA's earlier 9001/P10 is
                                ' overwritten.
                                multiple.lvwDisplayPaymentMapping.Items(0).Checked = True
                                multiple.lvwDisplayPaymentMapping.Items(2).Checked = True
                                multiple.lvwDisplayPaymentMapping.Items(4).Checked = True
                                multiple.xcmdSetMultiplePayment.PerformClick()
                            End Sub)
            payments.xcmdSetMultiplePayment.PerformClick()
            Assert.Equal("9999", payments.lvwDisplayPaymentMapping.Items(4).SubItems(2).Text)
        End Using
        Assert.Equal({"9999/P99"}, multipleShows)
        Dim saved As DataRowCollection = Rows("Select PayTypeID, CreditCardTypeID, DummyRoom, TranCode From PMSCMC_PaymentMapping Where ProductLevelID = 2 Order By PayTypeID, CreditCardTypeID")
        ' Pay types 1 and 3 are stored with card type 0. The plain Credit Card row was never
        ' ticked or updated, so it has no row at all.
        Assert.Equal({"1 0 9999 P99", "2 1 9999 P99", "3 0 9999 P99"}, saved.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
    End Sub

    <Fact>
    Public Sub PaymentChargeToRoomAndArFieldsAreSavedWithTheMapping()
        TestDatabase.Reset()
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into ProductLevel(ProductLevelID, ProductLevelCode, ProductLevelName, IsShop) Values (2, 'S1', 'Shop One', 1);" &
                             "Insert Into PayType(TypeID, PayType, DisplayName) Values (4, 'Room', 'Room Charge')")
        TestDatabase.Execute(TestDatabase.HOTEL_DB, "Insert Into Tranlist(Code, Description) Values ('P10', 'Room'), ('P20', 'City Ledger')")
        TestDatabase.ConnectHotel()
        Using driver As New DialogDriver, payments As frmListPaymentMapping = Shown(Of frmListPaymentMapping)()
            Pick(payments.lvwDisplayPaymentMapping, 0)
            payments.xcmdUpdateSetting.PerformClick()
            ' Update with no TranCode picked is refused.
            Assert.Contains("TranCode", driver.Messages.Last())
            payments.cboTranCode.SelectedIndex = 2
            ' TranCode index 2 is P20, after a leading entry and P10. The ChargeToRoomType index
            ' is stored as it stands, so index 3 is saved as IsChargeToRoom 3.
            payments.cboChargeToRoomType.SelectedIndex = 3
            payments.chkIsExportToAR.Checked = True
            payments.txtARAccountCode.Text = "1100"
            payments.xcmdUpdateSetting.PerformClick()

            ' Picking the row again loads every saved value back into its control.
            Pick(payments.lvwDisplayPaymentMapping, 0)
            Assert.Equal(2, payments.cboTranCode.SelectedIndex)
            Assert.Equal(3, payments.cboChargeToRoomType.SelectedIndex)
            Assert.True(payments.chkIsExportToAR.Checked)
        End Using
        Assert.Equal("P20 3 1 1100", String.Join(" ", Rows("Select TranCode, IsChargeToRoom, IsSendPayTypeToAR, AccountNoForAR From PMSCMC_PaymentMapping")(0).ItemArray))
    End Sub

    <Fact>
    Public Sub MaterialMainGroupAndDeptCodesAreKeptAndAMajorCodeInUseIsRefused()
        TestDatabase.Reset()
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into MaterialGroup(MaterialGroupID, MaterialGroupCode, MaterialGroupName) Values (1, 'MG1', 'Meat'), (2, 'MG2', 'Vegetable');" &
                             "Insert Into MaterialDept(MaterialDeptID, MaterialGroupID, MaterialDeptCode, MaterialDeptName) Values (11, 1, 'MD1', 'Beef'), (12, 1, 'MD2', 'Pork')")
        Using driver As New DialogDriver, materials As frmListMaterialMapping = Shown(Of frmListMaterialMapping)()
            ' A minor code typed before any department is picked raises no message, since the
            ' first message is about a Main Code. MN0 does not appear among the saved codes
            ' either.
            materials.txtMaterialDeptMinorCode.Text = "MN0"
            materials.xcmdUpdateMaterialDeptSetting.PerformClick()
            driver.OnDialog(Sub(dialog)
                                Dim main As frmMaterialMainMapping = CType(dialog, frmMaterialMainMapping)
                                ' In the sequence A, B, A, C, the second A is refused with a Main
                                ' Code message and gets no ID, so A, B and C take IDs 1, 2 and 3.
                                For Each code As String In {"A", "B", "A", "C"}
                                    main.xcmdAddMaterialMainSetting.PerformClick()
                                    main.txtMaterialMainCode.Text = code
                                    main.txtMaterialMainName.Text = "Main " & code
                                    main.xcmdUpdateMaterialMainSetting.PerformClick()
                                Next
                                Pick(main.lvwDisplayMaterialMainMapping, 1)
                                main.txtMaterialMainName.Text = "Main Bee"
                                main.xcmdUpdateMaterialMainSetting.PerformClick()
                                ' Row 2 is C. Deleting it sets Deleted = 1 and drops it from the
                                ' main-code combo, which then holds only the placeholder, A and
                                ' the renamed B.
                                Pick(main.lvwDisplayMaterialMainMapping, 2)
                                main.xcmdDeleteMaterialMainSetting.PerformClick()
                                main.cmdCancel.PerformClick()
                            End Sub)
            materials.xcmdMaterialMainSetting.PerformClick()
            Assert.Contains("Main Code", driver.Messages.First())
            Assert.Equal({"----- Please Select Main Code -----", "A : Main A", "B : Main Bee"}, materials.cboMainCode.Items.Cast(Of String))

            materials.cboMainCode.SelectedIndex = 2
            materials.txtMajorCode.Text = "MJ1"
            ' Index 2 is B, ID 2. MJ1 is saved for group 1, Meat, the group selected when the
            ' window opened.
            materials.xcmdUpdateMaterialGroupSetting.PerformClick()
            materials.cboMaterialGroupName.SelectedIndex = 1
            materials.cboMainCode.SelectedIndex = 1
            materials.txtMajorCode.Text = "MJ1"
            ' Vegetable asks for MJ1, which Meat already holds, so the save is refused with a
            ' Major Code message and nothing is written for group 2.
            materials.xcmdUpdateMaterialGroupSetting.PerformClick()
            Assert.Contains("Major Code", driver.Messages.Last())

            materials.cboMaterialGroupName.SelectedIndex = 0
            ' Going back to Meat restores its saved main code, B at index 2.
            Assert.Equal(2, materials.cboMainCode.SelectedIndex)
            Pick(materials.lvwDisplayMaterialDeptMapping, 0)
            materials.txtMaterialDeptMinorCode.Text = "MN1"
            ' After a save the form moves on to the next department, MD2:Pork, so MN2 is stored
            ' for dept 12 without another pick.
            materials.xcmdUpdateMaterialDeptSetting.PerformClick()
            Assert.Equal("MD2:Pork", materials.txtUpdateMaterialDept.Text)
            materials.txtMaterialDeptMinorCode.Text = "MN2"
            materials.xcmdUpdateMaterialDeptSetting.PerformClick()
        End Using
        Assert.Equal({"1 A 0", "2 B 0", "3 C 1"}, Rows("Select MaterialMainID, MainCode, Deleted From PMSCMC_Inv_MaterialMainMapping Order By MaterialMainID").Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Assert.Equal({"1 2 MJ1"}, Rows("Select MaterialGroupID, MainID, MajorCode From PMSCMC_Inv_MaterialGroupMapping").Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Assert.Equal({"11 MN1", "12 MN2"}, Rows("Select MaterialDeptID, MinorCode From PMSCMC_Inv_MaterialDeptMapping Order By MaterialDeptID").Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))

        TestDatabase.Execute(TestDatabase.POS_DB, "Delete From MaterialGroup")
        ' With every material group deleted, pressing Update shows no message at all.
        Using driver As New DialogDriver, noGroups As frmListMaterialMapping = Shown(Of frmListMaterialMapping)()
            noGroups.cboMainCode.SelectedIndex = 1
            noGroups.txtMajorCode.Text = "MJ2"
            noGroups.xcmdUpdateMaterialGroupSetting.PerformClick()
            Assert.Empty(driver.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub InventoryStoreCodeAndExportTypesAreSavedAndShownAgain()
        TestDatabase.Reset()
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into ProductLevel(ProductLevelID, ProductLevelCode, ProductLevelName, IsInv) Values (5, 'I1', 'Main Store', 1), (6, 'I2', 'Bar Store', 1)")
        Using driver As New DialogDriver, inventories As frmInventoryStoreMaterialMapping = Shown(Of frmInventoryStoreMaterialMapping)()
            ' The GL export type combo holds three choices.
            Assert.Equal(3, inventories.cboGLExportType.Items.Count)
            inventories.cboShopName.SelectedIndex = 1
            inventories.xcmdUpdateInventorySetting.PerformClick()
            ' Index 1 is Bar Store, product level 6. Saving it without a store code is refused.
            Assert.Contains("Store Code", driver.Messages.Last())
            inventories.txtInventoryCode.Text = "ST02"
            inventories.cboAPExportGRPType.SelectedIndex = 2
            inventories.cboGLExportType.SelectedIndex = 2
            ' Export types are stored as the index plus one: index 2 on both combos is saved as 3,
            ' and on reopening 3 gives back index 2.
            inventories.xcmdUpdateInventorySetting.PerformClick()
            Assert.Contains("Success", driver.Messages.Last())
        End Using
        Assert.Equal("ST02 3 3", String.Join(" ", Rows("Select StoreCode, AP_ExportGRPType, GL_ExportType From PMSCMC_Inv_InventoryMapping Where ProductLevelID = 6")(0).ItemArray))

        Using driver As New DialogDriver, reopened As frmInventoryStoreMaterialMapping = Shown(Of frmInventoryStoreMaterialMapping)()
            reopened.cboShopName.SelectedIndex = 1
            Assert.Equal("ST02", reopened.txtInventoryCode.Text)
            Assert.Equal(2, reopened.cboAPExportGRPType.SelectedIndex)
            Assert.Equal(2, reopened.cboGLExportType.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub GlAccountsAreListedForTheInventorysExportTypeAndSaved()
        TestDatabase.Reset()
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into ProductLevel(ProductLevelID, ProductLevelCode, ProductLevelName, IsInv) Values (5, 'I1', 'Main Store', 1);" &
                             "Insert Into PMSCMC_Inv_InventoryMapping(ProductLevelID, StoreCode, GL_ExportType) Values (5, 'ST01', 2);" &
                             "Insert Into MaterialGroup(MaterialGroupID, MaterialGroupCode, MaterialGroupName) Values (1, 'MG1', 'Meat'), (2, 'MG2', 'Vegetable');" &
                             "Insert Into PMSCMC_Inv_MaterialGroupMapping(MaterialGroupID, MainID, MajorCode) Values (1, 0, 'MJ1'), (2, 0, 'MJ2');" &
                             "Insert Into PMSCMC_Inv_MaterialMainMapping(MaterialMainID, MainCode, MainName) Values (1, 'A', 'Main A')")
        Using driver As New DialogDriver, accounts As frmGLAccountMaterialMapping = Shown(Of frmGLAccountMaterialMapping)()
            ' The inventory's GL_ExportType 2 is shown by name. The window lists one row per major
            ' code from the material group mapping, MJ1 and MJ2, and leaves out main code A.
            Assert.Equal("GL Account By Major Code (Material Group)", accounts.txtGLExportType.Text)
            Assert.Equal({"MJ1", "MJ2"}, accounts.lvwDisplayGLAccountMapping.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
            Pick(accounts.lvwDisplayGLAccountMapping, 0)
            accounts.txtCostAccountNo.Text = "5100"
            accounts.txtInventAccountNo.Text = "1300"
            ' Saving moves to the next code, MJ2, and clears the account fields, so 1300 is not
            ' carried over. MJ2 is saved with an empty inventory account, which is the trailing
            ' space in "MJ2 5200 ".
            accounts.xcmdUpdateGLMapping.PerformClick()
            Assert.Equal("MJ2", accounts.txtGLCode.Text)
            accounts.txtCostAccountNo.Text = "5200"
            accounts.xcmdUpdateGLMapping.PerformClick()
        End Using
        Assert.Equal({"MJ1 5100 1300", "MJ2 5200 "}, Rows("Select GLCode, Cost_AccountNo, Invent_AccountNo From PMSCMC_Inv_GLAccountMapping Where ProductLevelID = 5 And GL_ExportType = 2 Order By GLCode").Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))

        Using driver As New DialogDriver, reopened As frmGLAccountMaterialMapping = Shown(Of frmGLAccountMaterialMapping)()
            ' Column 3 of the reopened list shows MJ2's saved cost account.
            Assert.Equal("5200", reopened.lvwDisplayGLAccountMapping.Items(1).SubItems(3).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ALinkedShopMapsTheProductGroupsOfItsMasterShop()
        TestDatabase.Reset()
        ' Branch (3) is a shop with MasterShopLink 5, and Master (4) is not a shop but has
        ' MasterShop 5. The link is the value 5 shared by these two columns, not a product level
        ' ID.
        TestDatabase.Execute(TestDatabase.POS_DB, "Insert Into ProductLevel(ProductLevelID, ProductLevelCode, ProductLevelName, IsShop, MasterShop, MasterShopLink) Values " &
                             "(3, 'S2', 'Branch', 1, 0, 5), (4, 'MS', 'Master', 0, 5, 0);" &
                             "Insert Into PMSCMC_ShiftMapping(ProductLevelID, ShiftID, ShiftCode, ShiftName) Values (3, 1, 'A', 'All Day');" &
                             "Insert Into ProductGroup(ProductGroupID, ProductLevelID, ProductGroupCode, ProductGroupName) Values (40, 4, 'G9', 'Master Food'), (30, 3, 'G1', 'Own Food')")
        Using driver As New DialogDriver, groups As frmListProductGroupMapping = Shown(Of frmListProductGroupMapping)()
            ' Only shops are offered, so Master does not appear.
            Assert.Equal({"S2 Branch"}, groups.cboShopName.Items.Cast(Of String))
            ' Branch lists its master's group G9 in place of its own G1.
            Assert.Equal({"G9:Master Food"}, groups.lvwDisplayProductGroupMapping.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
            Pick(groups.lvwDisplayProductGroupMapping, 0)
            groups.txtMajor.Text = "MJ9"
            groups.xcmdUpdateProductGroupSetting.PerformClick()
        End Using
        ' The saved mapping keeps the branch's ID 3 and its shift 1, with the master's group ID
        ' 40.
        Assert.Equal("3 1 40", String.Join(" ", Rows("Select ProductLevelID, ShiftID, ProductGroupID From PMSCMC_ProductGroupMapping")(0).ItemArray))
    End Sub
End Class
