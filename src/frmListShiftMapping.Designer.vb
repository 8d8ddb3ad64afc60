<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListShiftMapping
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
        Me.xcmdAddNewShift = New MyXPButton.MyXPButton
        Me.lvwDisplayShiftMapping = New System.Windows.Forms.ListView
        Me.chdNo = New System.Windows.Forms.ColumnHeader
        Me.chdShiftCode = New System.Windows.Forms.ColumnHeader
        Me.chdShiftName = New System.Windows.Forms.ColumnHeader
        Me.chdStartTime = New System.Windows.Forms.ColumnHeader
        Me.chdEndTime = New System.Windows.Forms.ColumnHeader
        Me.cboShopName = New System.Windows.Forms.ComboBox
        Me.lblShopName = New System.Windows.Forms.Label
        Me.grbShiftDetail = New System.Windows.Forms.GroupBox
        Me.xcmdUpdateShift = New MyXPButton.MyXPButton
        Me.txtSCAccountCode = New System.Windows.Forms.TextBox
        Me.lblSCAccountCode = New System.Windows.Forms.Label
        Me.txtVATAccountCode = New System.Windows.Forms.TextBox
        Me.lblVATAccountCode = New System.Windows.Forms.Label
        Me.lblTranCode = New System.Windows.Forms.Label
        Me.txtShiftName = New System.Windows.Forms.TextBox
        Me.txtShiftCode = New System.Windows.Forms.TextBox
        Me.lblShiftName = New System.Windows.Forms.Label
        Me.lblNothing2 = New System.Windows.Forms.Label
        Me.lblEndTime = New System.Windows.Forms.Label
        Me.cboEndHour = New System.Windows.Forms.ComboBox
        Me.cboEndMinute = New System.Windows.Forms.ComboBox
        Me.lblNothing1 = New System.Windows.Forms.Label
        Me.lblStartTime = New System.Windows.Forms.Label
        Me.lblShiftCode = New System.Windows.Forms.Label
        Me.cboStartHour = New System.Windows.Forms.ComboBox
        Me.cboStartMinute = New System.Windows.Forms.ComboBox
        Me.cboTranCode = New System.Windows.Forms.ComboBox
        Me.txtTranCode = New System.Windows.Forms.TextBox
        Me.xcmdDeleteShift = New MyXPButton.MyXPButton
        Me.xcmdUpdateOutlet = New MyXPButton.MyXPButton
        Me.txtOutletCode = New System.Windows.Forms.TextBox
        Me.lblOutletCode = New System.Windows.Forms.Label
        Me.pnlHeader.SuspendLayout()
        Me.grbShiftDetail.SuspendLayout()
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
        Me.pnlHeader.Size = New System.Drawing.Size(967, 67)
        Me.pnlHeader.Style = ExtendedDotNET.Controls.BorderStyle.Rounded
        Me.pnlHeader.TabIndex = 0
        Me.pnlHeader.TextAntialias = True
        '
        'cmdCancel
        '
        Me.cmdCancel.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdCancel.BackColor = System.Drawing.Color.Transparent
        Me.cmdCancel.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdCancel.BtnStyle = MyXPButton.emunType.XPStyle.OliveGreen
        Me.cmdCancel.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.cmdCancel.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancel.Location = New System.Drawing.Point(824, 15)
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
        Me.lblHeader.Size = New System.Drawing.Size(223, 38)
        Me.lblHeader.TabIndex = 3
        Me.lblHeader.Text = "Outlet && Shift Mapping"
        '
        'xcmdAddNewShift
        '
        Me.xcmdAddNewShift.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdAddNewShift.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdAddNewShift.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdAddNewShift.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdAddNewShift.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdAddNewShift.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdAddNewShift.ForeColor = System.Drawing.Color.Navy
        Me.xcmdAddNewShift.Location = New System.Drawing.Point(15, 449)
        Me.xcmdAddNewShift.Name = "xcmdAddNewShift"
        Me.xcmdAddNewShift.Size = New System.Drawing.Size(157, 43)
        Me.xcmdAddNewShift.TabIndex = 3
        Me.xcmdAddNewShift.Text = "Add New Shift"
        Me.xcmdAddNewShift.UseVisualStyleBackColor = True
        '
        'lvwDisplayShiftMapping
        '
        Me.lvwDisplayShiftMapping.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chdNo, Me.chdShiftCode, Me.chdShiftName, Me.chdStartTime, Me.chdEndTime})
        Me.lvwDisplayShiftMapping.FullRowSelect = True
        Me.lvwDisplayShiftMapping.GridLines = True
        Me.lvwDisplayShiftMapping.Location = New System.Drawing.Point(12, 168)
        Me.lvwDisplayShiftMapping.Name = "lvwDisplayShiftMapping"
        Me.lvwDisplayShiftMapping.Size = New System.Drawing.Size(517, 275)
        Me.lvwDisplayShiftMapping.TabIndex = 1
        Me.lvwDisplayShiftMapping.UseCompatibleStateImageBehavior = False
        Me.lvwDisplayShiftMapping.View = System.Windows.Forms.View.Details
        '
        'chdNo
        '
        Me.chdNo.Text = ""
        Me.chdNo.Width = 20
        '
        'chdShiftCode
        '
        Me.chdShiftCode.Text = "Shift Code"
        Me.chdShiftCode.Width = 100
        '
        'chdShiftName
        '
        Me.chdShiftName.Text = "Shift Name"
        Me.chdShiftName.Width = 165
        '
        'chdStartTime
        '
        Me.chdStartTime.Text = "Start Time"
        Me.chdStartTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chdStartTime.Width = 95
        '
        'chdEndTime
        '
        Me.chdEndTime.Text = "End Time"
        Me.chdEndTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chdEndTime.Width = 95
        '
        'cboShopName
        '
        Me.cboShopName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShopName.FormattingEnabled = True
        Me.cboShopName.Location = New System.Drawing.Point(145, 80)
        Me.cboShopName.Name = "cboShopName"
        Me.cboShopName.Size = New System.Drawing.Size(410, 26)
        Me.cboShopName.TabIndex = 0
        '
        'lblShopName
        '
        Me.lblShopName.AutoSize = True
        Me.lblShopName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblShopName.ForeColor = System.Drawing.Color.Navy
        Me.lblShopName.Location = New System.Drawing.Point(11, 85)
        Me.lblShopName.Name = "lblShopName"
        Me.lblShopName.Size = New System.Drawing.Size(88, 16)
        Me.lblShopName.TabIndex = 7
        Me.lblShopName.Text = "Shop Name :"
        '
        'grbShiftDetail
        '
        Me.grbShiftDetail.Controls.Add(Me.xcmdUpdateShift)
        Me.grbShiftDetail.Controls.Add(Me.txtSCAccountCode)
        Me.grbShiftDetail.Controls.Add(Me.lblSCAccountCode)
        Me.grbShiftDetail.Controls.Add(Me.txtVATAccountCode)
        Me.grbShiftDetail.Controls.Add(Me.lblVATAccountCode)
        Me.grbShiftDetail.Controls.Add(Me.lblTranCode)
        Me.grbShiftDetail.Controls.Add(Me.txtShiftName)
        Me.grbShiftDetail.Controls.Add(Me.txtShiftCode)
        Me.grbShiftDetail.Controls.Add(Me.lblShiftName)
        Me.grbShiftDetail.Controls.Add(Me.lblNothing2)
        Me.grbShiftDetail.Controls.Add(Me.lblEndTime)
        Me.grbShiftDetail.Controls.Add(Me.cboEndHour)
        Me.grbShiftDetail.Controls.Add(Me.cboEndMinute)
        Me.grbShiftDetail.Controls.Add(Me.lblNothing1)
        Me.grbShiftDetail.Controls.Add(Me.lblStartTime)
        Me.grbShiftDetail.Controls.Add(Me.lblShiftCode)
        Me.grbShiftDetail.Controls.Add(Me.cboStartHour)
        Me.grbShiftDetail.Controls.Add(Me.cboStartMinute)
        Me.grbShiftDetail.Controls.Add(Me.txtTranCode)
        Me.grbShiftDetail.Controls.Add(Me.cboTranCode)
        Me.grbShiftDetail.Location = New System.Drawing.Point(535, 158)
        Me.grbShiftDetail.Name = "grbShiftDetail"
        Me.grbShiftDetail.Size = New System.Drawing.Size(432, 325)
        Me.grbShiftDetail.TabIndex = 5
        Me.grbShiftDetail.TabStop = False
        '
        'xcmdUpdateShift
        '
        Me.xcmdUpdateShift.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdUpdateShift.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdUpdateShift.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdUpdateShift.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdUpdateShift.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdUpdateShift.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdUpdateShift.ForeColor = System.Drawing.Color.Navy
        Me.xcmdUpdateShift.Location = New System.Drawing.Point(149, 267)
        Me.xcmdUpdateShift.Name = "xcmdUpdateShift"
        Me.xcmdUpdateShift.Size = New System.Drawing.Size(133, 43)
        Me.xcmdUpdateShift.TabIndex = 0
        Me.xcmdUpdateShift.Text = "Update"
        Me.xcmdUpdateShift.UseVisualStyleBackColor = True
        '
        'txtSCAccountCode
        '
        Me.txtSCAccountCode.Location = New System.Drawing.Point(149, 227)
        Me.txtSCAccountCode.MaxLength = 30
        Me.txtSCAccountCode.Name = "txtSCAccountCode"
        Me.txtSCAccountCode.Size = New System.Drawing.Size(271, 26)
        Me.txtSCAccountCode.TabIndex = 9
        '
        'lblSCAccountCode
        '
        Me.lblSCAccountCode.AutoSize = True
        Me.lblSCAccountCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSCAccountCode.ForeColor = System.Drawing.Color.Navy
        Me.lblSCAccountCode.Location = New System.Drawing.Point(8, 233)
        Me.lblSCAccountCode.Name = "lblSCAccountCode"
        Me.lblSCAccountCode.Size = New System.Drawing.Size(121, 14)
        Me.lblSCAccountCode.TabIndex = 23
        Me.lblSCAccountCode.Text = "SC Account Code :"
        '
        'txtVATAccountCode
        '
        Me.txtVATAccountCode.Location = New System.Drawing.Point(149, 195)
        Me.txtVATAccountCode.MaxLength = 30
        Me.txtVATAccountCode.Name = "txtVATAccountCode"
        Me.txtVATAccountCode.Size = New System.Drawing.Size(271, 26)
        Me.txtVATAccountCode.TabIndex = 8
        '
        'lblVATAccountCode
        '
        Me.lblVATAccountCode.AutoSize = True
        Me.lblVATAccountCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVATAccountCode.ForeColor = System.Drawing.Color.Navy
        Me.lblVATAccountCode.Location = New System.Drawing.Point(8, 201)
        Me.lblVATAccountCode.Name = "lblVATAccountCode"
        Me.lblVATAccountCode.Size = New System.Drawing.Size(129, 14)
        Me.lblVATAccountCode.TabIndex = 21
        Me.lblVATAccountCode.Text = "VAT Account Code :"
        '
        'lblTranCode
        '
        Me.lblTranCode.AutoSize = True
        Me.lblTranCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTranCode.ForeColor = System.Drawing.Color.Navy
        Me.lblTranCode.Location = New System.Drawing.Point(7, 169)
        Me.lblTranCode.Name = "lblTranCode"
        Me.lblTranCode.Size = New System.Drawing.Size(77, 14)
        Me.lblTranCode.TabIndex = 19
        Me.lblTranCode.Text = "Tran Code :"
        '
        'txtShiftName
        '
        Me.txtShiftName.Location = New System.Drawing.Point(149, 57)
        Me.txtShiftName.Name = "txtShiftName"
        Me.txtShiftName.Size = New System.Drawing.Size(271, 26)
        Me.txtShiftName.TabIndex = 2
        '
        'txtShiftCode
        '
        Me.txtShiftCode.Location = New System.Drawing.Point(149, 25)
        Me.txtShiftCode.Name = "txtShiftCode"
        Me.txtShiftCode.Size = New System.Drawing.Size(271, 26)
        Me.txtShiftCode.TabIndex = 1
        '
        'lblShiftName
        '
        Me.lblShiftName.AutoSize = True
        Me.lblShiftName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblShiftName.ForeColor = System.Drawing.Color.Navy
        Me.lblShiftName.Location = New System.Drawing.Point(8, 63)
        Me.lblShiftName.Name = "lblShiftName"
        Me.lblShiftName.Size = New System.Drawing.Size(82, 14)
        Me.lblShiftName.TabIndex = 16
        Me.lblShiftName.Text = "Shift Name :"
        '
        'lblNothing2
        '
        Me.lblNothing2.AutoSize = True
        Me.lblNothing2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblNothing2.ForeColor = System.Drawing.Color.Navy
        Me.lblNothing2.Location = New System.Drawing.Point(237, 126)
        Me.lblNothing2.Name = "lblNothing2"
        Me.lblNothing2.Size = New System.Drawing.Size(13, 16)
        Me.lblNothing2.TabIndex = 15
        Me.lblNothing2.Text = ":"
        '
        'lblEndTime
        '
        Me.lblEndTime.AutoSize = True
        Me.lblEndTime.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblEndTime.ForeColor = System.Drawing.Color.Navy
        Me.lblEndTime.Location = New System.Drawing.Point(8, 127)
        Me.lblEndTime.Name = "lblEndTime"
        Me.lblEndTime.Size = New System.Drawing.Size(70, 14)
        Me.lblEndTime.TabIndex = 14
        Me.lblEndTime.Text = "End Time :"
        '
        'cboEndHour
        '
        Me.cboEndHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEndHour.FormattingEnabled = True
        Me.cboEndHour.Location = New System.Drawing.Point(149, 121)
        Me.cboEndHour.Name = "cboEndHour"
        Me.cboEndHour.Size = New System.Drawing.Size(85, 26)
        Me.cboEndHour.TabIndex = 5
        '
        'cboEndMinute
        '
        Me.cboEndMinute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEndMinute.FormattingEnabled = True
        Me.cboEndMinute.Location = New System.Drawing.Point(253, 121)
        Me.cboEndMinute.Name = "cboEndMinute"
        Me.cboEndMinute.Size = New System.Drawing.Size(85, 26)
        Me.cboEndMinute.TabIndex = 6
        '
        'lblNothing1
        '
        Me.lblNothing1.AutoSize = True
        Me.lblNothing1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblNothing1.ForeColor = System.Drawing.Color.Navy
        Me.lblNothing1.Location = New System.Drawing.Point(235, 94)
        Me.lblNothing1.Name = "lblNothing1"
        Me.lblNothing1.Size = New System.Drawing.Size(13, 16)
        Me.lblNothing1.TabIndex = 11
        Me.lblNothing1.Text = ":"
        '
        'lblStartTime
        '
        Me.lblStartTime.AutoSize = True
        Me.lblStartTime.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStartTime.ForeColor = System.Drawing.Color.Navy
        Me.lblStartTime.Location = New System.Drawing.Point(7, 95)
        Me.lblStartTime.Name = "lblStartTime"
        Me.lblStartTime.Size = New System.Drawing.Size(79, 14)
        Me.lblStartTime.TabIndex = 10
        Me.lblStartTime.Text = "Start Time :"
        '
        'lblShiftCode
        '
        Me.lblShiftCode.AutoSize = True
        Me.lblShiftCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblShiftCode.ForeColor = System.Drawing.Color.Navy
        Me.lblShiftCode.Location = New System.Drawing.Point(8, 31)
        Me.lblShiftCode.Name = "lblShiftCode"
        Me.lblShiftCode.Size = New System.Drawing.Size(80, 14)
        Me.lblShiftCode.TabIndex = 9
        Me.lblShiftCode.Text = "Shift Code :"
        '
        'cboStartHour
        '
        Me.cboStartHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStartHour.FormattingEnabled = True
        Me.cboStartHour.Location = New System.Drawing.Point(148, 89)
        Me.cboStartHour.Name = "cboStartHour"
        Me.cboStartHour.Size = New System.Drawing.Size(85, 26)
        Me.cboStartHour.TabIndex = 3
        '
        'cboStartMinute
        '
        Me.cboStartMinute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStartMinute.FormattingEnabled = True
        Me.cboStartMinute.Location = New System.Drawing.Point(252, 89)
        Me.cboStartMinute.Name = "cboStartMinute"
        Me.cboStartMinute.Size = New System.Drawing.Size(85, 26)
        Me.cboStartMinute.TabIndex = 4
        '
        'cboTranCode
        '
        Me.cboTranCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTranCode.FormattingEnabled = True
        Me.cboTranCode.Location = New System.Drawing.Point(148, 163)
        Me.cboTranCode.Name = "cboTranCode"
        Me.cboTranCode.Size = New System.Drawing.Size(272, 26)
        Me.cboTranCode.TabIndex = 24
        Me.cboTranCode.Visible = False
        '
        'txtTranCode
        '
        Me.txtTranCode.Location = New System.Drawing.Point(148, 163)
        Me.txtTranCode.Name = "txtTranCode"
        Me.txtTranCode.Size = New System.Drawing.Size(203, 26)
        Me.txtTranCode.TabIndex = 7
        '
        'xcmdDeleteShift
        '
        Me.xcmdDeleteShift.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdDeleteShift.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdDeleteShift.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdDeleteShift.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdDeleteShift.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdDeleteShift.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdDeleteShift.ForeColor = System.Drawing.Color.Navy
        Me.xcmdDeleteShift.Location = New System.Drawing.Point(215, 449)
        Me.xcmdDeleteShift.Name = "xcmdDeleteShift"
        Me.xcmdDeleteShift.Size = New System.Drawing.Size(157, 43)
        Me.xcmdDeleteShift.TabIndex = 4
        Me.xcmdDeleteShift.Text = "Delete Shift"
        Me.xcmdDeleteShift.UseVisualStyleBackColor = True
        '
        'xcmdUpdateOutlet
        '
        Me.xcmdUpdateOutlet.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdUpdateOutlet.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdUpdateOutlet.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdUpdateOutlet.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdUpdateOutlet.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdUpdateOutlet.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdUpdateOutlet.ForeColor = System.Drawing.Color.Navy
        Me.xcmdUpdateOutlet.Location = New System.Drawing.Point(260, 116)
        Me.xcmdUpdateOutlet.Name = "xcmdUpdateOutlet"
        Me.xcmdUpdateOutlet.Size = New System.Drawing.Size(112, 35)
        Me.xcmdUpdateOutlet.TabIndex = 2
        Me.xcmdUpdateOutlet.Text = "Update"
        Me.xcmdUpdateOutlet.UseVisualStyleBackColor = True
        '
        'txtOutletCode
        '
        Me.txtOutletCode.Location = New System.Drawing.Point(145, 121)
        Me.txtOutletCode.MaxLength = 4
        Me.txtOutletCode.Name = "txtOutletCode"
        Me.txtOutletCode.Size = New System.Drawing.Size(87, 26)
        Me.txtOutletCode.TabIndex = 1
        '
        'lblOutletCode
        '
        Me.lblOutletCode.AutoSize = True
        Me.lblOutletCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOutletCode.ForeColor = System.Drawing.Color.Navy
        Me.lblOutletCode.Location = New System.Drawing.Point(12, 127)
        Me.lblOutletCode.Name = "lblOutletCode"
        Me.lblOutletCode.Size = New System.Drawing.Size(89, 14)
        Me.lblOutletCode.TabIndex = 26
        Me.lblOutletCode.Text = "Outlet Code :"
        '
        'frmListShiftMapping
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 19)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(967, 506)
        Me.Controls.Add(Me.xcmdUpdateOutlet)
        Me.Controls.Add(Me.txtOutletCode)
        Me.Controls.Add(Me.lblOutletCode)
        Me.Controls.Add(Me.xcmdDeleteShift)
        Me.Controls.Add(Me.grbShiftDetail)
        Me.Controls.Add(Me.lblShopName)
        Me.Controls.Add(Me.cboShopName)
        Me.Controls.Add(Me.lvwDisplayShiftMapping)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.xcmdAddNewShift)
        Me.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmListShiftMapping"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Outlet & Shift Mapping"
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.grbShiftDetail.ResumeLayout(False)
        Me.grbShiftDetail.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlHeader As ExtendedDotNET.Controls.Panels.Panel
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As MyXPButton.MyXPButton
    Friend WithEvents xcmdAddNewShift As MyXPButton.MyXPButton
    Friend WithEvents lvwDisplayShiftMapping As System.Windows.Forms.ListView
    Friend WithEvents cboShopName As System.Windows.Forms.ComboBox
    Friend WithEvents lblShopName As System.Windows.Forms.Label
    Friend WithEvents grbShiftDetail As System.Windows.Forms.GroupBox
    Friend WithEvents txtSCAccountCode As System.Windows.Forms.TextBox
    Friend WithEvents lblSCAccountCode As System.Windows.Forms.Label
    Friend WithEvents txtVATAccountCode As System.Windows.Forms.TextBox
    Friend WithEvents lblVATAccountCode As System.Windows.Forms.Label
    Friend WithEvents txtTranCode As System.Windows.Forms.TextBox
    Friend WithEvents lblTranCode As System.Windows.Forms.Label
    Friend WithEvents txtShiftName As System.Windows.Forms.TextBox
    Friend WithEvents txtShiftCode As System.Windows.Forms.TextBox
    Friend WithEvents lblShiftName As System.Windows.Forms.Label
    Friend WithEvents lblNothing2 As System.Windows.Forms.Label
    Friend WithEvents lblEndTime As System.Windows.Forms.Label
    Friend WithEvents cboEndHour As System.Windows.Forms.ComboBox
    Friend WithEvents cboEndMinute As System.Windows.Forms.ComboBox
    Friend WithEvents lblNothing1 As System.Windows.Forms.Label
    Friend WithEvents lblStartTime As System.Windows.Forms.Label
    Friend WithEvents lblShiftCode As System.Windows.Forms.Label
    Friend WithEvents cboStartHour As System.Windows.Forms.ComboBox
    Friend WithEvents cboStartMinute As System.Windows.Forms.ComboBox
    Friend WithEvents chdNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdShiftCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdShiftName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdStartTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdEndTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents xcmdDeleteShift As MyXPButton.MyXPButton
    Friend WithEvents xcmdUpdateOutlet As MyXPButton.MyXPButton
    Friend WithEvents txtOutletCode As System.Windows.Forms.TextBox
    Friend WithEvents lblOutletCode As System.Windows.Forms.Label
    Friend WithEvents cboTranCode As System.Windows.Forms.ComboBox
    Friend WithEvents xcmdUpdateShift As MyXPButton.MyXPButton
End Class
