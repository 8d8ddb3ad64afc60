' Lets the user pick a shop and a date range, lists that shop's sale receipts as checkable rows,
' and passes the checked rows on for export to Comanche. On load, dtShop is read and the shop
' combo is filled from it in the same row order. Search stores its query result in dtSearchResult
' and adds one list item per result row, in the same order. Export then hands back list positions,
' which are read against dtSearchResult, so the list and the table must stay aligned between
' search and export.
Imports System.Data
Imports pRoMiSeUtil.pRoMiSeUtil
Imports POSLinkToComanche.POSLinkToComanche

Friend Class frmExportSaleTransaction

    ''' <summary>
    ''' Combo items follow dtShop's row order, and list items follow dtSearchResult's row order, so
    ''' a position in either control indexes its table directly.
    ''' </summary>
    Private dtShop, dtSearchResult As DataTable

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = Color.Lavender
    End Sub
    Private Sub frmExportSaleTransaction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadShopDataIntoCombo()
        dtpStartDate.Value = Now.Date
        dtpEndDate.Value = Now.Date
        chkListOnlyNotSendToComanche.Checked = True
    End Sub
    Private Sub LoadShopDataIntoCombo()
        dtShop = ExportDataSQL.ListAllShopData(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn)
        cboShopName.Items.Clear()

        For i As Integer = 0 To dtShop.Rows.Count - 1
            cboShopName.Items.Add(dtShop.Rows(i)("ProductLevelCode") & " - " & dtShop.Rows(i)("ProductLevelName"))
        Next
        ' With no shops, both buttons are disabled because search reads dtShop at SelectedIndex.
        ' Otherwise selecting index 0 ensures that index is valid.
        If cboShopName.Items.Count = 0 Then
            xcmdExportData.Enabled = False
            xcmdSearchTransaction.Enabled = False
        Else
            xcmdExportData.Enabled = True
            cboShopName.SelectedIndex = 0
        End If
    End Sub

    Private Sub xcmdExportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdExportData.Click
        ' Collects the zero-based positions of checked items, growing the array by one for each
        ' match. For example, checking items 0 and 2 of three gives {0, 2}.
        Dim lsSelectedRecord As Integer() = New Integer() {}
        For i As Integer = 0 To lvwExportSaleData.Items.Count - 1
            If lvwExportSaleData.Items(i).Checked = True Then
                Array.Resize(lsSelectedRecord, lsSelectedRecord.Length + 1)
                lsSelectedRecord(lsSelectedRecord.Length - 1) = i
            End If
        Next
        Dim message As String
        message = ""
        If Not PMSComanche_SendTransactionFromDataTableToComancheDB( _
        GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, _
        dtSearchResult, lsSelectedRecord, message) Then
            ' The message variable passed to the call is appended to the failure text.
            Dim strMessage As String = "Export Data To Comanche Failed : " & message
            MessageBox.Show(strMessage, "Export Data Failed.", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Export Data To Comanche Success.", "Export Data Success.", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub xcmdSearchTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdSearchTransaction.Click
        Dim strStartDateForMySQL, strEndDateForMySQL, strShopName, strSaleDate, strSaleNo As String

        ' Swaps reversed dates so the query always receives start <= end. For example, start on
        ' the 10th and end on the 5th queries the 5th through the 10th.
        If dtpStartDate.Value.Date > dtpEndDate.Value.Date Then
            strStartDateForMySQL = FormatDateForMySQL(dtpEndDate.Value.Date)
            strEndDateForMySQL = FormatDateForMySQL(dtpStartDate.Value.Date)
        Else
            strStartDateForMySQL = FormatDateForMySQL(dtpStartDate.Value.Date)
            strEndDateForMySQL = FormatDateForMySQL(dtpEndDate.Value.Date)
        End If

        Dim idShop As Integer
        idShop = CInt(dtShop.Rows(cboShopName.SelectedIndex)("ProductLevelID"))
        dtSearchResult = PMSComanche_ListTransactionForSendDataToComancheDB( _
        GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, idShop, _
        strStartDateForMySQL, strEndDateForMySQL, chkListOnlyNotSendToComanche.Checked)

        lvwExportSaleData.Items.Clear()

        For i As Integer = 0 To dtSearchResult.Rows.Count - 1
            strShopName = dtSearchResult.Rows(i)("ProductLevelCode") & " - " & dtSearchResult.Rows(i)("ProductLevelName")
            strSaleDate = Format(dtSearchResult.Rows(i)("SaleDate"), "dd/MM/yyyy")
            ' A null header is replaced inside dtSearchResult itself, so CStr has a string to
            ' convert. That edited table is what a later export receives.
            If IsDBNull(dtSearchResult.Rows(i)("DocumentTypeHeader")) Then
                dtSearchResult.Rows(i)("DocumentTypeHeader") = ""
            End If
            strSaleNo = GetReceiptHeader(CStr(dtSearchResult.Rows(i)("DocumentTypeHeader")), _
            CInt(dtSearchResult.Rows(i)("ReceiptYear")), CInt(dtSearchResult.Rows(i)("ReceiptMonth")), _
            CStr(dtSearchResult.Rows(i)("ReceiptID")))

            InsertDataToListview(strShopName, strSaleDate, strSaleNo, _
            Format(dtSearchResult.Rows(i)("ReceiptPayPrice"), "#,##0.00"))
        Next
        ' Clearing select-all fires its handler, which unchecks every new item. If it was already
        ' clear, no event fires and the items keep their default unchecked state.
        chkSelectAll.Checked = False
        If dtSearchResult.Rows.Count = 0 Then
            xcmdExportData.Enabled = False
        Else
            xcmdExportData.Enabled = True
        End If
    End Sub

    Private Sub InsertDataToListview(ByVal shopName As String, ByVal saleDate As String, _
                                     ByVal receiptNo As String, ByVal salePrice As String)
        ' The item's own text stays empty, so the first column is blank and the four values fill
        ' subitem columns 1 to 4.
        Dim item As New ListViewItem
        item.SubItems.Add(shopName)
        item.SubItems.Add(saleDate)
        item.SubItems.Add(receiptNo)
        item.SubItems.Add(salePrice)
        lvwExportSaleData.Items.Add(item)
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        ' Copies the select-all state onto each item currently listed, overriding any individual
        ' checks.
        For i As Integer = 0 To lvwExportSaleData.Items.Count - 1
            lvwExportSaleData.Items(i).Checked = chkSelectAll.Checked
        Next
    End Sub

End Class
