' Lists the department mappings of one product group for a given shop and shift, and lets the user
' edit the minor code and four account codes of one department at a time. On load the rows come
' from ExportDataSQL.ListPMSCMCProductDeptMapping into dtProductDeptMapping, and each row becomes
' one list view item in the same order, so an item's index is also its row index. Selecting an
' item copies its row into the text boxes and enables the update button. An update deletes the
' stored mapping and re-inserts it in one transaction, then patches the list item and table row in
' place rather than reloading. NoOfProductDeptSetting reports how many rows carry any setting.
Imports MySql.Data.MySqlClient
Imports POSLinkToComanche
Imports POSLinkToComanche.ExportDataSQL

Friend Class frmListProductDeptMapping
    ''' <summary>
    ''' Holds the shopID constructor argument; it is the shop key for the list, delete and insert
    ''' calls.
    ''' </summary>
    Private _selectProductLevelID As Integer
    Private _selectShiftID As Integer
    Private _selectProductGroupID As Integer
    Private _selectProductGroupCode As String
    Private _selectProductGroupName As String

    ''' <summary>
    ''' List view sub-item positions. Index 0 is the item's own empty text, because
    ''' InsertDataIntoTableListview only appends sub-items after it.
    ''' </summary>
    Private Const POSITION_PRODUCTDEPT As Integer = 1
    Private Const POSITION_MINOR As Integer = 2
    Private Const POSITION_TOTALPRICEACCOUNTCODE As Integer = 3
    Private Const POSITION_DISCOUNTPRICEACCOUNTCODE As Integer = 4
    Private Const POSITION_VATACCOUNTCODE As Integer = 5
    Private Const POSITION_SERVICECHARGEACCOUNTCODE As Integer = 6
    ''' <summary>
    ''' Rows run parallel to the list view items. After RefreshProductDeptMappingData no field read
    ''' here holds DBNull.
    ''' </summary>
    Private dtProductDeptMapping As DataTable

    ''' <summary>
    ''' Row index of the department being edited, or -1 when none is selected.
    ''' </summary>
    Private selIndexInDataTable As Integer
    ''' <summary>
    ''' Count of rows whose minor or any account code is non-blank, kept current by
    ''' ReCalculateNoOfProductDeptSetting.
    ''' </summary>
    Private _noProductDeptSetting As Integer

    Public ReadOnly Property NoOfProductDeptSetting() As Integer
        Get
            Return _noProductDeptSetting
        End Get
    End Property

    ''' <summary>
    ''' Only stores the keys and display text; no data is read until the Load event.
    ''' </summary>
    Public Sub New(ByVal shopID As Integer, ByVal shiftID As Integer, ByVal groupID As Integer, ByVal groupCode As String, ByVal groupName As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.BackColor = Color.Lavender
        ' Add any initialization after the InitializeComponent() call.

        _selectProductLevelID = shopID
        _selectShiftID = shiftID
        _selectProductGroupID = groupID
        _selectProductGroupCode = groupCode
        _selectProductGroupName = groupName
    End Sub

    Private Sub frmListProductDeptMapping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        selIndexInDataTable = -1
        _noProductDeptSetting = 0

        ' Shows the group as "code:name", for example "10:Drinks".
        txtProductGroup.Text = _selectProductGroupCode & ":" & _selectProductGroupName

        Call RefreshProductDeptMappingData()
    End Sub

    ''' <summary>
    ''' Besides blanking the fields, it resets the selected index and disables the update button, so
    ''' an update cannot run against index -1.
    ''' </summary>
    Private Sub ClearDataProductDeptInTextBox()
        txtUpdateProductDept.Text = ""
        txtMinor.Text = ""
        txtMinorName.Text = ""

        txtTotalPriceAccCode.Text = ""
        txtDiscountPriceAccCode.Text = ""
        txtVATAccCode.Text = ""
        txtServiceChargeAccCode.Text = ""

        selIndexInDataTable = -1

        xcmdUpdateProductDeptSetting.Enabled = False
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Sub-items are added in the order the POSITION constants expect. MinorName is kept in the
    ''' table but has no column here.
    ''' </summary>
    Private Sub InsertDataIntoTableListview(ByVal productDeptName As String, _
                               ByVal minor As String, _
                               ByVal totalPriceAccCode As String, _
                               ByVal discountPriceAccCode As String, _
                               ByVal vatAccCode As String, _
                               ByVal serviceChargeAccCode As String)

        Dim theItems As New ListViewItem
        theItems.SubItems.Add(productDeptName)
        theItems.SubItems.Add(minor)
        theItems.SubItems.Add(totalPriceAccCode)
        theItems.SubItems.Add(discountPriceAccCode)
        theItems.SubItems.Add(vatAccCode)
        theItems.SubItems.Add(serviceChargeAccCode)

        lvwDisplayProductDeptMapping.Items.Add(theItems)

    End Sub

    ''' <summary>
    ''' Reloads everything from the database, replacing the table and every list item and clearing
    ''' any edit in progress.
    ''' </summary>
    Private Sub RefreshProductDeptMappingData()
        Dim s As Integer

        _noProductDeptSetting = 0
        Call ClearDataProductDeptInTextBox()

        'Get product dept mapping data by shopID, shiftID, groupID
        dtProductDeptMapping = ExportDataSQL.ListPMSCMCProductDeptMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, _selectProductLevelID, _selectShiftID, _selectProductGroupID)

        'Display data to listview
        lvwDisplayProductDeptMapping.Items.Clear()
        For s = 0 To dtProductDeptMapping.Rows.Count - 1
            ' DBNull values are overwritten with empty strings in the table itself, so later Trim
            ' calls, concatenation and text box assignments always receive strings.
            If IsDBNull(dtProductDeptMapping.Rows(s).Item("ProductDeptCode")) Then dtProductDeptMapping.Rows(s).Item("ProductDeptCode") = ""
            If IsDBNull(dtProductDeptMapping.Rows(s).Item("ProductDeptName")) Then dtProductDeptMapping.Rows(s).Item("ProductDeptName") = ""

            If IsDBNull(dtProductDeptMapping.Rows(s).Item("Minor")) Then dtProductDeptMapping.Rows(s).Item("Minor") = ""
            If IsDBNull(dtProductDeptMapping.Rows(s).Item("MinorName")) Then dtProductDeptMapping.Rows(s).Item("MinorName") = ""

            If IsDBNull(dtProductDeptMapping.Rows(s).Item("TotalPrice_AccountCode")) Then dtProductDeptMapping.Rows(s).Item("TotalPrice_AccountCode") = ""

            If IsDBNull(dtProductDeptMapping.Rows(s).Item("DiscountPrice_AccountCode")) Then dtProductDeptMapping.Rows(s).Item("DiscountPrice_AccountCode") = ""
            If IsDBNull(dtProductDeptMapping.Rows(s).Item("VAT_AccountCode")) Then dtProductDeptMapping.Rows(s).Item("VAT_AccountCode") = ""
            If IsDBNull(dtProductDeptMapping.Rows(s).Item("Service_AccountCode")) Then dtProductDeptMapping.Rows(s).Item("Service_AccountCode") = ""


            ' The first column joins code and name, for example "05" and "Bakery" gives
            ' "05:Bakery".
            Call InsertDataIntoTableListview(dtProductDeptMapping.Rows(s).Item("ProductDeptCode") & ":" & dtProductDeptMapping.Rows(s).Item("ProductDeptName"), _
                                             dtProductDeptMapping.Rows(s).Item("Minor"), _
                                             dtProductDeptMapping.Rows(s).Item("TotalPrice_AccountCode"), _
                                             dtProductDeptMapping.Rows(s).Item("DiscountPrice_AccountCode"), _
                                             dtProductDeptMapping.Rows(s).Item("VAT_AccountCode"), _
                                             dtProductDeptMapping.Rows(s).Item("Service_AccountCode"))

        Next

        Call ReCalculateNoOfProductDeptSetting()

    End Sub

    ''' <summary>
    ''' A row counts when at least one of Minor or the four account codes is non-blank after
    ''' trimming; MinorName alone does not count. Example: three rows, one having only VAT code
    ''' "2100", gives 1.
    ''' </summary>
    Private Sub ReCalculateNoOfProductDeptSetting()
        _noProductDeptSetting = 0
        For N As Integer = 0 To dtProductDeptMapping.Rows.Count - 1
            If (Trim(dtProductDeptMapping.Rows(N).Item("Minor")) <> "") Or _
                (Trim(dtProductDeptMapping.Rows(N).Item("TotalPrice_AccountCode")) <> "") Or _
                (Trim(dtProductDeptMapping.Rows(N).Item("DiscountPrice_AccountCode")) <> "") Or _
                (Trim(dtProductDeptMapping.Rows(N).Item("VAT_AccountCode")) <> "") Or _
                (Trim(dtProductDeptMapping.Rows(N).Item("Service_AccountCode")) <> "") Then
                _noProductDeptSetting = _noProductDeptSetting + 1
            End If
        Next
    End Sub

    Private Sub lvwDisplayProductDeptMapping_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwDisplayProductDeptMapping.SelectedIndexChanged

        ' WinForms raises this event when a selection is removed, with nothing selected. Returning
        ' here keeps the current text box contents.
        If lvwDisplayProductDeptMapping.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' The list index is used directly as the table row index, which holds only while items
        ' stay in the order the refresh added them.
        selIndexInDataTable = lvwDisplayProductDeptMapping.SelectedItems(0).Index

        txtUpdateProductDept.Text = dtProductDeptMapping.Rows(selIndexInDataTable).Item("ProductDeptCode") & ":" & dtProductDeptMapping.Rows(selIndexInDataTable).Item("ProductDeptName")

        txtMinor.Text = dtProductDeptMapping.Rows(selIndexInDataTable).Item("Minor")
        txtMinorName.Text = dtProductDeptMapping.Rows(selIndexInDataTable).Item("MinorName")

        txtTotalPriceAccCode.Text = dtProductDeptMapping.Rows(selIndexInDataTable).Item("TotalPrice_AccountCode")

        txtDiscountPriceAccCode.Text = dtProductDeptMapping.Rows(selIndexInDataTable).Item("DiscountPrice_AccountCode")
        txtVATAccCode.Text = dtProductDeptMapping.Rows(selIndexInDataTable).Item("VAT_AccountCode")
        txtServiceChargeAccCode.Text = dtProductDeptMapping.Rows(selIndexInDataTable).Item("Service_AccountCode")

        xcmdUpdateProductDeptSetting.Enabled = True

    End Sub

    ''' <summary>
    ''' A minor code is required unless every field is blank. All fields blank is accepted and means
    ''' "remove the mapping". Example: blank minor with VAT "2100" gives a warning and False. Blank
    ''' minor with everything else blank gives True.
    ''' </summary>
    Private Function CheckValidUpdateProductDept() As Boolean

        If Trim(txtMinor.Text) = "" And Not (Trim(txtMinorName.Text) = "" And _
            Trim(txtTotalPriceAccCode.Text) = "" And _
            Trim(txtDiscountPriceAccCode.Text) = "" And Trim(txtVATAccCode.Text) = "" And Trim(txtServiceChargeAccCode.Text) = "") Then
            MessageBox.Show("Please input minor code.", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtMinor.Select()
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub xcmdUpdateProductDeptSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdUpdateProductDeptSetting.Click

        If CheckValidUpdateProductDept() = False Then
            Exit Sub
        End If

        Dim strTotalPriceAccCode As String
        Dim strDiscountPriceAccCode As String
        Dim strVATAccCode As String
        Dim strServiceChargeAccCode As String

        Dim productDeptID As Integer
        Dim tempMinor As String
        Dim tempMinorName As String

        Dim updateDateTime As String

        Dim theSQLTransaction As MySqlTransaction


        'Get data which user Input in TextBox
        productDeptID = dtProductDeptMapping.Rows(selIndexInDataTable).Item("ProductDeptID")

        tempMinor = Trim(txtMinor.Text)
        tempMinorName = Trim(txtMinorName.Text)

        strTotalPriceAccCode = Trim(txtTotalPriceAccCode.Text)

        strDiscountPriceAccCode = Trim(txtDiscountPriceAccCode.Text)
        strVATAccCode = Trim(txtVATAccCode.Text)
        strServiceChargeAccCode = Trim(txtServiceChargeAccCode.Text)

        'Get Current Date Time From Server
        updateDateTime = pRoMiSeUtil.pRoMiSeUtil.FormatDateTimeForMySQL(POSDBSQLFront.POSUtilSQL.GetServerCurrentDateTime(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn))

        'Create Transaction for Delete/ Insert Command
        theSQLTransaction = GlobalVariable.DefaultConn.BeginTransaction(IsolationLevel.Serializable)

        Try
            'Delete Command
            Call ExportDataSQL.DeletePMSCMCProductDeptMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, theSQLTransaction, _selectProductLevelID, _selectShiftID, productDeptID)

            'Insert Command
            If tempMinor <> "" Then
                Call ExportDataSQL.AddUpdatePMSCMCProductDeptMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, theSQLTransaction, _selectProductLevelID, _selectShiftID, productDeptID, tempMinor, tempMinorName, strTotalPriceAccCode, strDiscountPriceAccCode, strVATAccCode, strServiceChargeAccCode, updateDateTime)
            End If

            theSQLTransaction.Commit()

        Catch ex As Exception
            ' After a rollback, the table and list view are left as they were, and the text boxes
            ' keep the user's input so the update can be retried.
            theSQLTransaction.Rollback()
            MessageBox.Show("Error when Add/ Update Material Dept Mapping : " & ex.ToString, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        '*** Complete Add/ Update Product Dept. Setting


        'Update listview and dtProductDeptMapping after add/ update Product Dept. Minor
        lvwDisplayProductDeptMapping.Items(selIndexInDataTable).SubItems(POSITION_MINOR).Text = tempMinor

        lvwDisplayProductDeptMapping.Items(selIndexInDataTable).SubItems(POSITION_TOTALPRICEACCOUNTCODE).Text = strTotalPriceAccCode
        lvwDisplayProductDeptMapping.Items(selIndexInDataTable).SubItems(POSITION_DISCOUNTPRICEACCOUNTCODE).Text = strDiscountPriceAccCode
        lvwDisplayProductDeptMapping.Items(selIndexInDataTable).SubItems(POSITION_VATACCOUNTCODE).Text = strVATAccCode
        lvwDisplayProductDeptMapping.Items(selIndexInDataTable).SubItems(POSITION_SERVICECHARGEACCOUNTCODE).Text = strServiceChargeAccCode

        ' The table must be updated too, because reselecting the item and the recount both read
        ' from the table, not the list view.
        dtProductDeptMapping.Rows(selIndexInDataTable).Item("Minor") = tempMinor
        dtProductDeptMapping.Rows(selIndexInDataTable).Item("MinorName") = tempMinorName

        dtProductDeptMapping.Rows(selIndexInDataTable).Item("TotalPrice_AccountCode") = strTotalPriceAccCode
        dtProductDeptMapping.Rows(selIndexInDataTable).Item("DiscountPrice_AccountCode") = strDiscountPriceAccCode
        dtProductDeptMapping.Rows(selIndexInDataTable).Item("VAT_AccountCode") = strVATAccCode
        dtProductDeptMapping.Rows(selIndexInDataTable).Item("Service_AccountCode") = strServiceChargeAccCode

        ' Recounts from the updated table, so a cleared mapping lowers NoOfProductDeptSetting.
        Call ReCalculateNoOfProductDeptSetting()

        ' Ends the edit; the user must select an item again before the next update.
        Call ClearDataProductDeptInTextBox()

    End Sub
End Class
