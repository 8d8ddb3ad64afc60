<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInventoryStoreMaterialMapping
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
       If disposing Then
            If components IsNot Nothing Then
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
        Me.cboShopName = New System.Windows.Forms.ComboBox
        Me.lblInventoryName = New System.Windows.Forms.Label
        Me.txtInventoryCode = New System.Windows.Forms.TextBox
        Me.lblInventoryCode = New System.Windows.Forms.Label
        Me.grbInventorySetting = New System.Windows.Forms.GroupBox
        Me.cboGLExportType = New System.Windows.Forms.ComboBox
        Me.lblGLExportType = New System.Windows.Forms.Label
        Me.cboAPExportGRPType = New System.Windows.Forms.ComboBox
        Me.lblAPExportGRPType = New System.Windows.Forms.Label
        Me.txtInventoryAccountCode = New System.Windows.Forms.TextBox
        Me.lblInventoryAccountCode = New System.Windows.Forms.Label
        Me.xcmdUpdateInventorySetting = New MyXPButton.MyXPButton
        Me.pnlHeader.SuspendLayout()
        Me.grbInventorySetting.SuspendLayout()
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
        Me.pnlHeader.Size = New System.Drawing.Size(678, 67)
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
        Me.cmdCancel.Location = New System.Drawing.Point(534, 12)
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
        Me.lblHeader.Size = New System.Drawing.Size(189, 38)
        Me.lblHeader.TabIndex = 3
        Me.lblHeader.Text = "Inventory Mapping"
        '
        'cboShopName
        '
        Me.cboShopName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShopName.FormattingEnabled = True
        Me.cboShopName.Location = New System.Drawing.Point(145, 80)
        Me.cboShopName.Name = "cboShopName"
        Me.cboShopName.Size = New System.Drawing.Size(459, 26)
        Me.cboShopName.TabIndex = 1
        '
        'lblInventoryName
        '
        Me.lblInventoryName.AutoSize = True
        Me.lblInventoryName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblInventoryName.ForeColor = System.Drawing.Color.Navy
        Me.lblInventoryName.Location = New System.Drawing.Point(11, 85)
        Me.lblInventoryName.Name = "lblInventoryName"
        Me.lblInventoryName.Size = New System.Drawing.Size(121, 16)
        Me.lblInventoryName.TabIndex = 7
        Me.lblInventoryName.Text = "Inventory Name :"
        '
        'txtInventoryCode
        '
        Me.txtInventoryCode.Location = New System.Drawing.Point(185, 25)
        Me.txtInventoryCode.MaxLength = 20
        Me.txtInventoryCode.Name = "txtInventoryCode"
        Me.txtInventoryCode.Size = New System.Drawing.Size(142, 26)
        Me.txtInventoryCode.TabIndex = 0
        '
        'lblInventoryCode
        '
        Me.lblInventoryCode.AutoSize = True
        Me.lblInventoryCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblInventoryCode.ForeColor = System.Drawing.Color.Navy
        Me.lblInventoryCode.Location = New System.Drawing.Point(19, 31)
        Me.lblInventoryCode.Name = "lblInventoryCode"
        Me.lblInventoryCode.Size = New System.Drawing.Size(84, 14)
        Me.lblInventoryCode.TabIndex = 30
        Me.lblInventoryCode.Text = "Store Code :"
        '
        'grbInventorySetting
        '
        Me.grbInventorySetting.Controls.Add(Me.cboGLExportType)
        Me.grbInventorySetting.Controls.Add(Me.lblGLExportType)
        Me.grbInventorySetting.Controls.Add(Me.cboAPExportGRPType)
        Me.grbInventorySetting.Controls.Add(Me.lblAPExportGRPType)
        Me.grbInventorySetting.Controls.Add(Me.txtInventoryAccountCode)
        Me.grbInventorySetting.Controls.Add(Me.lblInventoryAccountCode)
        Me.grbInventorySetting.Controls.Add(Me.xcmdUpdateInventorySetting)
        Me.grbInventorySetting.Controls.Add(Me.txtInventoryCode)
        Me.grbInventorySetting.Controls.Add(Me.lblInventoryCode)
        Me.grbInventorySetting.ForeColor = System.Drawing.Color.Navy
        Me.grbInventorySetting.Location = New System.Drawing.Point(12, 112)
        Me.grbInventorySetting.Name = "grbInventorySetting"
        Me.grbInventorySetting.Size = New System.Drawing.Size(654, 172)
        Me.grbInventorySetting.TabIndex = 2
        Me.grbInventorySetting.TabStop = False
        Me.grbInventorySetting.Text = "Inventory Setting"
        '
        'cboGLExportType
        '
        Me.cboGLExportType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGLExportType.FormattingEnabled = True
        Me.cboGLExportType.Location = New System.Drawing.Point(185, 112)
        Me.cboGLExportType.Name = "cboGLExportType"
        Me.cboGLExportType.Size = New System.Drawing.Size(283, 26)
        Me.cboGLExportType.TabIndex = 3
        '
        'lblGLExportType
        '
        Me.lblGLExportType.AutoSize = True
        Me.lblGLExportType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblGLExportType.ForeColor = System.Drawing.Color.Navy
        Me.lblGLExportType.Location = New System.Drawing.Point(19, 118)
        Me.lblGLExportType.Name = "lblGLExportType"
        Me.lblGLExportType.Size = New System.Drawing.Size(75, 14)
        Me.lblGLExportType.TabIndex = 37
        Me.lblGLExportType.Text = "Export GL :"
        '
        'cboAPExportGRPType
        '
        Me.cboAPExportGRPType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAPExportGRPType.FormattingEnabled = True
        Me.cboAPExportGRPType.Location = New System.Drawing.Point(185, 66)
        Me.cboAPExportGRPType.Name = "cboAPExportGRPType"
        Me.cboAPExportGRPType.Size = New System.Drawing.Size(283, 26)
        Me.cboAPExportGRPType.TabIndex = 2
        '
        'lblAPExportGRPType
        '
        Me.lblAPExportGRPType.AutoSize = True
        Me.lblAPExportGRPType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblAPExportGRPType.ForeColor = System.Drawing.Color.Navy
        Me.lblAPExportGRPType.Location = New System.Drawing.Point(19, 72)
        Me.lblAPExportGRPType.Name = "lblAPExportGRPType"
        Me.lblAPExportGRPType.Size = New System.Drawing.Size(116, 14)
        Me.lblAPExportGRPType.TabIndex = 35
        Me.lblAPExportGRPType.Text = "Export AP (GRP) :"
        '
        'txtInventoryAccountCode
        '
        Me.txtInventoryAccountCode.Location = New System.Drawing.Point(465, 25)
        Me.txtInventoryAccountCode.MaxLength = 20
        Me.txtInventoryAccountCode.Name = "txtInventoryAccountCode"
        Me.txtInventoryAccountCode.Size = New System.Drawing.Size(142, 26)
        Me.txtInventoryAccountCode.TabIndex = 1
        '
        'lblInventoryAccountCode
        '
        Me.lblInventoryAccountCode.AutoSize = True
        Me.lblInventoryAccountCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblInventoryAccountCode.ForeColor = System.Drawing.Color.Navy
        Me.lblInventoryAccountCode.Location = New System.Drawing.Point(345, 31)
        Me.lblInventoryAccountCode.Name = "lblInventoryAccountCode"
        Me.lblInventoryAccountCode.Size = New System.Drawing.Size(101, 14)
        Me.lblInventoryAccountCode.TabIndex = 34
        Me.lblInventoryAccountCode.Text = "Account Code :"
        '
        'xcmdUpdateInventorySetting
        '
        Me.xcmdUpdateInventorySetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdUpdateInventorySetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdUpdateInventorySetting.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdUpdateInventorySetting.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdUpdateInventorySetting.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdUpdateInventorySetting.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdUpdateInventorySetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdUpdateInventorySetting.Location = New System.Drawing.Point(502, 103)
        Me.xcmdUpdateInventorySetting.Name = "xcmdUpdateInventorySetting"
        Me.xcmdUpdateInventorySetting.Size = New System.Drawing.Size(105, 35)
        Me.xcmdUpdateInventorySetting.TabIndex = 4
        Me.xcmdUpdateInventorySetting.Text = "Update"
        Me.xcmdUpdateInventorySetting.UseVisualStyleBackColor = True
        '
        'frmInventoryStoreMaterialMapping
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 19)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(678, 293)
        Me.Controls.Add(Me.grbInventorySetting)
        Me.Controls.Add(Me.lblInventoryName)
        Me.Controls.Add(Me.cboShopName)
        Me.Controls.Add(Me.pnlHeader)
        Me.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInventoryStoreMaterialMapping"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventory Mapping"
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.grbInventorySetting.ResumeLayout(False)
        Me.grbInventorySetting.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnlHeader As ExtendedDotNET.Controls.Panels.Panel
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As MyXPButton.MyXPButton
    Friend WithEvents cboShopName As System.Windows.Forms.ComboBox
    Friend WithEvents lblInventoryName As System.Windows.Forms.Label
    Friend WithEvents txtInventoryCode As System.Windows.Forms.TextBox
    Friend WithEvents lblInventoryCode As System.Windows.Forms.Label
    Friend WithEvents grbInventorySetting As System.Windows.Forms.GroupBox
    Friend WithEvents txtInventoryAccountCode As System.Windows.Forms.TextBox
    Friend WithEvents lblInventoryAccountCode As System.Windows.Forms.Label
    Friend WithEvents cboAPExportGRPType As System.Windows.Forms.ComboBox
    Friend WithEvents lblAPExportGRPType As System.Windows.Forms.Label
    Friend WithEvents cboGLExportType As System.Windows.Forms.ComboBox
    Friend WithEvents lblGLExportType As System.Windows.Forms.Label
    Friend WithEvents xcmdUpdateInventorySetting As MyXPButton.MyXPButton
End Class
