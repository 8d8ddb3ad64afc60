' Lets the user pick an inventory from a combo box, lists that inventory's GL account mappings in
' a list view, and edits the cost and inventory account numbers of one selected mapping.
' dtInventory rows line up with the combo items, and dtGLMapping rows line up with the list view
' items. selIndexInDataTable ties the selected list item to its table row. Saving deletes and
' re-adds the mapping inside one serializable transaction. It then patches the list view and the
' table in place and moves the selection to the next row.
Imports POSMySQL.POSMySQLWrapper.POSMySQLWrapper
Friend Class frmGLAccountMaterialMapping

    ''' <summary>
    ''' These are sub-item indexes in the list view. Index 0 is the item's own blank text, because
    ''' InsertDataIntoTableListview adds an empty ListViewItem first, so the GL code lands at 1.
    ''' </summary>
    Const POSITION_GLCODE = 1
    Const POSITION_GLNAME = 2
    Const POSITION_COSTACCOUNTNO = 3
    Const POSITION_INVENTACCOUNTNO = 4

    Dim dtInventory As DataTable
    Dim dtGLMapping As DataTable

    ''' <summary>
    ''' A value of -1 means no mapping row is selected. ClearDataGLMappingInTextBox sets it to -1
    ''' and also disables the update button.
    ''' </summary>
    Dim selIndexInDataTable As Integer

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        BackColor = Color.Lavender
    End Sub

    Private Sub frmGLAccountMaterialMapping_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        selIndexInDataTable = -1
        ClearDataGLMappingInTextBox()

        ' Setting SelectedIndex to 0 inside InitialInventoryInCombo raises the combo's
        ' SelectedIndexChanged event, which loads the mappings for the first inventory.
        InitialInventoryInCombo()
        xcmdUpdateGLMapping.Enabled = False
    End Sub

    Private Sub ClearDataGLMappingInTextBox()
        txtGLCode.Text = ""
        txtGLName.Text = ""
        txtCostAccountNo.Text = ""
        txtInventAccountNo.Text = ""
        selIndexInDataTable = -1
        xcmdUpdateGLMapping.Enabled = False
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' The blank first item keeps the sub-items at positions 1 to 4, which match the POSITION
    ''' constants.
    ''' </summary>
    Private Sub InsertDataIntoTableListview(ByVal glCode As String, ByVal glName As String, ByVal costAccountNo As String, ByVal inventAccountNo As String)
        Dim li As ListViewItem
        li = New ListViewItem

        li.SubItems.Add(glCode)
        li.SubItems.Add(glName)
        li.SubItems.Add(costAccountNo)
        li.SubItems.Add(inventAccountNo)
        lvwDisplayGLAccountMapping.Items.Add(li)
    End Sub

    Private Sub InitialInventoryInCombo()
        Dim i As Integer

        ' The combo index is used directly as the row index into this table by
        ' RefreshGLAccountMappingData and the update handler.
        dtInventory = ExportDataSQL.ListPMSCMCInventoryMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn)

        cboInventoryName.Items.Clear()
        For i = 0 To dtInventory.Rows.Count - 1
            ' A null export type becomes 1 in the in-memory table, so the later CInt calls on this
            ' column do not fail on DBNull.
            If IsDBNull(dtInventory.Rows(i).Item("GL_ExportType")) Then
                dtInventory.Rows(i).Item("GL_ExportType") = 1
            End If

            ' For example, code A1 and name Main show as "A1 : Main".
            cboInventoryName.Items.Add(dtInventory.Rows(i).Item("InventoryCode") & " : " & dtInventory.Rows(i).Item("InventoryName"))
        Next i

        If cboInventoryName.Items.Count > 0 Then
            cboInventoryName.Enabled = True
            cboInventoryName.SelectedIndex = 0
        Else
            ' With no inventories, SelectedIndex stays -1 and no mapping list is loaded.
            cboInventoryName.Enabled = False
        End If

    End Sub

    Private Sub RefreshGLAccountMappingData()
        Dim i As Integer

        ' Clearing first resets selIndexInDataTable, so an old index cannot point into the newly
        ' loaded table.
        ClearDataGLMappingInTextBox()

        txtGLExportType.Text = ExportDataSQL.GetGL_ExportTypeName(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, CInt(dtInventory.Rows(cboInventoryName.SelectedIndex).Item("GL_ExportType")))

        dtGLMapping = ExportDataSQL.ListGL_AccountMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, CInt(dtInventory.Rows(cboInventoryName.SelectedIndex).Item("InventoryID")), CInt(dtInventory.Rows(cboInventoryName.SelectedIndex).Item("GL_ExportType")))

        lvwDisplayGLAccountMapping.Items.Clear()
        For i = 0 To dtGLMapping.Rows.Count - 1

            ' Nulls are replaced with "" in the table itself, so both this loop and the selection
            ' handler can call CStr safely.
            If IsDBNull(dtGLMapping.Rows(i).Item("DisplayGLCode")) Then
                dtGLMapping.Rows(i).Item("DisplayGLCode") = ""
            End If

            If IsDBNull(dtGLMapping.Rows(i).Item("DisplayGLName")) Then
                dtGLMapping.Rows(i).Item("DisplayGLName") = ""
            End If

            If IsDBNull(dtGLMapping.Rows(i).Item("Cost_AccountNo")) Then
                dtGLMapping.Rows(i).Item("Cost_AccountNo") = ""
            End If

            If IsDBNull(dtGLMapping.Rows(i).Item("Invent_AccountNo")) Then
                dtGLMapping.Rows(i).Item("Invent_AccountNo") = ""
            End If

            ' Rows are added in table order, so a list item's Index equals its row index in
            ' dtGLMapping.
            InsertDataIntoTableListview(CStr(dtGLMapping.Rows(i).Item("DisplayGLCode")), CStr(dtGLMapping.Rows(i).Item("DisplayGLName")), CStr(dtGLMapping.Rows(i).Item("Cost_AccountNo")), CStr(dtGLMapping.Rows(i).Item("Invent_AccountNo")))
        Next i
    End Sub

    Private Sub cboInventoryName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInventoryName.SelectedIndexChanged
        RefreshGLAccountMappingData()
    End Sub

    Private Sub lvwDisplayGLAccountMapping_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwDisplayGLAccountMapping.SelectedIndexChanged
        ' An empty selection does nothing, so the text boxes and selIndexInDataTable keep the last
        ' selected row.
        If lvwDisplayGLAccountMapping.SelectedItems.Count = 0 Then

        Else
            selIndexInDataTable = lvwDisplayGLAccountMapping.SelectedItems(0).Index

            txtGLCode.Text = CStr(dtGLMapping.Rows(selIndexInDataTable).Item("DisplayGLCode"))
            txtGLName.Text = CStr(dtGLMapping.Rows(selIndexInDataTable).Item("DisplayGLName"))
            txtCostAccountNo.Text = CStr(dtGLMapping.Rows(selIndexInDataTable).Item("Cost_AccountNo"))
            txtInventAccountNo.Text = CStr(dtGLMapping.Rows(selIndexInDataTable).Item("Invent_AccountNo"))

            xcmdUpdateGLMapping.Enabled = True

            ' Focus goes to the cost field so the user can type and then press Enter through the
            ' KeyPress chain.
            txtCostAccountNo.Select()

        End If
    End Sub

    Private Function CheckValidUpdateGLMapping() As Boolean
        ' The trimmed text is written back to the boxes, so the values saved and shown have no
        ' surrounding spaces.
        txtCostAccountNo.Text = Trim(txtCostAccountNo.Text)
        txtInventAccountNo.Text = Trim(txtInventAccountNo.Text)

        Return True
    End Function

    Private Sub xcmdUpdateGLMapping_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles xcmdUpdateGLMapping.Click
        Dim Trans As MySql.Data.MySqlClient.MySqlTransaction
        Dim inventoryID As Integer
        Dim glExportType As Integer
        Dim glCode As String
        Dim costAccountNo As String
        Dim inventAccountNo As String
        Dim currDateTimeString As String

        If CheckValidUpdateGLMapping() = False Then
            Exit Sub
        End If

        ' The mapping key is made of the inventory ID and export type from the combo row and the
        ' GL code from the selected mapping row.
        inventoryID = CInt(dtInventory.Rows(cboInventoryName.SelectedIndex).Item("InventoryID"))
        glExportType = CInt(dtInventory.Rows(cboInventoryName.SelectedIndex).Item("GL_ExportType"))
        glCode = CStr(dtGLMapping.Rows(selIndexInDataTable).Item("DisplayGLCode"))
        costAccountNo = txtCostAccountNo.Text
        inventAccountNo = txtInventAccountNo.Text
        currDateTimeString = pRoMiSeUtil.pRoMiSeUtil.FormatDateTimeForMySQL(POSDBSQLFront.POSUtilSQL.GetServerCurrentDateTime(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn))

        ' Begin Transaction
        Trans = GlobalVariable.DefaultConn.BeginTransaction(IsolationLevel.Serializable)

        Try
            ' Delete and add run in the same transaction, so a failure in either one rolls back to
            ' the previous mapping.
            ExportDataSQL.DeletePMSCMCGLAccountMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, Trans, inventoryID, glExportType, glCode)
            ExportDataSQL.AddUpdatePMSCMCGLAccountMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, Trans, inventoryID, glExportType, glCode, costAccountNo, inventAccountNo, currDateTimeString)

            Trans.Commit()
        Catch ex As Exception
            Trans.Rollback()
            MessageBox.Show("Error when Add/ Update GL Account Mapping : " & ex.ToString, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On error, the list view, the table and the selection stay as they were, so the user
            ' can retry.
            Exit Sub
        End Try

        lvwDisplayGLAccountMapping.Items(selIndexInDataTable).SubItems(POSITION_COSTACCOUNTNO).Text = costAccountNo
        lvwDisplayGLAccountMapping.Items(selIndexInDataTable).SubItems(POSITION_INVENTACCOUNTNO).Text = inventAccountNo
        dtGLMapping.Rows(selIndexInDataTable).Item("Cost_AccountNo") = costAccountNo
        dtGLMapping.Rows(selIndexInDataTable).Item("Invent_AccountNo") = inventAccountNo

        ' This moves to the next row. For example, with 5 rows, saving row 2 deselects it and
        ' selects row 3, which refills the fields through the selection handler. Saving row 4
        ' clears the fields and disables the button instead.
        If selIndexInDataTable < dtGLMapping.Rows.Count - 1 Then
            lvwDisplayGLAccountMapping.Items(selIndexInDataTable).Selected = False
            selIndexInDataTable += 1
            lvwDisplayGLAccountMapping.Items(selIndexInDataTable).Selected = True
        Else
            ClearDataGLMappingInTextBox()
        End If
    End Sub

    Private Sub txtCostAccountNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCostAccountNo.KeyPress
        Dim KeyAscii As Char = e.KeyChar

        ' Enter (character 13) moves focus to the inventory field only when the cost field is not
        ' empty.
        If KeyAscii = ChrW(13) Then
            If txtCostAccountNo.Text <> "" Then
                txtInventAccountNo.Select()
            End If
        End If

    End Sub

    Private Sub txtInventAccountNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInventAccountNo.KeyPress
        Dim KeyAscii As Char = e.KeyChar

        If KeyAscii = ChrW(13) Then
            ' Enter moves focus to the update button only when the inventory field is not empty.
            If txtInventAccountNo.Text <> "" Then
                xcmdUpdateGLMapping.Select()
            End If
        End If

    End Sub

End Class
