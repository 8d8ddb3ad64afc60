<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPMSConfigSetting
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblIPAddress = New System.Windows.Forms.Label()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.cmdClose = New MyXPButton.MyXPButton()
        Me.cmdSubmit = New MyXPButton.MyXPButton()
        Me.lblDBName = New System.Windows.Forms.Label()
        Me.txtIPAddress = New System.Windows.Forms.TextBox()
        Me.txtDBName = New System.Windows.Forms.TextBox()
        Me.pnlHeader = New ExtendedDotNET.Controls.Panels.Panel()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.txtQtyFormat = New System.Windows.Forms.TextBox()
        Me.lblQtyFormat = New System.Windows.Forms.Label()
        Me.txtPriceFormat = New System.Windows.Forms.TextBox()
        Me.lblPriceFormat = New System.Windows.Forms.Label()
        Me.txtTimeFormat = New System.Windows.Forms.TextBox()
        Me.txtDateFormat = New System.Windows.Forms.TextBox()
        Me.lblTimeFormat = New System.Windows.Forms.Label()
        Me.lblDateFormat = New System.Windows.Forms.Label()
        Me.grbDataSetting = New System.Windows.Forms.GroupBox()
        Me.xcmdAPIURLSetting = New MyXPButton.MyXPButton()
        Me.cboSendSaleToType = New System.Windows.Forms.ComboBox()
        Me.chkCheckHotelDate = New System.Windows.Forms.CheckBox()
        Me.xcmdSetExportUsageStock = New MyXPButton.MyXPButton()
        Me.chkSendVoidTransaction = New System.Windows.Forms.CheckBox()
        Me.cboUseTimeForShift = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xcmdSaveSaleDBSetting = New MyXPButton.MyXPButton()
        Me.grbSaleToAPI = New System.Windows.Forms.GroupBox()
        Me.txtAPIApplicationID = New System.Windows.Forms.TextBox()
        Me.lblAPIApplicationID = New System.Windows.Forms.Label()
        Me.txtAPIToken = New System.Windows.Forms.TextBox()
        Me.lblAPIToken = New System.Windows.Forms.Label()
        Me.txtAPIURLAddress = New System.Windows.Forms.TextBox()
        Me.lblAPIURLAddress = New System.Windows.Forms.Label()
        Me.grbSaleDirectToDatabase = New System.Windows.Forms.GroupBox()
        Me.lblPortNo = New System.Windows.Forms.Label()
        Me.txtPortNo = New System.Windows.Forms.TextBox()
        Me.grbFormatSetting = New System.Windows.Forms.GroupBox()
        Me.tbcDatabaseSetting = New System.Windows.Forms.TabControl()
        Me.tbpSaleDatabase = New System.Windows.Forms.TabPage()
        Me.tbpAPDatabase = New System.Windows.Forms.TabPage()
        Me.grbAPDBSetting = New System.Windows.Forms.GroupBox()
        Me.xcmdAPSetExportDocument = New MyXPButton.MyXPButton()
        Me.lblAPExportDocumentType = New System.Windows.Forms.Label()
        Me.txtAPExportDocumentType = New System.Windows.Forms.TextBox()
        Me.xcmdSaveAPDBSetting = New MyXPButton.MyXPButton()
        Me.lblAPPortNo = New System.Windows.Forms.Label()
        Me.txtAPPortNo = New System.Windows.Forms.TextBox()
        Me.txtAPIPAddress = New System.Windows.Forms.TextBox()
        Me.lblAPIPAddress = New System.Windows.Forms.Label()
        Me.lblAPDBName = New System.Windows.Forms.Label()
        Me.txtAPDBName = New System.Windows.Forms.TextBox()
        Me.lblAPUserName = New System.Windows.Forms.Label()
        Me.lblAPPassword = New System.Windows.Forms.Label()
        Me.txtAPUserName = New System.Windows.Forms.TextBox()
        Me.txtAPPassword = New System.Windows.Forms.TextBox()
        Me.tbpGLDatabase = New System.Windows.Forms.TabPage()
        Me.grbGLDBSetting = New System.Windows.Forms.GroupBox()
        Me.xcmdSaveGLDBSetting = New MyXPButton.MyXPButton()
        Me.lblGLPortNo = New System.Windows.Forms.Label()
        Me.txtGLPortNo = New System.Windows.Forms.TextBox()
        Me.txtGLIPAddress = New System.Windows.Forms.TextBox()
        Me.lblGLIPAddress = New System.Windows.Forms.Label()
        Me.lblGLDBName = New System.Windows.Forms.Label()
        Me.txtGLDBName = New System.Windows.Forms.TextBox()
        Me.lblGLUserName = New System.Windows.Forms.Label()
        Me.lblGLPassword = New System.Windows.Forms.Label()
        Me.txtGLUserName = New System.Windows.Forms.TextBox()
        Me.txtGLPassword = New System.Windows.Forms.TextBox()
        Me.tbpARDatabase = New System.Windows.Forms.TabPage()
        Me.grbARDBSetting = New System.Windows.Forms.GroupBox()
        Me.chkIsExportToAR = New System.Windows.Forms.CheckBox()
        Me.grbARDatabaseConnection = New System.Windows.Forms.GroupBox()
        Me.lblARPortNo = New System.Windows.Forms.Label()
        Me.txtARPortNo = New System.Windows.Forms.TextBox()
        Me.txtARIPAddress = New System.Windows.Forms.TextBox()
        Me.lblARIPAddress = New System.Windows.Forms.Label()
        Me.lblARDBName = New System.Windows.Forms.Label()
        Me.txtARDBName = New System.Windows.Forms.TextBox()
        Me.lblARUserName = New System.Windows.Forms.Label()
        Me.lblARPassword = New System.Windows.Forms.Label()
        Me.txtARUserName = New System.Windows.Forms.TextBox()
        Me.txtARPassword = New System.Windows.Forms.TextBox()
        Me.xcmdSaveARDBSetting = New MyXPButton.MyXPButton()
        Me.pnlHeader.SuspendLayout()
        Me.grbDataSetting.SuspendLayout()
        Me.grbSaleToAPI.SuspendLayout()
        Me.grbSaleDirectToDatabase.SuspendLayout()
        Me.grbFormatSetting.SuspendLayout()
        Me.tbcDatabaseSetting.SuspendLayout()
        Me.tbpSaleDatabase.SuspendLayout()
        Me.tbpAPDatabase.SuspendLayout()
        Me.grbAPDBSetting.SuspendLayout()
        Me.tbpGLDatabase.SuspendLayout()
        Me.grbGLDBSetting.SuspendLayout()
        Me.tbpARDatabase.SuspendLayout()
        Me.grbARDBSetting.SuspendLayout()
        Me.grbARDatabaseConnection.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblIPAddress
        '
        Me.lblIPAddress.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblIPAddress.ForeColor = System.Drawing.Color.Navy
        Me.lblIPAddress.Location = New System.Drawing.Point(14, 17)
        Me.lblIPAddress.Name = "lblIPAddress"
        Me.lblIPAddress.Size = New System.Drawing.Size(119, 24)
        Me.lblIPAddress.TabIndex = 11
        Me.lblIPAddress.Text = "IPAddress :"
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Browallia New", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Navy
        Me.lblHeader.Location = New System.Drawing.Point(12, 9)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(395, 38)
        Me.lblHeader.TabIndex = 3
        Me.lblHeader.Text = "Export Data To Comanche Config Setting"
        '
        'cmdClose
        '
        Me.cmdClose.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdClose.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdClose.BtnStyle = MyXPButton.emunType.XPStyle.Silver
        Me.cmdClose.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.cmdClose.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdClose.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.cmdClose.ForeColor = System.Drawing.Color.Navy
        Me.cmdClose.Location = New System.Drawing.Point(604, 9)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(144, 48)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdSubmit
        '
        Me.cmdSubmit.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSubmit.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSubmit.BtnStyle = MyXPButton.emunType.XPStyle.Silver
        Me.cmdSubmit.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.cmdSubmit.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdSubmit.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSubmit.ForeColor = System.Drawing.Color.Navy
        Me.cmdSubmit.Location = New System.Drawing.Point(172, 107)
        Me.cmdSubmit.Name = "cmdSubmit"
        Me.cmdSubmit.Size = New System.Drawing.Size(181, 48)
        Me.cmdSubmit.TabIndex = 4
        Me.cmdSubmit.Text = "Save Setting"
        Me.cmdSubmit.UseVisualStyleBackColor = True
        '
        'lblDBName
        '
        Me.lblDBName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblDBName.ForeColor = System.Drawing.Color.Navy
        Me.lblDBName.Location = New System.Drawing.Point(350, 17)
        Me.lblDBName.Name = "lblDBName"
        Me.lblDBName.Size = New System.Drawing.Size(143, 24)
        Me.lblDBName.TabIndex = 103
        Me.lblDBName.Text = "Database Name :"
        '
        'txtIPAddress
        '
        Me.txtIPAddress.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtIPAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIPAddress.Location = New System.Drawing.Point(151, 17)
        Me.txtIPAddress.MaxLength = 1000
        Me.txtIPAddress.Name = "txtIPAddress"
        Me.txtIPAddress.Size = New System.Drawing.Size(182, 26)
        Me.txtIPAddress.TabIndex = 0
        '
        'txtDBName
        '
        Me.txtDBName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDBName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDBName.Location = New System.Drawing.Point(499, 17)
        Me.txtDBName.MaxLength = 30
        Me.txtDBName.Name = "txtDBName"
        Me.txtDBName.Size = New System.Drawing.Size(181, 26)
        Me.txtDBName.TabIndex = 1
        '
        'pnlHeader
        '
        Me.pnlHeader.Border = True
        Me.pnlHeader.BorderColor = System.Drawing.Color.Gray
        Me.pnlHeader.BorderWidth = 1
        Me.pnlHeader.Caption = False
        Me.pnlHeader.CaptionBeginColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.pnlHeader.CaptionEndColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.pnlHeader.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.pnlHeader.CaptionHeight = 24
        Me.pnlHeader.CaptionText = "Panel"
        Me.pnlHeader.CaptionTextAlignment = System.Drawing.StringAlignment.Near
        Me.pnlHeader.CaptionTextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnlHeader.Controls.Add(Me.lblHeader)
        Me.pnlHeader.Controls.Add(Me.cmdClose)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.pnlHeader.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.pnlHeader.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlHeader.GradientStart = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlHeader.IconVisible = False
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.PanelIcon = Nothing
        Me.pnlHeader.Size = New System.Drawing.Size(760, 67)
        Me.pnlHeader.Style = ExtendedDotNET.Controls.BorderStyle.Fancy
        Me.pnlHeader.TabIndex = 2
        Me.pnlHeader.TextAntialias = True
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPassword.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPassword.Location = New System.Drawing.Point(499, 80)
        Me.txtPassword.MaxLength = 30
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(181, 26)
        Me.txtPassword.TabIndex = 4
        '
        'txtUserName
        '
        Me.txtUserName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtUserName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUserName.Location = New System.Drawing.Point(152, 81)
        Me.txtUserName.MaxLength = 30
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(181, 26)
        Me.txtUserName.TabIndex = 3
        '
        'lblPassword
        '
        Me.lblPassword.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblPassword.ForeColor = System.Drawing.Color.Navy
        Me.lblPassword.Location = New System.Drawing.Point(350, 81)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(143, 24)
        Me.lblPassword.TabIndex = 110
        Me.lblPassword.Text = "Password :"
        '
        'lblUserName
        '
        Me.lblUserName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserName.ForeColor = System.Drawing.Color.Navy
        Me.lblUserName.Location = New System.Drawing.Point(14, 81)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(119, 24)
        Me.lblUserName.TabIndex = 109
        Me.lblUserName.Text = "User Name :"
        '
        'txtQtyFormat
        '
        Me.txtQtyFormat.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.txtQtyFormat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtyFormat.Location = New System.Drawing.Point(172, 30)
        Me.txtQtyFormat.MaxLength = 20
        Me.txtQtyFormat.Name = "txtQtyFormat"
        Me.txtQtyFormat.Size = New System.Drawing.Size(181, 26)
        Me.txtQtyFormat.TabIndex = 0
        '
        'lblQtyFormat
        '
        Me.lblQtyFormat.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblQtyFormat.ForeColor = System.Drawing.Color.Navy
        Me.lblQtyFormat.Location = New System.Drawing.Point(12, 33)
        Me.lblQtyFormat.Name = "lblQtyFormat"
        Me.lblQtyFormat.Size = New System.Drawing.Size(156, 24)
        Me.lblQtyFormat.TabIndex = 114
        Me.lblQtyFormat.Text = "Qty. Format :"
        '
        'txtPriceFormat
        '
        Me.txtPriceFormat.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.txtPriceFormat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPriceFormat.Location = New System.Drawing.Point(515, 31)
        Me.txtPriceFormat.MaxLength = 20
        Me.txtPriceFormat.Name = "txtPriceFormat"
        Me.txtPriceFormat.Size = New System.Drawing.Size(181, 26)
        Me.txtPriceFormat.TabIndex = 1
        '
        'lblPriceFormat
        '
        Me.lblPriceFormat.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblPriceFormat.ForeColor = System.Drawing.Color.Navy
        Me.lblPriceFormat.Location = New System.Drawing.Point(366, 31)
        Me.lblPriceFormat.Name = "lblPriceFormat"
        Me.lblPriceFormat.Size = New System.Drawing.Size(136, 24)
        Me.lblPriceFormat.TabIndex = 117
        Me.lblPriceFormat.Text = "Price Format :"
        '
        'txtTimeFormat
        '
        Me.txtTimeFormat.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.txtTimeFormat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTimeFormat.Location = New System.Drawing.Point(515, 75)
        Me.txtTimeFormat.MaxLength = 20
        Me.txtTimeFormat.Name = "txtTimeFormat"
        Me.txtTimeFormat.Size = New System.Drawing.Size(181, 26)
        Me.txtTimeFormat.TabIndex = 3
        '
        'txtDateFormat
        '
        Me.txtDateFormat.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.txtDateFormat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateFormat.Location = New System.Drawing.Point(172, 75)
        Me.txtDateFormat.MaxLength = 20
        Me.txtDateFormat.Name = "txtDateFormat"
        Me.txtDateFormat.Size = New System.Drawing.Size(181, 26)
        Me.txtDateFormat.TabIndex = 2
        '
        'lblTimeFormat
        '
        Me.lblTimeFormat.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblTimeFormat.ForeColor = System.Drawing.Color.Navy
        Me.lblTimeFormat.Location = New System.Drawing.Point(366, 74)
        Me.lblTimeFormat.Name = "lblTimeFormat"
        Me.lblTimeFormat.Size = New System.Drawing.Size(136, 24)
        Me.lblTimeFormat.TabIndex = 122
        Me.lblTimeFormat.Text = "Time Format :"
        '
        'lblDateFormat
        '
        Me.lblDateFormat.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblDateFormat.ForeColor = System.Drawing.Color.Navy
        Me.lblDateFormat.Location = New System.Drawing.Point(12, 80)
        Me.lblDateFormat.Name = "lblDateFormat"
        Me.lblDateFormat.Size = New System.Drawing.Size(156, 24)
        Me.lblDateFormat.TabIndex = 121
        Me.lblDateFormat.Text = "Date Format :"
        '
        'grbDataSetting
        '
        Me.grbDataSetting.Controls.Add(Me.xcmdAPIURLSetting)
        Me.grbDataSetting.Controls.Add(Me.cboSendSaleToType)
        Me.grbDataSetting.Controls.Add(Me.chkCheckHotelDate)
        Me.grbDataSetting.Controls.Add(Me.xcmdSetExportUsageStock)
        Me.grbDataSetting.Controls.Add(Me.chkSendVoidTransaction)
        Me.grbDataSetting.Controls.Add(Me.cboUseTimeForShift)
        Me.grbDataSetting.Controls.Add(Me.Label1)
        Me.grbDataSetting.Controls.Add(Me.xcmdSaveSaleDBSetting)
        Me.grbDataSetting.Controls.Add(Me.grbSaleToAPI)
        Me.grbDataSetting.Controls.Add(Me.grbSaleDirectToDatabase)
        Me.grbDataSetting.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.grbDataSetting.ForeColor = System.Drawing.Color.Navy
        Me.grbDataSetting.Location = New System.Drawing.Point(6, 6)
        Me.grbDataSetting.Name = "grbDataSetting"
        Me.grbDataSetting.Size = New System.Drawing.Size(716, 283)
        Me.grbDataSetting.TabIndex = 0
        Me.grbDataSetting.TabStop = False
        '
        'xcmdAPIURLSetting
        '
        Me.xcmdAPIURLSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdAPIURLSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdAPIURLSetting.BtnStyle = MyXPButton.emunType.XPStyle.Silver
        Me.xcmdAPIURLSetting.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdAPIURLSetting.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdAPIURLSetting.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xcmdAPIURLSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdAPIURLSetting.Location = New System.Drawing.Point(352, 8)
        Me.xcmdAPIURLSetting.Name = "xcmdAPIURLSetting"
        Me.xcmdAPIURLSetting.Size = New System.Drawing.Size(132, 35)
        Me.xcmdAPIURLSetting.TabIndex = 119
        Me.xcmdAPIURLSetting.Text = "API URL Setting"
        Me.xcmdAPIURLSetting.UseVisualStyleBackColor = True
        '
        'cboSendSaleToType
        '
        Me.cboSendSaleToType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSendSaleToType.FormattingEnabled = True
        Me.cboSendSaleToType.Location = New System.Drawing.Point(13, 14)
        Me.cboSendSaleToType.Name = "cboSendSaleToType"
        Me.cboSendSaleToType.Size = New System.Drawing.Size(312, 24)
        Me.cboSendSaleToType.TabIndex = 0
        '
        'chkCheckHotelDate
        '
        Me.chkCheckHotelDate.AutoSize = True
        Me.chkCheckHotelDate.Location = New System.Drawing.Point(23, 202)
        Me.chkCheckHotelDate.Name = "chkCheckHotelDate"
        Me.chkCheckHotelDate.Size = New System.Drawing.Size(281, 20)
        Me.chkCheckHotelDate.TabIndex = 117
        Me.chkCheckHotelDate.Text = "Check Hotel Date When Send Sale Data"
        Me.chkCheckHotelDate.UseVisualStyleBackColor = True
        '
        'xcmdSetExportUsageStock
        '
        Me.xcmdSetExportUsageStock.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdSetExportUsageStock.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdSetExportUsageStock.BtnStyle = MyXPButton.emunType.XPStyle.Silver
        Me.xcmdSetExportUsageStock.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdSetExportUsageStock.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdSetExportUsageStock.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xcmdSetExportUsageStock.ForeColor = System.Drawing.Color.Navy
        Me.xcmdSetExportUsageStock.Location = New System.Drawing.Point(505, 224)
        Me.xcmdSetExportUsageStock.Name = "xcmdSetExportUsageStock"
        Me.xcmdSetExportUsageStock.Size = New System.Drawing.Size(182, 48)
        Me.xcmdSetExportUsageStock.TabIndex = 116
        Me.xcmdSetExportUsageStock.Text = "Set Export UsageStock"
        Me.xcmdSetExportUsageStock.UseVisualStyleBackColor = True
        '
        'chkSendVoidTransaction
        '
        Me.chkSendVoidTransaction.AutoSize = True
        Me.chkSendVoidTransaction.Location = New System.Drawing.Point(432, 173)
        Me.chkSendVoidTransaction.Name = "chkSendVoidTransaction"
        Me.chkSendVoidTransaction.Size = New System.Drawing.Size(171, 20)
        Me.chkSendVoidTransaction.TabIndex = 115
        Me.chkSendVoidTransaction.Text = "Send Void Transaction"
        Me.chkSendVoidTransaction.UseVisualStyleBackColor = True
        '
        'cboUseTimeForShift
        '
        Me.cboUseTimeForShift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUseTimeForShift.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.cboUseTimeForShift.FormattingEnabled = True
        Me.cboUseTimeForShift.Location = New System.Drawing.Point(272, 167)
        Me.cboUseTimeForShift.Name = "cboUseTimeForShift"
        Me.cboUseTimeForShift.Size = New System.Drawing.Size(144, 26)
        Me.cboUseTimeForShift.TabIndex = 114
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(20, 169)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 24)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "Use Time For Mapping Shift :"
        '
        'xcmdSaveSaleDBSetting
        '
        Me.xcmdSaveSaleDBSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdSaveSaleDBSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdSaveSaleDBSetting.BtnStyle = MyXPButton.emunType.XPStyle.Silver
        Me.xcmdSaveSaleDBSetting.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdSaveSaleDBSetting.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdSaveSaleDBSetting.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xcmdSaveSaleDBSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdSaveSaleDBSetting.Location = New System.Drawing.Point(157, 224)
        Me.xcmdSaveSaleDBSetting.Name = "xcmdSaveSaleDBSetting"
        Me.xcmdSaveSaleDBSetting.Size = New System.Drawing.Size(182, 48)
        Me.xcmdSaveSaleDBSetting.TabIndex = 5
        Me.xcmdSaveSaleDBSetting.Text = "Save DB Setting"
        Me.xcmdSaveSaleDBSetting.UseVisualStyleBackColor = True
        '
        'grbSaleToAPI
        '
        Me.grbSaleToAPI.Controls.Add(Me.txtAPIApplicationID)
        Me.grbSaleToAPI.Controls.Add(Me.lblAPIApplicationID)
        Me.grbSaleToAPI.Controls.Add(Me.txtAPIToken)
        Me.grbSaleToAPI.Controls.Add(Me.lblAPIToken)
        Me.grbSaleToAPI.Controls.Add(Me.txtAPIURLAddress)
        Me.grbSaleToAPI.Controls.Add(Me.lblAPIURLAddress)
        Me.grbSaleToAPI.Location = New System.Drawing.Point(12, 40)
        Me.grbSaleToAPI.Name = "grbSaleToAPI"
        Me.grbSaleToAPI.Size = New System.Drawing.Size(686, 120)
        Me.grbSaleToAPI.TabIndex = 1
        Me.grbSaleToAPI.TabStop = False
        '
        'txtAPIApplicationID
        '
        Me.txtAPIApplicationID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtAPIApplicationID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAPIApplicationID.Location = New System.Drawing.Point(189, 80)
        Me.txtAPIApplicationID.MaxLength = 1000
        Me.txtAPIApplicationID.Name = "txtAPIApplicationID"
        Me.txtAPIApplicationID.Size = New System.Drawing.Size(486, 26)
        Me.txtAPIApplicationID.TabIndex = 14
        '
        'lblAPIApplicationID
        '
        Me.lblAPIApplicationID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblAPIApplicationID.ForeColor = System.Drawing.Color.Navy
        Me.lblAPIApplicationID.Location = New System.Drawing.Point(8, 80)
        Me.lblAPIApplicationID.Name = "lblAPIApplicationID"
        Me.lblAPIApplicationID.Size = New System.Drawing.Size(175, 24)
        Me.lblAPIApplicationID.TabIndex = 15
        Me.lblAPIApplicationID.Text = "API Application ID :"
        '
        'txtAPIToken
        '
        Me.txtAPIToken.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtAPIToken.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAPIToken.Location = New System.Drawing.Point(189, 48)
        Me.txtAPIToken.MaxLength = 1000
        Me.txtAPIToken.Name = "txtAPIToken"
        Me.txtAPIToken.Size = New System.Drawing.Size(486, 26)
        Me.txtAPIToken.TabIndex = 12
        '
        'lblAPIToken
        '
        Me.lblAPIToken.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblAPIToken.ForeColor = System.Drawing.Color.Navy
        Me.lblAPIToken.Location = New System.Drawing.Point(8, 48)
        Me.lblAPIToken.Name = "lblAPIToken"
        Me.lblAPIToken.Size = New System.Drawing.Size(175, 24)
        Me.lblAPIToken.TabIndex = 13
        Me.lblAPIToken.Text = "API Authorization :"
        '
        'txtAPIURLAddress
        '
        Me.txtAPIURLAddress.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtAPIURLAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAPIURLAddress.Location = New System.Drawing.Point(189, 17)
        Me.txtAPIURLAddress.MaxLength = 1000
        Me.txtAPIURLAddress.Name = "txtAPIURLAddress"
        Me.txtAPIURLAddress.Size = New System.Drawing.Size(486, 26)
        Me.txtAPIURLAddress.TabIndex = 0
        '
        'lblAPIURLAddress
        '
        Me.lblAPIURLAddress.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblAPIURLAddress.ForeColor = System.Drawing.Color.Navy
        Me.lblAPIURLAddress.Location = New System.Drawing.Point(8, 17)
        Me.lblAPIURLAddress.Name = "lblAPIURLAddress"
        Me.lblAPIURLAddress.Size = New System.Drawing.Size(175, 24)
        Me.lblAPIURLAddress.TabIndex = 11
        Me.lblAPIURLAddress.Text = "API URL Address :"
        '
        'grbSaleDirectToDatabase
        '
        Me.grbSaleDirectToDatabase.Controls.Add(Me.txtIPAddress)
        Me.grbSaleDirectToDatabase.Controls.Add(Me.txtPassword)
        Me.grbSaleDirectToDatabase.Controls.Add(Me.txtUserName)
        Me.grbSaleDirectToDatabase.Controls.Add(Me.lblPassword)
        Me.grbSaleDirectToDatabase.Controls.Add(Me.lblUserName)
        Me.grbSaleDirectToDatabase.Controls.Add(Me.txtDBName)
        Me.grbSaleDirectToDatabase.Controls.Add(Me.lblDBName)
        Me.grbSaleDirectToDatabase.Controls.Add(Me.lblPortNo)
        Me.grbSaleDirectToDatabase.Controls.Add(Me.lblIPAddress)
        Me.grbSaleDirectToDatabase.Controls.Add(Me.txtPortNo)
        Me.grbSaleDirectToDatabase.Location = New System.Drawing.Point(12, 40)
        Me.grbSaleDirectToDatabase.Name = "grbSaleDirectToDatabase"
        Me.grbSaleDirectToDatabase.Size = New System.Drawing.Size(686, 111)
        Me.grbSaleDirectToDatabase.TabIndex = 118
        Me.grbSaleDirectToDatabase.TabStop = False
        '
        'lblPortNo
        '
        Me.lblPortNo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPortNo.ForeColor = System.Drawing.Color.Navy
        Me.lblPortNo.Location = New System.Drawing.Point(14, 49)
        Me.lblPortNo.Name = "lblPortNo"
        Me.lblPortNo.Size = New System.Drawing.Size(119, 24)
        Me.lblPortNo.TabIndex = 112
        Me.lblPortNo.Text = "Port No :"
        '
        'txtPortNo
        '
        Me.txtPortNo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPortNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPortNo.Location = New System.Drawing.Point(152, 49)
        Me.txtPortNo.MaxLength = 30
        Me.txtPortNo.Name = "txtPortNo"
        Me.txtPortNo.Size = New System.Drawing.Size(181, 26)
        Me.txtPortNo.TabIndex = 2
        '
        'grbFormatSetting
        '
        Me.grbFormatSetting.Controls.Add(Me.txtDateFormat)
        Me.grbFormatSetting.Controls.Add(Me.cmdSubmit)
        Me.grbFormatSetting.Controls.Add(Me.lblQtyFormat)
        Me.grbFormatSetting.Controls.Add(Me.txtTimeFormat)
        Me.grbFormatSetting.Controls.Add(Me.txtQtyFormat)
        Me.grbFormatSetting.Controls.Add(Me.lblTimeFormat)
        Me.grbFormatSetting.Controls.Add(Me.lblPriceFormat)
        Me.grbFormatSetting.Controls.Add(Me.lblDateFormat)
        Me.grbFormatSetting.Controls.Add(Me.txtPriceFormat)
        Me.grbFormatSetting.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.grbFormatSetting.ForeColor = System.Drawing.Color.Navy
        Me.grbFormatSetting.Location = New System.Drawing.Point(16, 398)
        Me.grbFormatSetting.Name = "grbFormatSetting"
        Me.grbFormatSetting.Size = New System.Drawing.Size(733, 164)
        Me.grbFormatSetting.TabIndex = 1
        Me.grbFormatSetting.TabStop = False
        Me.grbFormatSetting.Text = "Format Setting"
        '
        'tbcDatabaseSetting
        '
        Me.tbcDatabaseSetting.Controls.Add(Me.tbpSaleDatabase)
        Me.tbcDatabaseSetting.Controls.Add(Me.tbpAPDatabase)
        Me.tbcDatabaseSetting.Controls.Add(Me.tbpGLDatabase)
        Me.tbcDatabaseSetting.Controls.Add(Me.tbpARDatabase)
        Me.tbcDatabaseSetting.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.tbcDatabaseSetting.Location = New System.Drawing.Point(12, 73)
        Me.tbcDatabaseSetting.Name = "tbcDatabaseSetting"
        Me.tbcDatabaseSetting.SelectedIndex = 0
        Me.tbcDatabaseSetting.Size = New System.Drawing.Size(736, 322)
        Me.tbcDatabaseSetting.TabIndex = 0
        '
        'tbpSaleDatabase
        '
        Me.tbpSaleDatabase.BackColor = System.Drawing.Color.Lavender
        Me.tbpSaleDatabase.Controls.Add(Me.grbDataSetting)
        Me.tbpSaleDatabase.ForeColor = System.Drawing.Color.Navy
        Me.tbpSaleDatabase.Location = New System.Drawing.Point(4, 23)
        Me.tbpSaleDatabase.Name = "tbpSaleDatabase"
        Me.tbpSaleDatabase.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpSaleDatabase.Size = New System.Drawing.Size(728, 295)
        Me.tbpSaleDatabase.TabIndex = 0
        Me.tbpSaleDatabase.Text = "Sale Database Setting"
        '
        'tbpAPDatabase
        '
        Me.tbpAPDatabase.BackColor = System.Drawing.Color.Lavender
        Me.tbpAPDatabase.Controls.Add(Me.grbAPDBSetting)
        Me.tbpAPDatabase.ForeColor = System.Drawing.Color.Navy
        Me.tbpAPDatabase.Location = New System.Drawing.Point(4, 23)
        Me.tbpAPDatabase.Name = "tbpAPDatabase"
        Me.tbpAPDatabase.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpAPDatabase.Size = New System.Drawing.Size(728, 295)
        Me.tbpAPDatabase.TabIndex = 1
        Me.tbpAPDatabase.Text = "AP Database Setting"
        '
        'grbAPDBSetting
        '
        Me.grbAPDBSetting.Controls.Add(Me.xcmdAPSetExportDocument)
        Me.grbAPDBSetting.Controls.Add(Me.lblAPExportDocumentType)
        Me.grbAPDBSetting.Controls.Add(Me.txtAPExportDocumentType)
        Me.grbAPDBSetting.Controls.Add(Me.xcmdSaveAPDBSetting)
        Me.grbAPDBSetting.Controls.Add(Me.lblAPPortNo)
        Me.grbAPDBSetting.Controls.Add(Me.txtAPPortNo)
        Me.grbAPDBSetting.Controls.Add(Me.txtAPIPAddress)
        Me.grbAPDBSetting.Controls.Add(Me.lblAPIPAddress)
        Me.grbAPDBSetting.Controls.Add(Me.lblAPDBName)
        Me.grbAPDBSetting.Controls.Add(Me.txtAPDBName)
        Me.grbAPDBSetting.Controls.Add(Me.lblAPUserName)
        Me.grbAPDBSetting.Controls.Add(Me.lblAPPassword)
        Me.grbAPDBSetting.Controls.Add(Me.txtAPUserName)
        Me.grbAPDBSetting.Controls.Add(Me.txtAPPassword)
        Me.grbAPDBSetting.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.grbAPDBSetting.ForeColor = System.Drawing.Color.Navy
        Me.grbAPDBSetting.Location = New System.Drawing.Point(9, 6)
        Me.grbAPDBSetting.Name = "grbAPDBSetting"
        Me.grbAPDBSetting.Size = New System.Drawing.Size(704, 256)
        Me.grbAPDBSetting.TabIndex = 1
        Me.grbAPDBSetting.TabStop = False
        '
        'xcmdAPSetExportDocument
        '
        Me.xcmdAPSetExportDocument.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdAPSetExportDocument.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdAPSetExportDocument.BtnStyle = MyXPButton.emunType.XPStyle.Silver
        Me.xcmdAPSetExportDocument.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdAPSetExportDocument.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdAPSetExportDocument.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xcmdAPSetExportDocument.ForeColor = System.Drawing.Color.Navy
        Me.xcmdAPSetExportDocument.Location = New System.Drawing.Point(444, 130)
        Me.xcmdAPSetExportDocument.Name = "xcmdAPSetExportDocument"
        Me.xcmdAPSetExportDocument.Size = New System.Drawing.Size(74, 37)
        Me.xcmdAPSetExportDocument.TabIndex = 115
        Me.xcmdAPSetExportDocument.Text = "Set"
        Me.xcmdAPSetExportDocument.UseVisualStyleBackColor = True
        '
        'lblAPExportDocumentType
        '
        Me.lblAPExportDocumentType.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPExportDocumentType.ForeColor = System.Drawing.Color.Navy
        Me.lblAPExportDocumentType.Location = New System.Drawing.Point(19, 141)
        Me.lblAPExportDocumentType.Name = "lblAPExportDocumentType"
        Me.lblAPExportDocumentType.Size = New System.Drawing.Size(253, 24)
        Me.lblAPExportDocumentType.TabIndex = 114
        Me.lblAPExportDocumentType.Text = "Export DocumentType To AP :"
        '
        'txtAPExportDocumentType
        '
        Me.txtAPExportDocumentType.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtAPExportDocumentType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAPExportDocumentType.Location = New System.Drawing.Point(278, 138)
        Me.txtAPExportDocumentType.MaxLength = 30
        Me.txtAPExportDocumentType.Name = "txtAPExportDocumentType"
        Me.txtAPExportDocumentType.ReadOnly = True
        Me.txtAPExportDocumentType.Size = New System.Drawing.Size(160, 26)
        Me.txtAPExportDocumentType.TabIndex = 113
        '
        'xcmdSaveAPDBSetting
        '
        Me.xcmdSaveAPDBSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdSaveAPDBSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdSaveAPDBSetting.BtnStyle = MyXPButton.emunType.XPStyle.Silver
        Me.xcmdSaveAPDBSetting.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdSaveAPDBSetting.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdSaveAPDBSetting.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xcmdSaveAPDBSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdSaveAPDBSetting.Location = New System.Drawing.Point(156, 194)
        Me.xcmdSaveAPDBSetting.Name = "xcmdSaveAPDBSetting"
        Me.xcmdSaveAPDBSetting.Size = New System.Drawing.Size(182, 48)
        Me.xcmdSaveAPDBSetting.TabIndex = 5
        Me.xcmdSaveAPDBSetting.Text = "Save DB Setting"
        Me.xcmdSaveAPDBSetting.UseVisualStyleBackColor = True
        '
        'lblAPPortNo
        '
        Me.lblAPPortNo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPPortNo.ForeColor = System.Drawing.Color.Navy
        Me.lblAPPortNo.Location = New System.Drawing.Point(19, 65)
        Me.lblAPPortNo.Name = "lblAPPortNo"
        Me.lblAPPortNo.Size = New System.Drawing.Size(119, 24)
        Me.lblAPPortNo.TabIndex = 112
        Me.lblAPPortNo.Text = "Port No :"
        '
        'txtAPPortNo
        '
        Me.txtAPPortNo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtAPPortNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAPPortNo.Location = New System.Drawing.Point(157, 65)
        Me.txtAPPortNo.MaxLength = 30
        Me.txtAPPortNo.Name = "txtAPPortNo"
        Me.txtAPPortNo.Size = New System.Drawing.Size(181, 26)
        Me.txtAPPortNo.TabIndex = 2
        '
        'txtAPIPAddress
        '
        Me.txtAPIPAddress.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtAPIPAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAPIPAddress.Location = New System.Drawing.Point(156, 33)
        Me.txtAPIPAddress.MaxLength = 1000
        Me.txtAPIPAddress.Name = "txtAPIPAddress"
        Me.txtAPIPAddress.Size = New System.Drawing.Size(182, 26)
        Me.txtAPIPAddress.TabIndex = 0
        '
        'lblAPIPAddress
        '
        Me.lblAPIPAddress.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblAPIPAddress.ForeColor = System.Drawing.Color.Navy
        Me.lblAPIPAddress.Location = New System.Drawing.Point(19, 33)
        Me.lblAPIPAddress.Name = "lblAPIPAddress"
        Me.lblAPIPAddress.Size = New System.Drawing.Size(119, 24)
        Me.lblAPIPAddress.TabIndex = 11
        Me.lblAPIPAddress.Text = "IPAddress :"
        '
        'lblAPDBName
        '
        Me.lblAPDBName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblAPDBName.ForeColor = System.Drawing.Color.Navy
        Me.lblAPDBName.Location = New System.Drawing.Point(355, 33)
        Me.lblAPDBName.Name = "lblAPDBName"
        Me.lblAPDBName.Size = New System.Drawing.Size(143, 24)
        Me.lblAPDBName.TabIndex = 103
        Me.lblAPDBName.Text = "Database Name :"
        '
        'txtAPDBName
        '
        Me.txtAPDBName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtAPDBName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAPDBName.Location = New System.Drawing.Point(504, 33)
        Me.txtAPDBName.MaxLength = 30
        Me.txtAPDBName.Name = "txtAPDBName"
        Me.txtAPDBName.Size = New System.Drawing.Size(181, 26)
        Me.txtAPDBName.TabIndex = 1
        '
        'lblAPUserName
        '
        Me.lblAPUserName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPUserName.ForeColor = System.Drawing.Color.Navy
        Me.lblAPUserName.Location = New System.Drawing.Point(19, 97)
        Me.lblAPUserName.Name = "lblAPUserName"
        Me.lblAPUserName.Size = New System.Drawing.Size(119, 24)
        Me.lblAPUserName.TabIndex = 109
        Me.lblAPUserName.Text = "User Name :"
        '
        'lblAPPassword
        '
        Me.lblAPPassword.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblAPPassword.ForeColor = System.Drawing.Color.Navy
        Me.lblAPPassword.Location = New System.Drawing.Point(355, 97)
        Me.lblAPPassword.Name = "lblAPPassword"
        Me.lblAPPassword.Size = New System.Drawing.Size(143, 24)
        Me.lblAPPassword.TabIndex = 110
        Me.lblAPPassword.Text = "Password :"
        '
        'txtAPUserName
        '
        Me.txtAPUserName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtAPUserName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAPUserName.Location = New System.Drawing.Point(157, 97)
        Me.txtAPUserName.MaxLength = 30
        Me.txtAPUserName.Name = "txtAPUserName"
        Me.txtAPUserName.Size = New System.Drawing.Size(181, 26)
        Me.txtAPUserName.TabIndex = 3
        '
        'txtAPPassword
        '
        Me.txtAPPassword.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtAPPassword.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAPPassword.Location = New System.Drawing.Point(504, 96)
        Me.txtAPPassword.MaxLength = 30
        Me.txtAPPassword.Name = "txtAPPassword"
        Me.txtAPPassword.Size = New System.Drawing.Size(181, 26)
        Me.txtAPPassword.TabIndex = 4
        '
        'tbpGLDatabase
        '
        Me.tbpGLDatabase.BackColor = System.Drawing.Color.Lavender
        Me.tbpGLDatabase.Controls.Add(Me.grbGLDBSetting)
        Me.tbpGLDatabase.ForeColor = System.Drawing.Color.Navy
        Me.tbpGLDatabase.Location = New System.Drawing.Point(4, 23)
        Me.tbpGLDatabase.Name = "tbpGLDatabase"
        Me.tbpGLDatabase.Size = New System.Drawing.Size(728, 295)
        Me.tbpGLDatabase.TabIndex = 2
        Me.tbpGLDatabase.Text = "GL Database Setting"
        '
        'grbGLDBSetting
        '
        Me.grbGLDBSetting.Controls.Add(Me.xcmdSaveGLDBSetting)
        Me.grbGLDBSetting.Controls.Add(Me.lblGLPortNo)
        Me.grbGLDBSetting.Controls.Add(Me.txtGLPortNo)
        Me.grbGLDBSetting.Controls.Add(Me.txtGLIPAddress)
        Me.grbGLDBSetting.Controls.Add(Me.lblGLIPAddress)
        Me.grbGLDBSetting.Controls.Add(Me.lblGLDBName)
        Me.grbGLDBSetting.Controls.Add(Me.txtGLDBName)
        Me.grbGLDBSetting.Controls.Add(Me.lblGLUserName)
        Me.grbGLDBSetting.Controls.Add(Me.lblGLPassword)
        Me.grbGLDBSetting.Controls.Add(Me.txtGLUserName)
        Me.grbGLDBSetting.Controls.Add(Me.txtGLPassword)
        Me.grbGLDBSetting.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.grbGLDBSetting.ForeColor = System.Drawing.Color.Navy
        Me.grbGLDBSetting.Location = New System.Drawing.Point(9, 6)
        Me.grbGLDBSetting.Name = "grbGLDBSetting"
        Me.grbGLDBSetting.Size = New System.Drawing.Size(704, 191)
        Me.grbGLDBSetting.TabIndex = 1
        Me.grbGLDBSetting.TabStop = False
        '
        'xcmdSaveGLDBSetting
        '
        Me.xcmdSaveGLDBSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdSaveGLDBSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdSaveGLDBSetting.BtnStyle = MyXPButton.emunType.XPStyle.Silver
        Me.xcmdSaveGLDBSetting.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdSaveGLDBSetting.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdSaveGLDBSetting.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xcmdSaveGLDBSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdSaveGLDBSetting.Location = New System.Drawing.Point(157, 129)
        Me.xcmdSaveGLDBSetting.Name = "xcmdSaveGLDBSetting"
        Me.xcmdSaveGLDBSetting.Size = New System.Drawing.Size(182, 48)
        Me.xcmdSaveGLDBSetting.TabIndex = 5
        Me.xcmdSaveGLDBSetting.Text = "Save DB Setting"
        Me.xcmdSaveGLDBSetting.UseVisualStyleBackColor = True
        '
        'lblGLPortNo
        '
        Me.lblGLPortNo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGLPortNo.ForeColor = System.Drawing.Color.Navy
        Me.lblGLPortNo.Location = New System.Drawing.Point(19, 65)
        Me.lblGLPortNo.Name = "lblGLPortNo"
        Me.lblGLPortNo.Size = New System.Drawing.Size(119, 24)
        Me.lblGLPortNo.TabIndex = 112
        Me.lblGLPortNo.Text = "Port No :"
        '
        'txtGLPortNo
        '
        Me.txtGLPortNo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtGLPortNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGLPortNo.Location = New System.Drawing.Point(157, 65)
        Me.txtGLPortNo.MaxLength = 30
        Me.txtGLPortNo.Name = "txtGLPortNo"
        Me.txtGLPortNo.Size = New System.Drawing.Size(181, 26)
        Me.txtGLPortNo.TabIndex = 2
        '
        'txtGLIPAddress
        '
        Me.txtGLIPAddress.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtGLIPAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGLIPAddress.Location = New System.Drawing.Point(156, 33)
        Me.txtGLIPAddress.MaxLength = 1000
        Me.txtGLIPAddress.Name = "txtGLIPAddress"
        Me.txtGLIPAddress.Size = New System.Drawing.Size(182, 26)
        Me.txtGLIPAddress.TabIndex = 0
        '
        'lblGLIPAddress
        '
        Me.lblGLIPAddress.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblGLIPAddress.ForeColor = System.Drawing.Color.Navy
        Me.lblGLIPAddress.Location = New System.Drawing.Point(19, 33)
        Me.lblGLIPAddress.Name = "lblGLIPAddress"
        Me.lblGLIPAddress.Size = New System.Drawing.Size(119, 24)
        Me.lblGLIPAddress.TabIndex = 11
        Me.lblGLIPAddress.Text = "IPAddress :"
        '
        'lblGLDBName
        '
        Me.lblGLDBName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblGLDBName.ForeColor = System.Drawing.Color.Navy
        Me.lblGLDBName.Location = New System.Drawing.Point(355, 33)
        Me.lblGLDBName.Name = "lblGLDBName"
        Me.lblGLDBName.Size = New System.Drawing.Size(143, 24)
        Me.lblGLDBName.TabIndex = 103
        Me.lblGLDBName.Text = "Database Name :"
        '
        'txtGLDBName
        '
        Me.txtGLDBName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtGLDBName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGLDBName.Location = New System.Drawing.Point(504, 33)
        Me.txtGLDBName.MaxLength = 30
        Me.txtGLDBName.Name = "txtGLDBName"
        Me.txtGLDBName.Size = New System.Drawing.Size(181, 26)
        Me.txtGLDBName.TabIndex = 1
        '
        'lblGLUserName
        '
        Me.lblGLUserName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGLUserName.ForeColor = System.Drawing.Color.Navy
        Me.lblGLUserName.Location = New System.Drawing.Point(19, 97)
        Me.lblGLUserName.Name = "lblGLUserName"
        Me.lblGLUserName.Size = New System.Drawing.Size(119, 24)
        Me.lblGLUserName.TabIndex = 109
        Me.lblGLUserName.Text = "User Name :"
        '
        'lblGLPassword
        '
        Me.lblGLPassword.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblGLPassword.ForeColor = System.Drawing.Color.Navy
        Me.lblGLPassword.Location = New System.Drawing.Point(355, 97)
        Me.lblGLPassword.Name = "lblGLPassword"
        Me.lblGLPassword.Size = New System.Drawing.Size(143, 24)
        Me.lblGLPassword.TabIndex = 110
        Me.lblGLPassword.Text = "Password :"
        '
        'txtGLUserName
        '
        Me.txtGLUserName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtGLUserName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGLUserName.Location = New System.Drawing.Point(157, 97)
        Me.txtGLUserName.MaxLength = 30
        Me.txtGLUserName.Name = "txtGLUserName"
        Me.txtGLUserName.Size = New System.Drawing.Size(181, 26)
        Me.txtGLUserName.TabIndex = 3
        '
        'txtGLPassword
        '
        Me.txtGLPassword.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtGLPassword.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGLPassword.Location = New System.Drawing.Point(504, 96)
        Me.txtGLPassword.MaxLength = 30
        Me.txtGLPassword.Name = "txtGLPassword"
        Me.txtGLPassword.Size = New System.Drawing.Size(181, 26)
        Me.txtGLPassword.TabIndex = 4
        '
        'tbpARDatabase
        '
        Me.tbpARDatabase.BackColor = System.Drawing.Color.Lavender
        Me.tbpARDatabase.Controls.Add(Me.grbARDBSetting)
        Me.tbpARDatabase.Location = New System.Drawing.Point(4, 23)
        Me.tbpARDatabase.Name = "tbpARDatabase"
        Me.tbpARDatabase.Size = New System.Drawing.Size(728, 295)
        Me.tbpARDatabase.TabIndex = 3
        Me.tbpARDatabase.Text = "AR Database Setting"
        '
        'grbARDBSetting
        '
        Me.grbARDBSetting.Controls.Add(Me.chkIsExportToAR)
        Me.grbARDBSetting.Controls.Add(Me.grbARDatabaseConnection)
        Me.grbARDBSetting.Controls.Add(Me.xcmdSaveARDBSetting)
        Me.grbARDBSetting.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.grbARDBSetting.ForeColor = System.Drawing.Color.Navy
        Me.grbARDBSetting.Location = New System.Drawing.Point(9, 6)
        Me.grbARDBSetting.Name = "grbARDBSetting"
        Me.grbARDBSetting.Size = New System.Drawing.Size(704, 247)
        Me.grbARDBSetting.TabIndex = 2
        Me.grbARDBSetting.TabStop = False
        '
        'chkIsExportToAR
        '
        Me.chkIsExportToAR.AutoSize = True
        Me.chkIsExportToAR.Location = New System.Drawing.Point(28, 16)
        Me.chkIsExportToAR.Name = "chkIsExportToAR"
        Me.chkIsExportToAR.Size = New System.Drawing.Size(177, 20)
        Me.chkIsExportToAR.TabIndex = 113
        Me.chkIsExportToAR.Text = "Export To AR Database"
        Me.chkIsExportToAR.UseVisualStyleBackColor = True
        '
        'grbARDatabaseConnection
        '
        Me.grbARDatabaseConnection.Controls.Add(Me.lblARPortNo)
        Me.grbARDatabaseConnection.Controls.Add(Me.txtARPortNo)
        Me.grbARDatabaseConnection.Controls.Add(Me.txtARIPAddress)
        Me.grbARDatabaseConnection.Controls.Add(Me.lblARIPAddress)
        Me.grbARDatabaseConnection.Controls.Add(Me.lblARDBName)
        Me.grbARDatabaseConnection.Controls.Add(Me.txtARDBName)
        Me.grbARDatabaseConnection.Controls.Add(Me.lblARUserName)
        Me.grbARDatabaseConnection.Controls.Add(Me.lblARPassword)
        Me.grbARDatabaseConnection.Controls.Add(Me.txtARUserName)
        Me.grbARDatabaseConnection.Controls.Add(Me.txtARPassword)
        Me.grbARDatabaseConnection.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.grbARDatabaseConnection.ForeColor = System.Drawing.Color.Navy
        Me.grbARDatabaseConnection.Location = New System.Drawing.Point(6, 43)
        Me.grbARDatabaseConnection.Name = "grbARDatabaseConnection"
        Me.grbARDatabaseConnection.Size = New System.Drawing.Size(692, 122)
        Me.grbARDatabaseConnection.TabIndex = 113
        Me.grbARDatabaseConnection.TabStop = False
        '
        'lblARPortNo
        '
        Me.lblARPortNo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARPortNo.ForeColor = System.Drawing.Color.Navy
        Me.lblARPortNo.Location = New System.Drawing.Point(16, 53)
        Me.lblARPortNo.Name = "lblARPortNo"
        Me.lblARPortNo.Size = New System.Drawing.Size(119, 24)
        Me.lblARPortNo.TabIndex = 112
        Me.lblARPortNo.Text = "Port No :"
        '
        'txtARPortNo
        '
        Me.txtARPortNo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtARPortNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtARPortNo.Location = New System.Drawing.Point(154, 53)
        Me.txtARPortNo.MaxLength = 30
        Me.txtARPortNo.Name = "txtARPortNo"
        Me.txtARPortNo.Size = New System.Drawing.Size(181, 26)
        Me.txtARPortNo.TabIndex = 2
        '
        'txtARIPAddress
        '
        Me.txtARIPAddress.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtARIPAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtARIPAddress.Location = New System.Drawing.Point(153, 21)
        Me.txtARIPAddress.MaxLength = 1000
        Me.txtARIPAddress.Name = "txtARIPAddress"
        Me.txtARIPAddress.Size = New System.Drawing.Size(182, 26)
        Me.txtARIPAddress.TabIndex = 0
        '
        'lblARIPAddress
        '
        Me.lblARIPAddress.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblARIPAddress.ForeColor = System.Drawing.Color.Navy
        Me.lblARIPAddress.Location = New System.Drawing.Point(16, 21)
        Me.lblARIPAddress.Name = "lblARIPAddress"
        Me.lblARIPAddress.Size = New System.Drawing.Size(119, 24)
        Me.lblARIPAddress.TabIndex = 11
        Me.lblARIPAddress.Text = "IPAddress :"
        '
        'lblARDBName
        '
        Me.lblARDBName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblARDBName.ForeColor = System.Drawing.Color.Navy
        Me.lblARDBName.Location = New System.Drawing.Point(352, 21)
        Me.lblARDBName.Name = "lblARDBName"
        Me.lblARDBName.Size = New System.Drawing.Size(143, 24)
        Me.lblARDBName.TabIndex = 103
        Me.lblARDBName.Text = "Database Name :"
        '
        'txtARDBName
        '
        Me.txtARDBName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtARDBName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtARDBName.Location = New System.Drawing.Point(501, 21)
        Me.txtARDBName.MaxLength = 30
        Me.txtARDBName.Name = "txtARDBName"
        Me.txtARDBName.Size = New System.Drawing.Size(181, 26)
        Me.txtARDBName.TabIndex = 1
        '
        'lblARUserName
        '
        Me.lblARUserName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARUserName.ForeColor = System.Drawing.Color.Navy
        Me.lblARUserName.Location = New System.Drawing.Point(16, 85)
        Me.lblARUserName.Name = "lblARUserName"
        Me.lblARUserName.Size = New System.Drawing.Size(119, 24)
        Me.lblARUserName.TabIndex = 109
        Me.lblARUserName.Text = "User Name :"
        '
        'lblARPassword
        '
        Me.lblARPassword.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblARPassword.ForeColor = System.Drawing.Color.Navy
        Me.lblARPassword.Location = New System.Drawing.Point(352, 85)
        Me.lblARPassword.Name = "lblARPassword"
        Me.lblARPassword.Size = New System.Drawing.Size(143, 24)
        Me.lblARPassword.TabIndex = 110
        Me.lblARPassword.Text = "Password :"
        '
        'txtARUserName
        '
        Me.txtARUserName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtARUserName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtARUserName.Location = New System.Drawing.Point(154, 85)
        Me.txtARUserName.MaxLength = 30
        Me.txtARUserName.Name = "txtARUserName"
        Me.txtARUserName.Size = New System.Drawing.Size(181, 26)
        Me.txtARUserName.TabIndex = 3
        '
        'txtARPassword
        '
        Me.txtARPassword.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtARPassword.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtARPassword.Location = New System.Drawing.Point(501, 84)
        Me.txtARPassword.MaxLength = 30
        Me.txtARPassword.Name = "txtARPassword"
        Me.txtARPassword.Size = New System.Drawing.Size(181, 26)
        Me.txtARPassword.TabIndex = 4
        '
        'xcmdSaveARDBSetting
        '
        Me.xcmdSaveARDBSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdSaveARDBSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdSaveARDBSetting.BtnStyle = MyXPButton.emunType.XPStyle.Silver
        Me.xcmdSaveARDBSetting.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdSaveARDBSetting.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdSaveARDBSetting.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xcmdSaveARDBSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdSaveARDBSetting.Location = New System.Drawing.Point(159, 178)
        Me.xcmdSaveARDBSetting.Name = "xcmdSaveARDBSetting"
        Me.xcmdSaveARDBSetting.Size = New System.Drawing.Size(182, 48)
        Me.xcmdSaveARDBSetting.TabIndex = 5
        Me.xcmdSaveARDBSetting.Text = "Save DB Setting"
        Me.xcmdSaveARDBSetting.UseVisualStyleBackColor = True
        '
        'frmPMSConfigSetting
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(9, 23)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(760, 581)
        Me.Controls.Add(Me.grbFormatSetting)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.tbcDatabaseSetting)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPMSConfigSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Config Setting"
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.grbDataSetting.ResumeLayout(False)
        Me.grbDataSetting.PerformLayout()
        Me.grbSaleToAPI.ResumeLayout(False)
        Me.grbSaleToAPI.PerformLayout()
        Me.grbSaleDirectToDatabase.ResumeLayout(False)
        Me.grbSaleDirectToDatabase.PerformLayout()
        Me.grbFormatSetting.ResumeLayout(False)
        Me.grbFormatSetting.PerformLayout()
        Me.tbcDatabaseSetting.ResumeLayout(False)
        Me.tbpSaleDatabase.ResumeLayout(False)
        Me.tbpAPDatabase.ResumeLayout(False)
        Me.grbAPDBSetting.ResumeLayout(False)
        Me.grbAPDBSetting.PerformLayout()
        Me.tbpGLDatabase.ResumeLayout(False)
        Me.grbGLDBSetting.ResumeLayout(False)
        Me.grbGLDBSetting.PerformLayout()
        Me.tbpARDatabase.ResumeLayout(False)
        Me.grbARDBSetting.ResumeLayout(False)
        Me.grbARDBSetting.PerformLayout()
        Me.grbARDatabaseConnection.ResumeLayout(False)
        Me.grbARDatabaseConnection.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblIPAddress As System.Windows.Forms.Label
    Friend WithEvents lblDBName As System.Windows.Forms.Label
    Friend WithEvents txtIPAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtDBName As System.Windows.Forms.TextBox
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents cmdClose As MyXPButton.MyXPButton
    Friend WithEvents cmdSubmit As MyXPButton.MyXPButton
    Friend WithEvents pnlHeader As ExtendedDotNET.Controls.Panels.Panel
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents txtQtyFormat As System.Windows.Forms.TextBox
    Friend WithEvents lblQtyFormat As System.Windows.Forms.Label
    Friend WithEvents txtPriceFormat As System.Windows.Forms.TextBox
    Friend WithEvents lblPriceFormat As System.Windows.Forms.Label
    Friend WithEvents txtTimeFormat As System.Windows.Forms.TextBox
    Friend WithEvents txtDateFormat As System.Windows.Forms.TextBox
    Friend WithEvents lblTimeFormat As System.Windows.Forms.Label
    Friend WithEvents lblDateFormat As System.Windows.Forms.Label
    Friend WithEvents grbDataSetting As System.Windows.Forms.GroupBox
    Friend WithEvents lblPortNo As System.Windows.Forms.Label
    Friend WithEvents txtPortNo As System.Windows.Forms.TextBox
    Friend WithEvents tbcDatabaseSetting As System.Windows.Forms.TabControl
    Friend WithEvents tbpSaleDatabase As System.Windows.Forms.TabPage
    Friend WithEvents tbpAPDatabase As System.Windows.Forms.TabPage
    Friend WithEvents tbpGLDatabase As System.Windows.Forms.TabPage
    Friend WithEvents xcmdSaveSaleDBSetting As MyXPButton.MyXPButton
    Friend WithEvents grbAPDBSetting As System.Windows.Forms.GroupBox
    Friend WithEvents xcmdSaveAPDBSetting As MyXPButton.MyXPButton
    Friend WithEvents lblAPPortNo As System.Windows.Forms.Label
    Friend WithEvents txtAPPortNo As System.Windows.Forms.TextBox
    Friend WithEvents txtAPIPAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblAPIPAddress As System.Windows.Forms.Label
    Friend WithEvents lblAPDBName As System.Windows.Forms.Label
    Friend WithEvents txtAPDBName As System.Windows.Forms.TextBox
    Friend WithEvents lblAPUserName As System.Windows.Forms.Label
    Friend WithEvents lblAPPassword As System.Windows.Forms.Label
    Friend WithEvents txtAPUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtAPPassword As System.Windows.Forms.TextBox
    Friend WithEvents grbGLDBSetting As System.Windows.Forms.GroupBox
    Friend WithEvents xcmdSaveGLDBSetting As MyXPButton.MyXPButton
    Friend WithEvents lblGLPortNo As System.Windows.Forms.Label
    Friend WithEvents txtGLPortNo As System.Windows.Forms.TextBox
    Friend WithEvents txtGLIPAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblGLIPAddress As System.Windows.Forms.Label
    Friend WithEvents lblGLDBName As System.Windows.Forms.Label
    Friend WithEvents txtGLDBName As System.Windows.Forms.TextBox
    Friend WithEvents lblGLUserName As System.Windows.Forms.Label
    Friend WithEvents lblGLPassword As System.Windows.Forms.Label
    Friend WithEvents txtGLUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtGLPassword As System.Windows.Forms.TextBox
    Friend WithEvents xcmdAPSetExportDocument As MyXPButton.MyXPButton
    Friend WithEvents lblAPExportDocumentType As System.Windows.Forms.Label
    Friend WithEvents txtAPExportDocumentType As System.Windows.Forms.TextBox
    Friend WithEvents cboUseTimeForShift As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkSendVoidTransaction As System.Windows.Forms.CheckBox
    Friend WithEvents tbpARDatabase As System.Windows.Forms.TabPage
    Friend WithEvents grbARDBSetting As System.Windows.Forms.GroupBox
    Friend WithEvents xcmdSaveARDBSetting As MyXPButton.MyXPButton
    Friend WithEvents chkIsExportToAR As System.Windows.Forms.CheckBox
    Friend WithEvents grbARDatabaseConnection As System.Windows.Forms.GroupBox
    Friend WithEvents lblARPortNo As System.Windows.Forms.Label
    Friend WithEvents txtARPortNo As System.Windows.Forms.TextBox
    Friend WithEvents txtARIPAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblARIPAddress As System.Windows.Forms.Label
    Friend WithEvents lblARDBName As System.Windows.Forms.Label
    Friend WithEvents txtARDBName As System.Windows.Forms.TextBox
    Friend WithEvents lblARUserName As System.Windows.Forms.Label
    Friend WithEvents lblARPassword As System.Windows.Forms.Label
    Friend WithEvents txtARUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtARPassword As System.Windows.Forms.TextBox
    Friend WithEvents xcmdSetExportUsageStock As MyXPButton.MyXPButton
    Friend WithEvents chkCheckHotelDate As System.Windows.Forms.CheckBox
    Friend WithEvents grbSaleToAPI As System.Windows.Forms.GroupBox
    Friend WithEvents txtAPIURLAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblAPIURLAddress As System.Windows.Forms.Label
    Friend WithEvents cboSendSaleToType As System.Windows.Forms.ComboBox
    Friend WithEvents grbSaleDirectToDatabase As System.Windows.Forms.GroupBox
    Friend WithEvents txtAPIToken As System.Windows.Forms.TextBox
    Friend WithEvents lblAPIToken As System.Windows.Forms.Label
    Friend WithEvents txtAPIApplicationID As System.Windows.Forms.TextBox
    Friend WithEvents lblAPIApplicationID As System.Windows.Forms.Label
    Friend WithEvents xcmdAPIURLSetting As MyXPButton.MyXPButton
    Friend WithEvents grbFormatSetting As System.Windows.Forms.GroupBox
End Class
