' Lets the user choose a shop and a date range, search for documents to export to AP, tick rows,
' and export each ticked document. The AP document-type setting and the inventory table are loaded
' once, when the form loads, and every search reuses them. A search fills searchDocumentList and
' the list view in the same order, so a list view row index is also an index into
' searchDocumentList. Export relies on this alignment and then runs the search again to refresh
' the rows.
Imports System.Windows.Forms
Imports MyXPComponent
Imports POSInventoryLinkToComanche
Imports POSInventoryLinkToComanche.POSInventoryLinkToComanche
Imports POSComponent
Imports POSDBSQL.GlobalVariableConfiguration
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient

Friend Class frmExportDocumenttoAP
    Private dtInventory As DataTable

    ''' <summary>
    ''' Holds the last search result, with one entry per list view row in the same order; it is
    ''' Nothing until the first successful search.
    ''' </summary>
    Private searchDocumentList As List(Of DocumentToComanche_Data)
    Private strAPExportDocumentType As String

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        Me.BackColor = System.Drawing.Color.Lavender
    End Sub

    Private Sub frmExportDocumentToAP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtSetting As DataTable

        dtSetting = ExportDataSQL.GetPMSCMCSetting(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn)

        ' If there is no setting row, or its value is null or empty, the type filter falls back to
        ' the literal "2,39".
        If dtSetting.Rows.Count = 0 Then
            strAPExportDocumentType = ""
        Else
            If IsDBNull(dtSetting.Rows(0).Item("AP_ExportDocumentType")) Then
                strAPExportDocumentType = ""
            Else
                strAPExportDocumentType = CStr(dtSetting.Rows(0).Item("AP_ExportDocumentType"))
            End If
        End If

        If strAPExportDocumentType = "" Then
            strAPExportDocumentType = "2,39"
        End If

        LoadInventoryDataIntoCombo()

        ' Sets the start date to the first day of the current month; on the 17th, AddDays(1 - 17)
        ' moves back 16 days to the 1st.
        dtpStartDate.Value = Now.Date.AddDays(1 - Now.Day)
        dtpEndDate.Value = Now.Date

        chkListOnlyNotSendToAP.Checked = True

        ' Runs after LoadInventoryDataIntoCombo, which enables the button, so export stays off
        ' until a search returns at least one document.
        xcmdExportData.Enabled = False


    End Sub
    Private Sub LoadInventoryDataIntoCombo()
        dtInventory = ExportDataSQL.ListAllInventoryData(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn)

        cboShopName.Items.Clear()

        ' Combo index 0 is the "All" entry, so combo index n maps to dtInventory row n - 1 in the
        ' search.
        cboShopName.Items.Add("----- All -----")
        For i As Integer = 0 To dtInventory.Rows.Count - 1
            cboShopName.Items.Add(dtInventory.Rows(i).Item("ProductLevelCode") & " - " & dtInventory.Rows(i).Item("ProductLevelName"))
        Next

        xcmdExportData.Enabled = True
        cboShopName.SelectedIndex = 0
    End Sub

    Private Sub xcmdExportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdExportData.Click
        Dim strResult As String
        Dim DocumentData As DocumentToComanche_Data

        ' Stops at the first failed export and shows the error; documents exported before it are
        ' not rolled back, and the list is not refreshed.
        For iRow As Integer = 0 To lvwExportDocumentData.Items.Count - 1
            If lvwExportDocumentData.Items(iRow).Checked = True Then 'Only export data that check 
                DocumentData = searchDocumentList.Item(iRow)

                strResult = ""
                If AP_ExportDocumentDataToAP(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, DocumentData.DocumentID, DocumentData.DocumentShopID, DocumentData.DocumentNumber, strResult) = False Then
                    MessageBox.Show("Export Data To AP Failed : DocumentID = " & DocumentData.DocumentID & ", ShopID = " & DocumentData.DocumentShopID & " : " & strResult, "Export Data Failed.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
            End If
        Next

        MessageBox.Show("Export Data To AP Success.", "Export Data Success.", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Re-runs the search with the current filters, so the list view and searchDocumentList are
        ' rebuilt together.
        xcmdSearchDocument.PerformClick()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub xcmdSearchDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdSearchDocument.Click
        Dim strResult As String
        Dim DocumentData As DocumentToComanche_Data
        Dim strInventoryList As String
        Dim dtStartDate As DateTime
        Dim dtEndDate As DateTime

        ' Swaps the dates when they are reversed, so the search always gets start <= end.
        If dtpStartDate.Value.Date > dtpEndDate.Value.Date Then
            dtStartDate = dtpEndDate.Value.Date
            dtEndDate = dtpStartDate.Value.Date
        Else
            dtStartDate = dtpStartDate.Value.Date
            dtEndDate = dtpEndDate.Value.Date
        End If

        strInventoryList = ""
        ' For "All", builds a comma-separated ID list; IDs 3 and 5 give "3, 5, ", and Mid drops
        ' the last two characters to leave "3, 5". With no inventory rows, "-1" is sent instead.
        If cboShopName.SelectedIndex = 0 Then
            For i As Integer = 0 To dtInventory.Rows.Count - 1
                strInventoryList = strInventoryList & dtInventory.Rows(i).Item("ProductLevelID") & ", "
            Next

            If strInventoryList = "" Then
                strInventoryList = "-1"
            Else
                strInventoryList = Mid(strInventoryList, 1, Len(strInventoryList) - 2)
            End If
        Else
            strInventoryList = dtInventory.Rows(cboShopName.SelectedIndex - 1).Item("ProductLevelID")
        End If

        strResult = ""
        ' On failure, the list view keeps its previous rows and strResult carries the message.
        If AP_SearchDocumentForExportToAP(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, strInventoryList, dtStartDate, dtEndDate, strAPExportDocumentType, chkListOnlyNotSendToAP.Checked, searchDocumentList, strResult) = False Then
            MessageBox.Show(strResult, "Search Document Data Failed.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        lvwExportDocumentData.Items.Clear()
        For iRow As Integer = 0 To searchDocumentList.Count - 1
            DocumentData = searchDocumentList.Item(iRow)

            Dim strDocumentDate As String
            Dim strInventoryName As String

            strInventoryName = DocumentData.InventoryCode & " - " & DocumentData.InventoryName
            strDocumentDate = Format(DocumentData.DocumentDate, "dd/MM/yyyy")

            InsertDataToListview(strInventoryName, strDocumentDate, DocumentData.DocumentNumber, DocumentData.Remark, DocumentData.InvoiceRef, DocumentData.DocumentTypeName)

        Next

        ' Clearing the select-all box also raises its CheckedChanged handler, which unchecks every
        ' new row.
        chkSelectAll.Checked = False

        If searchDocumentList.Count = 0 Then
            xcmdExportData.Enabled = False
        Else
            xcmdExportData.Enabled = True
        End If

    End Sub
    Private Sub InsertDataToListview(ByVal invName As String, ByVal docDate As String, ByVal docNo As String, ByVal docRemark As String, ByVal invoiceRef As String, ByVal docTypeName As String)
        ' A new ListViewItem already holds one sub-item for its own text, which is left empty
        ' here, so the added values fill columns 1 to 6.
        Dim listItem As New ListViewItem

        listItem.SubItems.Add(invName)
        listItem.SubItems.Add(docDate)
        listItem.SubItems.Add(docNo)
        listItem.SubItems.Add(docRemark)
        listItem.SubItems.Add(invoiceRef)
        listItem.SubItems.Add(docTypeName)

        lvwExportDocumentData.Items.Add(listItem)
    End Sub

    ''' <summary>
    ''' Applies the box state to all current rows, so ticking it selects every row for export.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        For iRow As Integer = 0 To lvwExportDocumentData.Items.Count - 1
            lvwExportDocumentData.Items(iRow).Checked = chkSelectAll.Checked
        Next
    End Sub
End Class
