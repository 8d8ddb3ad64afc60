' Lets the user list, add, update and delete material main code and name mappings held in the
' database. On load the rows are fetched into a DataTable and copied into the ListView in the same
' order, so a ListView item index is also the DataTable row index kept in selIndexInDataTable.
' Selecting an item fills the two text boxes. The Add/Update button validates the input, writes
' inside a serializable transaction, then patches or reloads the local copies. A
' selIndexInDataTable of -1 means the next save inserts a new record.
Imports MySql.Data.MySqlClient
Imports pRoMiSeUtil.pRoMiSeUtil
Imports POSDBSQLFront
Imports POSInventoryLinkToComanche
Friend Class frmMaterialMainMapping

    ''' <summary>
    ''' Set True after any committed add, update or delete, and reset to False on load; the caller
    ''' reads it through RefreshData.
    ''' </summary>
    Private _refreshData As Boolean

    ''' <summary>
    ''' Sub-item positions within a ListView row. Position 0 is the item's own empty text, because
    ''' InsertDataIntoTableListview adds the code and name as sub-items after it.
    ''' </summary>
    Private Const POSITION_MAINCODE As Integer = 1
    Private Const POSITION_MAINNAME As Integer = 2

    Private dtMaterialMainMapping As DataTable
    ''' <summary>
    ''' Row index shared by the ListView and the DataTable; -1 when nothing is selected or when in
    ''' Add mode.
    ''' </summary>
    Private selIndexInDataTable As Integer

    ReadOnly Property RefreshData()
        Get
            Return _refreshData
        End Get
    End Property

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        BackColor = Color.Lavender

    End Sub
    Private Sub frmMaterialMainMapping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        _refreshData = False
        selIndexInDataTable = -1

        ' The list is filled before the text boxes are cleared, so the form opens with no
        ' selection and with the save button disabled.
        Call RefreshMaterialMainMappingData()

        Call ClearDataMaterialMainInTextBox()

        xcmdUpdateMaterialMainSetting.Enabled = False

    End Sub
    ''' <summary>
    ''' Also resets selIndexInDataTable, so a save made after this call inserts rather than updates.
    ''' </summary>
    Private Sub ClearDataMaterialMainInTextBox()

        txtMaterialMainCode.Text = ""
        txtMaterialMainName.Text = ""
        selIndexInDataTable = -1
        xcmdUpdateMaterialMainSetting.Enabled = False

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The item text stays empty, so code and name show in columns 1 and 2, matching
    ''' POSITION_MAINCODE and POSITION_MAINNAME.
    ''' </summary>
    Private Sub InsertDataIntoTableListview(ByVal mainCode As String, ByVal mainName As String)

        Dim itm As New ListViewItem

        itm.SubItems.Add(mainCode)
        itm.SubItems.Add(mainName)

        lvwDisplayMaterialMainMapping.Items.Add(itm)

    End Sub

    ''' <summary>
    ''' Replaces the whole DataTable and rebuilds the list row by row, which keeps the two indexes
    ''' aligned.
    ''' </summary>
    Private Sub RefreshMaterialMainMappingData()

        dtMaterialMainMapping = ExportDataSQL.ListPMSCMCMaterialMainMapping(DefaultDBUtil, DefaultConn)

        lvwDisplayMaterialMainMapping.Items.Clear()

        For i As Integer = 0 To dtMaterialMainMapping.Rows.Count - 1

            ' Nulls are replaced in the DataTable itself, so later reads into the text boxes
            ' always get strings.
            If IsDBNull(dtMaterialMainMapping.Rows(i)("MainCode")) = True Then dtMaterialMainMapping.Rows(i)("MainCode") = ""
            If IsDBNull(dtMaterialMainMapping.Rows(i)("MainName")) = True Then dtMaterialMainMapping.Rows(i)("MainName") = ""

            InsertDataIntoTableListview( _
                dtMaterialMainMapping.Rows(i)("MainCode"), _
                dtMaterialMainMapping.Rows(i)("MainName"))
        Next

        xcmdUpdateMaterialMainSetting.Enabled = False
        xcmdDeleteMaterialMainSetting.Enabled = False

    End Sub

    Private Sub lvwDisplayMaterialMainMapping_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwDisplayMaterialMainMapping.SelectedIndexChanged

        ' Deselecting also raises this event with no selected items; exiting here keeps the
        ' previous text and index.
        If lvwDisplayMaterialMainMapping.SelectedItems.Count = 0 Then Exit Sub

        ' Valid as a DataTable row index only because items were added in row order and removals
        ' are applied to both at once.
        selIndexInDataTable = lvwDisplayMaterialMainMapping.SelectedItems(0).Index

        'display only existing 
        txtMaterialMainCode.Text = dtMaterialMainMapping.Rows(selIndexInDataTable)("MainCode")
        txtMaterialMainName.Text = dtMaterialMainMapping.Rows(selIndexInDataTable)("MainName")

        xcmdDeleteMaterialMainSetting.Enabled = True
        xcmdUpdateMaterialMainSetting.Enabled = True
        xcmdUpdateMaterialMainSetting.Text = "Update"

    End Sub

    ''' <summary>
    ''' Trims the text boxes in place, so the saved values are the trimmed ones. Checks run in order
    ''' (code present, code unique, name present) and stop at the first failure, which also moves
    ''' focus to the offending box.
    ''' </summary>
    Private Function CheckValidUpdateMaterialMainMapping() As Boolean

        txtMaterialMainCode.Text = Trim(txtMaterialMainCode.Text)
        txtMaterialMainName.Text = Trim(txtMaterialMainName.Text)

        If txtMaterialMainCode.Text = "" Then
            MessageBox.Show("กรุณาใส่ Main Code ด้วย", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMaterialMainCode.Select()
            Return False
        End If

        Dim tmpMaterialMainID As Integer
        ' The current row's ID is passed to the duplicate check so an unchanged code on update is
        ' not counted against itself; -1 is passed when adding.
        If selIndexInDataTable >= 0 Then
            tmpMaterialMainID = dtMaterialMainMapping.Rows(selIndexInDataTable)("MaterialMainID")
        Else
            tmpMaterialMainID = -1
        End If

        If ExportDataSQL.IsMaterialMainCodeExist(DefaultDBUtil, DefaultConn, txtMaterialMainCode.Text, tmpMaterialMainID) = True Then
            MessageBox.Show("Main Code นี้มีอยู่แล้ว กรุณากำหนด Main Code ใหม่", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMaterialMainCode.Select()
            Return False
        End If

        If txtMaterialMainName.Text = "" Then
            MessageBox.Show("กรุณาใส่ Main Name ด้วย", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMaterialMainName.Select()
            Return False
        End If

        Return True

    End Function

    Private Sub txtMaterialMainCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMaterialMainCode.KeyPress
        Dim KeyAscii As Char = e.KeyChar

        ' Enter moves focus from code to name, but only once a code has been typed.
        If KeyAscii = ChrW(13) Then
            'press enter
            If txtMaterialMainCode.Text <> "" Then
                txtMaterialMainName.Select()
            End If
        End If
    End Sub

    Private Sub txtMaterialMainName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMaterialMainName.KeyPress
        Dim KeyAscii As Char = e.KeyChar

        If KeyAscii = ChrW(13) Then
            'press enter
            If txtMaterialMainCode.Text <> "" Then
                xcmdUpdateMaterialMainSetting.Select()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Serves both Add and Update; which one runs depends on whether selIndexInDataTable points at
    ''' a row.
    ''' </summary>
    Private Sub xcmdUpdateMaterialMainSetting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles xcmdUpdateMaterialMainSetting.Click

        If CheckValidUpdateMaterialMainMapping() = False Then Exit Sub

        Dim tmpMaterialMainID As Integer
        If selIndexInDataTable >= 0 Then
            tmpMaterialMainID = dtMaterialMainMapping.Rows(selIndexInDataTable)("MaterialMainID")
        Else
            tmpMaterialMainID = -1
        End If

        Dim tmpMainCode As String = txtMaterialMainCode.Text
        Dim tmpMainName As String = txtMaterialMainName.Text

        ' The timestamp comes from the database server's clock rather than the local machine's.
        Dim tmpCurrentDate As String = FormatDateTimeForMySQL(POSUtilSQL.GetServerCurrentDateTime(DefaultDBUtil, DefaultConn))

        ' Any exception rolls the transaction back and exits before the local list or table is
        ' touched, so the view still matches the committed data.
        Dim thisTrans As MySqlTransaction = DefaultConn.BeginTransaction(IsolationLevel.Serializable)
        Try
            If tmpMaterialMainID = -1 Then
                Call ExportDataSQL.AddNewPMSCMCMaterialMainMapping(DefaultDBUtil, DefaultConn, thisTrans, _
                                    tmpMainCode, tmpMainName, tmpCurrentDate)
            Else
                Call ExportDataSQL.UpdatePMSCMCMaterialMainMapping(DefaultDBUtil, DefaultConn, thisTrans, tmpMaterialMainID, _
                                    tmpMainCode, tmpMainName, tmpCurrentDate)
            End If

            thisTrans.Commit()

        Catch ex As Exception
            thisTrans.Rollback()
            MessageBox.Show("Error when Add/ Update Material Main Mapping : " & ex.ToString, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' An update is patched in place at the same index in both the list and the table. An
        ' insert needs a full reload because the new row's MaterialMainID is only known in the
        ' database.
        If tmpMaterialMainID <> -1 Then

            lvwDisplayMaterialMainMapping.Items(selIndexInDataTable).SubItems(POSITION_MAINCODE).Text = tmpMainCode
            lvwDisplayMaterialMainMapping.Items(selIndexInDataTable).SubItems(POSITION_MAINNAME).Text = tmpMainName

            dtMaterialMainMapping.Rows(selIndexInDataTable)("MainCode") = tmpMainCode
            dtMaterialMainMapping.Rows(selIndexInDataTable)("MainName") = tmpMainName

        Else
            Call RefreshMaterialMainMappingData()
        End If

        Call ClearDataMaterialMainInTextBox()

        _refreshData = True

    End Sub

    Private Sub xcmdDeleteMaterialMainSetting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles xcmdDeleteMaterialMainSetting.Click

        ' Nothing to delete in Add mode or when no row is selected.
        If selIndexInDataTable = -1 Then Exit Sub

        If MessageBox.Show("คุณต้องการลบ " & dtMaterialMainMapping.Rows(selIndexInDataTable)("MainName") & " ใช่หรือไม่", "Delete Confirmation", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Dim tmpMaterialMainID As Integer
        tmpMaterialMainID = dtMaterialMainMapping.Rows(selIndexInDataTable)("MaterialMainID")

        Dim tmpCurrentDate As String = FormatDateTimeForMySQL(POSUtilSQL.GetServerCurrentDateTime(DefaultDBUtil, DefaultConn))

        Dim thisTrans As MySqlTransaction = DefaultConn.BeginTransaction(IsolationLevel.Serializable)
        Try
            ExportDataSQL.DeletePMSCMCMaterialMainMapping(DefaultDBUtil, DefaultConn, thisTrans, tmpMaterialMainID, tmpCurrentDate)

            thisTrans.Commit()

        Catch ex As Exception
            thisTrans.Rollback()
            MessageBox.Show("Error when Delete Material Main Mapping : " & ex.ToString, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Removing at the same index from both the ListView and the DataTable keeps their
        ' positions aligned for later selections.
        Call lvwDisplayMaterialMainMapping.Items.RemoveAt(selIndexInDataTable)
        Call dtMaterialMainMapping.Rows.RemoveAt(selIndexInDataTable)

        Call ClearDataMaterialMainInTextBox()

        _refreshData = True

    End Sub

    ''' <summary>
    ''' Switches to Add mode: the cleared index of -1 makes the next save call the insert path.
    ''' </summary>
    Private Sub xcmdAddMaterialMainSetting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles xcmdAddMaterialMainSetting.Click
        Call ClearDataMaterialMainInTextBox()
        selIndexInDataTable = -1
        txtMaterialMainCode.Select()
        xcmdUpdateMaterialMainSetting.Text = "Add"
        xcmdUpdateMaterialMainSetting.Enabled = True
    End Sub

End Class
