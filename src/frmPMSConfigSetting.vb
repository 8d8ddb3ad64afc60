' Edits one stored settings row for exporting sales data, with separate save buttons for the sale
' target (direct database or API), the AP, GL and AR database connections, and the display
' formats. On load, the shift combo is filled first, then the settings row is read through
' ExportDataSQL and its values are copied into the controls. If no row exists, fixed defaults are
' used instead. Each save button checks its own fields (database groups by opening a test
' connection), then writes through ExportDataSQL inside a serializable transaction on the shared
' DefaultConn, committing on success and rolling back on any exception.
Imports MySql.Data.MySqlClient

Friend Class frmPMSConfigSetting

    ''' <summary>
    ''' Set to True when the form loads and exposed read-only through ClickCancel so the caller can
    ''' inspect it after the dialog closes.
    ''' </summary>
    Private _clickCancel As Boolean
    Public ReadOnly Property ClickCancel() As Boolean
        Get
            Return _clickCancel
        End Get
    End Property

    ''' <summary>
    ''' Indexes into cboUseTimeForShift and the value stored as UseTimeForMappingShift; they must
    ''' follow the order of the Add calls in LoadUseTimeForMappingShiftToCombo (0 = "Paid Time", 1 =
    ''' "Open Time").
    ''' </summary>
    Private Const USETIMEFORMAPPINGSHIFT_PAIDTIME As Integer = 0
    Private Const USETIMEFORMAPPINGSHIFT_OPENTIME As Integer = 1

    ''' <summary>
    ''' Indexes into cboSendSaleToType and the value stored as SendSaleToCMCType; they must follow
    ''' the order of the two Add calls in InitialPMSCMCConfigSetting.
    ''' </summary>
    Private Const SENDSALETYPE_DIRECTTODB As Integer = 0
    Private Const SENDSALETYPE_TOAPI As Integer = 1

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.BackColor = Color.Lavender

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' The order matters: the shift combo must already hold its two items before
    ''' InitialPMSCMCConfigSetting sets cboUseTimeForShift.SelectedIndex, because setting index 0 or
    ''' 1 on an empty ComboBox throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub frmPMSConfigSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _clickCancel = True

        LoadUseTimeForMappingShiftToCombo()
        InitialPMSCMCConfigSetting()

        txtIPAddress.Select()
    End Sub

    ''' <summary>
    ''' Rebuilds the sale-type combo, then fills every control from the first row returned by
    ''' GetPMSCMCSetting; any further rows are ignored. When the table is empty, each group gets
    ''' blank fields and port 3307.
    ''' </summary>
    Private Sub InitialPMSCMCConfigSetting()
        'Add Combo.Items
        cboSendSaleToType.Items.Clear()
        cboSendSaleToType.Items.Add("Direct To CMC Database")
        cboSendSaleToType.Items.Add("Use CMC API")
        ' When the index actually changes, setting it here raises SelectedIndexChanged, which
        ' shows the direct-database group and hides the API group and the API list button.
        cboSendSaleToType.SelectedIndex = SENDSALETYPE_DIRECTTODB

        Dim dt As DataTable = ExportDataSQL.GetPMSCMCSetting(DefaultDBUtil, DefaultConn)
        If dt.Rows.Count = 0 Then

            txtIPAddress.Text = ""
            txtDBName.Text = ""
            txtPortNo.Text = "3307"
            txtUserName.Text = ""
            txtPassword.Text = ""

            txtAPIURLAddress.Text = ""
            txtAPIToken.Text = ""
            txtAPIApplicationID.Text = ""

            txtAPIPAddress.Text = ""
            txtAPDBName.Text = ""
            txtAPPortNo.Text = "3307"
            txtAPUserName.Text = ""
            txtAPPassword.Text = ""

            txtGLIPAddress.Text = ""
            txtGLDBName.Text = ""
            txtGLPortNo.Text = "3307"
            txtGLUserName.Text = ""
            txtGLPassword.Text = ""

            chkIsExportToAR.Checked = False
            txtARIPAddress.Text = ""
            txtARDBName.Text = ""
            txtARPortNo.Text = "3307"
            txtARUserName.Text = ""
            txtARPassword.Text = ""

            ' Default .NET format strings, e.g. 1234.5 shows as "1,234.50" with the price format
            ' and as "1,234.5" with the quantity format; the date format writes 5 March 2024 as
            ' "5/3/2024".
            txtQtyFormat.Text = "#,##0.##"
            txtPriceFormat.Text = "#,##0.00"
            txtDateFormat.Text = "d/M/yyyy"
            txtTimeFormat.Text = "HH:mm:ss"

            ' Index 0 selects "Paid Time", which is valid only because
            ' LoadUseTimeForMappingShiftToCombo has already run.
            cboUseTimeForShift.SelectedIndex = USETIMEFORMAPPINGSHIFT_PAIDTIME

            chkSendVoidTransaction.Checked = False
            chkCheckHotelDate.Checked = True
        Else
            ' Each DBNull is replaced with "" in the in-memory row only, so the later assignments
            ' to TextBox.Text receive a String rather than DBNull; nothing here writes the row
            ' back to the database.
            If IsDBNull(dt.Rows(0)("CMCAPIURLAddress")) = True Then dt.Rows(0)("CMCAPIURLAddress") = ""
            If IsDBNull(dt.Rows(0)("CMCAPIToken")) = True Then dt.Rows(0)("CMCAPIToken") = ""
            If IsDBNull(dt.Rows(0)("CMCAPIApplicationID")) = True Then dt.Rows(0)("CMCAPIApplicationID") = ""

            If IsDBNull(dt.Rows(0)("CMCIPAddress")) = True Then dt.Rows(0)("CMCIPAddress") = ""
            If IsDBNull(dt.Rows(0)("CMCDBName")) = True Then dt.Rows(0)("CMCDBName") = ""
            If IsDBNull(dt.Rows(0)("DBPortNo")) = True Then dt.Rows(0)("DBPortNo") = ""
            If IsDBNull(dt.Rows(0)("UserName")) = True Then dt.Rows(0)("UserName") = ""
            If IsDBNull(dt.Rows(0)("Password")) = True Then dt.Rows(0)("Password") = ""

            If IsDBNull(dt.Rows(0)("AP_IPAddress")) = True Then dt.Rows(0)("AP_IPAddress") = ""
            If IsDBNull(dt.Rows(0)("AP_DBName")) = True Then dt.Rows(0)("AP_DBName") = ""
            If IsDBNull(dt.Rows(0)("AP_DBPortNo")) = True Then dt.Rows(0)("AP_DBPortNo") = ""
            If IsDBNull(dt.Rows(0)("AP_UserName")) = True Then dt.Rows(0)("AP_UserName") = ""
            If IsDBNull(dt.Rows(0)("AP_Password")) = True Then dt.Rows(0)("AP_Password") = ""
            If IsDBNull(dt.Rows(0)("AP_ExportDocumentType")) = True Then dt.Rows(0)("AP_ExportDocumentType") = ""

            If IsDBNull(dt.Rows(0)("GL_IPAddress")) = True Then dt.Rows(0)("GL_IPAddress") = ""
            If IsDBNull(dt.Rows(0)("GL_DBName")) = True Then dt.Rows(0)("GL_DBName") = ""
            If IsDBNull(dt.Rows(0)("GL_DBPortNo")) = True Then dt.Rows(0)("GL_DBPortNo") = ""
            If IsDBNull(dt.Rows(0)("GL_UserName")) = True Then dt.Rows(0)("GL_UserName") = ""
            If IsDBNull(dt.Rows(0)("GL_Password")) = True Then dt.Rows(0)("GL_Password") = ""

            If IsDBNull(dt.Rows(0)("AR_IPAddress")) = True Then dt.Rows(0)("AR_IPAddress") = ""
            If IsDBNull(dt.Rows(0)("AR_DBName")) = True Then dt.Rows(0)("AR_DBName") = ""
            If IsDBNull(dt.Rows(0)("AR_DBPortNo")) = True Then dt.Rows(0)("AR_DBPortNo") = ""
            If IsDBNull(dt.Rows(0)("AR_UserName")) = True Then dt.Rows(0)("AR_UserName") = ""
            If IsDBNull(dt.Rows(0)("AR_Password")) = True Then dt.Rows(0)("AR_Password") = ""

            If IsDBNull(dt.Rows(0)("AmountFormat")) = True Then dt.Rows(0)("AmountFormat") = ""
            If IsDBNull(dt.Rows(0)("PriceFormat")) = True Then dt.Rows(0)("PriceFormat") = ""
            If IsDBNull(dt.Rows(0)("DateFormat")) = True Then dt.Rows(0)("DateFormat") = ""
            If IsDBNull(dt.Rows(0)("TimeFormat")) = True Then dt.Rows(0)("TimeFormat") = ""

            'Send sale to type
            If dt.Rows(0)("SendSaleToCMCType") = SENDSALETYPE_DIRECTTODB Then
                cboSendSaleToType.SelectedIndex = SENDSALETYPE_DIRECTTODB
                grbSaleDirectToDatabase.Visible = True
                grbSaleToAPI.Visible = False
            Else
                cboSendSaleToType.SelectedIndex = SENDSALETYPE_TOAPI
                grbSaleDirectToDatabase.Visible = False
                grbSaleToAPI.Visible = True
            End If

            txtIPAddress.Text = dt.Rows(0)("CMCIPAddress")
            txtDBName.Text = dt.Rows(0)("CMCDBName")
            txtPortNo.Text = dt.Rows(0)("DBPortNo")
            txtUserName.Text = dt.Rows(0)("UserName")
            txtPassword.Text = dt.Rows(0)("Password")

            txtAPIURLAddress.Text = dt.Rows(0)("CMCAPIURLAddress")
            txtAPIToken.Text = dt.Rows(0)("CMCAPIToken")
            txtAPIApplicationID.Text = dt.Rows(0)("CMCAPIApplicationID")

            txtAPIPAddress.Text = dt.Rows(0)("AP_IPAddress")
            txtAPDBName.Text = dt.Rows(0)("AP_DBName")
            txtAPPortNo.Text = dt.Rows(0)("AP_DBPortNo")
            txtAPUserName.Text = dt.Rows(0)("AP_UserName")
            txtAPPassword.Text = dt.Rows(0)("AP_Password")
            txtAPExportDocumentType.Text = dt.Rows(0)("AP_ExportDocumentType")

            txtGLIPAddress.Text = dt.Rows(0)("GL_IPAddress")
            txtGLDBName.Text = dt.Rows(0)("GL_DBName")
            txtGLPortNo.Text = dt.Rows(0)("GL_DBPortNo")
            txtGLUserName.Text = dt.Rows(0)("GL_UserName")
            txtGLPassword.Text = dt.Rows(0)("GL_Password")

            ' A stored 1 ticks the AR export box; any other value leaves it clear.
            If dt.Rows(0)("IsExportToAR") = 1 Then
                chkIsExportToAR.Checked = True
            Else
                chkIsExportToAR.Checked = False
            End If
            txtARIPAddress.Text = dt.Rows(0)("AR_IPAddress")
            txtARDBName.Text = dt.Rows(0)("AR_DBName")
            txtARPortNo.Text = dt.Rows(0)("AR_DBPortNo")
            txtARUserName.Text = dt.Rows(0)("AR_UserName")
            txtARPassword.Text = dt.Rows(0)("AR_Password")

            txtQtyFormat.Text = dt.Rows(0)("AmountFormat")
            txtPriceFormat.Text = dt.Rows(0)("PriceFormat")
            txtDateFormat.Text = dt.Rows(0)("DateFormat")
            txtTimeFormat.Text = dt.Rows(0)("TimeFormat")

            ' A stored value at or above the item count (2) falls back to "Paid Time", so 5
            ' selects index 0; stored values 0 and 1 select their matching items directly.
            If dt.Rows(0)("UseTimeForMappingShift") >= cboUseTimeForShift.Items.Count Then
                cboUseTimeForShift.SelectedIndex = USETIMEFORMAPPINGSHIFT_PAIDTIME
            Else
                cboUseTimeForShift.SelectedIndex = CInt(dt.Rows(0)("UseTimeForMappingShift"))
            End If

            ' Flags are read as 0 = off and any non-zero value = on, matching the 0/1 integers the
            ' save handler writes.
            If dt.Rows(0)("SendVoidTransactionToCMC") = 0 Then
                chkSendVoidTransaction.Checked = False
            Else
                chkSendVoidTransaction.Checked = True
            End If

            If dt.Rows(0)("CheckHotelDateWhenSendCMC") = 0 Then
                chkCheckHotelDate.Checked = False
            Else
                chkCheckHotelDate.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The order of these Add calls defines the indexes named by the USETIMEFORMAPPINGSHIFT
    ''' constants.
    ''' </summary>
    Private Sub LoadUseTimeForMappingShiftToCombo()
        cboUseTimeForShift.Items.Clear()

        cboUseTimeForShift.Items.Add("Paid Time")
        cboUseTimeForShift.Items.Add("Open Time")
    End Sub

    ''' <summary>
    ''' Checks IP, database name, port and user name in that order, stopping at the first blank one:
    ''' it shows an error, moves focus there and returns False. A blank password is accepted. When
    ''' all four are filled, it trims all five boxes in place and opens a test connection with those
    ''' values.
    ''' </summary>
    Private Function CheckValidForSaveDBSetting(ByVal txtIP As TextBox, _
                                                    ByVal txtDatabase As TextBox, _
                                                    ByVal txtPort As TextBox, _
                                                    ByVal txtUser As TextBox, _
                                                    ByVal txtPwd As TextBox) As Boolean
        If Trim(txtIP.Text) = "" Then
            MessageBox.Show("กรุณาใส่ IP Address ก่อน", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtIP.Select()
            Return False
        End If

        If Trim(txtDatabase.Text) = "" Then
            MessageBox.Show("กรุณาใส่ Database Name ก่อน", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtDatabase.Select()
            Return False
        End If

        If Trim(txtPort.Text) = "" Then
            MessageBox.Show("กรุณาใส่ Port No ก่อน", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtPort.Select()
            Return False
        End If

        If Trim(txtUser.Text) = "" Then
            MessageBox.Show("กรุณาใส่ User Name ก่อน", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtUser.Select()
            Return False
        End If

        ' The trimmed text is written back into the boxes because the callers pass the same
        ' TextBox.Text values to the update call after this returns True.
        txtIP.Text = Trim(txtIP.Text)
        txtDatabase.Text = Trim(txtDatabase.Text)
        txtPort.Text = Trim(txtPort.Text)
        txtUser.Text = Trim(txtUser.Text)
        txtPwd.Text = Trim(txtPwd.Text)

        Dim comancheConn As MySqlConnection
        Try
            ' Any exception from opening the connection is shown in full and returns False, so the
            ' caller saves nothing.
            comancheConn = DefaultDBUtil.EstablishConnection(Trim(txtIP.Text), Trim(txtDatabase.Text), Trim(txtUser.Text), Trim(txtPwd.Text), Trim(txtPort.Text))
        Catch ex As Exception
            MessageBox.Show("Can not establish database connection to Comanche database :" & ex.ToString, "Can not Establish connection", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        ' The connection only tested the settings.
        comancheConn.Dispose()

        Return True
    End Function

    ''' <summary>
    ''' Validates only the fields used by the selected mode: direct-to-database needs a successful
    ''' test connection, while API mode needs only a non-blank URL. The fields of both modes are
    ''' then saved together, along with the shift mode and both flags.
    ''' </summary>
    Private Sub xcmdSaveSaleDBSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdSaveSaleDBSetting.Click
        Dim sendSaleToType As Integer

        If cboSendSaleToType.SelectedIndex = SENDSALETYPE_DIRECTTODB Then
            If CheckValidForSaveDBSetting(txtIPAddress, txtDBName, txtPortNo, txtUserName, txtPassword) = False Then
                Exit Sub
            End If
        Else
            If Trim(txtAPIURLAddress.Text) = "" Then
                MessageBox.Show("กรุณาใส่ API URL Address ก่อน", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtAPIURLAddress.Select()
                Exit Sub
            End If
        End If

        ' Any index other than 0 is saved as the API type.
        If cboSendSaleToType.SelectedIndex = SENDSALETYPE_DIRECTTODB Then
            sendSaleToType = SENDSALETYPE_DIRECTTODB
        Else
            sendSaleToType = SENDSALETYPE_TOAPI
        End If

        ' Check boxes become 0/1 integers for storage, the form InitialPMSCMCConfigSetting reads
        ' back.
        Dim useVoidTransactionFlag As Integer
        If chkSendVoidTransaction.Checked = True Then
            useVoidTransactionFlag = 1
        Else
            useVoidTransactionFlag = 0
        End If

        Dim checkHotelDateFlag As Integer
        If chkCheckHotelDate.Checked = True Then
            checkHotelDateFlag = 1
        Else
            checkHotelDateFlag = 0
        End If

        Dim posTrans As MySqlTransaction

        ' The transaction runs on the shared DefaultConn. On any exception it is rolled back and
        ' the handler exits, so neither the reconnect nor the success message runs.
        posTrans = DefaultConn.BeginTransaction(IsolationLevel.Serializable)
        Try
            'Call Update Method
            ExportDataSQL.UpdateSaleDBSettingPMSCMCConfigSetting(DefaultDBUtil, DefaultConn, posTrans, sendSaleToType, _
                                                                txtIPAddress.Text, txtDBName.Text, txtPortNo.Text, txtUserName.Text, txtPassword.Text, _
                                                                txtAPIURLAddress.Text, txtAPIToken.Text, txtAPIApplicationID.Text, _
                                                                cboUseTimeForShift.SelectedIndex, useVoidTransactionFlag, checkHotelDateFlag)
            posTrans.Commit()
        Catch ex As Exception
            posTrans.Rollback()
            MessageBox.Show("Update Sale Database Setting Failed : " & ex.ToString, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        'Try To Reconnect to comanche database
        TryToConnectToCMCDatabase()

        MessageBox.Show("Save Sale Database Setting Success.", "Save Data Success.", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Opens the picker pre-filled with the current document type. On cancel the text box is left
    ''' unchanged; otherwise the choice is copied into the box and stored only when the AP save
    ''' button is clicked.
    ''' </summary>
    Private Sub xcmdAPSetExportDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdAPSetExportDocument.Click
        Dim formSetExportDocument As New frmSetExportDocument(txtAPExportDocumentType.Text, frmSetExportDocument.SetExportDocumentFor.ForAP)
        formSetExportDocument.ShowDialog()
        If formSetExportDocument.ClickCancel = True Then Exit Sub
        txtAPExportDocumentType.Text = formSetExportDocument.SelectDocumentType
    End Sub

    ''' <summary>
    ''' AP settings always require a successful test connection, and the export document type text
    ''' is saved in the same update.
    ''' </summary>
    Private Sub xcmdSaveAPDBSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdSaveAPDBSetting.Click
        If CheckValidForSaveDBSetting(txtAPIPAddress, txtAPDBName, txtAPPortNo, txtAPUserName, txtAPPassword) = False Then
            Exit Sub
        End If

        Dim posTrans As MySqlTransaction

        posTrans = DefaultConn.BeginTransaction(IsolationLevel.Serializable)
        Try
            'Call Update Method
            ExportDataSQL.UpdateAPDBSettingPMSCMCConfigSetting(DefaultDBUtil, DefaultConn, posTrans, _
                                                                txtAPIPAddress.Text, txtAPDBName.Text, txtAPPortNo.Text, txtAPUserName.Text, txtAPPassword.Text, txtAPExportDocumentType.Text)
            posTrans.Commit()
        Catch ex As Exception
            posTrans.Rollback()
            MessageBox.Show("Update AP Database Setting Failed : " & ex.ToString, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        MessageBox.Show("Save AP Database Setting Success.", "Save Data Success.", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' GL settings follow the same pattern as AP: a successful test connection, then one update in
    ''' a serializable transaction.
    ''' </summary>
    Private Sub xcmdSaveGLDBSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdSaveGLDBSetting.Click
        If CheckValidForSaveDBSetting(txtGLIPAddress, txtGLDBName, txtGLPortNo, txtGLUserName, txtGLPassword) = False Then
            Exit Sub
        End If

        Dim posTrans As MySqlTransaction

        posTrans = DefaultConn.BeginTransaction(IsolationLevel.Serializable)
        Try
            'Call Update Method
            ExportDataSQL.UpdateGLDBSettingPMSCMCConfigSetting(DefaultDBUtil, DefaultConn, posTrans, _
                                                                txtGLIPAddress.Text, txtGLDBName.Text, txtGLPortNo.Text, txtGLUserName.Text, txtGLPassword.Text)
            posTrans.Commit()
        Catch ex As Exception
            posTrans.Rollback()
            MessageBox.Show("Update GL Database Setting Failed : " & ex.ToString, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        MessageBox.Show("Save GL Database Setting Success.", "Save Data Success.", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' The four format strings are saved as typed, with no validation or trimming.
    ''' </summary>
    Private Sub cmdSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSubmit.Click
        Dim posTrans As MySqlTransaction

        posTrans = DefaultConn.BeginTransaction(IsolationLevel.Serializable)
        Try
            ExportDataSQL.UpdateFormatForPMSCMCConfigSetting(DefaultDBUtil, DefaultConn, posTrans, txtQtyFormat.Text, txtPriceFormat.Text, txtDateFormat.Text, txtTimeFormat.Text)
            posTrans.Commit()
        Catch ex As Exception
            posTrans.Rollback()
            MessageBox.Show("Update Config Setting Failed : " & ex.ToString, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        MessageBox.Show("Save Config Setting Success.", "Save Data Success.", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Closes the form without saving, so any edits not already saved by a group's own button are
    ''' discarded.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The connection test runs only when AR export is ticked. When it is clear, the flag is saved
    ''' as 0 and the AR fields are stored as typed, without validation or trimming.
    ''' </summary>
    Private Sub xcmdSaveARDBSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdSaveARDBSetting.Click
        Dim isExportFlag As Integer
        If chkIsExportToAR.Checked = True Then
            If CheckValidForSaveDBSetting(txtARIPAddress, txtARDBName, txtARPortNo, txtARUserName, txtARPassword) = False Then
                Exit Sub
            End If
            isExportFlag = 1
        Else
            isExportFlag = 0
        End If

        Dim posTrans As MySqlTransaction

        posTrans = DefaultConn.BeginTransaction(IsolationLevel.Serializable)
        Try
            'Call Update Method
            ExportDataSQL.UpdateARDBSettingPMSCMCConfigSetting(DefaultDBUtil, DefaultConn, posTrans, isExportFlag, _
                                                                txtARIPAddress.Text, txtARDBName.Text, txtARPortNo.Text, txtARUserName.Text, txtARPassword.Text)
            posTrans.Commit()
        Catch ex As Exception
            posTrans.Rollback()
            MessageBox.Show("Update AR Database Setting Failed : " & ex.ToString, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        MessageBox.Show("Save AR Database Setting Success.", "Save Data Success.", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Opens the usage-stock export settings as a modal dialog; this form reads nothing back from
    ''' it.
    ''' </summary>
    Private Sub xcmdSetExportUsageStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdSetExportUsageStock.Click
        Dim frmSetUsageStock As New frmSetExportUsageStockToTextFile
        frmSetUsageStock.ShowDialog()
    End Sub

    ''' <summary>
    ''' Switches between the direct-database and API groups, and shows the API URL list button only
    ''' in API mode.
    ''' </summary>
    Private Sub cboSendSaleToType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSendSaleToType.SelectedIndexChanged
        If cboSendSaleToType.SelectedIndex = SENDSALETYPE_DIRECTTODB Then
            grbSaleDirectToDatabase.Visible = True
            grbSaleToAPI.Visible = False

            xcmdAPIURLSetting.Visible = False
        Else
            grbSaleDirectToDatabase.Visible = False
            grbSaleToAPI.Visible = True

            xcmdAPIURLSetting.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the API URL list modally; nothing from it is read back into this form.
    ''' </summary>
    Private Sub xcmdAPIURLSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdAPIURLSetting.Click
        Dim frmListAPI As New frmListAPIURL
        frmListAPI.ShowDialog()
    End Sub
End Class
