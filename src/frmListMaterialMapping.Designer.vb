<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListMaterialMapping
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlHeader = New ExtendedDotNET.Controls.Panels.Panel
        Me.cmdCancel = New MyXPButton.MyXPButton
        Me.lblHeader = New System.Windows.Forms.Label
        Me.lvwDisplayMaterialDeptMapping = New System.Windows.Forms.ListView
        Me.chdNo = New System.Windows.Forms.ColumnHeader
        Me.chdMaterialDept = New System.Windows.Forms.ColumnHeader
        Me.chdMaterialDeptMinorCode = New System.Windows.Forms.ColumnHeader
        Me.grbMaterialDeptDetail = New System.Windows.Forms.GroupBox
        Me.lblMinorCode = New System.Windows.Forms.Label
        Me.xcmdUpdateMaterialDeptSetting = New MyXPButton.MyXPButton
        Me.lblUpdateMaterialDept = New System.Windows.Forms.Label
        Me.txtUpdateMaterialDept = New System.Windows.Forms.TextBox
        Me.txtMaterialDeptMinorCode = New System.Windows.Forms.TextBox
        Me.lblMaterialGroupName = New System.Windows.Forms.Label
        Me.cboMaterialGroupName = New System.Windows.Forms.ComboBox
        Me.grbMaterialSetting = New System.Windows.Forms.GroupBox
        Me.cboMainCode = New System.Windows.Forms.ComboBox
        Me.lblMajorCode = New System.Windows.Forms.Label
        Me.lblMainCode = New System.Windows.Forms.Label
        Me.lblMaterialDept = New System.Windows.Forms.Label
        Me.xcmdUpdateMaterialGroupSetting = New MyXPButton.MyXPButton
        Me.txtMajorCode = New System.Windows.Forms.TextBox
        Me.xcmdMaterialMainSetting = New MyXPButton.MyXPButton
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
        Me.pnlHeader.CaptionBeginColor = System.Drawing.Color.FromArgb(255, 225, 155)
        Me.pnlHeader.CaptionEndColor = System.Drawing.Color.FromArgb(255, 165, 78)
        Me.pnlHeader.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.pnlHeader.CaptionHeight = 24
        Me.pnlHeader.CaptionText = "Panel"
        Me.pnlHeader.CaptionTextAlignment = System.Drawing.StringAlignment.Near
        Me.pnlHeader.CaptionTextColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.pnlHeader.Controls.Add(Me.cmdCancel)
        Me.pnlHeader.Controls.Add(Me.lblHeader)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.pnlHeader.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.pnlHeader.GradientEnd = System.Drawing.Color.FromArgb(175, 210, 255)
        Me.pnlHeader.GradientStart = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.pnlHeader.IconVisible = False
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.PanelIcon = Nothing
        Me.pnlHeader.Size = New System.Drawing.Size(902, 67)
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
        Me.cmdCancel.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.cmdCancel.ButtonColorB = System.Drawing.Color.FromArgb(240, 240, 234)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancel.Location = New System.Drawing.Point(761, 15)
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
        Me.lblHeader.Size = New System.Drawing.Size(174, 38)
        Me.lblHeader.TabIndex = 3
        Me.lblHeader.Text = "Material Mapping"
        '
        'lvwDisplayMaterialDeptMapping
        '
        Me.lvwDisplayMaterialDeptMapping.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chdNo, Me.chdMaterialDept, Me.chdMaterialDeptMinorCode})
        Me.lvwDisplayMaterialDeptMapping.FullRowSelect = True
        Me.lvwDisplayMaterialDeptMapping.GridLines = True
        Me.lvwDisplayMaterialDeptMapping.Location = New System.Drawing.Point(16, 162)
        Me.lvwDisplayMaterialDeptMapping.Name = "lvwDisplayMaterialDeptMapping"
        Me.lvwDisplayMaterialDeptMapping.Size = New System.Drawing.Size(501, 330)
        Me.lvwDisplayMaterialDeptMapping.TabIndex = 4
        Me.lvwDisplayMaterialDeptMapping.UseCompatibleStateImageBehavior = False
        Me.lvwDisplayMaterialDeptMapping.View = System.Windows.Forms.View.Details
        '
        'chdNo
        '
        Me.chdNo.Text = ""
        Me.chdNo.Width = 20
        '
        'chdMaterialDept
        '
        Me.chdMaterialDept.Text = "Material Dept"
        Me.chdMaterialDept.Width = 334
        '
        'chdMaterialDeptMinorCode
        '
        Me.chdMaterialDeptMinorCode.Text = "Minor Code"
        Me.chdMaterialDeptMinorCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chdMaterialDeptMinorCode.Width = 120
        '
        'grbMaterialDeptDetail
        '
        Me.grbMaterialDeptDetail.Controls.Add(Me.lblMinorCode)
        Me.grbMaterialDeptDetail.Controls.Add(Me.xcmdUpdateMaterialDeptSetting)
        Me.grbMaterialDeptDetail.Controls.Add(Me.lblUpdateMaterialDept)
        Me.grbMaterialDeptDetail.Controls.Add(Me.txtUpdateMaterialDept)
        Me.grbMaterialDeptDetail.Controls.Add(Me.txtMaterialDeptMinorCode)
        Me.grbMaterialDeptDetail.Location = New System.Drawing.Point(523, 153)
        Me.grbMaterialDeptDetail.Name = "grbMaterialDeptDetail"
        Me.grbMaterialDeptDetail.Size = New System.Drawing.Size(345, 339)
        Me.grbMaterialDeptDetail.TabIndex = 5
        Me.grbMaterialDeptDetail.TabStop = False
        '
        'lblMinorCode
        '
        Me.lblMinorCode.AutoSize = True
        Me.lblMinorCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMinorCode.ForeColor = System.Drawing.Color.Navy
        Me.lblMinorCode.Location = New System.Drawing.Point(5, 79)
        Me.lblMinorCode.Name = "lblMinorCode"
        Me.lblMinorCode.Size = New System.Drawing.Size(85, 14)
        Me.lblMinorCode.TabIndex = 21
        Me.lblMinorCode.Text = "Minor Code :"
        '
        'xcmdUpdateMaterialDeptSetting
        '
        Me.xcmdUpdateMaterialDeptSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdUpdateMaterialDeptSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdUpdateMaterialDeptSetting.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdUpdateMaterialDeptSetting.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdUpdateMaterialDeptSetting.ButtonColorB = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.xcmdUpdateMaterialDeptSetting.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdUpdateMaterialDeptSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdUpdateMaterialDeptSetting.Location = New System.Drawing.Point(122, 112)
        Me.xcmdUpdateMaterialDeptSetting.Name = "xcmdUpdateMaterialDeptSetting"
        Me.xcmdUpdateMaterialDeptSetting.Size = New System.Drawing.Size(133, 43)
        Me.xcmdUpdateMaterialDeptSetting.TabIndex = 2
        Me.xcmdUpdateMaterialDeptSetting.Text = "Update"
        Me.xcmdUpdateMaterialDeptSetting.UseVisualStyleBackColor = True
        '
        'lblUpdateMaterialDept
        '
        Me.lblUpdateMaterialDept.AutoSize = True
        Me.lblUpdateMaterialDept.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblUpdateMaterialDept.ForeColor = System.Drawing.Color.Navy
        Me.lblUpdateMaterialDept.Location = New System.Drawing.Point(8, 37)
        Me.lblUpdateMaterialDept.Name = "lblUpdateMaterialDept"
        Me.lblUpdateMaterialDept.Size = New System.Drawing.Size(98, 14)
        Me.lblUpdateMaterialDept.TabIndex = 9
        Me.lblUpdateMaterialDept.Text = "Material Dept :"
        '
        'txtUpdateMaterialDept
        '
        Me.txtUpdateMaterialDept.Location = New System.Drawing.Point(122, 31)
        Me.txtUpdateMaterialDept.Name = "txtUpdateMaterialDept"
        Me.txtUpdateMaterialDept.ReadOnly = True
        Me.txtUpdateMaterialDept.Size = New System.Drawing.Size(211, 26)
        Me.txtUpdateMaterialDept.TabIndex = 0
        '
        'txtMaterialDeptMinorCode
        '
        Me.txtMaterialDeptMinorCode.Location = New System.Drawing.Point(122, 73)
        Me.txtMaterialDeptMinorCode.MaxLength = 20
        Me.txtMaterialDeptMinorCode.Name = "txtMaterialDeptMinorCode"
        Me.txtMaterialDeptMinorCode.Size = New System.Drawing.Size(133, 26)
        Me.txtMaterialDeptMinorCode.TabIndex = 1
        '
        'lblMaterialGroupName
        '
        Me.lblMaterialGroupName.AutoSize = True
        Me.lblMaterialGroupName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMaterialGroupName.ForeColor = System.Drawing.Color.Navy
        Me.lblMaterialGroupName.Location = New System.Drawing.Point(19, 29)
        Me.lblMaterialGroupName.Name = "lblMaterialGroupName"
        Me.lblMaterialGroupName.Size = New System.Drawing.Size(151, 16)
        Me.lblMaterialGroupName.TabIndex = 9
        Me.lblMaterialGroupName.Text = "Material Group Name :"
        '
        'cboMaterialGroupName
        '
        Me.cboMaterialGroupName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaterialGroupName.FormattingEnabled = True
        Me.cboMaterialGroupName.Location = New System.Drawing.Point(194, 24)
        Me.cboMaterialGroupName.Name = "cboMaterialGroupName"
        Me.cboMaterialGroupName.Size = New System.Drawing.Size(398, 26)
        Me.cboMaterialGroupName.TabIndex = 0
        '
        'grbMaterialSetting
        '
        Me.grbMaterialSetting.Controls.Add(Me.xcmdMaterialMainSetting)
        Me.grbMaterialSetting.Controls.Add(Me.cboMainCode)
        Me.grbMaterialSetting.Controls.Add(Me.lblMajorCode)
        Me.grbMaterialSetting.Controls.Add(Me.lblMainCode)
        Me.grbMaterialSetting.Controls.Add(Me.lblMaterialDept)
        Me.grbMaterialSetting.Controls.Add(Me.xcmdUpdateMaterialGroupSetting)
        Me.grbMaterialSetting.Controls.Add(Me.cboMaterialGroupName)
        Me.grbMaterialSetting.Controls.Add(Me.lvwDisplayMaterialDeptMapping)
        Me.grbMaterialSetting.Controls.Add(Me.lblMaterialGroupName)
        Me.grbMaterialSetting.Controls.Add(Me.grbMaterialDeptDetail)
        Me.grbMaterialSetting.Controls.Add(Me.txtMajorCode)
        Me.grbMaterialSetting.ForeColor = System.Drawing.Color.Navy
        Me.grbMaterialSetting.Location = New System.Drawing.Point(12, 73)
        Me.grbMaterialSetting.Name = "grbMaterialSetting"
        Me.grbMaterialSetting.Size = New System.Drawing.Size(881, 498)
        Me.grbMaterialSetting.TabIndex = 1
        Me.grbMaterialSetting.TabStop = False
        Me.grbMaterialSetting.Text = "Material Setting"
        '
        'cboMainCode
        '
        Me.cboMainCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMainCode.FormattingEnabled = True
        Me.cboMainCode.Location = New System.Drawing.Point(194, 56)
        Me.cboMainCode.Name = "cboMainCode"
        Me.cboMainCode.Size = New System.Drawing.Size(398, 26)
        Me.cboMainCode.TabIndex = 1
        '
        'lblMajorCode
        '
        Me.lblMajorCode.AutoSize = True
        Me.lblMajorCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMajorCode.ForeColor = System.Drawing.Color.Navy
        Me.lblMajorCode.Location = New System.Drawing.Point(69, 99)
        Me.lblMajorCode.Name = "lblMajorCode"
        Me.lblMajorCode.Size = New System.Drawing.Size(85, 14)
        Me.lblMajorCode.TabIndex = 38
        Me.lblMajorCode.Text = "Major Code :"
        Me.lblMajorCode.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMainCode
        '
        Me.lblMainCode.AutoSize = True
        Me.lblMainCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMainCode.ForeColor = System.Drawing.Color.Navy
        Me.lblMainCode.Location = New System.Drawing.Point(69, 67)
        Me.lblMainCode.Name = "lblMainCode"
        Me.lblMainCode.Size = New System.Drawing.Size(79, 14)
        Me.lblMainCode.TabIndex = 36
        Me.lblMainCode.Text = "Main Code :"
        Me.lblMainCode.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMaterialDept
        '
        Me.lblMaterialDept.AutoSize = True
        Me.lblMaterialDept.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMaterialDept.ForeColor = System.Drawing.Color.Navy
        Me.lblMaterialDept.Location = New System.Drawing.Point(20, 139)
        Me.lblMaterialDept.Name = "lblMaterialDept"
        Me.lblMaterialDept.Size = New System.Drawing.Size(144, 16)
        Me.lblMaterialDept.TabIndex = 34
        Me.lblMaterialDept.Text = "Material Dept Name :"
        '
        'xcmdUpdateMaterialGroupSetting
        '
        Me.xcmdUpdateMaterialGroupSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdUpdateMaterialGroupSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdUpdateMaterialGroupSetting.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdUpdateMaterialGroupSetting.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdUpdateMaterialGroupSetting.ButtonColorB = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.xcmdUpdateMaterialGroupSetting.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdUpdateMaterialGroupSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdUpdateMaterialGroupSetting.Location = New System.Drawing.Point(372, 87)
        Me.xcmdUpdateMaterialGroupSetting.Name = "xcmdUpdateMaterialGroupSetting"
        Me.xcmdUpdateMaterialGroupSetting.Size = New System.Drawing.Size(105, 35)
        Me.xcmdUpdateMaterialGroupSetting.TabIndex = 3
        Me.xcmdUpdateMaterialGroupSetting.Text = "Update"
        Me.xcmdUpdateMaterialGroupSetting.UseVisualStyleBackColor = True
        '
        'txtMajorCode
        '
        Me.txtMajorCode.Location = New System.Drawing.Point(194, 92)
        Me.txtMajorCode.MaxLength = 20
        Me.txtMajorCode.Name = "txtMajorCode"
        Me.txtMajorCode.Size = New System.Drawing.Size(142, 26)
        Me.txtMajorCode.TabIndex = 2
        '
        'xcmdMaterialMainSetting
        '
        Me.xcmdMaterialMainSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdMaterialMainSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdMaterialMainSetting.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdMaterialMainSetting.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdMaterialMainSetting.ButtonColorB = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.xcmdMaterialMainSetting.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdMaterialMainSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdMaterialMainSetting.Location = New System.Drawing.Point(645, 34)
        Me.xcmdMaterialMainSetting.Name = "xcmdMaterialMainSetting"
        Me.xcmdMaterialMainSetting.Size = New System.Drawing.Size(211, 48)
        Me.xcmdMaterialMainSetting.TabIndex = 6
        Me.xcmdMaterialMainSetting.Text = "Material Main Setting"
        Me.xcmdMaterialMainSetting.UseVisualStyleBackColor = True
        '
        'frmListMaterialMapping
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 19)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(902, 582)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.grbMaterialSetting)
        Me.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmListMaterialMapping"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Material Mapping"
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.grbMaterialDeptDetail.ResumeLayout(False)
        Me.grbMaterialDeptDetail.PerformLayout()
        Me.grbMaterialSetting.ResumeLayout(False)
        Me.grbMaterialSetting.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlHeader As ExtendedDotNET.Controls.Panels.Panel
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As MyXPButton.MyXPButton
    Friend WithEvents lvwDisplayMaterialDeptMapping As System.Windows.Forms.ListView
    Friend WithEvents grbMaterialDeptDetail As System.Windows.Forms.GroupBox
    Friend WithEvents txtUpdateMaterialDept As System.Windows.Forms.TextBox
    Friend WithEvents lblUpdateMaterialDept As System.Windows.Forms.Label
    Friend WithEvents chdNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdMaterialDept As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblMaterialGroupName As System.Windows.Forms.Label
    Friend WithEvents cboMaterialGroupName As System.Windows.Forms.ComboBox
    Friend WithEvents grbMaterialSetting As System.Windows.Forms.GroupBox
    Friend WithEvents lblMaterialDept As System.Windows.Forms.Label
    Friend WithEvents xcmdUpdateMaterialGroupSetting As MyXPButton.MyXPButton
    Friend WithEvents chdMaterialDeptMinorCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblMinorCode As System.Windows.Forms.Label
    Friend WithEvents txtMaterialDeptMinorCode As System.Windows.Forms.TextBox
    Friend WithEvents txtMajorCode As System.Windows.Forms.TextBox
    Friend WithEvents lblMajorCode As System.Windows.Forms.Label
    Friend WithEvents lblMainCode As System.Windows.Forms.Label
    Friend WithEvents cboMainCode As System.Windows.Forms.ComboBox
    Friend WithEvents xcmdMaterialMainSetting As MyXPButton.MyXPButton
    Friend WithEvents xcmdUpdateMaterialDeptSetting As MyXPButton.MyXPButton
End Class
