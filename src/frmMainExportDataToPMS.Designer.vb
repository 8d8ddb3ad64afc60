<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainExportDataToPMS
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainExportDataToPMS))
        Me.grbDatabaseConnection = New System.Windows.Forms.GroupBox
        Me.lblDBName = New System.Windows.Forms.Label
        Me.lblIPAddress = New System.Windows.Forms.Label
        Me.txtDatabaseName = New System.Windows.Forms.TextBox
        Me.txtIPAddress = New System.Windows.Forms.TextBox
        Me.xcmdSetDatabase = New MyXPButton.MyXPButton
        Me.xcmdExit = New MyXPButton.MyXPButton
        Me.xcmdExportData = New MyXPButton.MyXPButton
        Me.grbTransferData = New System.Windows.Forms.GroupBox
        Me.grbExportData = New System.Windows.Forms.GroupBox
        Me.xcmdExportActualUseToGL = New MyXPButton.MyXPButton
        Me.xcmdExportDocumentToAP = New MyXPButton.MyXPButton
        Me.grbInventorySetting = New System.Windows.Forms.GroupBox
        Me.xcmdGLAccountMapping = New MyXPButton.MyXPButton
        Me.xcmdPMSInventoryStoreMapping = New MyXPButton.MyXPButton
        Me.xcmdSyncVendor = New MyXPButton.MyXPButton
        Me.xcmdPMSMaterialMapping = New MyXPButton.MyXPButton
        Me.xcmdPMSShiftMapping = New MyXPButton.MyXPButton
        Me.xcmdPMSPaymentMapping = New MyXPButton.MyXPButton
        Me.xcmdPMSSetting = New MyXPButton.MyXPButton
        Me.xcmdPMSProductMapping = New MyXPButton.MyXPButton
        Me.grbDatabaseConnection.SuspendLayout()
        Me.grbTransferData.SuspendLayout()
        Me.grbExportData.SuspendLayout()
        Me.grbInventorySetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbDatabaseConnection
        '
        Me.grbDatabaseConnection.Controls.Add(Me.lblDBName)
        Me.grbDatabaseConnection.Controls.Add(Me.lblIPAddress)
        Me.grbDatabaseConnection.Controls.Add(Me.txtDatabaseName)
        Me.grbDatabaseConnection.Controls.Add(Me.txtIPAddress)
        Me.grbDatabaseConnection.Controls.Add(Me.xcmdSetDatabase)
        Me.grbDatabaseConnection.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.grbDatabaseConnection.ForeColor = System.Drawing.Color.Navy
        Me.grbDatabaseConnection.Location = New System.Drawing.Point(8, 8)
        Me.grbDatabaseConnection.Name = "grbDatabaseConnection"
        Me.grbDatabaseConnection.Size = New System.Drawing.Size(515, 90)
        Me.grbDatabaseConnection.TabIndex = 0
        Me.grbDatabaseConnection.TabStop = False
        Me.grbDatabaseConnection.Text = "Database Connection"
        '
        'lblDBName
        '
        Me.lblDBName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDBName.Location = New System.Drawing.Point(16, 56)
        Me.lblDBName.Name = "lblDBName"
        Me.lblDBName.Size = New System.Drawing.Size(128, 24)
        Me.lblDBName.TabIndex = 23
        Me.lblDBName.Text = "Database Name"
        '
        'lblIPAddress
        '
        Me.lblIPAddress.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblIPAddress.Location = New System.Drawing.Point(16, 24)
        Me.lblIPAddress.Name = "lblIPAddress"
        Me.lblIPAddress.Size = New System.Drawing.Size(128, 24)
        Me.lblIPAddress.TabIndex = 20
        Me.lblIPAddress.Text = "IP Address"
        '
        'txtDatabaseName
        '
        Me.txtDatabaseName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDatabaseName.Location = New System.Drawing.Point(144, 56)
        Me.txtDatabaseName.Name = "txtDatabaseName"
        Me.txtDatabaseName.ReadOnly = True
        Me.txtDatabaseName.Size = New System.Drawing.Size(184, 23)
        Me.txtDatabaseName.TabIndex = 1
        '
        'txtIPAddress
        '
        Me.txtIPAddress.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtIPAddress.Location = New System.Drawing.Point(144, 24)
        Me.txtIPAddress.Name = "txtIPAddress"
        Me.txtIPAddress.ReadOnly = True
        Me.txtIPAddress.Size = New System.Drawing.Size(184, 23)
        Me.txtIPAddress.TabIndex = 0
        '
        'xcmdSetDatabase
        '
        Me.xcmdSetDatabase.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdSetDatabase.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdSetDatabase.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdSetDatabase.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdSetDatabase.ButtonColorB = System.Drawing.Color.FromArgb(240, 240, 234)
        Me.xcmdSetDatabase.Image = CType(resources.GetObject("xcmdSetDatabase.Image"), System.Drawing.Image)
        Me.xcmdSetDatabase.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xcmdSetDatabase.Location = New System.Drawing.Point(345, 32)
        Me.xcmdSetDatabase.Name = "xcmdSetDatabase"
        Me.xcmdSetDatabase.Size = New System.Drawing.Size(143, 48)
        Me.xcmdSetDatabase.TabIndex = 2
        Me.xcmdSetDatabase.Text = "Set Database"
        '
        'xcmdExit
        '
        Me.xcmdExit.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdExit.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdExit.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdExit.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdExit.ButtonColorB = System.Drawing.Color.FromArgb(240, 240, 234)
        Me.xcmdExit.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xcmdExit.ForeColor = System.Drawing.Color.Navy
        Me.xcmdExit.Image = CType(resources.GetObject("xcmdExit.Image"), System.Drawing.Image)
        Me.xcmdExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xcmdExit.Location = New System.Drawing.Point(278, 546)
        Me.xcmdExit.Name = "xcmdExit"
        Me.xcmdExit.Size = New System.Drawing.Size(234, 58)
        Me.xcmdExit.TabIndex = 2
        Me.xcmdExit.Text = "Exit"
        '
        'xcmdExportData
        '
        Me.xcmdExportData.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdExportData.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdExportData.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdExportData.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdExportData.ButtonColorB = System.Drawing.Color.FromArgb(240, 240, 234)
        Me.xcmdExportData.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xcmdExportData.ForeColor = System.Drawing.Color.Navy
        Me.xcmdExportData.Image = CType(resources.GetObject("xcmdExportData.Image"), System.Drawing.Image)
        Me.xcmdExportData.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xcmdExportData.Location = New System.Drawing.Point(9, 22)
        Me.xcmdExportData.Name = "xcmdExportData"
        Me.xcmdExportData.Size = New System.Drawing.Size(217, 56)
        Me.xcmdExportData.TabIndex = 4
        Me.xcmdExportData.Text = "Export Sale Data"
        '
        'grbTransferData
        '
        Me.grbTransferData.Controls.Add(Me.grbExportData)
        Me.grbTransferData.Controls.Add(Me.grbInventorySetting)
        Me.grbTransferData.Controls.Add(Me.xcmdPMSShiftMapping)
        Me.grbTransferData.Controls.Add(Me.xcmdPMSPaymentMapping)
        Me.grbTransferData.Controls.Add(Me.xcmdPMSSetting)
        Me.grbTransferData.Controls.Add(Me.xcmdPMSProductMapping)
        Me.grbTransferData.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.grbTransferData.ForeColor = System.Drawing.Color.Navy
        Me.grbTransferData.Location = New System.Drawing.Point(8, 104)
        Me.grbTransferData.Name = "grbTransferData"
        Me.grbTransferData.Size = New System.Drawing.Size(775, 420)
        Me.grbTransferData.TabIndex = 1
        Me.grbTransferData.TabStop = False
        Me.grbTransferData.Text = "Export Data To Comanche"
        '
        'grbExportData
        '
        Me.grbExportData.Controls.Add(Me.xcmdExportActualUseToGL)
        Me.grbExportData.Controls.Add(Me.xcmdExportDocumentToAP)
        Me.grbExportData.Controls.Add(Me.xcmdExportData)
        Me.grbExportData.ForeColor = System.Drawing.Color.Navy
        Me.grbExportData.Location = New System.Drawing.Point(12, 310)
        Me.grbExportData.Name = "grbExportData"
        Me.grbExportData.Size = New System.Drawing.Size(751, 95)
        Me.grbExportData.TabIndex = 6
        Me.grbExportData.TabStop = False
        Me.grbExportData.Text = "Export Data"
        '
        'xcmdExportActualUseToGL
        '
        Me.xcmdExportActualUseToGL.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdExportActualUseToGL.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdExportActualUseToGL.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdExportActualUseToGL.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdExportActualUseToGL.ButtonColorB = System.Drawing.Color.FromArgb(240, 240, 234)
        Me.xcmdExportActualUseToGL.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xcmdExportActualUseToGL.ForeColor = System.Drawing.Color.Navy
        Me.xcmdExportActualUseToGL.Image = CType(resources.GetObject("xcmdExportActualUseToGL.Image"), System.Drawing.Image)
        Me.xcmdExportActualUseToGL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xcmdExportActualUseToGL.Location = New System.Drawing.Point(509, 22)
        Me.xcmdExportActualUseToGL.Name = "xcmdExportActualUseToGL"
        Me.xcmdExportActualUseToGL.Size = New System.Drawing.Size(217, 56)
        Me.xcmdExportActualUseToGL.TabIndex = 6
        Me.xcmdExportActualUseToGL.Text = "Export Actual Use To GL"
        '
        'xcmdExportDocumentToAP
        '
        Me.xcmdExportDocumentToAP.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdExportDocumentToAP.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdExportDocumentToAP.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdExportDocumentToAP.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdExportDocumentToAP.ButtonColorB = System.Drawing.Color.FromArgb(240, 240, 234)
        Me.xcmdExportDocumentToAP.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xcmdExportDocumentToAP.ForeColor = System.Drawing.Color.Navy
        Me.xcmdExportDocumentToAP.Image = CType(resources.GetObject("xcmdExportDocumentToAP.Image"), System.Drawing.Image)
        Me.xcmdExportDocumentToAP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xcmdExportDocumentToAP.Location = New System.Drawing.Point(259, 22)
        Me.xcmdExportDocumentToAP.Name = "xcmdExportDocumentToAP"
        Me.xcmdExportDocumentToAP.Size = New System.Drawing.Size(217, 56)
        Me.xcmdExportDocumentToAP.TabIndex = 5
        Me.xcmdExportDocumentToAP.Text = "Export Document To AP"
        '
        'grbInventorySetting
        '
        Me.grbInventorySetting.Controls.Add(Me.xcmdGLAccountMapping)
        Me.grbInventorySetting.Controls.Add(Me.xcmdPMSInventoryStoreMapping)
        Me.grbInventorySetting.Controls.Add(Me.xcmdSyncVendor)
        Me.grbInventorySetting.Controls.Add(Me.xcmdPMSMaterialMapping)
        Me.grbInventorySetting.ForeColor = System.Drawing.Color.Navy
        Me.grbInventorySetting.Location = New System.Drawing.Point(6, 156)
        Me.grbInventorySetting.Name = "grbInventorySetting"
        Me.grbInventorySetting.Size = New System.Drawing.Size(757, 148)
        Me.grbInventorySetting.TabIndex = 5
        Me.grbInventorySetting.TabStop = False
        Me.grbInventorySetting.Text = "Inventory Setting"
        '
        'xcmdGLAccountMapping
        '
        Me.xcmdGLAccountMapping.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdGLAccountMapping.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdGLAccountMapping.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdGLAccountMapping.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdGLAccountMapping.ButtonColorB = System.Drawing.Color.FromArgb(240, 240, 234)
        Me.xcmdGLAccountMapping.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xcmdGLAccountMapping.ForeColor = System.Drawing.Color.Navy
        Me.xcmdGLAccountMapping.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xcmdGLAccountMapping.Location = New System.Drawing.Point(515, 22)
        Me.xcmdGLAccountMapping.Name = "xcmdGLAccountMapping"
        Me.xcmdGLAccountMapping.Size = New System.Drawing.Size(217, 56)
        Me.xcmdGLAccountMapping.TabIndex = 7
        Me.xcmdGLAccountMapping.Text = "GL Account Mapping"
        '
        'xcmdPMSInventoryStoreMapping
        '
        Me.xcmdPMSInventoryStoreMapping.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdPMSInventoryStoreMapping.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdPMSInventoryStoreMapping.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdPMSInventoryStoreMapping.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdPMSInventoryStoreMapping.ButtonColorB = System.Drawing.Color.FromArgb(240, 240, 234)
        Me.xcmdPMSInventoryStoreMapping.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xcmdPMSInventoryStoreMapping.ForeColor = System.Drawing.Color.Navy
        Me.xcmdPMSInventoryStoreMapping.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xcmdPMSInventoryStoreMapping.Location = New System.Drawing.Point(15, 22)
        Me.xcmdPMSInventoryStoreMapping.Name = "xcmdPMSInventoryStoreMapping"
        Me.xcmdPMSInventoryStoreMapping.Size = New System.Drawing.Size(217, 56)
        Me.xcmdPMSInventoryStoreMapping.TabIndex = 6
        Me.xcmdPMSInventoryStoreMapping.Text = "Inventory Mapping"
        '
        'xcmdSyncVendor
        '
        Me.xcmdSyncVendor.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdSyncVendor.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdSyncVendor.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdSyncVendor.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdSyncVendor.ButtonColorB = System.Drawing.Color.FromArgb(240, 240, 234)
        Me.xcmdSyncVendor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xcmdSyncVendor.ForeColor = System.Drawing.Color.Navy
        Me.xcmdSyncVendor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xcmdSyncVendor.Location = New System.Drawing.Point(15, 84)
        Me.xcmdSyncVendor.Name = "xcmdSyncVendor"
        Me.xcmdSyncVendor.Size = New System.Drawing.Size(217, 56)
        Me.xcmdSyncVendor.TabIndex = 5
        Me.xcmdSyncVendor.Text = "Sync. Vendor"
        '
        'xcmdPMSMaterialMapping
        '
        Me.xcmdPMSMaterialMapping.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdPMSMaterialMapping.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdPMSMaterialMapping.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdPMSMaterialMapping.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdPMSMaterialMapping.ButtonColorB = System.Drawing.Color.FromArgb(240, 240, 234)
        Me.xcmdPMSMaterialMapping.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xcmdPMSMaterialMapping.ForeColor = System.Drawing.Color.Navy
        Me.xcmdPMSMaterialMapping.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xcmdPMSMaterialMapping.Location = New System.Drawing.Point(265, 22)
        Me.xcmdPMSMaterialMapping.Name = "xcmdPMSMaterialMapping"
        Me.xcmdPMSMaterialMapping.Size = New System.Drawing.Size(217, 56)
        Me.xcmdPMSMaterialMapping.TabIndex = 4
        Me.xcmdPMSMaterialMapping.Text = "Material Mapping"
        '
        'xcmdPMSShiftMapping
        '
        Me.xcmdPMSShiftMapping.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdPMSShiftMapping.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdPMSShiftMapping.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdPMSShiftMapping.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdPMSShiftMapping.ButtonColorB = System.Drawing.Color.FromArgb(240, 240, 234)
        Me.xcmdPMSShiftMapping.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xcmdPMSShiftMapping.ForeColor = System.Drawing.Color.Navy
        Me.xcmdPMSShiftMapping.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xcmdPMSShiftMapping.Location = New System.Drawing.Point(271, 32)
        Me.xcmdPMSShiftMapping.Name = "xcmdPMSShiftMapping"
        Me.xcmdPMSShiftMapping.Size = New System.Drawing.Size(217, 56)
        Me.xcmdPMSShiftMapping.TabIndex = 1
        Me.xcmdPMSShiftMapping.Text = "Outlet && Shift Mapping"
        '
        'xcmdPMSPaymentMapping
        '
        Me.xcmdPMSPaymentMapping.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdPMSPaymentMapping.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdPMSPaymentMapping.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdPMSPaymentMapping.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdPMSPaymentMapping.ButtonColorB = System.Drawing.Color.FromArgb(240, 240, 234)
        Me.xcmdPMSPaymentMapping.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xcmdPMSPaymentMapping.ForeColor = System.Drawing.Color.Navy
        Me.xcmdPMSPaymentMapping.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xcmdPMSPaymentMapping.Location = New System.Drawing.Point(19, 94)
        Me.xcmdPMSPaymentMapping.Name = "xcmdPMSPaymentMapping"
        Me.xcmdPMSPaymentMapping.Size = New System.Drawing.Size(217, 56)
        Me.xcmdPMSPaymentMapping.TabIndex = 2
        Me.xcmdPMSPaymentMapping.Text = "Payment Mapping"
        '
        'xcmdPMSSetting
        '
        Me.xcmdPMSSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdPMSSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdPMSSetting.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdPMSSetting.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdPMSSetting.ButtonColorB = System.Drawing.Color.FromArgb(240, 240, 234)
        Me.xcmdPMSSetting.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xcmdPMSSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdPMSSetting.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xcmdPMSSetting.Location = New System.Drawing.Point(19, 32)
        Me.xcmdPMSSetting.Name = "xcmdPMSSetting"
        Me.xcmdPMSSetting.Size = New System.Drawing.Size(217, 56)
        Me.xcmdPMSSetting.TabIndex = 0
        Me.xcmdPMSSetting.Text = "Set PMS Config"
        '
        'xcmdPMSProductMapping
        '
        Me.xcmdPMSProductMapping.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdPMSProductMapping.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdPMSProductMapping.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdPMSProductMapping.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdPMSProductMapping.ButtonColorB = System.Drawing.Color.FromArgb(240, 240, 234)
        Me.xcmdPMSProductMapping.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xcmdPMSProductMapping.ForeColor = System.Drawing.Color.Navy
        Me.xcmdPMSProductMapping.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xcmdPMSProductMapping.Location = New System.Drawing.Point(521, 32)
        Me.xcmdPMSProductMapping.Name = "xcmdPMSProductMapping"
        Me.xcmdPMSProductMapping.Size = New System.Drawing.Size(217, 56)
        Me.xcmdPMSProductMapping.TabIndex = 3
        Me.xcmdPMSProductMapping.Text = "Product Mapping"
        '
        'frmMainExportDataToPMS
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(791, 616)
        Me.Controls.Add(Me.grbTransferData)
        Me.Controls.Add(Me.xcmdExit)
        Me.Controls.Add(Me.grbDatabaseConnection)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMainExportDataToPMS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export Data To Comanche  Setting"
        Me.grbDatabaseConnection.ResumeLayout(False)
        Me.grbDatabaseConnection.PerformLayout()
        Me.grbTransferData.ResumeLayout(False)
        Me.grbExportData.ResumeLayout(False)
        Me.grbInventorySetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblIPAddress As System.Windows.Forms.Label
    Friend WithEvents txtDatabaseName As System.Windows.Forms.TextBox
    Friend WithEvents txtIPAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblDBName As System.Windows.Forms.Label
    Friend WithEvents xcmdExit As MyXPButton.MyXPButton
    Friend WithEvents grbDatabaseConnection As System.Windows.Forms.GroupBox
    Friend WithEvents xcmdExportData As MyXPButton.MyXPButton
    Friend WithEvents grbTransferData As System.Windows.Forms.GroupBox
    Friend WithEvents xcmdPMSProductMapping As MyXPButton.MyXPButton
    Friend WithEvents xcmdPMSSetting As MyXPButton.MyXPButton
    Friend WithEvents xcmdPMSPaymentMapping As MyXPButton.MyXPButton
    Friend WithEvents xcmdPMSShiftMapping As MyXPButton.MyXPButton
    Friend WithEvents grbExportData As System.Windows.Forms.GroupBox
    Friend WithEvents grbInventorySetting As System.Windows.Forms.GroupBox
    Friend WithEvents xcmdPMSMaterialMapping As MyXPButton.MyXPButton
    Friend WithEvents xcmdSyncVendor As MyXPButton.MyXPButton
    Friend WithEvents xcmdPMSInventoryStoreMapping As MyXPButton.MyXPButton
    Friend WithEvents xcmdExportDocumentToAP As MyXPButton.MyXPButton
    Friend WithEvents xcmdGLAccountMapping As MyXPButton.MyXPButton
    Friend WithEvents xcmdExportActualUseToGL As MyXPButton.MyXPButton
    Friend WithEvents xcmdSetDatabase As MyXPButton.MyXPButton
End Class
