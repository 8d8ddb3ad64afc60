<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListProductGroupMapping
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
        Me.pnlHeader = New ExtendedDotNET.Controls.Panels.Panel
        Me.cmdCancel = New MyXPButton.MyXPButton
        Me.lblHeader = New System.Windows.Forms.Label
        Me.lvwDisplayProductGroupMapping = New System.Windows.Forms.ListView
        Me.chdNo = New System.Windows.Forms.ColumnHeader
        Me.chdProductGroup = New System.Windows.Forms.ColumnHeader
        Me.chdMajor = New System.Windows.Forms.ColumnHeader
        Me.chdTranCode = New System.Windows.Forms.ColumnHeader
        Me.chdTotalPriceAccCode = New System.Windows.Forms.ColumnHeader
        Me.chdDiscountAccCode = New System.Windows.Forms.ColumnHeader
        Me.chdVATAccCode = New System.Windows.Forms.ColumnHeader
        Me.chdSCAccCode = New System.Windows.Forms.ColumnHeader
        Me.chdHasProductDeptSetting = New System.Windows.Forms.ColumnHeader
        Me.cboShopName = New System.Windows.Forms.ComboBox
        Me.lblShopName = New System.Windows.Forms.Label
        Me.grbPaymentDetail = New System.Windows.Forms.GroupBox
        Me.lblTranCode = New System.Windows.Forms.Label
        Me.txtTranCode = New System.Windows.Forms.TextBox
        Me.lblMajorName = New System.Windows.Forms.Label
        Me.lblMajor = New System.Windows.Forms.Label
        Me.txtMajorName = New System.Windows.Forms.TextBox
        Me.txtMajor = New System.Windows.Forms.TextBox
        Me.lblServiceChargeAccCode = New System.Windows.Forms.Label
        Me.lblDiscountPriceAccCode = New System.Windows.Forms.Label
        Me.xcmdProductDeptSetting = New MyXPButton.MyXPButton
        Me.lblVATAccCode = New System.Windows.Forms.Label
        Me.xcmdUpdateProductGroupSetting = New MyXPButton.MyXPButton
        Me.lblTotalPriceAccCode = New System.Windows.Forms.Label
        Me.lblUpdateProductGroup = New System.Windows.Forms.Label
        Me.txtUpdateProductGroup = New System.Windows.Forms.TextBox
        Me.txtDiscountPriceAccCode = New System.Windows.Forms.TextBox
        Me.txtServiceChargeAccCode = New System.Windows.Forms.TextBox
        Me.txtVATAccCode = New System.Windows.Forms.TextBox
        Me.txtTotalPriceAccCode = New System.Windows.Forms.TextBox
        Me.grbProductGroupSetting = New System.Windows.Forms.GroupBox
        Me.lblShiftName = New System.Windows.Forms.Label
        Me.cboShiftName = New System.Windows.Forms.ComboBox
        Me.pnlHeader.SuspendLayout()
        Me.grbPaymentDetail.SuspendLayout()
        Me.grbProductGroupSetting.SuspendLayout()
        Me.SuspendLayout()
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
        Me.pnlHeader.Controls.Add(Me.cmdCancel)
        Me.pnlHeader.Controls.Add(Me.lblHeader)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.pnlHeader.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.pnlHeader.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlHeader.GradientStart = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlHeader.IconVisible = False
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.PanelIcon = Nothing
        Me.pnlHeader.Size = New System.Drawing.Size(998, 67)
        Me.pnlHeader.Style = ExtendedDotNET.Controls.BorderStyle.Office2007
        Me.pnlHeader.TabIndex = 0
        Me.pnlHeader.TextAntialias = True
        '
        'cmdCancel
        '
        Me.cmdCancel.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdCancel.BackColor = System.Drawing.Color.Transparent
        Me.cmdCancel.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdCancel.BtnStyle = MyXPButton.emunType.XPStyle.OrangeStyle
        Me.cmdCancel.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.cmdCancel.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancel.Location = New System.Drawing.Point(859, 12)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(118, 43)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.Text = "Close"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Browallia New", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Navy
        Me.lblHeader.Location = New System.Drawing.Point(28, 17)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(411, 38)
        Me.lblHeader.TabIndex = 3
        Me.lblHeader.Text = "ProductGroup/Dept Mapping (Major/ Minor)"
        '
        'lvwDisplayProductGroupMapping
        '
        Me.lvwDisplayProductGroupMapping.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chdNo, Me.chdProductGroup, Me.chdMajor, Me.chdTranCode, Me.chdTotalPriceAccCode, Me.chdDiscountAccCode, Me.chdVATAccCode, Me.chdSCAccCode, Me.chdHasProductDeptSetting})
        Me.lvwDisplayProductGroupMapping.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lvwDisplayProductGroupMapping.FullRowSelect = True
        Me.lvwDisplayProductGroupMapping.GridLines = True
        Me.lvwDisplayProductGroupMapping.Location = New System.Drawing.Point(6, 29)
        Me.lvwDisplayProductGroupMapping.Name = "lvwDisplayProductGroupMapping"
        Me.lvwDisplayProductGroupMapping.Size = New System.Drawing.Size(966, 267)
        Me.lvwDisplayProductGroupMapping.TabIndex = 0
        Me.lvwDisplayProductGroupMapping.UseCompatibleStateImageBehavior = False
        Me.lvwDisplayProductGroupMapping.View = System.Windows.Forms.View.Details
        '
        'chdNo
        '
        Me.chdNo.Text = ""
        Me.chdNo.Width = 20
        '
        'chdProductGroup
        '
        Me.chdProductGroup.Text = "ProductGroup/ Major"
        Me.chdProductGroup.Width = 260
        '
        'chdMajor
        '
        Me.chdMajor.Text = "Major"
        Me.chdMajor.Width = 65
        '
        'chdTranCode
        '
        Me.chdTranCode.Text = "TranCode"
        Me.chdTranCode.Width = 80
        '
        'chdTotalPriceAccCode
        '
        Me.chdTotalPriceAccCode.Text = "Total Price Acc."
        Me.chdTotalPriceAccCode.Width = 110
        '
        'chdDiscountAccCode
        '
        Me.chdDiscountAccCode.Text = "Discount Acc."
        Me.chdDiscountAccCode.Width = 110
        '
        'chdVATAccCode
        '
        Me.chdVATAccCode.Text = "VAT Acc."
        Me.chdVATAccCode.Width = 110
        '
        'chdSCAccCode
        '
        Me.chdSCAccCode.Text = "SC Acc."
        Me.chdSCAccCode.Width = 110
        '
        'chdHasProductDeptSetting
        '
        Me.chdHasProductDeptSetting.Text = "Has Minor Setting"
        Me.chdHasProductDeptSetting.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chdHasProductDeptSetting.Width = 125
        '
        'cboShopName
        '
        Me.cboShopName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShopName.FormattingEnabled = True
        Me.cboShopName.Location = New System.Drawing.Point(145, 74)
        Me.cboShopName.Name = "cboShopName"
        Me.cboShopName.Size = New System.Drawing.Size(459, 26)
        Me.cboShopName.TabIndex = 1
        '
        'lblShopName
        '
        Me.lblShopName.AutoSize = True
        Me.lblShopName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblShopName.ForeColor = System.Drawing.Color.Navy
        Me.lblShopName.Location = New System.Drawing.Point(11, 79)
        Me.lblShopName.Name = "lblShopName"
        Me.lblShopName.Size = New System.Drawing.Size(88, 16)
        Me.lblShopName.TabIndex = 7
        Me.lblShopName.Text = "Shop Name :"
        '
        'grbPaymentDetail
        '
        Me.grbPaymentDetail.Controls.Add(Me.lblTranCode)
        Me.grbPaymentDetail.Controls.Add(Me.txtTranCode)
        Me.grbPaymentDetail.Controls.Add(Me.lblMajorName)
        Me.grbPaymentDetail.Controls.Add(Me.lblMajor)
        Me.grbPaymentDetail.Controls.Add(Me.txtMajorName)
        Me.grbPaymentDetail.Controls.Add(Me.txtMajor)
        Me.grbPaymentDetail.Controls.Add(Me.lblServiceChargeAccCode)
        Me.grbPaymentDetail.Controls.Add(Me.lblDiscountPriceAccCode)
        Me.grbPaymentDetail.Controls.Add(Me.xcmdProductDeptSetting)
        Me.grbPaymentDetail.Controls.Add(Me.lblVATAccCode)
        Me.grbPaymentDetail.Controls.Add(Me.xcmdUpdateProductGroupSetting)
        Me.grbPaymentDetail.Controls.Add(Me.lblTotalPriceAccCode)
        Me.grbPaymentDetail.Controls.Add(Me.lblUpdateProductGroup)
        Me.grbPaymentDetail.Controls.Add(Me.txtUpdateProductGroup)
        Me.grbPaymentDetail.Controls.Add(Me.txtDiscountPriceAccCode)
        Me.grbPaymentDetail.Controls.Add(Me.txtServiceChargeAccCode)
        Me.grbPaymentDetail.Controls.Add(Me.txtVATAccCode)
        Me.grbPaymentDetail.Controls.Add(Me.txtTotalPriceAccCode)
        Me.grbPaymentDetail.Location = New System.Drawing.Point(9, 297)
        Me.grbPaymentDetail.Name = "grbPaymentDetail"
        Me.grbPaymentDetail.Size = New System.Drawing.Size(956, 204)
        Me.grbPaymentDetail.TabIndex = 4
        Me.grbPaymentDetail.TabStop = False
        '
        'lblTranCode
        '
        Me.lblTranCode.AutoSize = True
        Me.lblTranCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTranCode.ForeColor = System.Drawing.Color.Navy
        Me.lblTranCode.Location = New System.Drawing.Point(18, 108)
        Me.lblTranCode.Name = "lblTranCode"
        Me.lblTranCode.Size = New System.Drawing.Size(77, 14)
        Me.lblTranCode.TabIndex = 35
        Me.lblTranCode.Text = "Tran Code :"
        '
        'txtTranCode
        '
        Me.txtTranCode.Location = New System.Drawing.Point(203, 102)
        Me.txtTranCode.MaxLength = 10
        Me.txtTranCode.Name = "txtTranCode"
        Me.txtTranCode.Size = New System.Drawing.Size(187, 26)
        Me.txtTranCode.TabIndex = 3
        '
        'lblMajorName
        '
        Me.lblMajorName.AutoSize = True
        Me.lblMajorName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMajorName.ForeColor = System.Drawing.Color.Navy
        Me.lblMajorName.Location = New System.Drawing.Point(412, 76)
        Me.lblMajorName.Name = "lblMajorName"
        Me.lblMajorName.Size = New System.Drawing.Size(84, 14)
        Me.lblMajorName.TabIndex = 33
        Me.lblMajorName.Text = "Description :"
        '
        'lblMajor
        '
        Me.lblMajor.AutoSize = True
        Me.lblMajor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMajor.ForeColor = System.Drawing.Color.Navy
        Me.lblMajor.Location = New System.Drawing.Point(20, 76)
        Me.lblMajor.Name = "lblMajor"
        Me.lblMajor.Size = New System.Drawing.Size(50, 14)
        Me.lblMajor.TabIndex = 32
        Me.lblMajor.Text = "Major :"
        '
        'txtMajorName
        '
        Me.txtMajorName.Location = New System.Drawing.Point(577, 70)
        Me.txtMajorName.MaxLength = 100
        Me.txtMajorName.Name = "txtMajorName"
        Me.txtMajorName.Size = New System.Drawing.Size(187, 26)
        Me.txtMajorName.TabIndex = 2
        '
        'txtMajor
        '
        Me.txtMajor.Location = New System.Drawing.Point(203, 70)
        Me.txtMajor.MaxLength = 4
        Me.txtMajor.Name = "txtMajor"
        Me.txtMajor.Size = New System.Drawing.Size(187, 26)
        Me.txtMajor.TabIndex = 1
        '
        'lblServiceChargeAccCode
        '
        Me.lblServiceChargeAccCode.AutoSize = True
        Me.lblServiceChargeAccCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblServiceChargeAccCode.ForeColor = System.Drawing.Color.Navy
        Me.lblServiceChargeAccCode.Location = New System.Drawing.Point(412, 170)
        Me.lblServiceChargeAccCode.Name = "lblServiceChargeAccCode"
        Me.lblServiceChargeAccCode.Size = New System.Drawing.Size(121, 14)
        Me.lblServiceChargeAccCode.TabIndex = 29
        Me.lblServiceChargeAccCode.Text = "SC Account Code :"
        '
        'lblDiscountPriceAccCode
        '
        Me.lblDiscountPriceAccCode.AutoSize = True
        Me.lblDiscountPriceAccCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDiscountPriceAccCode.ForeColor = System.Drawing.Color.Navy
        Me.lblDiscountPriceAccCode.Location = New System.Drawing.Point(412, 138)
        Me.lblDiscountPriceAccCode.Name = "lblDiscountPriceAccCode"
        Me.lblDiscountPriceAccCode.Size = New System.Drawing.Size(159, 14)
        Me.lblDiscountPriceAccCode.TabIndex = 26
        Me.lblDiscountPriceAccCode.Text = "Discount Account Code :"
        '
        'xcmdProductDeptSetting
        '
        Me.xcmdProductDeptSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdProductDeptSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdProductDeptSetting.BtnStyle = MyXPButton.emunType.XPStyle.BlueStyle
        Me.xcmdProductDeptSetting.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdProductDeptSetting.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdProductDeptSetting.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdProductDeptSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdProductDeptSetting.Location = New System.Drawing.Point(670, 16)
        Me.xcmdProductDeptSetting.Name = "xcmdProductDeptSetting"
        Me.xcmdProductDeptSetting.Size = New System.Drawing.Size(257, 43)
        Me.xcmdProductDeptSetting.TabIndex = 9
        Me.xcmdProductDeptSetting.Text = "Product Dept/ Minor Setting"
        Me.xcmdProductDeptSetting.UseVisualStyleBackColor = True
        '
        'lblVATAccCode
        '
        Me.lblVATAccCode.AutoSize = True
        Me.lblVATAccCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVATAccCode.ForeColor = System.Drawing.Color.Navy
        Me.lblVATAccCode.Location = New System.Drawing.Point(18, 170)
        Me.lblVATAccCode.Name = "lblVATAccCode"
        Me.lblVATAccCode.Size = New System.Drawing.Size(129, 14)
        Me.lblVATAccCode.TabIndex = 22
        Me.lblVATAccCode.Text = "VAT Account Code :"
        '
        'xcmdUpdateProductGroupSetting
        '
        Me.xcmdUpdateProductGroupSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdUpdateProductGroupSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdUpdateProductGroupSetting.BtnStyle = MyXPButton.emunType.XPStyle.BlueStyle
        Me.xcmdUpdateProductGroupSetting.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdUpdateProductGroupSetting.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdUpdateProductGroupSetting.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdUpdateProductGroupSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdUpdateProductGroupSetting.Location = New System.Drawing.Point(794, 147)
        Me.xcmdUpdateProductGroupSetting.Name = "xcmdUpdateProductGroupSetting"
        Me.xcmdUpdateProductGroupSetting.Size = New System.Drawing.Size(133, 43)
        Me.xcmdUpdateProductGroupSetting.TabIndex = 8
        Me.xcmdUpdateProductGroupSetting.Text = "Update"
        Me.xcmdUpdateProductGroupSetting.UseVisualStyleBackColor = True
        '
        'lblTotalPriceAccCode
        '
        Me.lblTotalPriceAccCode.AutoSize = True
        Me.lblTotalPriceAccCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTotalPriceAccCode.ForeColor = System.Drawing.Color.Navy
        Me.lblTotalPriceAccCode.Location = New System.Drawing.Point(20, 141)
        Me.lblTotalPriceAccCode.Name = "lblTotalPriceAccCode"
        Me.lblTotalPriceAccCode.Size = New System.Drawing.Size(169, 14)
        Me.lblTotalPriceAccCode.TabIndex = 19
        Me.lblTotalPriceAccCode.Text = "Total Price Account Code :"
        '
        'lblUpdateProductGroup
        '
        Me.lblUpdateProductGroup.AutoSize = True
        Me.lblUpdateProductGroup.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblUpdateProductGroup.ForeColor = System.Drawing.Color.Navy
        Me.lblUpdateProductGroup.Location = New System.Drawing.Point(20, 37)
        Me.lblUpdateProductGroup.Name = "lblUpdateProductGroup"
        Me.lblUpdateProductGroup.Size = New System.Drawing.Size(147, 14)
        Me.lblUpdateProductGroup.TabIndex = 9
        Me.lblUpdateProductGroup.Text = "ProductGroup/ Major :"
        '
        'txtUpdateProductGroup
        '
        Me.txtUpdateProductGroup.Location = New System.Drawing.Point(203, 25)
        Me.txtUpdateProductGroup.Name = "txtUpdateProductGroup"
        Me.txtUpdateProductGroup.ReadOnly = True
        Me.txtUpdateProductGroup.Size = New System.Drawing.Size(461, 26)
        Me.txtUpdateProductGroup.TabIndex = 0
        '
        'txtDiscountPriceAccCode
        '
        Me.txtDiscountPriceAccCode.Location = New System.Drawing.Point(577, 132)
        Me.txtDiscountPriceAccCode.MaxLength = 20
        Me.txtDiscountPriceAccCode.Name = "txtDiscountPriceAccCode"
        Me.txtDiscountPriceAccCode.Size = New System.Drawing.Size(187, 26)
        Me.txtDiscountPriceAccCode.TabIndex = 5
        '
        'txtServiceChargeAccCode
        '
        Me.txtServiceChargeAccCode.Location = New System.Drawing.Point(577, 164)
        Me.txtServiceChargeAccCode.MaxLength = 20
        Me.txtServiceChargeAccCode.Name = "txtServiceChargeAccCode"
        Me.txtServiceChargeAccCode.Size = New System.Drawing.Size(187, 26)
        Me.txtServiceChargeAccCode.TabIndex = 7
        '
        'txtVATAccCode
        '
        Me.txtVATAccCode.Location = New System.Drawing.Point(203, 164)
        Me.txtVATAccCode.MaxLength = 20
        Me.txtVATAccCode.Name = "txtVATAccCode"
        Me.txtVATAccCode.Size = New System.Drawing.Size(187, 26)
        Me.txtVATAccCode.TabIndex = 6
        '
        'txtTotalPriceAccCode
        '
        Me.txtTotalPriceAccCode.Location = New System.Drawing.Point(203, 132)
        Me.txtTotalPriceAccCode.MaxLength = 20
        Me.txtTotalPriceAccCode.Name = "txtTotalPriceAccCode"
        Me.txtTotalPriceAccCode.Size = New System.Drawing.Size(187, 26)
        Me.txtTotalPriceAccCode.TabIndex = 4
        '
        'grbProductGroupSetting
        '
        Me.grbProductGroupSetting.Controls.Add(Me.lvwDisplayProductGroupMapping)
        Me.grbProductGroupSetting.Controls.Add(Me.grbPaymentDetail)
        Me.grbProductGroupSetting.ForeColor = System.Drawing.Color.Navy
        Me.grbProductGroupSetting.Location = New System.Drawing.Point(12, 138)
        Me.grbProductGroupSetting.Name = "grbProductGroupSetting"
        Me.grbProductGroupSetting.Size = New System.Drawing.Size(978, 507)
        Me.grbProductGroupSetting.TabIndex = 3
        Me.grbProductGroupSetting.TabStop = False
        Me.grbProductGroupSetting.Text = "ProductGroup Setting"
        '
        'lblShiftName
        '
        Me.lblShiftName.AutoSize = True
        Me.lblShiftName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblShiftName.ForeColor = System.Drawing.Color.Navy
        Me.lblShiftName.Location = New System.Drawing.Point(11, 111)
        Me.lblShiftName.Name = "lblShiftName"
        Me.lblShiftName.Size = New System.Drawing.Size(86, 16)
        Me.lblShiftName.TabIndex = 9
        Me.lblShiftName.Text = "Shift Name :"
        '
        'cboShiftName
        '
        Me.cboShiftName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShiftName.FormattingEnabled = True
        Me.cboShiftName.Location = New System.Drawing.Point(145, 106)
        Me.cboShiftName.Name = "cboShiftName"
        Me.cboShiftName.Size = New System.Drawing.Size(459, 26)
        Me.cboShiftName.TabIndex = 2
        '
        'frmListProductGroupMapping
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 19)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(998, 647)
        Me.Controls.Add(Me.lblShiftName)
        Me.Controls.Add(Me.cboShiftName)
        Me.Controls.Add(Me.lblShopName)
        Me.Controls.Add(Me.cboShopName)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.grbProductGroupSetting)
        Me.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmListProductGroupMapping"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ProductGroup/Dept Mapping (Major/ Minor)"
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.grbPaymentDetail.ResumeLayout(False)
        Me.grbPaymentDetail.PerformLayout()
        Me.grbProductGroupSetting.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlHeader As ExtendedDotNET.Controls.Panels.Panel
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As MyXPButton.MyXPButton
    Friend WithEvents lvwDisplayProductGroupMapping As System.Windows.Forms.ListView
    Friend WithEvents cboShopName As System.Windows.Forms.ComboBox
    Friend WithEvents lblShopName As System.Windows.Forms.Label
    Friend WithEvents grbPaymentDetail As System.Windows.Forms.GroupBox
    Friend WithEvents txtTotalPriceAccCode As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalPriceAccCode As System.Windows.Forms.Label
    Friend WithEvents txtUpdateProductGroup As System.Windows.Forms.TextBox
    Friend WithEvents lblUpdateProductGroup As System.Windows.Forms.Label
    Friend WithEvents chdNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdProductGroup As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdTotalPriceAccCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents grbProductGroupSetting As System.Windows.Forms.GroupBox
    Friend WithEvents lblShiftName As System.Windows.Forms.Label
    Friend WithEvents cboShiftName As System.Windows.Forms.ComboBox
    Friend WithEvents chdDiscountAccCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdVATAccCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdSCAccCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdHasProductDeptSetting As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblServiceChargeAccCode As System.Windows.Forms.Label
    Friend WithEvents txtServiceChargeAccCode As System.Windows.Forms.TextBox
    Friend WithEvents lblDiscountPriceAccCode As System.Windows.Forms.Label
    Friend WithEvents txtDiscountPriceAccCode As System.Windows.Forms.TextBox
    Friend WithEvents xcmdProductDeptSetting As MyXPButton.MyXPButton
    Friend WithEvents lblVATAccCode As System.Windows.Forms.Label
    Friend WithEvents txtVATAccCode As System.Windows.Forms.TextBox
    Friend WithEvents chdMajor As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblMajorName As System.Windows.Forms.Label
    Friend WithEvents lblMajor As System.Windows.Forms.Label
    Friend WithEvents txtMajorName As System.Windows.Forms.TextBox
    Friend WithEvents txtMajor As System.Windows.Forms.TextBox
    Friend WithEvents chdTranCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblTranCode As System.Windows.Forms.Label
    Friend WithEvents txtTranCode As System.Windows.Forms.TextBox
    Friend WithEvents xcmdUpdateProductGroupSetting As MyXPButton.MyXPButton
End Class
