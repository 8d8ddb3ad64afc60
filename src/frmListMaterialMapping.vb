' A Windows form for editing how material groups and material departments map to codes. Material
' groups are loaded into one combo box. Choosing a group loads its main code, its major code and
' its department rows. Choosing a department row puts its minor code into a text box for editing.
' Each save deletes the old mapping row and adds the new one inside one serializable transaction
' on the shared default connection, then patches the cached DataTables so the screen matches
' without re-querying.
Imports System.Windows.Forms

Imports POSDBSQLFront.POSUtilSQL
Imports POSInventoryLinkToComanche.InventoryLinkToComancheSQL
Imports pRoMiSeUtil.pRoMiSeUtil
Imports POSLinkToComanche.POSLinkMasterData
Imports POSLinkToComanche.POSLinkMasterDataSQLWithParameter
Imports MySql.Data.MySqlClient

Friend Class frmListMaterialMapping

    ''' <summary>
    ''' Sub-item positions in the department list view. Sub-item 0 is the item's own blank text, so
    ''' the added name lands at 1 and the minor code at 2.
    ''' </summary>
    Private Const POSITION_MATERIALDEPT = 1
    Private Const POSITION_MINORCODE = 2

    ''' <summary>
    ''' Cached query results. Combo and list positions index straight into these tables, so they
    ''' must stay in the order they were loaded.
    ''' </summary>
    Dim dtMaterialMainMapping As DataTable
    Dim dtMaterialGroupMapping As DataTable
    Dim dtMaterialDeptMapping As DataTable
    ''' <summary>
    ''' Row index in dtMaterialDeptMapping of the department being edited, or -1 when none is
    ''' selected. It equals the list view index because the list is filled in row order.
    ''' </summary>
    Dim selIndexInDataTable As Integer

    Public Sub New()
        InitializeComponent()
        Me.BackColor = System.Drawing.Color.Lavender
    End Sub

    Private Sub frmListMaterialMapping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Start with no department selected. The refresh below may change this through the group
        ' combo's SelectedIndexChanged event.
        selIndexInDataTable = -1

        InitialMaterialMainInCombo()
        ClearDataMaterialGroupInTextBox()
        RefreshMaterialGroupMappingData()

        ' Each update button stays disabled until there is a row for it to update.
        xcmdUpdateMaterialGroupSetting.Enabled = cboMaterialGroupName.Items.Count > 0
        xcmdUpdateMaterialDeptSetting.Enabled = selIndexInDataTable <> -1

    End Sub

    ''' <summary>
    ''' Resets the group editing fields, then also clears the department fields, because those
    ''' depend on the group.
    ''' </summary>
    Private Sub ClearDataMaterialGroupInTextBox()

        cboMainCode.SelectedIndex = 0
        txtMajorCode.Text = ""

        xcmdUpdateMaterialGroupSetting.Enabled = False

        ClearDataMaterialDeptInTextBox()

    End Sub

    ''' <summary>
    ''' Clearing selIndexInDataTable to -1 and disabling the button keeps the department update from
    ''' using a stale row.
    ''' </summary>
    Private Sub ClearDataMaterialDeptInTextBox()
        txtUpdateMaterialDept.Text = ""
        txtMaterialDeptMinorCode.Text = ""

        selIndexInDataTable = -1

        xcmdUpdateMaterialDeptSetting.Enabled = False
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' The new ListViewItem already holds one sub-item for its text, so these two Adds fill
    ''' positions POSITION_MATERIALDEPT and POSITION_MINORCODE.
    ''' </summary>
    Private Sub InsertDataIntoTableListview(ByVal materialDeptName As String, ByVal minorCode As String)
        Dim itemListview As New ListViewItem

        itemListview.SubItems.Add(materialDeptName)
        itemListview.SubItems.Add(minorCode)

        lvwDisplayMaterialDeptMapping.Items.Add(itemListview)


    End Sub

    ''' <summary>
    ''' Reloads the main-code table and rebuilds the combo with a placeholder at index 0. Table row
    ''' i therefore appears at combo index i + 1; for example, row 2 shows as item 3. This also
    ''' resets the combo to the placeholder.
    ''' </summary>
    Private Sub InitialMaterialMainInCombo()

        Dim i As Integer

        dtMaterialMainMapping = ExportDataSQL.ListPMSCMCMaterialMainMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn)

        cboMainCode.Items.Clear()

        cboMainCode.Items.Add("----- Please Select Main Code -----")
        For i = 0 To dtMaterialMainMapping.Rows.Count - 1
            ' Null cells are replaced with "" in the cached table itself, so the string
            ' concatenation below and later reads never see DBNull.
            If IsDBNull(dtMaterialMainMapping.Rows(i).Item("MainCode")) Then
                dtMaterialMainMapping.Rows(i).Item("MainCode") = ""
            End If
            If IsDBNull(dtMaterialMainMapping.Rows(i).Item("MainName")) Then
                dtMaterialMainMapping.Rows(i).Item("MainName") = ""
            End If

            cboMainCode.Items.Add(dtMaterialMainMapping.Rows(i).Item("MainCode") & " : " & dtMaterialMainMapping.Rows(i).Item("MainName"))
        Next
        cboMainCode.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Rebuilds the group combo with no placeholder, so combo index equals row index in
    ''' dtMaterialGroupMapping. Setting SelectedIndex to 0 raises SelectedIndexChanged, which loads
    ''' the first group's department rows.
    ''' </summary>
    Private Sub RefreshMaterialGroupMappingData()
        Dim i As Integer

        ClearDataMaterialGroupInTextBox()

        dtMaterialGroupMapping = ExportDataSQL.ListPMSCMCMaterialGroupMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn)

        cboMaterialGroupName.Items.Clear()
        For i = 0 To dtMaterialGroupMapping.Rows.Count - 1
            If IsDBNull(dtMaterialGroupMapping.Rows(i).Item("MaterialGroupCode")) Then
                dtMaterialGroupMapping.Rows(i).Item("MaterialGroupCode") = ""
            End If
            If IsDBNull(dtMaterialGroupMapping.Rows(i).Item("MaterialGroupName")) Then
                dtMaterialGroupMapping.Rows(i).Item("MaterialGroupName") = ""
            End If
            ' MainID defaults to 0. When no main row carries that ID,
            ' RefreshMaterialDeptMappingData leaves the main combo on its placeholder.
            If IsDBNull(dtMaterialGroupMapping.Rows(i).Item("MainID")) Then
                dtMaterialGroupMapping.Rows(i).Item("MainID") = 0
            End If
            If IsDBNull(dtMaterialGroupMapping.Rows(i).Item("MajorCode")) Then
                dtMaterialGroupMapping.Rows(i).Item("MajorCode") = ""
            End If

            cboMaterialGroupName.Items.Add(dtMaterialGroupMapping.Rows(i).Item("MaterialGroupCode") & ":" & dtMaterialGroupMapping.Rows(i).Item("MaterialGroupName"))

        Next

        ' With no groups, the department button stays off. The group button was already disabled
        ' by ClearDataMaterialGroupInTextBox.
        If cboMaterialGroupName.Items.Count = 0 Then
            xcmdUpdateMaterialDeptSetting.Enabled = False
        Else
            xcmdUpdateMaterialGroupSetting.Enabled = True
            xcmdUpdateMaterialDeptSetting.Enabled = True

            cboMaterialGroupName.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Loads everything shown for the selected group. It finds the main combo entry whose
    ''' MaterialMainID equals the group's MainID, fills the major code, then queries and lists that
    ''' group's departments. Department rows get the same null-to-"" treatment as the other tables.
    ''' </summary>
    Private Sub RefreshMaterialDeptMappingData()
        Dim i As Integer

        ClearDataMaterialDeptInTextBox()

        cboMainCode.SelectedIndex = 0
        For i = 0 To dtMaterialMainMapping.Rows.Count - 1
            If dtMaterialMainMapping.Rows(i).Item("MaterialMainID") = dtMaterialGroupMapping.Rows(cboMaterialGroupName.SelectedIndex).Item("MainID") Then
                ' Add 1 to skip the placeholder item. A match at table row 0 selects combo item 1.
                cboMainCode.SelectedIndex = i + 1
                Exit For
            End If
        Next

        txtMajorCode.Text = dtMaterialGroupMapping.Rows(cboMaterialGroupName.SelectedIndex).Item("MajorCode")

        dtMaterialDeptMapping = ExportDataSQL.ListPMSCMCMaterialDeptMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, dtMaterialGroupMapping.Rows(cboMaterialGroupName.SelectedIndex).Item("MaterialGroupID"))

        lvwDisplayMaterialDeptMapping.Items.Clear()

        For i = 0 To dtMaterialDeptMapping.Rows.Count - 1
            If IsDBNull(dtMaterialDeptMapping.Rows(i).Item("MaterialDeptCode")) Then
                dtMaterialDeptMapping.Rows(i).Item("MaterialDeptCode") = ""
            End If
            If IsDBNull(dtMaterialDeptMapping.Rows(i).Item("MaterialDeptName")) Then
                dtMaterialDeptMapping.Rows(i).Item("MaterialDeptName") = ""
            End If
            If IsDBNull(dtMaterialDeptMapping.Rows(i).Item("MinorCode")) Then
                dtMaterialDeptMapping.Rows(i).Item("MinorCode") = ""
            End If

            InsertDataIntoTableListview(dtMaterialDeptMapping.Rows(i).Item("MaterialDeptCode") & ":" & dtMaterialDeptMapping.Rows(i).Item("MaterialDeptName"), dtMaterialDeptMapping.Rows(i).Item("MinorCode"))
        Next
    End Sub

    Private Sub cboMaterialGroupName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMaterialGroupName.SelectedIndexChanged

        RefreshMaterialDeptMappingData()

    End Sub

    ''' <summary>
    ''' Deselecting raises this event with nothing selected; the early exit keeps the current edit
    ''' state.
    ''' </summary>
    Private Sub lvwDisplayMaterialDeptMapping_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwDisplayMaterialDeptMapping.SelectedIndexChanged

        If lvwDisplayMaterialDeptMapping.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        selIndexInDataTable = lvwDisplayMaterialDeptMapping.SelectedItems(0).Index

        txtUpdateMaterialDept.Text = dtMaterialDeptMapping.Rows(selIndexInDataTable).Item("MaterialDeptCode") & ":" & dtMaterialDeptMapping.Rows(selIndexInDataTable).Item("MaterialDeptName")
        txtMaterialDeptMinorCode.Text = dtMaterialDeptMapping.Rows(selIndexInDataTable).Item("MinorCode")

        xcmdUpdateMaterialDeptSetting.Enabled = True

        ' Focus goes to the minor-code box so the user can type the new code at once.
        txtMaterialDeptMinorCode.Select()

    End Sub

    ''' <summary>
    ''' Trims the major code back into the box, then checks in order: a main code is chosen, the
    ''' major code is not empty, and ExportDataSQL reports no existing use of the code for the
    ''' current group's ID. On the first failure it shows a message, focuses the offending control
    ''' and returns False.
    ''' </summary>
    Private Function CheckValidUpdateMaterialGroupMapping() As Boolean

        txtMajorCode.Text = Trim(txtMajorCode.Text)

        If cboMainCode.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือก Main Code ของกลุ่มวัตถุดิบด้วย", _
                            "Invalid Data", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            cboMainCode.Select()
            Return False
        End If

        If txtMajorCode.Text = "" Then
            MessageBox.Show("กรุณาใส่ Major Code ของกลุ่มวัตถุดิบด้วย", _
                            "Invalid Data", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMajorCode.Select()
            Return False
        End If

        If ExportDataSQL.IsMaterialMajorCodeExist(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, txtMajorCode.Text, dtMaterialGroupMapping.Rows(cboMaterialGroupName.SelectedIndex).Item("MaterialGroupID")) = True Then
            MessageBox.Show("Major Code นี้มีอยู่แล้ว กรุณากำหนด Major Code ใหม่", _
                            "Invalid Data", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMajorCode.Select()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same pattern for a department's minor code. The existence check gets the code, the selected
    ''' department's ID and the current group's ID. It relies on selIndexInDataTable pointing at a
    ''' valid row, which only an enabled update button implies.
    ''' </summary>
    Private Function CheckValidUpdateMaterialDeptMapping() As Boolean

        txtMaterialDeptMinorCode.Text = Trim(txtMaterialDeptMinorCode.Text)

        If txtMaterialDeptMinorCode.Text = "" Then
            MessageBox.Show("กรุณาใส่ Minor Code ของหมวดวัตถุดิบนี้ด้วย", _
                            "Invalid Data", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMaterialDeptMinorCode.Select()
            Return False
        End If

        If ExportDataSQL.IsMaterialMinorCodeExist(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, txtMaterialDeptMinorCode.Text, dtMaterialDeptMapping.Rows(selIndexInDataTable).Item("MaterialDeptID"), _
                                    dtMaterialGroupMapping.Rows(cboMaterialGroupName.SelectedIndex).Item("MaterialGroupID")) = True Then
            MessageBox.Show("Minor Code นี้มีอยู่แล้ว กรุณากำหนด Minor Code ใหม่", _
                            "Invalid Data", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMaterialDeptMinorCode.Select()
            Return False
        End If

        Return True

    End Function


    Private Sub xcmdUpdateMaterialGroupSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdUpdateMaterialGroupSetting.Click
        Dim trans As MySqlTransaction

        Dim tmpGroupID As Integer
        Dim tmpMainID As Integer
        Dim tmpMajorCode As String
        Dim tmpCurrentDate As String

        If CheckValidUpdateMaterialGroupMapping() = False Then
            Exit Sub
        End If

        tmpGroupID = dtMaterialGroupMapping.Rows(cboMaterialGroupName.SelectedIndex).Item("MaterialGroupID")

        If cboMainCode.SelectedIndex = 0 Then
            tmpMainID = 0
        Else
            ' Subtract 1 to undo the placeholder offset added when the combo was filled.
            tmpMainID = dtMaterialMainMapping.Rows(cboMainCode.SelectedIndex - 1).Item("MaterialMainID")
        End If


        tmpMajorCode = txtMajorCode.Text
        ' The timestamp comes from the database server's clock, not the local machine's, and is
        ' read before the transaction starts.
        tmpCurrentDate = FormatDateTimeForMySQL(GetServerCurrentDateTime(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn))

        ' Delete followed by add, under a Serializable transaction, replaces the group's mapping
        ' atomically. Any exception rolls both steps back and leaves the cached table unchanged.
        trans = GlobalVariable.DefaultConn.BeginTransaction(IsolationLevel.Serializable)

        Try
            ExportDataSQL.DeletePMSCMCMaterialGroupMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, trans, tmpGroupID)

            ExportDataSQL.AddUpdatePMSCMCMaterialGroupMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, trans, tmpGroupID, tmpMainID, tmpMajorCode, tmpCurrentDate)

            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            MessageBox.Show("Error when Add/ Update Material Group Mapping : " & ex.ToString, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        MessageBox.Show("Update Material Group Mapping Success.", "Update Data Success.", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' The cached row is patched so that reselecting this group shows the saved values.
        ' RefreshMaterialDeptMappingData reads them from this table, not from the database.
        dtMaterialGroupMapping.Rows(cboMaterialGroupName.SelectedIndex).Item("MainID") = tmpMainID
        dtMaterialGroupMapping.Rows(cboMaterialGroupName.SelectedIndex).Item("MajorCode") = tmpMajorCode

    End Sub

    Private Sub xcmdUpdateMaterialDeptSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdUpdateMaterialDeptSetting.Click
        Dim trans As MySqlTransaction

        Dim tmpDeptID As Integer
        Dim tmpMinorCode As String
        Dim tmpCurrentDate As String

        If CheckValidUpdateMaterialDeptMapping() = False Then
            Exit Sub
        End If

        ' The department ID is captured before the transaction. The delete/add pair then swaps
        ' that department's mapping as one unit.
        tmpDeptID = dtMaterialDeptMapping.Rows(selIndexInDataTable).Item("MaterialDeptID")
        tmpMinorCode = txtMaterialDeptMinorCode.Text
        tmpCurrentDate = FormatDateTimeForMySQL(GetServerCurrentDateTime(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn))

        trans = GlobalVariable.DefaultConn.BeginTransaction(IsolationLevel.Serializable)

        Try
            ExportDataSQL.DeletePMSCMCMaterialDeptMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, trans, tmpDeptID)

            ExportDataSQL.AddUpdatePMSCMCMaterialDeptMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, trans, tmpDeptID, tmpMinorCode, tmpCurrentDate)

            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            MessageBox.Show("Error when Add/ Update Material Dept Mapping : " & ex.ToString, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' The list view sub-item and the cached row are both updated, so the display and the data
        ' stay in step without a reload.
        lvwDisplayMaterialDeptMapping.Items(selIndexInDataTable).SubItems(POSITION_MINORCODE).Text = tmpMinorCode
        dtMaterialDeptMapping.Rows(selIndexInDataTable).Item("MinorCode") = tmpMinorCode

        ' Moves the edit on to the next row. For example, with 3 rows and index 1 just saved, item
        ' 1 is deselected and item 2 is selected. That raises SelectedIndexChanged, which loads
        ' row 2 into the text boxes. After the last row, the fields are cleared instead.
        If selIndexInDataTable < dtMaterialDeptMapping.Rows.Count - 1 Then
            lvwDisplayMaterialDeptMapping.Items(selIndexInDataTable).Selected = False
            selIndexInDataTable = selIndexInDataTable + 1
            lvwDisplayMaterialDeptMapping.Items(selIndexInDataTable).Selected = True
        Else
            ClearDataMaterialDeptInTextBox()
        End If

    End Sub

    Private Sub txtMajorCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMajorCode.KeyPress

        Select Case e.KeyChar
            ' Chr(13) is Enter. When the box is not empty, focus moves to the matching update
            ' button.
            Case Chr(13)
                If txtMajorCode.Text <> "" Then
                    xcmdUpdateMaterialGroupSetting.Select()
                End If
        End Select

    End Sub

    Private Sub txtMaterialDeptMinorCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMaterialDeptMinorCode.KeyPress

        Select Case e.KeyChar
            Case Chr(13)
                If txtMaterialDeptMinorCode.Text <> "" Then
                    xcmdUpdateMaterialDeptSetting.Select()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Opens the main-code mapping form modally. The main-code combo is reloaded only when that
    ''' form reports RefreshData, and reloading resets the combo to its placeholder.
    ''' </summary>
    Private Sub xcmdMaterialMainSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdMaterialMainSetting.Click
        Dim frmMaterialMainMappingform As New frmMaterialMainMapping

        frmMaterialMainMappingform.ShowDialog()

        If frmMaterialMainMappingform.RefreshData = True Then
            InitialMaterialMainInCombo()
        End If

    End Sub
End Class
