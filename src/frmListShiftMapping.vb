' Lets a user pick a shop, then view, add, edit and delete its time-of-day shift mappings and edit
' its outlet code. Choosing a shop in cboShopName reloads the outlet code and refills the list
' view from dtShiftMapping. Choosing a list row copies that row into the edit controls and records
' its index in selIndexInDataTable, while Add New resets that index to -1. The save button
' validates, then inserts or updates depending on that index, and reloads. The code relies on list
' view item i being dtShiftMapping row i, and on the hour, minute and tran code combos having a
' placeholder at index 0, so a value sits one index higher.
Imports MyXPButton.MyXPButton
Imports POSDBSQLFront.POSUtilSQL

Friend Class frmListShiftMapping
    ''' <summary>
    ''' Column positions of the list view subitems. Each item's own text is left empty, so the first
    ''' added subitem, the shift code, sits at 1.
    ''' </summary>
    Private Const POSITION_SHIFTCODE As Integer = 1
    Private Const POSITION_SHIFTNAME As Integer = 2
    Private Const POSITION_STARTTIME As Integer = 3
    Private Const POSITION_ENDTIME As Integer = 4
    ''' <summary>
    ''' Row i matches cboShopName item i, because the combo is filled in row order.
    ''' </summary>
    Private dtShopData As DataTable
    ''' <summary>
    ''' Shifts of the selected shop. Row index equals list view item index, since
    ''' RefreshShiftMappingData builds the list in row order and delete removes the same index from
    ''' both.
    ''' </summary>
    Private dtShiftMapping As DataTable
    ''' <summary>
    ''' Row i matches cboTranCode item i + 1, because item 0 is the placeholder.
    ''' </summary>
    Private dtTranCode As DataTable
    ''' <summary>
    ''' -1 means no saved shift is being edited, so the next save adds a new one. Otherwise it is
    ''' the row in dtShiftMapping and the item in the list view.
    ''' </summary>
    Private selIndexInDataTable As Integer

    Public Sub New()
        InitializeComponent()
        Me.BackColor = Color.Lavender
    End Sub

    ''' <summary>
    ''' The combos are filled before ClearDataInTextBox, because it sets SelectedIndex 0 on the hour
    ''' and minute combos, which needs items. Setting cboShopName.SelectedIndex raises
    ''' SelectedIndexChanged, which loads the outlet and shift data for the first shop.
    ''' </summary>
    Private Sub frmListShiftMapping_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        selIndexInDataTable = -1
        LoadShopIntoCombo()
        InitialTranCodeTextboxControl()
        ClearDataInTextBox()
        xcmdUpdateShift.Enabled = False
        If cboShopName.Items.Count = 0 Then
            xcmdAddNewShift.Enabled = False
            xcmdDeleteShift.Enabled = False
            xcmdUpdateShift.Enabled = False
        Else
            xcmdAddNewShift.Enabled = True
            xcmdDeleteShift.Enabled = True
            xcmdUpdateShift.Enabled = True
            cboShopName.SelectedIndex = 0
        End If
    End Sub

    Private Sub LoadShopIntoCombo()
        Dim i As Integer
        Dim s As String

        ' Shop rows come back in the order they are shown, so a combo index can be used directly
        ' as a row index.
        dtShopData = ExportDataSQL.ListAllShopData(DefaultDBUtil, DefaultConn)

        cboShopName.Items.Clear()
        For i = 0 To dtShopData.Rows.Count - 1
            cboShopName.Items.Add(dtShopData.Rows(i).Item("ProductLevelCode") & " " & dtShopData.Rows(i).Item("ProductLevelName"))
        Next

        'Start Hour
        cboStartHour.Items.Clear()
        cboEndHour.Items.Clear()
        cboStartHour.Items.Add("-Hour-")
        cboEndHour.Items.Add("-Hour-")
        ' Index 0 is the "-Hour-" placeholder, so hour h lands at index h + 1: "07" is at index 8.
        For i = 0 To 23
            If i < 10 Then
                s = "0" & i
            Else
                ' The integer is converted to its string form, so 15 becomes "15". Only values
                ' below 10 get a leading zero.
                s = i
            End If
            cboStartHour.Items.Add(s)
            cboEndHour.Items.Add(s)
        Next

        'Start Minute 
        cboStartMinute.Items.Clear()
        cboEndMinute.Items.Clear()
        cboStartMinute.Items.Add("-Minute-")
        cboEndMinute.Items.Add("-Minute-")
        For i = 0 To 59
            If i < 10 Then
                s = "0" & i
            Else
                s = i
            End If
            cboStartMinute.Items.Add(s)
            cboEndMinute.Items.Add(s)
        Next
    End Sub

    ''' <summary>
    ''' Without a CMC connection, or when it returns no rows, a free-text box is shown instead of
    ''' the combo. Null Code and Description are written back as "" in the table itself, so the
    ''' concatenation here and the comparison on row selection see strings.
    ''' </summary>
    Private Sub InitialTranCodeTextboxControl()
        Dim i As Integer
        If DefaultConnCMC Is Nothing Then
            dtTranCode = New DataTable
        Else
            dtTranCode = ExportDataSQL.CMC_ListTranList(DefaultDBUtil, DefaultConnCMC)
        End If
        If dtTranCode.Rows.Count = 0 Then
            txtTranCode.Visible = True
            cboTranCode.Visible = False
        Else
            txtTranCode.Visible = False
            cboTranCode.Visible = True
            ' The placeholder occupies index 0, so row i is added at index i + 1.
            cboTranCode.Items.Add("----- Select Tran Code -----")
            For i = 0 To dtTranCode.Rows.Count - 1
                If IsDBNull(dtTranCode.Rows(i).Item("Code")) Then
                    dtTranCode.Rows(i).Item("Code") = ""
                End If
                If IsDBNull(dtTranCode.Rows(i).Item("Description")) Then
                    dtTranCode.Rows(i).Item("Description") = ""
                End If
                cboTranCode.Items.Add(dtTranCode.Rows(i).Item("Code") & " - " & dtTranCode.Rows(i).Item("Description"))
            Next
        End If
    End Sub

    ''' <summary>
    ''' ClearDataInTextBox sets the index to -1 and disables the button. It is then re-enabled with
    ''' the caption "Add New", so the next click inserts.
    ''' </summary>
    Private Sub cmdAddNewShift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles xcmdAddNewShift.Click
        Call ClearDataInTextBox()
        txtShiftCode.Select()
        xcmdUpdateShift.Enabled = True
        xcmdUpdateShift.Text = "Add New"
    End Sub

    ''' <summary>
    ''' Resets every shift edit control and sets selIndexInDataTable to -1, so a following save adds
    ''' rather than updates. The shop combo and outlet code are left as they are.
    ''' </summary>
    Private Sub ClearDataInTextBox()

        txtShiftCode.Text = ""
        txtShiftName.Text = ""
        cboStartHour.SelectedIndex = 0
        cboStartMinute.SelectedIndex = 0
        cboEndHour.SelectedIndex = 0
        cboEndMinute.SelectedIndex = 0
        txtTranCode.Text = ""
        ' cboTranCode is only filled when tran codes were loaded. Setting SelectedIndex 0 on an
        ' empty ComboBox throws ArgumentOutOfRangeException.
        If cboTranCode.Items.Count > 0 Then
            cboTranCode.SelectedIndex = 0
        End If
        txtVATAccountCode.Text = ""
        txtSCAccountCode.Text = ""
        selIndexInDataTable = -1

        xcmdUpdateShift.Enabled = False

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub InsertDataIntoTableListview(ByVal shiftCode As String, ByVal shiftName As String, ByVal startTime As String, ByVal endTime As String)
        Dim itmX As ListViewItem

        ' A new item's text stays empty, so the four values become subitems 1 to 4.
        itmX = New ListViewItem
        itmX.SubItems.Add(shiftCode)
        itmX.SubItems.Add(shiftName)
        itmX.SubItems.Add(startTime)
        itmX.SubItems.Add(endTime)
        lvwDisplayShiftMapping.Items.Add(itmX)

    End Sub

    Private Sub xcmdDeleteShift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdDeleteShift.Click
        Dim shopProductLevelID As Integer
        Dim shiftID As Integer
        Dim currDateTimeString As String

        ' Both a list selection and a recorded index are required. After Add New clears the form,
        ' an item can still be selected while the index is -1.
        If lvwDisplayShiftMapping.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        If selIndexInDataTable = -1 Then
            Exit Sub
        End If

        If MessageBox.Show("Do you want to delete this shift?", "Delete Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        shopProductLevelID = dtShiftMapping.Rows(selIndexInDataTable).Item("ProductLevelID")
        shiftID = dtShiftMapping.Rows(selIndexInDataTable).Item("ShiftID")
        ' The deletion timestamp is the database server's current time, formatted for MySQL, not
        ' the local clock.
        currDateTimeString = pRoMiSeUtil.pRoMiSeUtil.FormatDateTimeForMySQL(GetServerCurrentDateTime(DefaultDBUtil, DefaultConn))

        Call ExportDataSQL.DeletePMSCMCShiftMapping(DefaultDBUtil, DefaultConn, shopProductLevelID, shiftID, currDateTimeString)

        ' The row and the list item are removed at the same index, so the two stay aligned for
        ' later selections.
        dtShiftMapping.Rows.RemoveAt(selIndexInDataTable)
        lvwDisplayShiftMapping.Items.RemoveAt(selIndexInDataTable)
        Call ClearDataInTextBox()
    End Sub

    ''' <summary>
    ''' Runs the checks in screen order and stops at the first failure. It shows a message, focuses
    ''' the offending control and returns False.
    ''' </summary>
    Private Function CheckValidAddUpdateShiftMapping() As Boolean
        Dim i As Integer
        Dim shopProductLevelID As Integer
        Dim shiftID As Integer
        Dim checkStartTime As Date
        Dim checkEndTime As Date
        Dim rowStartTime As Date
        Dim rowEndTime As Date

        If Trim(txtShiftCode.Text) = "" Then
            MessageBox.Show("กรุณาใส่ Shift Code ก่อน", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtShiftCode.Select()
            Return False
        End If

        If Trim(txtShiftName.Text) = "" Then
            MessageBox.Show("กรุณาใส่ Shift Name ก่อน", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtShiftName.Select()
            Return False
        End If

        If cboStartHour.SelectedIndex = 0 Then
            MessageBox.Show("กรุณากำหนดเวลาเริ่มต้นก่อน", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cboStartHour.Select()
            Return False
        End If

        If cboStartMinute.SelectedIndex = 0 Then
            MessageBox.Show("กรุณากำหนดเวลาเริ่มต้นก่อน", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cboStartMinute.Select()
            Return False
        End If

        If cboEndHour.SelectedIndex = 0 Then
            MessageBox.Show("กรุณากำหนดเวลาสิ้นสุดก่อน", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cboEndHour.Select()
            Return False
        End If

        If cboEndMinute.SelectedIndex = 0 Then
            MessageBox.Show("กรุณากำหนดเวลาสิ้นสุดก่อน", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cboEndMinute.Select()
            Return False
        End If

        ' The IDs of the row being edited are passed to IsShiftCodeExist and used in the overlap
        ' loop, so the edited shift does not clash with itself.
        If selIndexInDataTable = -1 Then
            shopProductLevelID = 0
            shiftID = 0
        Else
            shopProductLevelID = dtShiftMapping.Rows(selIndexInDataTable).Item("ProductLevelID")
            shiftID = dtShiftMapping.Rows(selIndexInDataTable).Item("ShiftID")
        End If

        If ExportDataSQL.IsShiftCodeExist(DefaultDBUtil, DefaultConn, Trim(txtShiftCode.Text), shopProductLevelID, shiftID) Then
            MessageBox.Show("Shift Code นี้มีอยู่แล้ว กรุณาใส่ shift code ใหม่ด้วย", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtShiftCode.Select()
            Return False
        End If

        ' SelectedIndex - 1 turns a combo index back into its value, e.g. hour index 9 and minute
        ' index 31 give 08:30 on today's date.
        checkStartTime = New Date(Now.Year, Now.Month, Now.Day, cboStartHour.SelectedIndex - 1, cboStartMinute.SelectedIndex - 1, 0)
        checkEndTime = New Date(Now.Year, Now.Month, Now.Day, cboEndHour.SelectedIndex - 1, cboEndMinute.SelectedIndex - 1, 0)

        ' The row whose ProductLevelID and ShiftID match the shift being edited is skipped so it
        ' is not checked against itself. A new shift uses 0 and 0 here. A row without a start or
        ' end time has no range and is skipped too.
        For i = 0 To dtShiftMapping.Rows.Count - 1
            If Not (shopProductLevelID = dtShiftMapping.Rows(i).Item("ProductLevelID") And shiftID = dtShiftMapping.Rows(i).Item("ShiftID")) And Not IsDBNull(dtShiftMapping.Rows(i).Item("StartTime")) And Not IsDBNull(dtShiftMapping.Rows(i).Item("EndTime")) Then
                rowStartTime = dtShiftMapping.Rows(i).Item("StartTime")
                rowEndTime = dtShiftMapping.Rows(i).Item("EndTime")
                ' A new start equal to an existing end is allowed. Against a saved 08:00-12:00, a
                ' start of 12:00 passes, but 11:59 fails.
                If pRoMiSeUtil.pRoMiSeUtil.IsTimeBetween(checkStartTime, rowStartTime, rowEndTime) And (Not (checkStartTime.Hour = rowEndTime.Hour And checkStartTime.Minute = rowEndTime.Minute)) Then
                    MessageBox.Show("เวลาเริ่มต้นอยู๋ในช่วงเวลาที่มีอยู่แล้ว กรุณาเลือกเวลาเริ่มต้นใหม่ด้วย", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cboStartHour.Select()
                    Return False
                ElseIf pRoMiSeUtil.pRoMiSeUtil.IsTimeBetween(checkEndTime, rowStartTime, rowEndTime) And (Not (checkEndTime.Hour = rowStartTime.Hour And checkEndTime.Minute = rowStartTime.Minute)) Then
                    MessageBox.Show("เวลาสิ้นสุดอยู๋ในช่วงเวลาที่มีอยู่แล้ว กรุณาเลือกเวลาสิ้นสุดใหม่ด้วย", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cboEndHour.Select()
                    Return False
                ElseIf pRoMiSeUtil.pRoMiSeUtil.IsTimeBetween(rowStartTime, checkStartTime, checkEndTime) And (Not (rowStartTime.Hour = checkEndTime.Hour And rowStartTime.Minute = checkEndTime.Minute)) Then
                    ' Neither end lies in the saved shift, but the new range holds it.
                    MessageBox.Show("ช่วงเวลานี้ครอบคลุมช่วงเวลาที่มีอยู่แล้ว กรุณาเลือกเวลาใหม่ด้วย", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cboStartHour.Select()
                    Return False
                End If
            End If
        Next

        ' The required tran code comes from whichever control InitialTranCodeTextboxControl made
        ' visible. The same row-count test picks it here and on save.
        If dtTranCode.Rows.Count > 0 Then
            If cboTranCode.SelectedIndex = 0 Then
                MessageBox.Show("กรุณาเลือก TranCode ด้วย", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboTranCode.Select()
                Return False
            End If
        Else
            If Trim(txtTranCode.Text) = "" Then
                MessageBox.Show("กรุณาใส่ TranCode ด้วย", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTranCode.Select()
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Saves only after validation passes. Start and end times are stored on the fixed date
    ''' 2000-01-01, so only their time of day carries meaning. Afterwards the shift list is reloaded
    ''' from the database.
    ''' </summary>
    Private Sub xcmdUpdateShift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles xcmdUpdateShift.Click
        Dim startTimeString As String
        Dim endTimeString As String
        Dim tempDateTime As DateTime
        Dim shopProductLevelID As Integer
        Dim shiftID As Integer
        Dim codeString As String
        Dim currDateTimeString As String

        If CheckValidAddUpdateShiftMapping() = False Then
            Exit Sub
        End If

        ' Index 9 on the hour combo and 31 on the minute combo give 2000-01-01 08:30.
        tempDateTime = New Date(2000, 1, 1, cboStartHour.SelectedIndex - 1, cboStartMinute.SelectedIndex - 1, 0)
        startTimeString = pRoMiSeUtil.pRoMiSeUtil.FormatDateTimeForMySQL(tempDateTime)
        tempDateTime = New Date(2000, 1, 1, cboEndHour.SelectedIndex - 1, cboEndMinute.SelectedIndex - 1, 0)
        endTimeString = pRoMiSeUtil.pRoMiSeUtil.FormatDateTimeForMySQL(tempDateTime)

        If dtTranCode.Rows.Count > 0 Then
            ' Validation has ensured the combo index is above 0, so index - 1 is a valid row in
            ' dtTranCode.
            codeString = dtTranCode.Rows(cboTranCode.SelectedIndex - 1).Item("Code")
        Else
            codeString = Trim(txtTranCode.Text)
        End If

        currDateTimeString = pRoMiSeUtil.pRoMiSeUtil.FormatDateTimeForMySQL(GetServerCurrentDateTime(DefaultDBUtil, DefaultConn))

        ' A new shift takes its shop from the shop combo and a fresh ID from the server. An edit
        ' keeps the shop and ID stored on the selected row.
        If selIndexInDataTable = -1 Then
            shopProductLevelID = dtShopData.Rows(cboShopName.SelectedIndex).Item("ProductLevelID")
            shiftID = ExportDataSQL.GetPMSCMCNewShiftMappingID(DefaultDBUtil, DefaultConn, shopProductLevelID)
            Call ExportDataSQL.AddNewPMSCMCShiftMapping(DefaultDBUtil, DefaultConn, _
                                                                    shopProductLevelID, _
                                                                    shiftID, _
                                                                    txtShiftCode.Text, _
                                                                    txtShiftName.Text, _
                                                                    startTimeString, _
                                                                    endTimeString, _
                                                                    codeString, _
                                                                    txtVATAccountCode.Text, _
                                                                    txtSCAccountCode.Text, _
                                                                    currDateTimeString)

        Else
            shopProductLevelID = dtShiftMapping.Rows(selIndexInDataTable).Item("ProductLevelID")
            shiftID = dtShiftMapping.Rows(selIndexInDataTable).Item("ShiftID")
            ExportDataSQL.UpdatePMSCMCShiftMapping(DefaultDBUtil, DefaultConn, _
                                              shopProductLevelID, _
                                              shiftID, _
                                              txtShiftCode.Text, _
                                              txtShiftName.Text, _
                                              startTimeString, _
                                              endTimeString, _
                                              codeString, _
                                              txtVATAccountCode.Text, _
                                              txtSCAccountCode.Text, _
                                              currDateTimeString)
        End If

        ' Reloading brings in the new ID or the edited values. It also resets the form, so the
        ' next save is an add unless a row is selected again.
        Call RefreshShiftMappingData()
        Call ClearDataInTextBox()

    End Sub

    ''' <summary>
    ''' Writes the outlet code text as typed for the shop at the combo's current index.
    ''' </summary>
    Private Sub xcmdUpdateOutlet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles xcmdUpdateOutlet.Click
        ExportDataSQL.UpdatePMSCMCOutletMapping(DefaultDBUtil, DefaultConn, dtShopData.Rows(cboShopName.SelectedIndex).Item("ProductLevelID"), txtOutletCode.Text)
        MessageBox.Show("Update Outlet Setting Success.", "Update Outlet Setting Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' If the shop has no outlet mapping row, one is inserted and the code shown empty. Otherwise a
    ''' null code is shown as "".
    ''' </summary>
    Private Sub RefreshOutletMappingData()
        Dim dtOutletMapping As DataTable

        dtOutletMapping = ExportDataSQL.GetPMSCMCOutletMapping(DefaultDBUtil, DefaultConn, dtShopData.Rows(cboShopName.SelectedIndex).Item("ProductLevelID"))

        If dtOutletMapping.Rows.Count = 0 Then
            ExportDataSQL.InsertPMSCMCOutletMapping(DefaultDBUtil, DefaultConn, dtShopData.Rows(cboShopName.SelectedIndex).Item("ProductLevelID"))
            txtOutletCode.Text = ""
        Else
            If IsDBNull(dtOutletMapping.Rows(0).Item("OutletCode")) Then
                dtOutletMapping.Rows(0).Item("OutletCode") = ""
            End If
            txtOutletCode.Text = dtOutletMapping.Rows(0).Item("OutletCode")
        End If


    End Sub

    ''' <summary>
    ''' Clearing the edit controls first resets selIndexInDataTable, because the old index means
    ''' nothing after the reload. Null text columns are replaced with "" in the table, so selecting
    ''' a row can assign them straight to TextBox.Text. Times show as HH:mm, or blank when null.
    ''' </summary>
    Private Sub RefreshShiftMappingData()
        Dim i As Integer
        Dim startTimeString As String
        Dim endTimeString As String

        Call ClearDataInTextBox()

        ' The shop comes from the shop combo's current index, through the matching row of
        ' dtShopData.
        dtShiftMapping = ExportDataSQL.GetPMSCMCShiftMapping(DefaultDBUtil, DefaultConn, dtShopData.Rows(cboShopName.SelectedIndex).Item("ProductLevelID"))
        lvwDisplayShiftMapping.Items.Clear()
        For i = 0 To dtShiftMapping.Rows.Count - 1
            If IsDBNull(dtShiftMapping.Rows(i).Item("ShiftCode")) Then
                dtShiftMapping.Rows(i).Item("ShiftCode") = ""
            End If
            If IsDBNull(dtShiftMapping.Rows(i).Item("ShiftName")) Then
                dtShiftMapping.Rows(i).Item("ShiftName") = ""
            End If
            If IsDBNull(dtShiftMapping.Rows(i).Item("TranCode")) Then
                dtShiftMapping.Rows(i).Item("TranCode") = ""
            End If
            If IsDBNull(dtShiftMapping.Rows(i).Item("VAT_AccountCode")) Then
                dtShiftMapping.Rows(i).Item("VAT_AccountCode") = ""
            End If
            If IsDBNull(dtShiftMapping.Rows(i).Item("Service_AccountCode")) Then
                dtShiftMapping.Rows(i).Item("Service_AccountCode") = ""
            End If
            If IsDBNull(dtShiftMapping.Rows(i).Item("Excise_AccountCode")) Then
                dtShiftMapping.Rows(i).Item("Excise_AccountCode") = ""
            End If

            If IsDBNull(dtShiftMapping.Rows(i).Item("StartTime")) Then
                startTimeString = ""
            Else
                startTimeString = Format(dtShiftMapping.Rows(i).Item("StartTime"), "HH:mm")
            End If

            If IsDBNull(dtShiftMapping.Rows(i).Item("EndTime")) Then
                endTimeString = ""
            Else
                endTimeString = Format(dtShiftMapping.Rows(i).Item("EndTime"), "HH:mm")
            End If

            Call InsertDataIntoTableListview(dtShiftMapping.Rows(i).Item("ShiftCode"), dtShiftMapping.Rows(i).Item("ShiftName"), startTimeString, endTimeString)

        Next

    End Sub

    ''' <summary>
    ''' Also raised by the load handler when it selects the first shop, which is how the initial
    ''' data appears.
    ''' </summary>
    Private Sub cboShopName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShopName.SelectedIndexChanged
        Call RefreshOutletMappingData()
        Call RefreshShiftMappingData()
    End Sub

    Private Sub lvwDisplayShiftMapping_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwDisplayShiftMapping.SelectedIndexChanged
        Dim tempDateTime As Date
        Dim i As Integer

        If lvwDisplayShiftMapping.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' The list item index doubles as the dtShiftMapping row index.
        selIndexInDataTable = lvwDisplayShiftMapping.SelectedItems(0).Index
        txtShiftCode.Text = dtShiftMapping.Rows(selIndexInDataTable).Item("ShiftCode")
        txtShiftName.Text = dtShiftMapping.Rows(selIndexInDataTable).Item("ShiftName")
        txtTranCode.Text = dtShiftMapping.Rows(selIndexInDataTable).Item("TranCode")


        ' Starts at the placeholder, then selects item i + 1 for the row whose Code matches. If
        ' none matches, it stays at 0, and saving fails validation until a code is chosen.
        If dtTranCode.Rows.Count > 0 Then
            cboTranCode.SelectedIndex = 0
            For i = 0 To dtTranCode.Rows.Count - 1
                If dtTranCode.Rows(i).Item("Code") = dtShiftMapping.Rows(selIndexInDataTable).Item("TranCode") Then
                    cboTranCode.SelectedIndex = i + 1
                    Exit For
                End If
            Next
        End If

        txtVATAccountCode.Text = dtShiftMapping.Rows(selIndexInDataTable).Item("VAT_AccountCode")
        txtSCAccountCode.Text = dtShiftMapping.Rows(selIndexInDataTable).Item("Service_AccountCode")

        If IsDBNull(dtShiftMapping.Rows(selIndexInDataTable).Item("StartTime")) Then
            cboStartHour.SelectedIndex = 0
            cboStartMinute.SelectedIndex = 0
        Else
            tempDateTime = dtShiftMapping.Rows(selIndexInDataTable).Item("StartTime")
            ' Hour 8 selects index 9 and minute 30 selects index 31, the reverse of SelectedIndex
            ' - 1 used when saving.
            cboStartHour.SelectedIndex = tempDateTime.Hour + 1
            cboStartMinute.SelectedIndex = tempDateTime.Minute + 1
        End If

        If IsDBNull(dtShiftMapping.Rows(selIndexInDataTable).Item("EndTime")) Then
            cboEndHour.SelectedIndex = 0
            cboEndMinute.SelectedIndex = 0
        Else
            tempDateTime = dtShiftMapping.Rows(selIndexInDataTable).Item("EndTime")
            cboEndHour.SelectedIndex = tempDateTime.Hour + 1
            cboEndMinute.SelectedIndex = tempDateTime.Minute + 1
        End If

        ' Switches the save button into update mode for the selected row.
        xcmdUpdateShift.Enabled = True
        xcmdUpdateShift.Text = "Update"

    End Sub

End Class
