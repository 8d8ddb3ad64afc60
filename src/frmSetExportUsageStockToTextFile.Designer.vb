<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetExportUsageStockToTextFile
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
    Friend WithEvents pnlHeader As ExtendedDotNET.Controls.Panels.Panel
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As MyXPButton.MyXPButton
    Friend WithEvents xcmdUpdateUsageStockSetting As MyXPButton.MyXPButton
    Friend WithEvents chkExportUsageStock As System.Windows.Forms.CheckBox
    Friend WithEvents txtExportDelimeter As System.Windows.Forms.TextBox
    Friend WithEvents lblExportDelimeter As System.Windows.Forms.Label
    Friend WithEvents lblDefaultFolder As System.Windows.Forms.Label
    Friend WithEvents txtDefaultFolder As System.Windows.Forms.TextBox
    Friend WithEvents lvwExportUsageStockColumn As System.Windows.Forms.ListView
    Friend WithEvents chdNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdDocumentTypeGroupName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblExportUsageStockShop As System.Windows.Forms.Label
    Friend WithEvents grbExportUsageStockTextFile As System.Windows.Forms.GroupBox
    Friend WithEvents xcmdSaveUsageStockColumn As MyXPButton.MyXPButton
    Friend WithEvents cboExportUsageStockShop As System.Windows.Forms.ComboBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlHeader = New ExtendedDotNET.Controls.Panels.Panel
        Me.cmdCancel = New MyXPButton.MyXPButton
        Me.lblHeader = New System.Windows.Forms.Label
        Me.xcmdUpdateUsageStockSetting = New MyXPButton.MyXPButton
        Me.chkExportUsageStock = New System.Windows.Forms.CheckBox
        Me.txtExportDelimeter = New System.Windows.Forms.TextBox
        Me.lblExportDelimeter = New System.Windows.Forms.Label
        Me.lblDefaultFolder = New System.Windows.Forms.Label
        Me.txtDefaultFolder = New System.Windows.Forms.TextBox
        Me.lvwExportUsageStockColumn = New System.Windows.Forms.ListView
        Me.chdNo = New System.Windows.Forms.ColumnHeader
        Me.chdDocumentTypeGroupName = New System.Windows.Forms.ColumnHeader
        Me.lblExportUsageStockShop = New System.Windows.Forms.Label
        Me.grbExportUsageStockTextFile = New System.Windows.Forms.GroupBox
        Me.cboExportUsageStockShop = New System.Windows.Forms.ComboBox
        Me.xcmdSaveUsageStockColumn = New MyXPButton.MyXPButton
        Me.pnlHeader.SuspendLayout()
        Me.grbExportUsageStockTextFile.SuspendLayout()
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
        Me.pnlHeader.Size = New System.Drawing.Size(686, 67)
        Me.pnlHeader.Style = ExtendedDotNET.Controls.BorderStyle.Shadow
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
        Me.cmdCancel.Location = New System.Drawing.Point(556, 12)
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
        Me.lblHeader.Location = New System.Drawing.Point(12, 17)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(377, 38)
        Me.lblHeader.TabIndex = 3
        Me.lblHeader.Text = "Export Usage Stock To TextFile Setting"
        '
        'xcmdUpdateUsageStockSetting
        '
        Me.xcmdUpdateUsageStockSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdUpdateUsageStockSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdUpdateUsageStockSetting.BtnStyle = MyXPButton.emunType.XPStyle.[Default]
        Me.xcmdUpdateUsageStockSetting.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdUpdateUsageStockSetting.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdUpdateUsageStockSetting.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdUpdateUsageStockSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdUpdateUsageStockSetting.Location = New System.Drawing.Point(517, 143)
        Me.xcmdUpdateUsageStockSetting.Name = "xcmdUpdateUsageStockSetting"
        Me.xcmdUpdateUsageStockSetting.Size = New System.Drawing.Size(138, 45)
        Me.xcmdUpdateUsageStockSetting.TabIndex = 119
        Me.xcmdUpdateUsageStockSetting.Text = "Save"
        Me.xcmdUpdateUsageStockSetting.UseVisualStyleBackColor = True
        '
        'chkExportUsageStock
        '
        Me.chkExportUsageStock.AutoSize = True
        Me.chkExportUsageStock.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkExportUsageStock.ForeColor = System.Drawing.Color.Navy
        Me.chkExportUsageStock.Location = New System.Drawing.Point(33, 90)
        Me.chkExportUsageStock.Name = "chkExportUsageStock"
        Me.chkExportUsageStock.Size = New System.Drawing.Size(437, 22)
        Me.chkExportUsageStock.TabIndex = 124
        Me.chkExportUsageStock.Text = "Export Usage Stock To Text File When End Day At Front"
        Me.chkExportUsageStock.UseVisualStyleBackColor = True
        '
        'txtExportDelimeter
        '
        Me.txtExportDelimeter.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExportDelimeter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtExportDelimeter.Location = New System.Drawing.Point(179, 124)
        Me.txtExportDelimeter.MaxLength = 1
        Me.txtExportDelimeter.Name = "txtExportDelimeter"
        Me.txtExportDelimeter.Size = New System.Drawing.Size(36, 26)
        Me.txtExportDelimeter.TabIndex = 120
        Me.txtExportDelimeter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblExportDelimeter
        '
        Me.lblExportDelimeter.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblExportDelimeter.ForeColor = System.Drawing.Color.Navy
        Me.lblExportDelimeter.Location = New System.Drawing.Point(30, 127)
        Me.lblExportDelimeter.Name = "lblExportDelimeter"
        Me.lblExportDelimeter.Size = New System.Drawing.Size(119, 24)
        Me.lblExportDelimeter.TabIndex = 122
        Me.lblExportDelimeter.Text = "Delimeter :"
        '
        'lblDefaultFolder
        '
        Me.lblDefaultFolder.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblDefaultFolder.ForeColor = System.Drawing.Color.Navy
        Me.lblDefaultFolder.Location = New System.Drawing.Point(30, 164)
        Me.lblDefaultFolder.Name = "lblDefaultFolder"
        Me.lblDefaultFolder.Size = New System.Drawing.Size(143, 24)
        Me.lblDefaultFolder.TabIndex = 123
        Me.lblDefaultFolder.Text = "Default Folder :"
        '
        'txtDefaultFolder
        '
        Me.txtDefaultFolder.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDefaultFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDefaultFolder.Location = New System.Drawing.Point(179, 162)
        Me.txtDefaultFolder.MaxLength = 30
        Me.txtDefaultFolder.Name = "txtDefaultFolder"
        Me.txtDefaultFolder.Size = New System.Drawing.Size(310, 26)
        Me.txtDefaultFolder.TabIndex = 121
        '
        'lvwExportUsageStockColumn
        '
        Me.lvwExportUsageStockColumn.CheckBoxes = True
        Me.lvwExportUsageStockColumn.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chdNo, Me.chdDocumentTypeGroupName})
        Me.lvwExportUsageStockColumn.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lvwExportUsageStockColumn.GridLines = True
        Me.lvwExportUsageStockColumn.Location = New System.Drawing.Point(9, 66)
        Me.lvwExportUsageStockColumn.Name = "lvwExportUsageStockColumn"
        Me.lvwExportUsageStockColumn.Size = New System.Drawing.Size(473, 295)
        Me.lvwExportUsageStockColumn.TabIndex = 125
        Me.lvwExportUsageStockColumn.UseCompatibleStateImageBehavior = False
        Me.lvwExportUsageStockColumn.View = System.Windows.Forms.View.Details
        '
        'chdNo
        '
        Me.chdNo.Text = ""
        Me.chdNo.Width = 35
        '
        'chdDocumentTypeGroupName
        '
        Me.chdDocumentTypeGroupName.Text = "Stockcard Column Name"
        Me.chdDocumentTypeGroupName.Width = 385
        '
        'lblExportUsageStockShop
        '
        Me.lblExportUsageStockShop.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblExportUsageStockShop.ForeColor = System.Drawing.Color.Navy
        Me.lblExportUsageStockShop.Location = New System.Drawing.Point(20, 36)
        Me.lblExportUsageStockShop.Name = "lblExportUsageStockShop"
        Me.lblExportUsageStockShop.Size = New System.Drawing.Size(119, 24)
        Me.lblExportUsageStockShop.TabIndex = 127
        Me.lblExportUsageStockShop.Text = "Shop Name :"
        '
        'grbExportUsageStockTextFile
        '
        Me.grbExportUsageStockTextFile.Controls.Add(Me.cboExportUsageStockShop)
        Me.grbExportUsageStockTextFile.Controls.Add(Me.xcmdSaveUsageStockColumn)
        Me.grbExportUsageStockTextFile.Controls.Add(Me.lblExportUsageStockShop)
        Me.grbExportUsageStockTextFile.Controls.Add(Me.lvwExportUsageStockColumn)
        Me.grbExportUsageStockTextFile.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.grbExportUsageStockTextFile.Location = New System.Drawing.Point(19, 210)
        Me.grbExportUsageStockTextFile.Name = "grbExportUsageStockTextFile"
        Me.grbExportUsageStockTextFile.Size = New System.Drawing.Size(655, 367)
        Me.grbExportUsageStockTextFile.TabIndex = 128
        Me.grbExportUsageStockTextFile.TabStop = False
        Me.grbExportUsageStockTextFile.Text = "Export Usage Stock From StockCard Column :"
        '
        'cboExportUsageStockShop
        '
        Me.cboExportUsageStockShop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboExportUsageStockShop.FormattingEnabled = True
        Me.cboExportUsageStockShop.Location = New System.Drawing.Point(160, 34)
        Me.cboExportUsageStockShop.Name = "cboExportUsageStockShop"
        Me.cboExportUsageStockShop.Size = New System.Drawing.Size(310, 24)
        Me.cboExportUsageStockShop.TabIndex = 129
        '
        'xcmdSaveUsageStockColumn
        '
        Me.xcmdSaveUsageStockColumn.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdSaveUsageStockColumn.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdSaveUsageStockColumn.BtnStyle = MyXPButton.emunType.XPStyle.[Default]
        Me.xcmdSaveUsageStockColumn.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdSaveUsageStockColumn.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdSaveUsageStockColumn.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdSaveUsageStockColumn.ForeColor = System.Drawing.Color.Navy
        Me.xcmdSaveUsageStockColumn.Location = New System.Drawing.Point(498, 316)
        Me.xcmdSaveUsageStockColumn.Name = "xcmdSaveUsageStockColumn"
        Me.xcmdSaveUsageStockColumn.Size = New System.Drawing.Size(151, 45)
        Me.xcmdSaveUsageStockColumn.TabIndex = 128
        Me.xcmdSaveUsageStockColumn.Text = "Save Column"
        Me.xcmdSaveUsageStockColumn.UseVisualStyleBackColor = True
        '
        'frmSetExportUsageStockToTextFile
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 19)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(686, 587)
        Me.Controls.Add(Me.grbExportUsageStockTextFile)
        Me.Controls.Add(Me.chkExportUsageStock)
        Me.Controls.Add(Me.txtExportDelimeter)
        Me.Controls.Add(Me.lblExportDelimeter)
        Me.Controls.Add(Me.lblDefaultFolder)
        Me.Controls.Add(Me.txtDefaultFolder)
        Me.Controls.Add(Me.xcmdUpdateUsageStockSetting)
        Me.Controls.Add(Me.pnlHeader)
        Me.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetExportUsageStockToTextFile"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export Usage Stock To TextFile Setting"
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.grbExportUsageStockTextFile.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
