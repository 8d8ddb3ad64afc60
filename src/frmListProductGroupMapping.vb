''' <summary>
''' Lets the user pick a shop, then one of its shifts, and lists that shift's product group mappings
''' with a Yes/No mark for whether each group has department mappings. Choosing a shop loads its
''' shifts, and choosing a shift reloads the list. Choosing a list row copies its values into the
''' text boxes and enables the two buttons. Update deletes and re-adds the mapping in one
''' transaction, then patches the list row and the cached row in place. Each combo index and list
''' item index is used directly as a row index into its DataTable, because every list is filled in
''' row order.
''' </summary>
Friend Class frmListProductGroupMapping
    ''' <summary>
    ''' A new ListViewItem already holds sub-item 0 with empty text, so the first SubItems.Add lands
    ''' at 1; these positions match the order of the adds in InsertDataIntoTableListview.
    ''' </summary>
    Private Const POSITION_PRODUCTGROUP As Integer = 1
    Private Const POSITION_MAJOR As Integer = 2
    Private Const POSITION_TRANCODE As Integer = 3
    Private Const POSITION_TOTALPRICEACCOUNTCODE As Integer = 4
    Private Const POSITION_DISCOUNTPRICEACCOUNTCODE As Integer = 5
    Private Const POSITION_VATACCOUNTCODE As Integer = 6
    Private Const POSITION_SERVICECHARGEACCOUNTCODE As Integer = 7
    Private Const POSITION_HASDEPTSETTING As Integer = 8

    ''' <summary>
    ''' Row i is the shop shown at cboShopName index i.
    ''' </summary>
    Private dtShopData As DataTable
    ''' <summary>
    ''' Row i is the shift shown at cboShiftName index i; it is reloaded whenever the shop changes.
    ''' </summary>
    Private dtShiftData As DataTable
    ''' <summary>
    ''' Row i backs list view item i; its null text columns are replaced with empty strings during
    ''' refresh, so later reads get strings.
    ''' </summary>
    Private dtProductGroupMapping As DataTable
    ''' <summary>
    ''' Holds -1 while no list row is selected; the update and department buttons are enabled only
    ''' while it points at a row.
    ''' </summary>
    Private selIndexInDataTable As Integer

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.BackColor = Color.Lavender
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub frmListProductGroupMapping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reset before the combos load, so nothing refers to a stale row.
        selIndexInDataTable = -1
        LoadShopIntoCombo()
        ClearDataProductGroupInTextBox()

        ' Selecting index 0 starts a chain: the shop change loads the shifts, selecting the first
        ' shift refreshes the list. With no shops, the shift combo stays disabled and the list
        ' stays empty.
        If cboShopName.Items.Count = 0 Then
            cboShiftName.Enabled = False
        Else
            cboShiftName.Enabled = True
            cboShopName.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' Fills the shop combo as "code name", in the same order as dtShopData rows.
    ''' </summary>
    Private Sub LoadShopIntoCombo()
        dtShopData = ListAllShopData(DefaultDBUtil, DefaultConn)

        cboShopName.Items.Clear()
        For i As Integer = 0 To dtShopData.Rows.Count - 1
            cboShopName.Items.Add(dtShopData.Rows(i).Item("ProductLevelCode") & " " & dtShopData.Rows(i).Item("ProductLevelName"))
        Next
    End Sub
    ''' <summary>
    ''' Has the same body as LoadShopIntoCombo: it reloads dtShopData and refills cboShopName. The
    ''' shift combo is filled by LoadShiftDataIntoCombo.
    ''' </summary>
    Private Sub LoadShiftIntoCombo()
        dtShopData = ListAllShopData(DefaultDBUtil, DefaultConn)

        cboShopName.Items.Clear()
        For i As Integer = 0 To dtShopData.Rows.Count - 1
            cboShopName.Items.Add(dtShopData.Rows(i).Item("ProductLevelCode") & " " & dtShopData.Rows(i).Item("ProductLevelName"))
        Next
    End Sub
    ''' <summary>
    ''' Besides blanking the fields, this drops the selection and disables both buttons, so neither
    ''' can run with selIndexInDataTable at -1.
    ''' </summary>
    Private Sub ClearDataProductGroupInTextBox()
        txtUpdateProductGroup.Text = ""
        txtMajor.Text = ""
        txtMajorName.Text = ""
        txtTranCode.Text = ""
        txtTotalPriceAccCode.Text = ""
        txtDiscountPriceAccCode.Text = ""
        txtVATAccCode.Text = ""
        txtServiceChargeAccCode.Text = ""
        selIndexInDataTable = -1

        xcmdUpdateProductGroupSetting.Enabled = False
        xcmdProductDeptSetting.Enabled = False
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Adds one list row whose sub-items sit at POSITION_PRODUCTGROUP through
    ''' POSITION_HASDEPTSETTING; for example, hasDeptSetting True shows "Yes" at position 8.
    ''' </summary>
    Private Sub InsertDataIntoTableListview(ByVal productGroupName As String, ByVal major As String, ByVal tranCode As String, ByVal totalPriceAccCode As String, ByVal discountPriceAccCode As String, ByVal vatAccCode As String, ByVal serviceChargeAccCode As String, ByVal hasDeptSetting As Boolean)
        Dim lvwItem As New ListViewItem

        lvwItem.SubItems.Add(productGroupName)
        lvwItem.SubItems.Add(major)
        lvwItem.SubItems.Add(tranCode)
        lvwItem.SubItems.Add(totalPriceAccCode)
        lvwItem.SubItems.Add(discountPriceAccCode)
        lvwItem.SubItems.Add(vatAccCode)
        lvwItem.SubItems.Add(serviceChargeAccCode)

        Dim hasDeptSettingStr As String

        If hasDeptSetting Then
            hasDeptSettingStr = "Yes"
        Else
            hasDeptSettingStr = "No"
        End If
        lvwItem.SubItems.Add(hasDeptSettingStr)

        lvwDisplayProductGroupMapping.Items.Add(lvwItem)

    End Sub
    Private Sub cboShopName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShopName.SelectedIndexChanged
        ' An index of -1 comes when the combo has no selection; returning here keeps dtShopData
        ' from being indexed with -1.
        If cboShopName.SelectedIndex = -1 Then
            Exit Sub
        End If
        LoadShiftDataIntoCombo()
    End Sub
    Private Sub LoadShiftDataIntoCombo()
        ' Shifts are fetched by the ProductLevelID of the shop row at the selected combo index.
        dtShiftData = GetPMSCMCShiftMapping(DefaultDBUtil, DefaultConn, dtShopData.Rows(cboShopName.SelectedIndex).Item("ProductLevelID"))

        cboShiftName.Items.Clear()
        For i As Integer = 0 To dtShiftData.Rows.Count - 1
            ' A null code or name is written back as an empty string in the cached row, so a shift
            ' with no code shows as, for example, ":Night".
            If IsDBNull(dtShiftData.Rows(i).Item("ShiftCode")) Then
                dtShiftData.Rows(i).Item("ShiftCode") = ""
            End If
            If IsDBNull(dtShiftData.Rows(i).Item("ShiftName")) Then
                dtShiftData.Rows(i).Item("ShiftName") = ""
            End If

            cboShiftName.Items.Add(dtShiftData.Rows(i).Item("ShiftCode") & ":" & dtShiftData.Rows(i).Item("ShiftName"))
        Next
        ' With no shifts, no shift is selected, so the previous shop's product groups are cleared.
        If cboShiftName.Items.Count > 0 Then
            ' Setting the index raises cboShiftName_SelectedIndexChanged, which refreshes the
            ' product group list for this shift.
            cboShiftName.SelectedIndex = 0
        Else
            lvwDisplayProductGroupMapping.Items.Clear()
            ClearDataProductGroupInTextBox()
        End If
    End Sub

    Private Sub cboShiftName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShiftName.SelectedIndexChanged
        ' Every shift change reloads the list and drops any row selection.
        RefreshProductGroupMappingData()
    End Sub
    Private Sub RefreshProductGroupMappingData()
        ' Cleared first so that selIndexInDataTable no longer points into the table about to be
        ' replaced.
        ClearDataProductGroupInTextBox()

        ' The group list is keyed by the shop's master shop ID. The ProductLevelID and ShiftID
        ' passed with it come from the selected shift row.
        Dim masterShopID As Integer = GetMasterShopIDForProductGroup(DefaultDBUtil, DefaultConn, dtShopData.Rows(cboShopName.SelectedIndex).Item("ProductLevelID"))

        dtProductGroupMapping = ListPMSCMCProductGroupMapping(DefaultDBUtil, DefaultConn, masterShopID, dtShiftData.Rows(cboShiftName.SelectedIndex).Item("ProductLevelID"), dtShiftData.Rows(cboShiftName.SelectedIndex).Item("ShiftID"))

        Dim dtProductDeptMapping As DataTable

        ' All department mappings for the shift are loaded once and then filtered per group in
        ' memory below.
        dtProductDeptMapping = ListPMSCMCAllDataInProductDeptMapping(DefaultDBUtil, DefaultConn, dtShiftData.Rows(cboShiftName.SelectedIndex).Item("ProductLevelID"), dtShiftData.Rows(cboShiftName.SelectedIndex).Item("ShiftID"))

        Dim drProductDeptMapping() As DataRow
        Dim hasProductDeptSetting As Boolean

        ' Cleared before the refill so that item i corresponds to dtProductGroupMapping row i.
        lvwDisplayProductGroupMapping.Items.Clear()
        For i As Integer = 0 To dtProductGroupMapping.Rows.Count - 1
            ' Nulls are replaced in the cached table itself, so selecting a row later puts strings
            ' into the text boxes.
            If IsDBNull(dtProductGroupMapping.Rows(i).Item("ProductGroupCode")) Then
                dtProductGroupMapping.Rows(i).Item("ProductGroupCode") = ""
            End If
            If IsDBNull(dtProductGroupMapping.Rows(i).Item("ProductGroupName")) Then
                dtProductGroupMapping.Rows(i).Item("ProductGroupName") = ""
            End If

            If IsDBNull(dtProductGroupMapping.Rows(i).Item("Major")) Then
                dtProductGroupMapping.Rows(i).Item("Major") = ""
            End If
            If IsDBNull(dtProductGroupMapping.Rows(i).Item("MajorName")) Then
                dtProductGroupMapping.Rows(i).Item("MajorName") = ""
            End If

            If IsDBNull(dtProductGroupMapping.Rows(i).Item("TranCode")) Then
                dtProductGroupMapping.Rows(i).Item("TranCode") = ""
            End If

            If IsDBNull(dtProductGroupMapping.Rows(i).Item("TotalPrice_AccountCode")) Then
                dtProductGroupMapping.Rows(i).Item("TotalPrice_AccountCode") = ""
            End If
            If IsDBNull(dtProductGroupMapping.Rows(i).Item("DiscountPrice_AccountCode")) Then
                dtProductGroupMapping.Rows(i).Item("DiscountPrice_AccountCode") = ""
            End If
            If IsDBNull(dtProductGroupMapping.Rows(i).Item("VAT_AccountCode")) Then
                dtProductGroupMapping.Rows(i).Item("VAT_AccountCode") = ""
            End If
            If IsDBNull(dtProductGroupMapping.Rows(i).Item("Service_AccountCode")) Then
                dtProductGroupMapping.Rows(i).Item("Service_AccountCode") = ""
            End If

            ' Builds a filter such as "ProductGroupID = 12". Any matching department row marks the
            ' group "Yes".
            drProductDeptMapping = dtProductDeptMapping.Select("ProductGroupID = " & dtProductGroupMapping.Rows(i).Item("ProductGroupID"))
            If drProductDeptMapping.Length = 0 Then
                hasProductDeptSetting = False
            Else
                hasProductDeptSetting = True
            End If

            ' The first column shows "code:name", for example "01:Food".
            InsertDataIntoTableListview(dtProductGroupMapping.Rows(i).Item("ProductGroupCode") & ":" & dtProductGroupMapping.Rows(i).Item("ProductGroupName"), dtProductGroupMapping.Rows(i).Item("Major"), dtProductGroupMapping.Rows(i).Item("TranCode"), dtProductGroupMapping.Rows(i).Item("TotalPrice_AccountCode"), dtProductGroupMapping.Rows(i).Item("DiscountPrice_AccountCode"), dtProductGroupMapping.Rows(i).Item("VAT_AccountCode"), dtProductGroupMapping.Rows(i).Item("Service_AccountCode"), hasProductDeptSetting)
        Next
    End Sub

    Private Sub lvwDisplayProductGroupMapping_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwDisplayProductGroupMapping.SelectedIndexChanged
        ' The event also fires when the selection is removed; the fields then keep their last
        ' values.
        If lvwDisplayProductGroupMapping.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' The list index is used as the DataTable row index, which holds because the refresh adds
        ' rows in table order.
        selIndexInDataTable = lvwDisplayProductGroupMapping.SelectedItems(0).Index

        txtUpdateProductGroup.Text = dtProductGroupMapping.Rows(selIndexInDataTable).Item("ProductGroupCode") & ":" & dtProductGroupMapping.Rows(selIndexInDataTable).Item("ProductGroupName")
        txtMajor.Text = dtProductGroupMapping.Rows(selIndexInDataTable).Item("Major")
        txtMajorName.Text = dtProductGroupMapping.Rows(selIndexInDataTable).Item("MajorName")
        txtTranCode.Text = dtProductGroupMapping.Rows(selIndexInDataTable).Item("TranCode")

        txtTotalPriceAccCode.Text = dtProductGroupMapping.Rows(selIndexInDataTable).Item("TotalPrice_AccountCode")
        txtDiscountPriceAccCode.Text = dtProductGroupMapping.Rows(selIndexInDataTable).Item("DiscountPrice_AccountCode")
        txtVATAccCode.Text = dtProductGroupMapping.Rows(selIndexInDataTable).Item("VAT_AccountCode")
        txtServiceChargeAccCode.Text = dtProductGroupMapping.Rows(selIndexInDataTable).Item("Service_AccountCode")

        ' Enabled only now that selIndexInDataTable refers to a real row.
        xcmdUpdateProductGroupSetting.Enabled = True
        xcmdProductDeptSetting.Enabled = True
    End Sub
    ''' <summary>
    ''' Only the major code is required; a blank or all-space value fails and moves focus to that
    ''' field.
    ''' </summary>
    Private Function CheckValidUpdateProductGroup() As Boolean
        If Trim(txtMajor.Text) = "" Then
            MessageBox.Show("Please input major code.", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtMajor.Select()
            Return False
        End If

        Return True
    End Function
    Private Sub xcmdUpdateProductGroupSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdUpdateProductGroupSetting.Click
        If Not CheckValidUpdateProductGroup() Then
            Exit Sub
        End If

        ' The keys come from the current shift row and the selected mapping row; the edited values
        ' are trimmed.
        Dim productLevelID As Integer = dtShiftData.Rows(cboShiftName.SelectedIndex).Item("ProductLevelID")
        Dim shiftID As Integer = dtShiftData.Rows(cboShiftName.SelectedIndex).Item("ShiftID")
        Dim productGroupID As Integer = dtProductGroupMapping.Rows(selIndexInDataTable).Item("ProductGroupID")
        Dim major As String = Trim(txtMajor.Text)
        Dim majorName As String = Trim(txtMajorName.Text)
        Dim tranCode As String = Trim(txtTranCode.Text)
        Dim totalPriceAccCode As String = Trim(txtTotalPriceAccCode.Text)

        Dim discountPriceAccCode As String = Trim(txtDiscountPriceAccCode.Text)
        Dim vatAccCode As String = Trim(txtVATAccCode.Text)
        Dim serviceChargeAccCode As String = Trim(txtServiceChargeAccCode.Text)
        ' The timestamp is taken from the database server's clock and formatted for MySQL, not
        ' from the client clock.
        Dim updateDateTimeInDateFormat As String = pRoMiSeUtil.pRoMiSeUtil.FormatDateTimeForMySQL(POSDBSQLFront.POSUtilSQL.GetServerCurrentDateTime(DefaultDBUtil, DefaultConn))

        Dim ExpSQLTrans As MySql.Data.MySqlClient.MySqlTransaction
        ' The delete and re-add share one serializable transaction. If either fails, the rollback
        ' keeps the old mapping, and the early exit leaves the list, the cached table and the text
        ' boxes untouched so the user can retry.
        ExpSQLTrans = DefaultConn.BeginTransaction(IsolationLevel.Serializable)
        Try
            DeletePMSCMCProductGroupMapping(DefaultDBUtil, DefaultConn, ExpSQLTrans, productLevelID, shiftID, productGroupID)
            AddUpdatePMSCMCProductGroupMapping(DefaultDBUtil, DefaultConn, ExpSQLTrans, productLevelID, shiftID, productGroupID, major, majorName, tranCode, totalPriceAccCode, discountPriceAccCode, vatAccCode, serviceChargeAccCode, updateDateTimeInDateFormat)
            ExpSQLTrans.Commit()
        Catch ex As Exception
            ExpSQLTrans.Rollback()
            MessageBox.Show("Error when Add/ Update Material Dept Mapping : " & ex.ToString, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' The list row is patched in place rather than reloaded. Major name has no list column, so
        ' it is stored only in the cached row below.
        lvwDisplayProductGroupMapping.Items(selIndexInDataTable).SubItems(POSITION_MAJOR).Text = major
        lvwDisplayProductGroupMapping.Items(selIndexInDataTable).SubItems(POSITION_TRANCODE).Text = tranCode
        lvwDisplayProductGroupMapping.Items(selIndexInDataTable).SubItems(POSITION_TOTALPRICEACCOUNTCODE).Text = totalPriceAccCode
        lvwDisplayProductGroupMapping.Items(selIndexInDataTable).SubItems(POSITION_DISCOUNTPRICEACCOUNTCODE).Text = discountPriceAccCode
        lvwDisplayProductGroupMapping.Items(selIndexInDataTable).SubItems(POSITION_VATACCOUNTCODE).Text = vatAccCode
        lvwDisplayProductGroupMapping.Items(selIndexInDataTable).SubItems(POSITION_SERVICECHARGEACCOUNTCODE).Text = serviceChargeAccCode

        ' The cached row is updated so that reselecting this row shows the saved values.
        dtProductGroupMapping.Rows(selIndexInDataTable).Item("Major") = major
        dtProductGroupMapping.Rows(selIndexInDataTable).Item("MajorName") = majorName
        dtProductGroupMapping.Rows(selIndexInDataTable).Item("TranCode") = tranCode
        dtProductGroupMapping.Rows(selIndexInDataTable).Item("TotalPrice_AccountCode") = totalPriceAccCode
        dtProductGroupMapping.Rows(selIndexInDataTable).Item("DiscountPrice_AccountCode") = discountPriceAccCode
        dtProductGroupMapping.Rows(selIndexInDataTable).Item("VAT_AccountCode") = vatAccCode
        dtProductGroupMapping.Rows(selIndexInDataTable).Item("Service_AccountCode") = serviceChargeAccCode
        ' Drops the selection and disables both buttons until another row is chosen.
        ClearDataProductGroupInTextBox()


    End Sub
    Private Sub xcmdProductDeptSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdProductDeptSetting.Click
        ' Opens the department mapping form for the selected group as a modal dialog. After it
        ' closes, its NoOfProductDeptSetting count sets the list's Yes/No column; the cached table
        ' is not changed.
        Dim frmDept As New frmListProductDeptMapping(dtShiftData.Rows(cboShiftName.SelectedIndex).Item("ProductLevelID"), dtShiftData.Rows(cboShiftName.SelectedIndex).Item("ShiftID"), dtProductGroupMapping.Rows(selIndexInDataTable).Item("ProductGroupID"), dtProductGroupMapping.Rows(selIndexInDataTable).Item("ProductGroupCode"), dtProductGroupMapping.Rows(selIndexInDataTable).Item("ProductGroupName"))
        frmDept.ShowDialog()
        If frmDept.NoOfProductDeptSetting > 0 Then
            lvwDisplayProductGroupMapping.Items(selIndexInDataTable).SubItems(POSITION_HASDEPTSETTING).Text = "Yes"
        Else
            lvwDisplayProductGroupMapping.Items(selIndexInDataTable).SubItems(POSITION_HASDEPTSETTING).Text = "No"
        End If
    End Sub
End Class
