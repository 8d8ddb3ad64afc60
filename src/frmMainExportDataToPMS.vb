' Main window of the export tool. On load it reads the database IP and name from an XML file
' beside the executable and tries to connect with them. A successful connect saves both values
' back to the file and stores the connection in shared globals. The other buttons use those
' globals or open modal dialogs. The two connection text boxes and the transfer group box are
' never editable at the same time: while one side is open, the other is locked.
Imports POSMySQL
Imports ExportToPMSComancheSetting.GlobalVariable
Imports ExportToPMSComancheSetting.ExportDataUtilModule
Imports POSInventoryLinkToComanche.POSInventoryLinkToComanche
Imports POSMySQL.POSControl
Public Class frmMainExportDataToPMS

    Private Sub frmExportDatatoPMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ReadIPAndDBNameFromXMLFile()

        If DefaultDBName = "" Or DefaultIPAddress = "" Then
            Call EnableDataConnectionSettingControl(True)
            txtIPAddress.Select()
        Else
            ' This reads from the text boxes, so ReadIPAndDBNameFromXMLFile must run first to fill
            ' them. If the connection fails, the fields are unlocked so the user can correct them.
            If GetDefaultDBConnectionAndSaveToXML() = False Then
                Call EnableDataConnectionSettingControl(True)
                txtIPAddress.Select()
            End If
        End If
    End Sub


    ''' <summary>
    ''' True opens the connection fields for editing and disables grbTransferData. False locks the
    ''' fields and enables the transfer buttons.
    ''' </summary>
    Private Sub EnableDataConnectionSettingControl(ByVal setConnectDB As Boolean)
        txtIPAddress.ReadOnly = Not setConnectDB
        txtDatabaseName.ReadOnly = Not setConnectDB
        grbTransferData.Enabled = Not setConnectDB
    End Sub

    Private Sub xcmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The button works as a toggle. When the fields are locked, a click unlocks them. When they
    ''' are open, a click validates and connects, and the fields are relocked only if that succeeds.
    ''' </summary>
    Private Sub xcmdConnectDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdSetDatabase.Click
        If txtIPAddress.ReadOnly = True Then
            Call EnableDataConnectionSettingControl(True)
        Else
            If GetDefaultDBConnectionAndSaveToXML() = False Then Exit Sub

            Call EnableDataConnectionSettingControl(False)
        End If
    End Sub


    Private Sub ReadIPAndDBNameFromXMLFile()
        Dim objXml As New AMS.Profile.Xml
        ' The config path is the startup folder joined with XML_CONFIGFILE, the same path that
        ' GetDefaultDBConnectionAndSaveToXML writes to.
        objXml.Name = Application.StartupPath & System.IO.Path.DirectorySeparatorChar & XML_CONFIGFILE

        ' Each key is read in its own Try, so a failure reading the IP does not also clear the
        ' database name.
        Try
            DefaultIPAddress = Trim(objXml.GetValue(XML_DATABASESETTINGNODENAME, "DBIPAddress", ""))
        Catch ex As Exception
            DefaultIPAddress = ""
        End Try

        Try
            DefaultDBName = Trim(objXml.GetValue(XML_DATABASESETTINGNODENAME, "DBName", ""))
        Catch ex As Exception
            DefaultDBName = ""
        End Try

        If DefaultIPAddress = "" Then DefaultIPAddress = "localhost" 'set default ip
        If DefaultDBName = "" Then DefaultDBName = "promise" 'set default database name

        txtIPAddress.Text = DefaultIPAddress
        txtDatabaseName.Text = DefaultDBName
    End Sub
    Private Function GetDefaultDBConnectionAndSaveToXML() As Boolean
        Try
            If Trim(txtIPAddress.Text) = "" Then
                MessageBox.Show("กรุณาใส่ IP Address ก่อน", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtIPAddress.Select()
                Return False
            End If
            ' The globals are updated before the connection is tried, so after a failure they hold
            ' the values that failed.
            DefaultIPAddress = txtIPAddress.Text

            If Trim(txtDatabaseName.Text) = "" Then
                MessageBox.Show("กรุณาใส่ Database Name ก่อน", "Invalid Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDatabaseName.Select()
                Return False
            End If
            DefaultDBName = txtDatabaseName.Text

            DefaultConn = DefaultDBUtil.EstablishConnection(DefaultIPAddress, DefaultDBName)

            ' The settings are written only after EstablishConnection returns without throwing, so
            ' a failed connect leaves the file unchanged.
            Dim myXML As New AMS.Profile.Xml
            Dim filename As String = Application.StartupPath & System.IO.Path.DirectorySeparatorChar & XML_CONFIGFILE
            myXML.Name = filename
            myXML.SetValue(XML_DATABASESETTINGNODENAME, "DBIPAddress", DefaultIPAddress)
            myXML.SetValue(XML_DATABASESETTINGNODENAME, "DBName", DefaultDBName)
            ' An exception raised here is also caught below, so the method returns False even
            ' though the XML has already been saved.
            Call TryToConnectToCMCDatabase()
            Return True
        Catch ex As Exception
            MessageBox.Show("Can not establish database connection." & ex.ToString, "Can not Establish connection", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub xcmdExportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdExportData.Click
        Dim ExportData As New frmExportSaleTransaction
        ExportData.ShowDialog()
    End Sub

    ''' <summary>
    ''' Pressing Enter here clicks the set-database button. If the fields are open, that validates
    ''' and connects.
    ''' </summary>
    Private Sub txtDatabaseName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDatabaseName.KeyPress
        Select Case e.KeyChar
            Case ChrW(13)
                xcmdSetDatabase.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Pressing Enter moves focus to the database name, so pressing Enter twice from the IP box
    ''' submits both fields.
    ''' </summary>
    Private Sub txtIPAddress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIPAddress.KeyPress
        Select Case e.KeyChar
            Case ChrW(13)
                txtDatabaseName.Select()
        End Select
    End Sub

    ''' <summary>
    ''' Like the other mapping and export buttons, this builds a fresh form and shows it modally, so
    ''' the main window is blocked until the dialog closes.
    ''' </summary>
    Private Sub xcmdPMSSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdPMSSetting.Click
        Dim PMSSetting As New frmPMSConfigSetting
        PMSSetting.ShowDialog()
    End Sub

    Private Sub xcmdPMSShiftMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdPMSShiftMapping.Click
        Dim PMSShiftMapping As New frmListShiftMapping
        PMSShiftMapping.ShowDialog()
    End Sub

    Private Sub xcmdPMSProductMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdPMSProductMapping.Click
        Dim PMSProductMapping As New frmListProductGroupMapping
        PMSProductMapping.ShowDialog()
    End Sub

    Private Sub xcmdPMSPaymentMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdPMSPaymentMapping.Click
        Dim PMSPaymentMapping As New frmListPaymentMapping
        PMSPaymentMapping.ShowDialog()
    End Sub

    Private Sub xcmdPMSMaterialMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdPMSMaterialMapping.Click
        Dim PMSMaterialMapping As New frmListMaterialMapping
        PMSMaterialMapping.ShowDialog()
    End Sub

    Private Sub xcmdSyncVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdSyncVendor.Click
        Dim ErrText As String = ""
        ' Uses the shared DefaultDBUtil and DefaultConn set by the last successful connect.
        ' ErrText is shown only when the call returns False.
        If Vendor_SyncDataFromComancheDBToPOSDB(DefaultDBUtil, DefaultConn, 1, ErrText) = False Then
            MessageBox.Show("Error when Sync Vendor : " & ErrText, "Error !!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub xcmdPMSInventoryStoreMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdPMSInventoryStoreMapping.Click
        Dim PMSInventoryStoreMapping As New frmInventoryStoreMaterialMapping
        PMSInventoryStoreMapping.ShowDialog()
    End Sub

    Private Sub xcmdExportDocumentToAP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdExportDocumentToAP.Click
        Dim ExportDocumentToAP As New frmExportDocumenttoAP
        ExportDocumentToAP.ShowDialog()
    End Sub

    Private Sub xcmdGLAccountMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdGLAccountMapping.Click
        Dim GLAccountMapping As New frmGLAccountMaterialMapping
        GLAccountMapping.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each click creates a new dialog instance, so no state is kept in the form between openings.
    ''' </summary>
    Private Sub xcmdExportActualUseToGL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdExportActualUseToGL.Click
        Dim ExportActualUseToGL As New frmExportActualUseToGL
        ExportActualUseToGL.ShowDialog()
    End Sub
End Class
