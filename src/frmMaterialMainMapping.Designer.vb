<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMaterialMainMapping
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
        Me.lvwDisplayMaterialMainMapping = New System.Windows.Forms.ListView
        Me.chdNo = New System.Windows.Forms.ColumnHeader
        Me.chdMaterialMainCode = New System.Windows.Forms.ColumnHeader
        Me.chdMaterialMainName = New System.Windows.Forms.ColumnHeader
        Me.grbPaymentDetail = New System.Windows.Forms.GroupBox
        Me.lblMaterialMainName = New System.Windows.Forms.Label
        Me.xcmdUpdateMaterialMainSetting = New MyXPButton.MyXPButton
        Me.lblMaterialMainCode = New System.Windows.Forms.Label
        Me.txtMaterialMainCode = New System.Windows.Forms.TextBox
        Me.txtMaterialMainName = New System.Windows.Forms.TextBox
        Me.grbMaterialSetting = New System.Windows.Forms.GroupBox
        Me.xcmdDeleteMaterialMainSetting = New MyXPButton.MyXPButton
        Me.xcmdAddMaterialMainSetting = New MyXPButton.MyXPButton
        Me.pnlHeader.SuspendLayout()
        Me.grbPaymentDetail.SuspendLayout()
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
        Me.pnlHeader.Size = New System.Drawing.Size(653, 67)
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
        Me.cmdCancel.Location = New System.Drawing.Point(502, 12)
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
        Me.lblHeader.Text = "Material Main Mapping"
        '
        'lvwDisplayMaterialMainMapping
        '
        Me.lvwDisplayMaterialMainMapping.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chdNo, Me.chdMaterialMainCode, Me.chdMaterialMainName})
        Me.lvwDisplayMaterialMainMapping.FullRowSelect = True
        Me.lvwDisplayMaterialMainMapping.GridLines = True
        Me.lvwDisplayMaterialMainMapping.Location = New System.Drawing.Point(16, 77)
        Me.lvwDisplayMaterialMainMapping.Name = "lvwDisplayMaterialMainMapping"
        Me.lvwDisplayMaterialMainMapping.Size = New System.Drawing.Size(592, 307)
        Me.lvwDisplayMaterialMainMapping.TabIndex = 2
        Me.lvwDisplayMaterialMainMapping.UseCompatibleStateImageBehavior = False
        Me.lvwDisplayMaterialMainMapping.View = System.Windows.Forms.View.Details
        '
        'chdNo
        '
        Me.chdNo.Text = ""
        Me.chdNo.Width = 28
        '
        'chdMaterialMainCode
        '
        Me.chdMaterialMainCode.Text = "Main Code"
        Me.chdMaterialMainCode.Width = 132
        '
        'chdMaterialMainName
        '
        Me.chdMaterialMainName.Text = "Name"
        Me.chdMaterialMainName.Width = 396
        '
        'grbPaymentDetail
        '
        Me.grbPaymentDetail.Controls.Add(Me.lblMaterialMainName)
        Me.grbPaymentDetail.Controls.Add(Me.xcmdUpdateMaterialMainSetting)
        Me.grbPaymentDetail.Controls.Add(Me.lblMaterialMainCode)
        Me.grbPaymentDetail.Controls.Add(Me.txtMaterialMainCode)
        Me.grbPaymentDetail.Controls.Add(Me.txtMaterialMainName)
        Me.grbPaymentDetail.Location = New System.Drawing.Point(23, 387)
        Me.grbPaymentDetail.Name = "grbPaymentDetail"
        Me.grbPaymentDetail.Size = New System.Drawing.Size(592, 148)
        Me.grbPaymentDetail.TabIndex = 3
        Me.grbPaymentDetail.TabStop = False
        '
        'lblMaterialMainName
        '
        Me.lblMaterialMainName.AutoSize = True
        Me.lblMaterialMainName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMaterialMainName.ForeColor = System.Drawing.Color.Navy
        Me.lblMaterialMainName.Location = New System.Drawing.Point(9, 63)
        Me.lblMaterialMainName.Name = "lblMaterialMainName"
        Me.lblMaterialMainName.Size = New System.Drawing.Size(81, 14)
        Me.lblMaterialMainName.TabIndex = 21
        Me.lblMaterialMainName.Text = "Main Name :"
        '
        'xcmdUpdateMaterialMainSetting
        '
        Me.xcmdUpdateMaterialMainSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdUpdateMaterialMainSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdUpdateMaterialMainSetting.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdUpdateMaterialMainSetting.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdUpdateMaterialMainSetting.ButtonColorB = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.xcmdUpdateMaterialMainSetting.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdUpdateMaterialMainSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdUpdateMaterialMainSetting.Location = New System.Drawing.Point(126, 96)
        Me.xcmdUpdateMaterialMainSetting.Name = "xcmdUpdateMaterialMainSetting"
        Me.xcmdUpdateMaterialMainSetting.Size = New System.Drawing.Size(133, 43)
        Me.xcmdUpdateMaterialMainSetting.TabIndex = 2
        Me.xcmdUpdateMaterialMainSetting.Text = "Update"
        Me.xcmdUpdateMaterialMainSetting.UseVisualStyleBackColor = True
        '
        'lblMaterialMainCode
        '
        Me.lblMaterialMainCode.AutoSize = True
        Me.lblMaterialMainCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMaterialMainCode.ForeColor = System.Drawing.Color.Navy
        Me.lblMaterialMainCode.Location = New System.Drawing.Point(12, 21)
        Me.lblMaterialMainCode.Name = "lblMaterialMainCode"
        Me.lblMaterialMainCode.Size = New System.Drawing.Size(79, 14)
        Me.lblMaterialMainCode.TabIndex = 9
        Me.lblMaterialMainCode.Text = "Main Code :"
        '
        'txtMaterialMainCode
        '
        Me.txtMaterialMainCode.Location = New System.Drawing.Point(126, 15)
        Me.txtMaterialMainCode.MaxLength = 5
        Me.txtMaterialMainCode.Name = "txtMaterialMainCode"
        Me.txtMaterialMainCode.Size = New System.Drawing.Size(133, 26)
        Me.txtMaterialMainCode.TabIndex = 0
        '
        'txtMaterialMainName
        '
        Me.txtMaterialMainName.Location = New System.Drawing.Point(126, 57)
        Me.txtMaterialMainName.MaxLength = 50
        Me.txtMaterialMainName.Name = "txtMaterialMainName"
        Me.txtMaterialMainName.Size = New System.Drawing.Size(368, 26)
        Me.txtMaterialMainName.TabIndex = 1
        '
        'grbMaterialSetting
        '
        Me.grbMaterialSetting.Controls.Add(Me.xcmdDeleteMaterialMainSetting)
        Me.grbMaterialSetting.Controls.Add(Me.lvwDisplayMaterialMainMapping)
        Me.grbMaterialSetting.Controls.Add(Me.xcmdAddMaterialMainSetting)
        Me.grbMaterialSetting.Controls.Add(Me.grbPaymentDetail)
        Me.grbMaterialSetting.ForeColor = System.Drawing.Color.Navy
        Me.grbMaterialSetting.Location = New System.Drawing.Point(12, 73)
        Me.grbMaterialSetting.Name = "grbMaterialSetting"
        Me.grbMaterialSetting.Size = New System.Drawing.Size(629, 550)
        Me.grbMaterialSetting.TabIndex = 1
        Me.grbMaterialSetting.TabStop = False
        Me.grbMaterialSetting.Text = "Material Main Setting"
        '
        'xcmdDeleteMaterialMainSetting
        '
        Me.xcmdDeleteMaterialMainSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdDeleteMaterialMainSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdDeleteMaterialMainSetting.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdDeleteMaterialMainSetting.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdDeleteMaterialMainSetting.ButtonColorB = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.xcmdDeleteMaterialMainSetting.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdDeleteMaterialMainSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdDeleteMaterialMainSetting.Location = New System.Drawing.Point(181, 25)
        Me.xcmdDeleteMaterialMainSetting.Name = "xcmdDeleteMaterialMainSetting"
        Me.xcmdDeleteMaterialMainSetting.Size = New System.Drawing.Size(133, 43)
        Me.xcmdDeleteMaterialMainSetting.TabIndex = 1
        Me.xcmdDeleteMaterialMainSetting.Text = "Delete"
        Me.xcmdDeleteMaterialMainSetting.UseVisualStyleBackColor = True
        '
        'xcmdAddMaterialMainSetting
        '
        Me.xcmdAddMaterialMainSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdAddMaterialMainSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdAddMaterialMainSetting.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdAddMaterialMainSetting.ButtonColorA = System.Drawing.Color.FromArgb(250, 250, 248)
        Me.xcmdAddMaterialMainSetting.ButtonColorB = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.xcmdAddMaterialMainSetting.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdAddMaterialMainSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdAddMaterialMainSetting.Location = New System.Drawing.Point(16, 25)
        Me.xcmdAddMaterialMainSetting.Name = "xcmdAddMaterialMainSetting"
        Me.xcmdAddMaterialMainSetting.Size = New System.Drawing.Size(133, 43)
        Me.xcmdAddMaterialMainSetting.TabIndex = 0
        Me.xcmdAddMaterialMainSetting.Text = "Add New"
        Me.xcmdAddMaterialMainSetting.UseVisualStyleBackColor = True
        '
        'frmMaterialMainMapping
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 19)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(653, 625)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.grbMaterialSetting)
        Me.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMaterialMainMapping"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Material Main Mapping"
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.grbPaymentDetail.ResumeLayout(False)
        Me.grbPaymentDetail.PerformLayout()
        Me.grbMaterialSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlHeader As ExtendedDotNET.Controls.Panels.Panel
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As MyXPButton.MyXPButton
    Friend WithEvents lvwDisplayMaterialMainMapping As System.Windows.Forms.ListView
    Friend WithEvents grbPaymentDetail As System.Windows.Forms.GroupBox
    Friend WithEvents txtMaterialMainCode As System.Windows.Forms.TextBox
    Friend WithEvents lblMaterialMainCode As System.Windows.Forms.Label
    Friend WithEvents chdNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdMaterialMainCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents grbMaterialSetting As System.Windows.Forms.GroupBox
    Friend WithEvents chdMaterialMainName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblMaterialMainName As System.Windows.Forms.Label
    Friend WithEvents txtMaterialMainName As System.Windows.Forms.TextBox
    Friend WithEvents xcmdDeleteMaterialMainSetting As MyXPButton.MyXPButton
    Friend WithEvents xcmdAddMaterialMainSetting As MyXPButton.MyXPButton
    Friend WithEvents xcmdUpdateMaterialMainSetting As MyXPButton.MyXPButton
End Class
