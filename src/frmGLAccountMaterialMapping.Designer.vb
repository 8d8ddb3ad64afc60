Partial Class frmGLAccountMaterialMapping
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    Friend WithEvents pnlHeader As ExtendedDotNET.Controls.Panels.Panel
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As MyXPButton.MyXPButton
    Friend WithEvents lvwDisplayGLAccountMapping As System.Windows.Forms.ListView
    Friend WithEvents grbMaterialDeptDetail As System.Windows.Forms.GroupBox
    Friend WithEvents txtGLCode As System.Windows.Forms.TextBox
    Friend WithEvents lblGLCode As System.Windows.Forms.Label
    Friend WithEvents chdNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdGLCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblInventoryName As System.Windows.Forms.Label
    Friend WithEvents cboInventoryName As System.Windows.Forms.ComboBox
    Friend WithEvents grbMaterialSetting As System.Windows.Forms.GroupBox
    Friend WithEvents lblCostAccountNo As System.Windows.Forms.Label
    Friend WithEvents txtCostAccountNo As System.Windows.Forms.TextBox
    Friend WithEvents lblGLExportType As System.Windows.Forms.Label
    Friend WithEvents lblInventAccountNo As System.Windows.Forms.Label
    Friend WithEvents txtInventAccountNo As System.Windows.Forms.TextBox
    Friend WithEvents txtGLExportType As System.Windows.Forms.TextBox
    Friend WithEvents chdCostAccountNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdInventAccountNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdGLName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblGLName As System.Windows.Forms.Label
    Friend WithEvents txtGLName As System.Windows.Forms.TextBox
    Friend WithEvents xcmdUpdateGLMapping As MyXPButton.MyXPButton

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pnlHeader = New ExtendedDotNET.Controls.Panels.Panel
        Me.cmdCancel = New MyXPButton.MyXPButton
        Me.lblHeader = New System.Windows.Forms.Label
        Me.lvwDisplayGLAccountMapping = New System.Windows.Forms.ListView
        Me.chdNo = New System.Windows.Forms.ColumnHeader
        Me.chdGLCode = New System.Windows.Forms.ColumnHeader
        Me.grbMaterialDeptDetail = New System.Windows.Forms.GroupBox
        Me.lblCostAccountNo = New System.Windows.Forms.Label
        Me.xcmdUpdateGLMapping = New MyXPButton.MyXPButton
        Me.lblGLCode = New System.Windows.Forms.Label
        Me.txtGLCode = New System.Windows.Forms.TextBox
        Me.txtCostAccountNo = New System.Windows.Forms.TextBox
        Me.lblInventoryName = New System.Windows.Forms.Label
        Me.cboInventoryName = New System.Windows.Forms.ComboBox
        Me.grbMaterialSetting = New System.Windows.Forms.GroupBox
        Me.lblGLExportType = New System.Windows.Forms.Label
        Me.lblInventAccountNo = New System.Windows.Forms.Label
        Me.txtInventAccountNo = New System.Windows.Forms.TextBox
        Me.txtGLExportType = New System.Windows.Forms.TextBox
        Me.chdCostAccountNo = New System.Windows.Forms.ColumnHeader
        Me.chdInventAccountNo = New System.Windows.Forms.ColumnHeader
        Me.chdGLName = New System.Windows.Forms.ColumnHeader
        Me.lblGLName = New System.Windows.Forms.Label
        Me.txtGLName = New System.Windows.Forms.TextBox
        Me.pnlHeader.SuspendLayout()
        Me.grbMaterialDeptDetail.SuspendLayout()
        Me.grbMaterialSetting.SuspendLayout()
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
        Me.pnlHeader.Size = New System.Drawing.Size(843, 67)
        Me.pnlHeader.Style = ExtendedDotNET.Controls.BorderStyle.Flat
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
        Me.cmdCancel.Location = New System.Drawing.Point(695, 12)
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
        Me.lblHeader.Size = New System.Drawing.Size(212, 38)
        Me.lblHeader.TabIndex = 3
        Me.lblHeader.Text = "GL Account Mapping"
        '
        'lvwDisplayGLAccountMapping
        '
        Me.lvwDisplayGLAccountMapping.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chdNo, Me.chdGLCode, Me.chdGLName, Me.chdCostAccountNo, Me.chdInventAccountNo})
        Me.lvwDisplayGLAccountMapping.FullRowSelect = True
        Me.lvwDisplayGLAccountMapping.GridLines = True
        Me.lvwDisplayGLAccountMapping.Location = New System.Drawing.Point(10, 100)
        Me.lvwDisplayGLAccountMapping.Name = "lvwDisplayGLAccountMapping"
        Me.lvwDisplayGLAccountMapping.Size = New System.Drawing.Size(804, 330)
        Me.lvwDisplayGLAccountMapping.TabIndex = 2
        Me.lvwDisplayGLAccountMapping.UseCompatibleStateImageBehavior = False
        Me.lvwDisplayGLAccountMapping.View = System.Windows.Forms.View.Details
        '
        'chdNo
        '
        Me.chdNo.Text = ""
        Me.chdNo.Width = 20
        '
        'chdGLCode
        '
        Me.chdGLCode.Text = "GL Code"
        Me.chdGLCode.Width = 110
        '
        'grbMaterialDeptDetail
        '
        Me.grbMaterialDeptDetail.Controls.Add(Me.lblGLName)
        Me.grbMaterialDeptDetail.Controls.Add(Me.txtGLName)
        Me.grbMaterialDeptDetail.Controls.Add(Me.lblInventAccountNo)
        Me.grbMaterialDeptDetail.Controls.Add(Me.txtInventAccountNo)
        Me.grbMaterialDeptDetail.Controls.Add(Me.lblCostAccountNo)
        Me.grbMaterialDeptDetail.Controls.Add(Me.xcmdUpdateGLMapping)
        Me.grbMaterialDeptDetail.Controls.Add(Me.lblGLCode)
        Me.grbMaterialDeptDetail.Controls.Add(Me.txtGLCode)
        Me.grbMaterialDeptDetail.Controls.Add(Me.txtCostAccountNo)
        Me.grbMaterialDeptDetail.Location = New System.Drawing.Point(10, 437)
        Me.grbMaterialDeptDetail.Name = "grbMaterialDeptDetail"
        Me.grbMaterialDeptDetail.Size = New System.Drawing.Size(808, 164)
        Me.grbMaterialDeptDetail.TabIndex = 3
        Me.grbMaterialDeptDetail.TabStop = False
        '
        'lblCostAccountNo
        '
        Me.lblCostAccountNo.AutoSize = True
        Me.lblCostAccountNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCostAccountNo.ForeColor = System.Drawing.Color.Navy
        Me.lblCostAccountNo.Location = New System.Drawing.Point(24, 73)
        Me.lblCostAccountNo.Name = "lblCostAccountNo"
        Me.lblCostAccountNo.Size = New System.Drawing.Size(122, 14)
        Me.lblCostAccountNo.TabIndex = 21
        Me.lblCostAccountNo.Text = "Cost Account No. :"
        '
        'xcmdUpdateGLMapping
        '
        Me.xcmdUpdateGLMapping.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdUpdateGLMapping.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdUpdateGLMapping.BtnStyle = MyXPButton.emunType.XPStyle.[Default]
        Me.xcmdUpdateGLMapping.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdUpdateGLMapping.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdUpdateGLMapping.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdUpdateGLMapping.ForeColor = System.Drawing.Color.Navy
        Me.xcmdUpdateGLMapping.Location = New System.Drawing.Point(338, 115)
        Me.xcmdUpdateGLMapping.Name = "xcmdUpdateGLMapping"
        Me.xcmdUpdateGLMapping.Size = New System.Drawing.Size(133, 43)
        Me.xcmdUpdateGLMapping.TabIndex = 4
        Me.xcmdUpdateGLMapping.Text = "Update"
        Me.xcmdUpdateGLMapping.UseVisualStyleBackColor = True
        '
        'lblGLCode
        '
        Me.lblGLCode.AutoSize = True
        Me.lblGLCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblGLCode.ForeColor = System.Drawing.Color.Navy
        Me.lblGLCode.Location = New System.Drawing.Point(81, 31)
        Me.lblGLCode.Name = "lblGLCode"
        Me.lblGLCode.Size = New System.Drawing.Size(65, 14)
        Me.lblGLCode.TabIndex = 9
        Me.lblGLCode.Text = "GL Code :"
        '
        'txtGLCode
        '
        Me.txtGLCode.Location = New System.Drawing.Point(152, 25)
        Me.txtGLCode.Name = "txtGLCode"
        Me.txtGLCode.ReadOnly = True
        Me.txtGLCode.Size = New System.Drawing.Size(196, 26)
        Me.txtGLCode.TabIndex = 0
        '
        'txtCostAccountNo
        '
        Me.txtCostAccountNo.Location = New System.Drawing.Point(152, 67)
        Me.txtCostAccountNo.MaxLength = 20
        Me.txtCostAccountNo.Name = "txtCostAccountNo"
        Me.txtCostAccountNo.Size = New System.Drawing.Size(196, 26)
        Me.txtCostAccountNo.TabIndex = 2
        '
        'lblInventoryName
        '
        Me.lblInventoryName.AutoSize = True
        Me.lblInventoryName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblInventoryName.ForeColor = System.Drawing.Color.Navy
        Me.lblInventoryName.Location = New System.Drawing.Point(19, 29)
        Me.lblInventoryName.Name = "lblInventoryName"
        Me.lblInventoryName.Size = New System.Drawing.Size(121, 16)
        Me.lblInventoryName.TabIndex = 9
        Me.lblInventoryName.Text = "Inventory Name :"
        '
        'cboInventoryName
        '
        Me.cboInventoryName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInventoryName.FormattingEnabled = True
        Me.cboInventoryName.Location = New System.Drawing.Point(194, 24)
        Me.cboInventoryName.Name = "cboInventoryName"
        Me.cboInventoryName.Size = New System.Drawing.Size(398, 26)
        Me.cboInventoryName.TabIndex = 0
        '
        'grbMaterialSetting
        '
        Me.grbMaterialSetting.Controls.Add(Me.grbMaterialDeptDetail)
        Me.grbMaterialSetting.Controls.Add(Me.txtGLExportType)
        Me.grbMaterialSetting.Controls.Add(Me.lblGLExportType)
        Me.grbMaterialSetting.Controls.Add(Me.cboInventoryName)
        Me.grbMaterialSetting.Controls.Add(Me.lvwDisplayGLAccountMapping)
        Me.grbMaterialSetting.Controls.Add(Me.lblInventoryName)
        Me.grbMaterialSetting.ForeColor = System.Drawing.Color.Navy
        Me.grbMaterialSetting.Location = New System.Drawing.Point(12, 73)
        Me.grbMaterialSetting.Name = "grbMaterialSetting"
        Me.grbMaterialSetting.Size = New System.Drawing.Size(825, 611)
        Me.grbMaterialSetting.TabIndex = 1
        Me.grbMaterialSetting.TabStop = False
        Me.grbMaterialSetting.Text = "GL Account Number Setting"
        '
        'lblGLExportType
        '
        Me.lblGLExportType.AutoSize = True
        Me.lblGLExportType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblGLExportType.ForeColor = System.Drawing.Color.Navy
        Me.lblGLExportType.Location = New System.Drawing.Point(69, 67)
        Me.lblGLExportType.Name = "lblGLExportType"
        Me.lblGLExportType.Size = New System.Drawing.Size(108, 14)
        Me.lblGLExportType.TabIndex = 36
        Me.lblGLExportType.Text = "GL Export Type :"
        Me.lblGLExportType.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInventAccountNo
        '
        Me.lblInventAccountNo.AutoSize = True
        Me.lblInventAccountNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblInventAccountNo.ForeColor = System.Drawing.Color.Navy
        Me.lblInventAccountNo.Location = New System.Drawing.Point(373, 73)
        Me.lblInventAccountNo.Name = "lblInventAccountNo"
        Me.lblInventAccountNo.Size = New System.Drawing.Size(135, 14)
        Me.lblInventAccountNo.TabIndex = 23
        Me.lblInventAccountNo.Text = "Invent Account No. :"
        '
        'txtInventAccountNo
        '
        Me.txtInventAccountNo.Location = New System.Drawing.Point(543, 67)
        Me.txtInventAccountNo.MaxLength = 20
        Me.txtInventAccountNo.Name = "txtInventAccountNo"
        Me.txtInventAccountNo.Size = New System.Drawing.Size(196, 26)
        Me.txtInventAccountNo.TabIndex = 3
        '
        'txtGLExportType
        '
        Me.txtGLExportType.Location = New System.Drawing.Point(194, 61)
        Me.txtGLExportType.Name = "txtGLExportType"
        Me.txtGLExportType.ReadOnly = True
        Me.txtGLExportType.Size = New System.Drawing.Size(211, 26)
        Me.txtGLExportType.TabIndex = 1
        '
        'chdCostAccountNo
        '
        Me.chdCostAccountNo.Text = "Cost Account No."
        Me.chdCostAccountNo.Width = 180
        '
        'chdInventAccountNo
        '
        Me.chdInventAccountNo.Text = "Invent Account No"
        Me.chdInventAccountNo.Width = 180
        '
        'chdGLName
        '
        Me.chdGLName.Text = "GL Name"
        Me.chdGLName.Width = 265
        '
        'lblGLName
        '
        Me.lblGLName.AutoSize = True
        Me.lblGLName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblGLName.ForeColor = System.Drawing.Color.Navy
        Me.lblGLName.Location = New System.Drawing.Point(373, 31)
        Me.lblGLName.Name = "lblGLName"
        Me.lblGLName.Size = New System.Drawing.Size(67, 14)
        Me.lblGLName.TabIndex = 25
        Me.lblGLName.Text = "GL Name :"
        '
        'txtGLName
        '
        Me.txtGLName.Location = New System.Drawing.Point(446, 25)
        Me.txtGLName.Name = "txtGLName"
        Me.txtGLName.ReadOnly = True
        Me.txtGLName.Size = New System.Drawing.Size(293, 26)
        Me.txtGLName.TabIndex = 1
        '
        'frmGLAccountMaterialMapping
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 19)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(843, 686)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.grbMaterialSetting)
        Me.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGLAccountMaterialMapping"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GL Account Mapping"
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.grbMaterialDeptDetail.ResumeLayout(False)
        Me.grbMaterialDeptDetail.PerformLayout()
        Me.grbMaterialSetting.ResumeLayout(False)
        Me.grbMaterialSetting.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
