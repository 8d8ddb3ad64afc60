Imports POSDBSQLFront
Imports POSInventoryLinkToComanche
Imports POSLinkToComanche
Imports pRoMiSeUtil

Partial Class frmMultiplePaymentMappingSetting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True only by the cancel button and reset to False after a successful save, so callers
    ''' can read ClickCancel after the form closes to tell the two outcomes apart.
    ''' </summary>
    Private _clickCancel As Boolean
    Private _dtPaymentMapping As DataTable
    Private _dummyRoom As String
    Private _tranCode As String

    Private Const POSITION_PAYTYPE As Integer = 1

    Public ReadOnly Property ClickCancel() As Boolean
        Get
            Return _clickCancel
        End Get
    End Property


    ''' <summary>
    ''' The mapping table drives the list rows, and the dummy room and tran code identify the
    ''' existing mapping to pre-check and pre-fill.
    ''' </summary>
    Public Sub New(ByVal dtPaymentMapping As DataTable, ByVal dummyRoom As String, ByVal tranCode As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        BackColor = Color.Lavender


        ' Add any initialization after the InitializeComponent() call.
        _dtPaymentMapping = dtPaymentMapping
        _dummyRoom = dummyRoom
        _tranCode = tranCode
        _clickCancel = False
    End Sub

    ''' <summary>
    ''' Holds the tran code list behind the combo box, where combo index 0 is a placeholder, so
    ''' combo index n corresponds to row n - 1.
    ''' </summary>
    Dim dtTranCode As DataTable
    Private Sub frmMultiplePaymentMappingSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order matters because InitialMultiplePayment reads dtTranCode, which only exists
        ' after InitialTranCodeTextboxControl has filled it.
        InitialTranCodeTextboxControl()
        InitialMultiplePayment()
    End Sub
    Private Sub InitialMultiplePayment()
        txtDummyRoom.Text = _dummyRoom
        txtTranCode.Text = _tranCode
        Dim i As Integer
        If dtTranCode.Rows.Count > 0 Then
            cboTranCode.SelectedIndex = 0
            For i = 0 To dtTranCode.Rows.Count - 1
                If dtTranCode.Rows(i).Item("Code") = _tranCode Then
                    ' The offset of one skips the placeholder. For example, a match in row 2
                    ' selects combo index 3, and no match leaves the placeholder selected.
                    cboTranCode.SelectedIndex = i + 1
                    Exit For
                End If
            Next
        End If

        Dim doSelect As Boolean
        lvwDisplayPaymentMapping.Items.Clear()
        For i = 0 To _dtPaymentMapping.Rows.Count - 1
            ' When both the dummy room and the tran code are empty, no row is pre-checked;
            ' otherwise only rows matching both values start checked.
            If Not (_dummyRoom = "" And _tranCode = "") Then
                If _dtPaymentMapping.Rows(i).Item("DummyRoom") = _dummyRoom And _dtPaymentMapping.Rows(i).Item("TranCode") = _tranCode Then
                    doSelect = True
                Else
                    doSelect = False
                End If
            Else
                doSelect = False
            End If
            ' One list item is added per table row in the same order, so list index i refers to
            ' table row i during saving.
            InsertDataIntoTableListview(_dtPaymentMapping.Rows(i).Item("DisplayName"), doSelect)
        Next
    End Sub

    Private Sub InitialTranCodeTextboxControl()
        ' Without a CMC connection the list stays empty, which makes the form fall back to the
        ' free-text tran code box.
        If GlobalVariable.DefaultConnCMC Is Nothing Then
            dtTranCode = New DataTable
        Else
            dtTranCode = ExportDataSQL.CMC_ListTranList(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConnCMC)
        End If

        If dtTranCode.Rows.Count = 0 Then
            txtTranCode.Visible = True
            cboTranCode.Visible = False
        Else
            txtTranCode.Visible = False
            cboTranCode.Visible = True
            cboTranCode.Items.Add("----- Select Tran Code -----")

            Dim i As Integer
            For i = 0 To dtTranCode.Rows.Count - 1
                ' DBNull values are replaced in place so the concatenation below and the later
                ' comparison against _tranCode work on strings.
                If IsDBNull(dtTranCode.Rows(i).Item("Code")) = True Then
                    dtTranCode.Rows(i).Item("Code") = ""
                End If
                If IsDBNull(dtTranCode.Rows(i).Item("Description")) = True Then
                    dtTranCode.Rows(i).Item("Description") = ""
                End If

                cboTranCode.Items.Add(dtTranCode.Rows(i).Item("Code") & " - " & dtTranCode.Rows(i).Item("Description"))
            Next
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Close()
    End Sub
    Private Sub InsertDataIntoTableListview(ByVal payType As String, ByVal isCheck As Boolean)
        Dim oItem As New ListViewItem
        ' The item's own text stays empty and the display name goes into the second column, next
        ' to the checkbox.
        oItem.SubItems.Add(payType)
        oItem.Checked = isCheck

        lvwDisplayPaymentMapping.Items.Add(oItem)
    End Sub

    Private Function CheckValidUpdatePaymentMapping() As Boolean
        txtDummyRoom.Text = Trim(txtDummyRoom.Text)
        txtTranCode.Text = Trim(txtTranCode.Text)

        ' Which rule applies depends on whether the combo box or the text box was shown, following
        ' the same row-count test used at load.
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

    Private Sub xcmdSetMultiplePayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdSetMultiplePayment.Click
        If CheckValidUpdatePaymentMapping() = False Then Exit Sub

        Dim product_level_id As Integer
        ' The product level is taken from the first mapping row, or 0 when there are no rows, and
        ' is applied to every row saved.
        If _dtPaymentMapping.Rows.Count = 0 Then
            product_level_id = 0
        Else
            product_level_id = _dtPaymentMapping.Rows(0).Item("ProductLevelID")
        End If

        Dim tranCode As String
        If dtTranCode.Rows.Count > 0 Then
            ' Validation has already rejected index 0, so subtracting one lands on a valid row.
            tranCode = dtTranCode.Rows(cboTranCode.SelectedIndex - 1).Item("Code")
        Else
            tranCode = Trim(txtTranCode.Text)
        End If

        Dim dataString As String = ""
        Dim sbVal As New System.Text.StringBuilder
        Dim cnt As Integer = 0
        Dim date_Add As String = FormatDateTimeForMySQL(POSUtilSQL.GetServerCurrentDateTime(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn))

        ' The deletes and batched inserts run in one serializable transaction, so a failure
        ' part-way through undoes all of them.
        Dim trans As MySql.Data.MySqlClient.MySqlTransaction = GlobalVariable.DefaultConn.BeginTransaction(IsolationLevel.Serializable)

        Try
            ' Existing mappings for this dummy room and tran code are removed first, and then the
            ' checked rows are written back.
            Call ExportDataSQL.DeletePMSCMCPaymentMappingFromDummyRoom(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, trans, product_level_id, txtDummyRoom.Text, tranCode)

            ' The loop runs one step past the last row so the final step can flush whatever batch
            ' remains. A batch is flushed at the start of a step once it holds more than 100
            ' values; with 250 checked rows, batches of 101, 101 and 48 are written at steps 101,
            ' 202 and 250.
            For i As Integer = 0 To _dtPaymentMapping.Rows.Count
                Dim isExecuteQuery As Boolean
                If i = 0 Then
                    isExecuteQuery = False
                ElseIf i = _dtPaymentMapping.Rows.Count Then
                    isExecuteQuery = True
                ElseIf cnt > 100 Then
                    isExecuteQuery = True
                Else
                    isExecuteQuery = False
                End If

                If isExecuteQuery Then
                    If cnt > 0 Then
                        dataString = sbVal.ToString
                        ' Removes the trailing ", " left by the last appended value tuple.
                        dataString = Mid(dataString, 1, Len(dataString) - 2)

                        ExportDataSQL.AddUpdateGroupOfPMSCMCPaymentMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, trans, dataString)
                    End If
                    dataString = ""
                    sbVal = New System.Text.StringBuilder
                    cnt = 0
                End If

                ' The extra final step has no matching list item, so it only takes part in the
                ' flush above.
                If i = _dtPaymentMapping.Rows.Count Then

                ElseIf lvwDisplayPaymentMapping.Items(i).Checked Then
                    ' Each checked pay type and credit card type pair is deleted before its new
                    ' row is queued, so re-inserting it does not duplicate it.
                    ExportDataSQL.DeletePMSCMCPaymentMapping(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, trans, product_level_id, _dtPaymentMapping.Rows(i).Item("PayTypeID"), _dtPaymentMapping.Rows(i).Item("CreditCardTypeID"))
                    dataString &= _dtPaymentMapping.Rows(i).Item("PayTypeID") & ", "
                    sbVal.Append("(" & ExportDataSQL.StringForAddPMSCMCPaymentMapping(product_level_id, _dtPaymentMapping.Rows(i).Item("PayTypeID"), _dtPaymentMapping.Rows(i).Item("CreditCardTypeID"), Me.txtDummyRoom.Text, tranCode, date_Add) & "), ")
                    cnt += 1
                End If
            Next

            trans.Commit()
        Catch ex As Exception
            ' After a rollback the handler exits before closing, so the form stays open with the
            ' user's selections intact.
            trans.Rollback()
            MessageBox.Show("Error when Add/ Update Muliple Payment Setting : " & ex.ToString, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Only a committed save reaches this point.
        _clickCancel = False
        Close()
    End Sub

    Private Sub xcmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdCancel.Click
        _clickCancel = True

        Close()
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        ' Every item follows the select-all box, overwriting any individual checks.
        For i As Integer = 0 To lvwDisplayPaymentMapping.Items.Count - 1
            lvwDisplayPaymentMapping.Items.Item(i).Checked = chkSelectAll.Checked
        Next
    End Sub
End Class
