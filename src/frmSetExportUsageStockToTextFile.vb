' A settings form for the end-of-day usage stock text export. It loads the export flag, delimiter
' and default folder along with a list of shops, and lets the user choose which document type
' groups are exported for each shop. On load, the config row fills the controls and the shop rows
' fill the combo. Selecting the first shop raises the selection handler, which loads that shop's
' groups into the checked list view. The combo index maps to a row of dtShopData, and the list
' view item index maps to a row of dtDocumentTypeGroup. Each save button runs its writes in one
' serializable transaction on the shared connection and rolls back on any exception.
Imports System.Drawing
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports POSMySQL
Friend Class frmSetExportUsageStockToTextFile
    Const POSITION_DOCUMENTTYPEGROUPNAME As Integer = 1
    ''' <summary>
    ''' Holds the group rows for the selected shop, in the same order as the list view items, so
    ''' item i matches row i when saving.
    ''' </summary>
    Dim dtDocumentTypeGroup As DataTable
    ''' <summary>
    ''' Holds the shop rows in combo order, so the combo's SelectedIndex is used as the row index
    ''' here.
    ''' </summary>
    Dim dtShopData As DataTable

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        BackColor = Color.Lavender
    End Sub

    Private Sub frmSetExportUsageStockToTextFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        InitialExportUsageConfigAndLoadShopInCombo()
    End Sub

    Private Sub InitialExportUsageConfigAndLoadShopInCombo()
        Dim dtExportUsageConfig As DataTable = ExportDataSQL.GetPMSCMCSetting(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn)
        ' With no config row, the form falls back to export off, a "|" delimiter and an empty
        ' folder.
        If dtExportUsageConfig.Rows.Count = 0 Then
            chkExportUsageStock.Checked = False
            txtExportDelimeter.Text = "|"
            txtDefaultFolder.Text = ""
        Else
            ' Null columns are replaced in the in-memory row so the text box assignments below
            ' receive a value.
            If IsDBNull(dtExportUsageConfig.Rows(0)("DelimeterForExportUsageStockTextFile")) Then dtExportUsageConfig.Rows(0)("DelimeterForExportUsageStockTextFile") = "|"
            If IsDBNull(dtExportUsageConfig.Rows(0)("DefaultFolderExportUsageStockTextFile")) Then dtExportUsageConfig.Rows(0)("DefaultFolderExportUsageStockTextFile") = ""
            ' The flag is stored as a number, and only 1 checks the box.
            If dtExportUsageConfig.Rows(0)("IsExportSaleUsageStockTextFileAtEndDay") = 1 Then
                chkExportUsageStock.Checked = True
            Else
                chkExportUsageStock.Checked = False
            End If
            txtExportDelimeter.Text = dtExportUsageConfig.Rows(0)("DelimeterForExportUsageStockTextFile")
            txtDefaultFolder.Text = dtExportUsageConfig.Rows(0)("DefaultFolderExportUsageStockTextFile")
        End If
        dtShopData = ExportDataSQL.ListAllShopData(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn)
        cboExportUsageStockShop.Items.Clear()
        For i As Integer = 0 To dtShopData.Rows.Count - 1
            ' The combo text is the code and name joined, so code "01" and name "Central" show as
            ' "01 : Central".
            cboExportUsageStockShop.Items.Add(dtShopData.Rows(i)("ProductLevelCode") & " : " & dtShopData.Rows(i)("ProductLevelName"))
        Next
        ' Setting SelectedIndex to 0 raises SelectedIndexChanged, which fills the list view. With
        ' no shops, column saving stays disabled because it would index an empty shop table.
        If cboExportUsageStockShop.Items.Count > 0 Then
            cboExportUsageStockShop.SelectedIndex = 0
            xcmdSaveUsageStockColumn.Enabled = True
        Else
            xcmdSaveUsageStockColumn.Enabled = False
        End If


    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub xcmdUpdateUsageStockSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdUpdateUsageStockSetting.Click
        ' The checkbox is stored as 1 or 0, matching the flag read on load.
        Dim chkCheck As Integer
        If chkExportUsageStock.Checked = True Then
            chkCheck = 1
        Else
            chkCheck = 0
        End If
        Dim MySQLTrans As MySqlTransaction
        MySQLTrans = GlobalVariable.DefaultConn.BeginTransaction(IsolationLevel.Serializable)
        Try
            ' The delimiter and folder are saved exactly as typed.
            ExportDataSQL.UpdateExportUsageStockTextSettingPMSCMCConfigSetting(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, MySQLTrans, chkCheck, txtExportDelimeter.Text, txtDefaultFolder.Text)
            MySQLTrans.Commit()
        Catch ex As Exception
            MySQLTrans.Rollback()
            MessageBox.Show("Update Export Usage Stock Setting Failed : " & ex.ToString(), "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        MessageBox.Show("Save Export Usage Stock Setting Success.", "Save Data Success.", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub xcmdSaveUsageStockColumn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdSaveUsageStockColumn.Click
        Dim myTrans As MySqlTransaction
        myTrans = GlobalVariable.DefaultConn.BeginTransaction(IsolationLevel.Serializable)
        Try
            ' The shop's existing column config is deleted and then rebuilt from the checked
            ' items, so unchecked groups drop out. A rollback restores the old set if any insert
            ' fails.
            ExportDataSQL.DeleteExportUsageStockColumnConfig(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, myTrans, dtShopData.Rows(cboExportUsageStockShop.SelectedIndex)("ProductLevelID"))
            For i As Integer = 0 To dtDocumentTypeGroup.Rows.Count - 1
                If lvwExportUsageStockColumn.Items(i).Checked = True Then

                    ExportDataSQL.AddExportUsageStockColumnConfig(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, myTrans, dtShopData.Rows(cboExportUsageStockShop.SelectedIndex)("ProductLevelID"), dtDocumentTypeGroup.Rows(i)("DocumentTypeGroupID"))
                End If
            Next
            myTrans.Commit()
        Catch ex As Exception
            myTrans.Rollback()
            MessageBox.Show("Update Export Usage Stock Column Failed : " & ex.ToString(), "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        MessageBox.Show("Save Export Usage Stock Column Success.", "Save Data Success.", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
    ''' <summary>
    ''' The name goes into a second subitem, leaving the item's own first column text empty.
    ''' </summary>
    Private Sub InsertDataIntoListview(ByVal docTypeGroupName As String, ByVal isSelect As Boolean)
        Dim itmX As New ListViewItem
        itmX.SubItems.Add(docTypeGroupName)
        itmX.Checked = isSelect
        lvwExportUsageStockColumn.Items.Add(itmX)
    End Sub

    Private Sub cboExportUsageStockShop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboExportUsageStockShop.SelectedIndexChanged
        Dim CheckValue As Boolean
        dtDocumentTypeGroup = ExportDataSQL.GetExportUsageStockSettingColumn(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, dtShopData.Rows(cboExportUsageStockShop.SelectedIndex)("ProductLevelID"))
        lvwExportUsageStockColumn.Items.Clear()
        For i As Integer = 0 To dtDocumentTypeGroup.Rows.Count - 1
            ' A null ProductLevelID marks a group with no config for this shop, so it starts
            ' unchecked. All other groups start checked.
            If (IsDBNull(dtDocumentTypeGroup.Rows(i)("ProductLevelID"))) Then
                CheckValue = False
            Else
                CheckValue = True
            End If
            InsertDataIntoListview(dtDocumentTypeGroup.Rows(i)("GroupHeader"), CheckValue)
        Next
    End Sub
End Class
