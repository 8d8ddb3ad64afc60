' Shows a shop's payment mapping and saves one selected mapping. Each mapping gets a dummy room, a
' tran code, a charge-to-room type and AR export settings. Choosing a shop reloads the mapping
' table from the database and rebuilds the list view row by row in the same order. Because of that
' order, the list's selected index doubles as the row index into dtPaymentMapping. Selecting a row
' copies its values into the edit controls. Saving validates them, writes two updates in one MySQL
' transaction, then patches the cached rows and list item rather than reloading.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports XPTable.Models
Imports XPTable.Editors
Imports AMS.Profile
Imports POSDBSQLFront

Friend Class frmListPaymentMapping

    ''' <summary>
    ''' Sub-item indexes in each list view row; index 0 is the item's own text, which
    ''' InsertDataIntoTableListview leaves empty.
    ''' </summary>
    Private Const POSITION_PAYTYPE As Integer = 1
    Private Const POSITION_DUMMYROOM As Integer = 2
    Private Const POSITION_TRANCODE As Integer = 3

    ''' <summary>
    ''' These values match the item order in cboChargeToRoomType, and the selected index is stored
    ''' as-is in the IsChargeToRoom column.
    ''' </summary>
    Private Const CTR_NONE As Integer = 0
    Private Const CTR_CHARGETOROOM As Integer = 1
    Private Const CTR_SEARCHAR As Integer = 2
    Private Const CTR_NORMALPAYMENT_SENDCHARGETOROOM As Integer = 3

    ''' <summary>
    ''' Rows are added to cboShopName in order, so a combo index is also a row index here.
    ''' </summary>
    Dim dtShopData As DataTable
    ''' <summary>
    ''' Rows stay in the same order as the list view items, which is what lets selIndexInDataTable
    ''' index both.
    ''' </summary>
    Dim dtPaymentMapping As DataTable
    ''' <summary>
    ''' When not empty, cboTranCode holds a placeholder at index 0, so combo index N maps to row N -
    ''' 1.
    ''' </summary>
    Dim dtTranCode As DataTable

    ''' <summary>
    ''' -1 means no list row is selected; ClearDataInTextBox resets it to this.
    ''' </summary>
    Dim selIndexInDataTable As Integer

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        BackColor = Color.Lavender
    End Sub

    Private Sub frmListPaymentMapping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        selIndexInDataTable = -1

        LoadShopIntoCombo()
        InitialTranCodeTextboxControl()
        LoadChargeToRoomIntoComboAndIsExportToAR()
        ClearDataInTextBox()

        xcmdUpdateSetting.Enabled = False
        ' With no shops, dtPaymentMapping is never loaded and both buttons stay off. Otherwise,
        ' setting SelectedIndex to 0 fires cboShopName_SelectedIndexChanged. That runs
        ' RefreshPaymentMappingData and then ClearDataInTextBox, which turns both buttons off
        ' again until a row is picked.
        If cboShopName.Items.Count = 0 Then
            xcmdUpdateSetting.Enabled = False
            xcmdSetMultiplePayment.Enabled = False
        Else
            xcmdUpdateSetting.Enabled = True
            xcmdSetMultiplePayment.Enabled = True
            cboShopName.SelectedIndex = 0
        End If
    End Sub

    Private Sub LoadShopIntoCombo()
        dtShopData = ExportDataSQL.ListAllShopData(DefaultDBUtil, DefaultConn)
        cboShopName.Items.Clear()
        For loopIndex As Integer = 0 To dtShopData.Rows.Count - 1
            ' The item text is code and name joined by a space, only for display; lookups go
            ' through the combo index, not this text.
            cboShopName.Items.Add(dtShopData.Rows(loopIndex).Item("ProductLevelCode") & " " & dtShopData.Rows(loopIndex).Item("ProductLevelName"))
        Next
    End Sub

    Private Sub LoadChargeToRoomIntoComboAndIsExportToAR()
        cboChargeToRoomType.Items.Clear()
        ' Insertion order must match the CTR_ constants, since the selected index itself is saved
        ' and read back as the type.
        cboChargeToRoomType.Items.Add("None")
        cboChargeToRoomType.Items.Add("Charge To Room")
        cboChargeToRoomType.Items.Add("Search from AR")
        cboChargeToRoomType.Items.Add("Normal Payment, Send as Charge To Room")
        cboChargeToRoomType.SelectedIndex = CTR_NONE

        Dim dtPMSCMCSetting As DataTable
        dtPMSCMCSetting = ExportDataSQL.GetPMSCMCSetting(DefaultDBUtil, DefaultConn)

        Dim IsExportToAR As Boolean
        If dtPMSCMCSetting.Rows.Count = 0 Then
            IsExportToAR = False
        Else
            ' Only the first setting row is read; a value of 1 shows the AR export group, and
            ' anything else or no row hides it.
            If dtPMSCMCSetting.Rows(0).Item("IsExportToAR") = 1 Then
                IsExportToAR = True
            Else
                IsExportToAR = False
            End If
        End If

        grbExportToAR.Visible = IsExportToAR
    End Sub

    Private Sub InitialTranCodeTextboxControl()
        ' With no CMC connection or an empty tran list, the user types a free-text code; otherwise
        ' they pick from a list.
        If DefaultConnCMC Is Nothing = True Then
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
            cboTranCode.Items.Add("----- Select Tran Code -----")
            For loopIndex As Integer = 0 To dtTranCode.Rows.Count - 1
                ' Nulls are replaced in the table itself because these same cells are later
                ' compared against stored TranCode strings in the selection handler.
                If IsDBNull(dtTranCode.Rows(loopIndex).Item("Code")) Then
                    dtTranCode.Rows(loopIndex).Item("Code") = ""
                End If
                If IsDBNull(dtTranCode.Rows(loopIndex).Item("Description")) Then
                    dtTranCode.Rows(loopIndex).Item("Description") = ""
                End If
                cboTranCode.Items.Add(dtTranCode.Rows(loopIndex).Item("Code") & " - " & dtTranCode.Rows(loopIndex).Item("Description"))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Resets the edit area to "nothing selected" and disables both buttons, so every save needs a
    ''' fresh selection.
    ''' </summary>
    Private Sub ClearDataInTextBox()
        txtPayType.Text = ""
        txtTranCode.Text = ""
        If cboTranCode.Items.Count > 0 Then
            cboTranCode.SelectedIndex = 0
        End If
        txtDummyRoom.Text = ""
        cboChargeToRoomType.SelectedIndex = CTR_NONE
        txtARAccountCode.Text = ""
        txtARMSTArNo.Text = ""
        chkIsExportToAR.Checked = False

        selIndexInDataTable = -1

        xcmdUpdateSetting.Enabled = False
        xcmdSetMultiplePayment.Enabled = False
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The empty first ListViewItem text keeps the three values at sub-items 1 to 3, matching the
    ''' POSITION_ constants.
    ''' </summary>
    Private Sub InsertDataIntoTableListview(ByVal payType As String, ByVal dummyRoom As String, ByVal tranCode As String)
        Dim alltextitem As New ListViewItem
        alltextitem.SubItems.Add(payType)
        alltextitem.SubItems.Add(dummyRoom)
        alltextitem.SubItems.Add(tranCode)
        lvwDisplayPaymentMapping.Items.Add(alltextitem)

    End Sub

    ''' <summary>
    ''' Only the None type requires a tran code; every other charge-to-room type passes without one.
    ''' Trimming writes back into the text boxes, so the save that follows uses the trimmed values.
    ''' </summary>
    Private Function CheckValidUpdatePaymentMapping() As Boolean
        '*First Condition
        txtDummyRoom.Text = Trim(txtDummyRoom.Text)
        txtTranCode.Text = Trim(txtTranCode.Text)

        'Check ChargeToRoom Selection
        Select Case cboChargeToRoomType.SelectedIndex

            Case CTR_NONE
                '='Not Charge To Room Type
                If dtTranCode.Rows.Count > 0 Then
                    ' Index 0 is the placeholder entry, so it counts as no choice.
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

        End Select

        Return True
    End Function
    Private Sub xcmdUpdateSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdUpdateSetting.Click
        If CheckValidUpdatePaymentMapping() = False Then Exit Sub

        Dim IsExportToAR As Integer  '1=Export To AR, 0=Not Export To AR

        If chkIsExportToAR.Checked = True Then
            IsExportToAR = 1
        Else
            IsExportToAR = 0
        End If

        Dim tmpTranCode As String
        If dtTranCode.Rows.Count > 0 Then
            ' Subtracting 1 skips the placeholder; validation has already ruled out index 0 here.
            ' For example, combo index 3 reads dtTranCode row 2.
            tmpTranCode = dtTranCode.Rows(cboTranCode.SelectedIndex - 1).Item("Code")
        Else
            tmpTranCode = Trim(txtTranCode.Text)
        End If

        ' The timestamp comes from the server clock rather than the local machine, formatted for
        ' MySQL.
        Dim updatedDatetmp As String = pRoMiSeUtil.pRoMiSeUtil.FormatDateTimeForMySQL(POSUtilSQL.GetServerCurrentDateTime(DefaultDBUtil, DefaultConn))
        Dim objMySqlTranx As MySqlTransaction
        ' Both writes share one transaction, so a failure in the second rolls back the first as
        ' well.
        objMySqlTranx = DefaultConn.BeginTransaction(IsolationLevel.Serializable)
        Try
            ExportDataSQL.AddUpdatePMSCMCPaymentMapping(DefaultDBUtil, DefaultConn, objMySqlTranx, dtPaymentMapping.Rows(selIndexInDataTable).Item("ProductLevelID"), _
                                                        dtPaymentMapping.Rows(selIndexInDataTable).Item("PaytypeID"), dtPaymentMapping.Rows(selIndexInDataTable).Item("CreditCardTypeID"), _
                                                        txtDummyRoom.Text, tmpTranCode, updatedDatetmp)

            '*** 2 Update IsChargeToRoom & IsSendPayTypeToAR in payment Mapping Table
            ExportDataSQL.UpdateIsChargeToRoomInPaymentMapping(DefaultDBUtil, DefaultConn, objMySqlTranx, dtPaymentMapping.Rows(selIndexInDataTable).Item("ProductLevelID"), _
                                                               dtPaymentMapping.Rows(selIndexInDataTable).Item("PaytypeID"), dtPaymentMapping.Rows(selIndexInDataTable).Item("CreditCardTypeID"), _
                                                               cboChargeToRoomType.SelectedIndex, IsExportToAR, Trim(txtARAccountCode.Text), Trim(txtARMSTArNo.Text))


            objMySqlTranx.Commit()
        Catch ex As Exception
            objMySqlTranx.Rollback()
            MessageBox.Show("Error when Add/ Update Payment Setting : " & ex.ToString, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On failure, the cached table, the list and the edit fields are left untouched so the
            ' user can retry.
            Exit Sub
        End Try


        ' selIndexInDataTable is reused as the list item index, relying on the one-to-one order
        ' built in RefreshPaymentMappingData.
        lvwDisplayPaymentMapping.Items(selIndexInDataTable).SubItems(POSITION_DUMMYROOM).Text = txtDummyRoom.Text
        lvwDisplayPaymentMapping.Items(selIndexInDataTable).SubItems(POSITION_TRANCODE).Text = tmpTranCode

        dtPaymentMapping.Rows(selIndexInDataTable).Item("DummyRoom") = txtDummyRoom.Text
        dtPaymentMapping.Rows(selIndexInDataTable).Item("TranCode") = tmpTranCode

        dtPaymentMapping.Rows(selIndexInDataTable).Item("AccountNoForAR") = Trim(txtARAccountCode.Text)
        dtPaymentMapping.Rows(selIndexInDataTable).Item("MST_ARNo") = Trim(txtARMSTArNo.Text)

        ' The cache treats the charge-to-room type and AR flag as per pay type. Every row with the
        ' same PayTypeID gets the new values, whatever its CreditCardTypeID. For example, a pay
        ' type listed with two card types updates both rows.
        For DataRowLoop As Integer = 0 To dtPaymentMapping.Rows.Count - 1
            If dtPaymentMapping.Rows(DataRowLoop).Item("PayTypeID") = dtPaymentMapping.Rows(selIndexInDataTable).Item("PayTypeID") Then
                dtPaymentMapping.Rows(DataRowLoop).Item("IsChargeToRoom") = cboChargeToRoomType.SelectedIndex
                dtPaymentMapping.Rows(DataRowLoop).Item("IsSendPayTypeToAR") = IsExportToAR
            End If
        Next

        ClearDataInTextBox()
    End Sub

    Private Sub RefreshPaymentMappingData()
        ClearDataInTextBox()
        ' The shop combo index is used directly as the dtShopData row index.
        dtPaymentMapping = ExportDataSQL.ListPMSCMCPaymentMapping(DefaultDBUtil, DefaultConn, dtShopData.Rows(cboShopName.SelectedIndex).Item("ProductLevelID"))
        lvwDisplayPaymentMapping.Items.Clear()

        For dtPaymentMappingLoop As Integer = 0 To dtPaymentMapping.Rows.Count - 1
            ' The loaded columns TypeID and CCTypeID are copied into PayTypeID and
            ' CreditCardTypeID, which are the names the save and multi-payment code read. The shop
            ' ID is stamped on every row.
            dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("ProductLevelID") = dtShopData.Rows(cboShopName.SelectedIndex).Item("ProductLevelID")
            dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("PayTypeID") = dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("TypeID")
            dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("CreditCardTypeID") = dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("CCTypeID")

            ' An empty or null DisplayName falls back to PayType.
            If IsDBNull(dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("DisplayName")) Then
                dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("DisplayName") = ""
            End If
            If dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("DisplayName") = "" Then
                dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("DisplayName") = dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("PayType")
            End If

            ' These nulls become empty strings or 0 so the later string comparisons and text box
            ' assignments never meet DBNull.
            If IsDBNull(dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("CreditCardType")) Then
                dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("CreditCardType") = ""
            End If
            If IsDBNull(dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("DummyRoom")) Then
                dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("DummyRoom") = ""
            End If
            If IsDBNull(dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("TranCode")) Then
                dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("TranCode") = ""
            End If
            If IsDBNull(dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("AccountNoForAR")) Then
                dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("AccountNoForAR") = ""
            End If
            If IsDBNull(dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("MST_ARNo")) Then
                dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("MST_ARNo") = ""
            End If

            If IsDBNull(dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("IsChargeToRoom")) Then
                dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("IsChargeToRoom") = 0
            End If
            If IsDBNull(dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("IsSendPayTypeToAR")) Then
                dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("IsSendPayTypeToAR") = "0"
            End If

            Dim strPayType As String = dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("DisplayName")
            ' A card type is appended to the name. For example, DisplayName "Card" with
            ' CreditCardType "Visa" becomes "Card - Visa", and the combined text is stored back so
            ' the edit box shows the same label.
            If dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("CreditCardType") <> "" Then
                strPayType = strPayType & (" - " & dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("CreditCardType"))
            End If
            dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("DisplayName") = strPayType

            InsertDataIntoTableListview(strPayType, dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("DummyRoom"), dtPaymentMapping.Rows(dtPaymentMappingLoop).Item("TranCode"))
        Next
    End Sub

    Private Sub cboShopName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShopName.SelectedIndexChanged
        RefreshPaymentMappingData()
    End Sub

    Private Sub lvwDisplayPaymentMapping_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwDisplayPaymentMapping.SelectedIndexChanged
        ' The event also fires when a selection is cleared, which leaves the current edit state
        ' alone.
        If lvwDisplayPaymentMapping.SelectedItems.Count = 0 Then 'No selected when (User press OK without any selection(using cancel in some situation))
            'DoNothing
        Else
            selIndexInDataTable = lvwDisplayPaymentMapping.SelectedItems(0).Index
            txtPayType.Text = dtPaymentMapping.Rows(selIndexInDataTable).Item("DisplayName")
            txtDummyRoom.Text = dtPaymentMapping.Rows(selIndexInDataTable).Item("DummyRoom")
            txtTranCode.Text = dtPaymentMapping.Rows(selIndexInDataTable).Item("TranCode")

            If dtTranCode.Rows.Count > 0 Then
                cboTranCode.SelectedIndex = 0
                ' If the stored code matches no entry in the tran list, the placeholder stays
                ' selected and must be changed before saving.
                For loopIndex As Integer = 0 To dtTranCode.Rows.Count - 1
                    If dtTranCode.Rows(loopIndex).Item("Code") = dtPaymentMapping.Rows(selIndexInDataTable).Item("TranCode") Then
                        cboTranCode.SelectedIndex = loopIndex + 1
                        Exit For
                    End If
                Next
            End If

            ' A stored type beyond the four known entries, such as 5, falls back to None instead
            ' of throwing on an invalid index.
            If dtPaymentMapping.Rows(selIndexInDataTable).Item("IsChargeToRoom") >= cboChargeToRoomType.Items.Count Then
                cboChargeToRoomType.SelectedIndex = CTR_NONE
            Else
                cboChargeToRoomType.SelectedIndex = dtPaymentMapping.Rows(selIndexInDataTable).Item("IsChargeToRoom")
            End If

            If dtPaymentMapping.Rows(selIndexInDataTable).Item("IsSendPayTypeToAR") = 1 Then
                chkIsExportToAR.Checked = True
            Else
                chkIsExportToAR.Checked = False
            End If

            txtARAccountCode.Text = dtPaymentMapping.Rows(selIndexInDataTable).Item("AccountNoForAR")
            txtARMSTArNo.Text = dtPaymentMapping.Rows(selIndexInDataTable).Item("MST_ARNo")

            xcmdUpdateSetting.Enabled = True
            xcmdSetMultiplePayment.Enabled = True
        End If

    End Sub

    Private Sub xcmdSetMultiplePayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdSetMultiplePayment.Click
        ' txtTranCode is passed even when the combo is the visible control. In that case it still
        ' holds the stored code of the selected row, copied there by the selection handler.
        Using frmSetMultiplePayment As New frmMultiplePaymentMappingSetting(dtPaymentMapping, Trim(txtDummyRoom.Text), Trim(txtTranCode.Text))
            frmSetMultiplePayment.ShowDialog()
            ' A cancelled dialog leaves the current selection and cache as they were; only a
            ' confirmed dialog triggers a full reload from the database.
            If frmSetMultiplePayment.ClickCancel = True Then Exit Sub
        End Using

        RefreshPaymentMappingData()
        ClearDataInTextBox()
    End Sub

End Class
