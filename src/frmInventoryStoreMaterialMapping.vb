' Edits a store code, an account code and two export-type choices for each inventory location, and
' saves them to the database. On load it fills the export-type combos and the shop combo from two
' tables, which stay cached in fields. Picking a shop copies its cached row into the controls;
' stored types are 1-based while combo indexes are 0-based. Saving validates the input, then
' deletes and re-adds the mapping in one transaction. Only after commit are the new values written
' back to the cached row, so reselecting the shop shows them.
Option Explicit On

Imports ExtendedDotNET.Controls

Friend Class frmInventoryStoreMaterialMapping
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.BackColor = Color.Lavender
        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' Rows stay in the same order as the cboShopName items, so the combo's SelectedIndex is used
    ''' directly as the row index here and in the save handler.
    ''' </summary>
    Dim dtShopData As DataTable
    Dim dtExportGRPType As DataTable
    Dim selIndexInDataTable As Integer
    Private Sub frmInventoryStoreMapping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        selIndexInDataTable = -1
        ' Export types must load before shops, because setting SelectedIndex to 0 below raises
        ' SelectedIndexChanged, which sets indexes on the type combos.
        Call InitialExportGRPType()
        Call LoadShopIntoCombo()
        ' With the account code box hidden, validation skips its empty check, but save still sends
        ' whatever text the cached row loaded into it.
        lblInventoryAccountCode.Visible = False
        txtInventoryAccountCode.Visible = False
        ' With no shops, update stays disabled, since saving would index dtShopData with
        ' SelectedIndex -1.
        If cboShopName.Items.Count = 0 Then
            xcmdUpdateInventorySetting.Enabled = False
        Else
            xcmdUpdateInventorySetting.Enabled = True
            cboShopName.SelectedIndex = 0
        End If

    End Sub

    Private Sub LoadShopIntoCombo()
        dtShopData = ExportDataSQL.ListPMSCMCInventoryMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn)
        cboShopName.Items.Clear()
        Dim I As Integer
        For I = 0 To dtShopData.Rows.Count - 1
            ' Nulls are replaced in the cached table so later Text assignments and numeric
            ' comparisons never meet DBNull; a missing type defaults to 1, the first combo entry.
            If IsDBNull(dtShopData.Rows(I).Item("StoreCode")) = True Then dtShopData.Rows(I).Item("StoreCode") = ""
            If IsDBNull(dtShopData.Rows(I).Item("AccountCode")) = True Then dtShopData.Rows(I).Item("AccountCode") = ""
            If IsDBNull(dtShopData.Rows(I).Item("AP_ExportGRPType")) = True Then dtShopData.Rows(I).Item("AP_ExportGRPType") = 1
            If IsDBNull(dtShopData.Rows(I).Item("GL_ExportType")) = True Then dtShopData.Rows(I).Item("GL_ExportType") = 1
            ' ProductLevelID is overwritten with InventoryID, and this is the key the save handler
            ' deletes and re-adds by.
            dtShopData.Rows(I).Item("ProductLevelID") = dtShopData.Rows(I).Item("InventoryID")
            ' For example, code "01" and name "Main" give the item "01 Main".
            cboShopName.Items.Add(dtShopData.Rows(I).Item("InventoryCode") & " " & dtShopData.Rows(I).Item("InventoryName"))
        Next
    End Sub

    Private Sub InitialExportGRPType()
        dtExportGRPType = ExportDataSQL.ListAP_ExportGRPType(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn)
        cboAPExportGRPType.Items.Clear()
        cboGLExportType.Items.Clear()
        Dim I As Integer
        ' Each row adds one entry to both combos, so they always hold the same count, and entry k
        ' is read and saved as type value k+1.
        For I = 0 To dtExportGRPType.Rows.Count - 1
            If IsDBNull(dtExportGRPType.Rows(I).Item("Description")) = True Then dtExportGRPType.Rows(I).Item("Description") = ""
            If IsDBNull(dtExportGRPType.Rows(I).Item("GLDescription")) = True Then dtExportGRPType.Rows(I).Item("GLDescription") = ""
            cboAPExportGRPType.Items.Add(dtExportGRPType.Rows(I).Item("Description"))
            cboGLExportType.Items.Add(dtExportGRPType.Rows(I).Item("GLDescription"))
        Next
        If cboAPExportGRPType.Items.Count > 0 Then cboAPExportGRPType.SelectedIndex = 0
        If cboGLExportType.Items.Count > 0 Then cboGLExportType.SelectedIndex = 0
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub RefreshInventoryStoreMappingData()
        txtInventoryCode.Text = dtShopData.Rows(cboShopName.SelectedIndex).Item("StoreCode")
        txtInventoryAccountCode.Text = dtShopData.Rows(cboShopName.SelectedIndex).Item("AccountCode")
        ' With 3 entries, a stored 2 selects index 1; a stored 5 is more than the count, so the
        ' first entry is selected instead.
        If cboAPExportGRPType.Items.Count >= dtShopData.Rows(cboShopName.SelectedIndex).Item("AP_ExportGRPType") Then
            cboAPExportGRPType.SelectedIndex = dtShopData.Rows(cboShopName.SelectedIndex).Item("AP_ExportGRPType") - 1
        Else
            cboAPExportGRPType.SelectedIndex = 0
        End If
        If cboGLExportType.Items.Count >= dtShopData.Rows(cboShopName.SelectedIndex).Item("GL_ExportType") Then
            cboGLExportType.SelectedIndex = dtShopData.Rows(cboShopName.SelectedIndex).Item("GL_ExportType") - 1
        Else
            cboGLExportType.SelectedIndex = 0
        End If

    End Sub

    Private Sub cboShopName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShopName.SelectedIndexChanged
        Call RefreshInventoryStoreMappingData()
    End Sub


    Private Function CheckValidUpdateInventoryMapping() As Boolean
        ' Trimming writes back into the boxes, so the trimmed text is what gets saved.
        txtInventoryCode.Text = Trim(txtInventoryCode.Text)
        txtInventoryAccountCode.Text = Trim(txtInventoryAccountCode.Text)
        If txtInventoryCode.Text = "" Then
            MessageBox.Show("กรุณาใส่ Store Code ด้วย", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtInventoryCode.Select()
            Return False
        End If
        If txtInventoryAccountCode.Visible = True Then
            If txtInventoryAccountCode.Text = "" Then
                MessageBox.Show("กรุณาใส่ Account Code ของคลังนี้ด้วย", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtInventoryCode.Select()
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub xcmdUpdateInventorySetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdUpdateInventorySetting.Click
        If CheckValidUpdateInventoryMapping() = False Then
            Exit Sub
        End If
        Dim strMySQLNow As String
        ' The timestamp comes from the server's clock, not the local machine, and is passed to the
        ' add call.
        strMySQLNow = pRoMiSeUtil.pRoMiSeUtil.FormatDateTimeForMySQL(POSDBSQLFront.POSUtilSQL.GetServerCurrentDateTime(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn))

        Dim MyTrans As MySql.Data.MySqlClient.MySqlTransaction
        ' Delete then add runs on the shared connection in one serializable transaction; if either
        ' throws, both roll back and the cached row is left unchanged.
        MyTrans = GlobalVariable.DefaultConn.BeginTransaction(IsolationLevel.Serializable)
        Try
            ExportDataSQL.DeletePMSCMCInventoryMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, MyTrans, dtShopData.Rows(cboShopName.SelectedIndex).Item("ProductLevelID"))
            ' Adding 1 turns each 0-based combo index back into the 1-based stored type value.
            ExportDataSQL.AddUpdatePMSCMCInventoryMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, MyTrans, dtShopData.Rows(cboShopName.SelectedIndex).Item("ProductLevelID"), txtInventoryCode.Text, txtInventoryAccountCode.Text, cboAPExportGRPType.SelectedIndex + 1, cboGLExportType.SelectedIndex + 1, strMySQLNow)

            MyTrans.Commit()
        Catch ex As Exception
            MyTrans.Rollback()
            MessageBox.Show("Error when Add/ Update Inventory Mapping : " & ex.ToString, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' The cache is updated only after a successful commit, keeping it in step with the
        ' database for the next selection.
        dtShopData.Rows(cboShopName.SelectedIndex).Item("StoreCode") = Trim(txtInventoryCode.Text)
        dtShopData.Rows(cboShopName.SelectedIndex).Item("AccountCode") = Trim(txtInventoryAccountCode.Text)
        dtShopData.Rows(cboShopName.SelectedIndex).Item("AP_ExportGRPType") = cboAPExportGRPType.SelectedIndex + 1
        dtShopData.Rows(cboShopName.SelectedIndex).Item("GL_ExportType") = cboGLExportType.SelectedIndex + 1
        MessageBox.Show("Update Inventory Mapping Success.", "Update Data Success.", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
