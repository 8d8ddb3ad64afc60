' Lets the user find monthly stock documents for one inventory or all of them over a month range
' and export the checked ones to GL. Load fills the shop combo from dtInventory, and the combo's
' index is later mapped back to rows of that table. Search fills searchDocumentList and builds one
' list view row per document in the same order. Export reads the checked rows by index from that
' list, so a search must run before export, and the list must not be reordered in between.
Imports System.Data
Imports POSMySQL.POSControl
Imports POSDBSQLFront
Imports POSInventoryLinkToComanche
Imports POSInventoryLinkToComanche.POSInventoryLinkToComanche
Imports ExtendedDotNET.MSVBUtil20
Imports POSLinkToComanche

Friend Class frmExportActualUseToGL

    Private dtInventory As DataTable
    Private searchDocumentList As List(Of DocumentToComanche_Data)

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        BackColor = Color.Lavender
    End Sub

    Private Sub frmExportActualUseToGL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadInventoryDataIntoCombo()

        ' Subtracting (day - 1) days gives the first of the current month, e.g. on the 15th,
        ' AddDays(-14).
        dtpStartDate.Value = Now.Date.AddDays(1 - Now.Day)
        dtpEndDate.Value = Now.Date

        chkListOnlyNotSendToGL.Checked = True
        ' Export stays disabled until a search returns documents, even though
        ' LoadInventoryDataIntoCombo has just enabled it.
        xcmdExportData.Enabled = False
    End Sub

    Private Sub LoadInventoryDataIntoCombo()

        dtInventory = ExportDataSQL.ListAllInventoryData(DefaultDBUtil, DefaultConn)

        cboShopName.Items.Clear()

        ' Index 0 is the "All" entry, so combo index n matches dtInventory row n - 1 in the search
        ' handler.
        cboShopName.Items.Add("----- All -----")
        For i As Integer = 0 To dtInventory.Rows.Count - 1
            cboShopName.Items.Add(dtInventory.Rows(i).Item("ProductLevelCode") & " - " & dtInventory.Rows(i).Item("ProductLevelName"))
        Next

        xcmdExportData.Enabled = True

        cboShopName.SelectedIndex = 0
    End Sub

    Private Sub xcmdExportData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles xcmdExportData.Click

        Dim docInfo As DocumentToComanche_Data
        Dim strMsg, lastErr As String

        ' List view row ii corresponds to searchDocumentList(ii) because both are built in the
        ' same order by the search.
        For ii As Integer = 0 To lvwExportDocumentData.Items.Count - 1
            If lvwExportDocumentData.Items(ii).Checked = True Then
                docInfo = searchDocumentList(ii)

                lastErr = ""
                If GL_ExportMonthlyActualUseDataToGL(DefaultDBUtil, DefaultConn, docInfo.DocumentID, docInfo.DocumentShopID, docInfo.DocumentNumber, lastErr) = False Then
                    strMsg = "Export Data To GL Failed : DocumentID = " & docInfo.DocumentID & ", ShopID = " & docInfo.DocumentShopID & " : " & lastErr
                    MessageBox.Show(strMsg, "Export Data Failed.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Stops at the first failure, and documents exported earlier in this loop are
                    ' not undone.
                    Exit Sub
                End If
            End If
        Next

        MessageBox.Show("Export Data To GL Success.", "Export Data Success.", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' Re-runs the search so the list reflects the new state; with the not-sent filter on,
        ' exported documents drop out.
        xcmdSearchDocument.PerformClick()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub xcmdSearchDocument_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles xcmdSearchDocument.Click

        Dim docInfo As DocumentToComanche_Data
        Dim fromMonth, toMonth As Date
        Dim invID As String
        Dim strCriteria, strDate, strInv As String

        ' Swaps reversed dates so fromMonth is never after toMonth. Only the month and year are
        ' passed on, so the day is ignored.
        If dtpStartDate.Value.Date > dtpEndDate.Value.Date Then
            fromMonth = dtpEndDate.Value.Date
            toMonth = dtpStartDate.Value.Date
        Else
            fromMonth = dtpStartDate.Value.Date
            toMonth = dtpEndDate.Value.Date
        End If

        invID = ""
        If cboShopName.SelectedIndex = 0 Then
            For ii As Integer = 0 To dtInventory.Rows.Count - 1
                invID &= dtInventory.Rows(ii).Item("ProductLevelID") & ", "
            Next
            If invID = "" Then
                invID = "-1"
            Else
                ' Drops the trailing ", ", e.g. IDs 3 and 7 give "3, 7, " and then "3, 7". An
                ' empty table gives "-1" instead.
                invID = Mid(invID, 1, Len(invID) - 2)
            End If
        Else
            invID = dtInventory.Rows(cboShopName.SelectedIndex - 1).Item("ProductLevelID")
        End If

        strCriteria = ""
        ' On failure, strCriteria holds the message shown to the user.
        If GL_SearchMonthlyStockDocumentForExportToGL(DefaultDBUtil, DefaultConn, invID, fromMonth.Month, fromMonth.Year, toMonth.Month, toMonth.Year, chkListOnlyNotSendToGL.Checked, searchDocumentList, strCriteria) = False Then
            MessageBox.Show(strCriteria, "Search Document Data Failed.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        lvwExportDocumentData.Items.Clear()

        For jj As Integer = 0 To searchDocumentList.Count - 1
            docInfo = searchDocumentList(jj)

            strInv = docInfo.InventoryCode & " - " & docInfo.InventoryName
            strDate = Format(docInfo.DocumentDate, "dd/MM/yyyy")
            Call InsertDataToListview(strInv, strDate, docInfo.Remark)
        Next

        chkSelectAll.Checked = False

        If searchDocumentList.Count = 0 Then
            xcmdExportData.Enabled = False
        Else
            xcmdExportData.Enabled = True
        End If
    End Sub

    Private Sub InsertDataToListview(ByVal invName As String, ByVal docDate As String, ByVal docRemark As String)
        Dim lvi As New ListViewItem

        ' The item's own text stays empty, and its column carries the checkbox. The sub items fill
        ' the inventory, date and remark columns.
        lvi.SubItems.Add(invName)
        lvi.SubItems.Add(docDate)
        lvi.SubItems.Add(docRemark)
        lvwExportDocumentData.Items.Add(lvi)

    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        For ii As Integer = 0 To lvwExportDocumentData.Items.Count - 1
            ' Sets every row to match the checkbox. A search clears the checkbox, so a new list
            ' starts unticked.
            lvwExportDocumentData.Items(ii).Checked = chkSelectAll.Checked
        Next
    End Sub
End Class
