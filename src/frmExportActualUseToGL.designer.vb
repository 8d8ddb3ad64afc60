<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportActualUseToGL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExportActualUseToGL))
        Me.lblHeader = New System.Windows.Forms.Label
        Me.cmdCancel = New MyXPButton.MyXPButton
        Me.pnlHeader = New ExtendedDotNET.Controls.Panels.Panel
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker
        Me.lblEndDate = New System.Windows.Forms.Label
        Me.lblStartDate = New System.Windows.Forms.Label
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker
        Me.cboShopName = New System.Windows.Forms.ComboBox
        Me.lblShopName = New System.Windows.Forms.Label
        Me.xcmdExportData = New MyXPButton.MyXPButton
        Me.xcmdSearchDocument = New MyXPButton.MyXPButton
        Me.lvwExportDocumentData = New System.Windows.Forms.ListView
        Me.chdNo = New System.Windows.Forms.ColumnHeader
        Me.chdInventoryName = New System.Windows.Forms.ColumnHeader
        Me.chdDocumentDate = New System.Windows.Forms.ColumnHeader
        Me.chdDocumentNote = New System.Windows.Forms.ColumnHeader
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        Me.chkListOnlyNotSendToGL = New System.Windows.Forms.CheckBox
        Me.pnlHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Browallia New", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Navy
        Me.lblHeader.Location = New System.Drawing.Point(12, 9)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(454, 38)
        Me.lblHeader.TabIndex = 3
        Me.lblHeader.Text = "Export Actual Use To GL (Monthly Stock Count)"
        '
        'cmdCancel
        '
        Me.cmdCancel.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdCancel.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdCancel.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.cmdCancel.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.cmdCancel.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCancel.ForeColor = System.Drawing.Color.Navy
        Me.cmdCancel.Location = New System.Drawing.Point(642, 9)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(116, 46)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "Close"
        Me.cmdCancel.UseVisualStyleBackColor = True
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
        Me.pnlHeader.Controls.Add(Me.cmdCancel)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.pnlHeader.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.pnlHeader.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlHeader.GradientStart = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlHeader.IconVisible = False
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.PanelIcon = Nothing
        Me.pnlHeader.Size = New System.Drawing.Size(784, 67)
        Me.pnlHeader.Style = ExtendedDotNET.Controls.BorderStyle.TwoColorsGradient
        Me.pnlHeader.TabIndex = 106
        Me.pnlHeader.TextAntialias = True
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "MMMM yyyy"
        Me.dtpEndDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(191, 148)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(188, 23)
        Me.dtpEndDate.TabIndex = 2
        '
        'lblEndDate
        '
        Me.lblEndDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblEndDate.ForeColor = System.Drawing.Color.Navy
        Me.lblEndDate.Location = New System.Drawing.Point(27, 147)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(158, 24)
        Me.lblEndDate.TabIndex = 113
        Me.lblEndDate.Text = "End Month/ Year"
        '
        'lblStartDate
        '
        Me.lblStartDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStartDate.ForeColor = System.Drawing.Color.Navy
        Me.lblStartDate.Location = New System.Drawing.Point(25, 110)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(158, 24)
        Me.lblStartDate.TabIndex = 112
        Me.lblStartDate.Text = "Start Month/ Year"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.CustomFormat = "MMMM yyyy"
        Me.dtpStartDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartDate.Location = New System.Drawing.Point(191, 111)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(188, 23)
        Me.dtpStartDate.TabIndex = 1
        '
        'cboShopName
        '
        Me.cboShopName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShopName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cboShopName.FormattingEnabled = True
        Me.cboShopName.Location = New System.Drawing.Point(191, 73)
        Me.cboShopName.Name = "cboShopName"
        Me.cboShopName.Size = New System.Drawing.Size(399, 24)
        Me.cboShopName.TabIndex = 0
        '
        'lblShopName
        '
        Me.lblShopName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblShopName.ForeColor = System.Drawing.Color.Navy
        Me.lblShopName.Location = New System.Drawing.Point(27, 76)
        Me.lblShopName.Name = "lblShopName"
        Me.lblShopName.Size = New System.Drawing.Size(158, 24)
        Me.lblShopName.TabIndex = 111
        Me.lblShopName.Text = "Inventory Name"
        '
        'xcmdExportData
        '
        Me.xcmdExportData.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdExportData.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdExportData.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.xcmdExportData.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdExportData.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdExportData.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xcmdExportData.ForeColor = System.Drawing.Color.Navy
        Me.xcmdExportData.Image = CType(resources.GetObject("xcmdExportData.Image"), System.Drawing.Image)
        Me.xcmdExportData.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xcmdExportData.Location = New System.Drawing.Point(55, 547)
        Me.xcmdExportData.Name = "xcmdExportData"
        Me.xcmdExportData.Size = New System.Drawing.Size(192, 59)
        Me.xcmdExportData.TabIndex = 3
        Me.xcmdExportData.Text = "Export Data"
        '
        'xcmdSearchDocument
        '
        Me.xcmdSearchDocument.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdSearchDocument.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdSearchDocument.BtnStyle = MyXPButton.emunType.XPStyle.Normal
        Me.xcmdSearchDocument.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdSearchDocument.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdSearchDocument.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdSearchDocument.ForeColor = System.Drawing.Color.Navy
        Me.xcmdSearchDocument.Location = New System.Drawing.Point(397, 125)
        Me.xcmdSearchDocument.Name = "xcmdSearchDocument"
        Me.xcmdSearchDocument.Size = New System.Drawing.Size(193, 46)
        Me.xcmdSearchDocument.TabIndex = 114
        Me.xcmdSearchDocument.Text = "Search Document"
        Me.xcmdSearchDocument.UseVisualStyleBackColor = True
        '
        'lvwExportDocumentData
        '
        Me.lvwExportDocumentData.CheckBoxes = True
        Me.lvwExportDocumentData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chdNo, Me.chdInventoryName, Me.chdDocumentDate, Me.chdDocumentNote})
        Me.lvwExportDocumentData.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lvwExportDocumentData.FullRowSelect = True
        Me.lvwExportDocumentData.GridLines = True
        Me.lvwExportDocumentData.Location = New System.Drawing.Point(10, 234)
        Me.lvwExportDocumentData.Name = "lvwExportDocumentData"
        Me.lvwExportDocumentData.Size = New System.Drawing.Size(764, 292)
        Me.lvwExportDocumentData.TabIndex = 115
        Me.lvwExportDocumentData.UseCompatibleStateImageBehavior = False
        Me.lvwExportDocumentData.View = System.Windows.Forms.View.Details
        '
        'chdNo
        '
        Me.chdNo.Text = ""
        Me.chdNo.Width = 30
        '
        'chdInventoryName
        '
        Me.chdInventoryName.Text = "Inventory"
        Me.chdInventoryName.Width = 304
        '
        'chdDocumentDate
        '
        Me.chdDocumentDate.Text = "Date"
        Me.chdDocumentDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chdDocumentDate.Width = 136
        '
        'chdDocumentNote
        '
        Me.chdDocumentNote.Text = "Remark"
        Me.chdDocumentNote.Width = 251
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkSelectAll.ForeColor = System.Drawing.Color.Navy
        Me.chkSelectAll.Location = New System.Drawing.Point(19, 208)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(87, 20)
        Me.chkSelectAll.TabIndex = 116
        Me.chkSelectAll.Text = "Select All"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'chkListOnlyNotSendToGL
        '
        Me.chkListOnlyNotSendToGL.AutoSize = True
        Me.chkListOnlyNotSendToGL.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkListOnlyNotSendToGL.ForeColor = System.Drawing.Color.Navy
        Me.chkListOnlyNotSendToGL.Location = New System.Drawing.Point(191, 177)
        Me.chkListOnlyNotSendToGL.Name = "chkListOnlyNotSendToGL"
        Me.chkListOnlyNotSendToGL.Size = New System.Drawing.Size(205, 20)
        Me.chkListOnlyNotSendToGL.TabIndex = 118
        Me.chkListOnlyNotSendToGL.Text = "Display Only Not Send To GL"
        Me.chkListOnlyNotSendToGL.UseVisualStyleBackColor = True
        '
        'frmExportActualUseToGL
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(9, 23)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(784, 618)
        Me.Controls.Add(Me.chkListOnlyNotSendToGL)
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.xcmdSearchDocument)
        Me.Controls.Add(Me.dtpEndDate)
        Me.Controls.Add(Me.lblEndDate)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.dtpStartDate)
        Me.Controls.Add(Me.cboShopName)
        Me.Controls.Add(Me.lblShopName)
        Me.Controls.Add(Me.xcmdExportData)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.lvwExportDocumentData)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExportActualUseToGL"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export Actual Use To GL"
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As MyXPButton.MyXPButton
    Friend WithEvents pnlHeader As ExtendedDotNET.Controls.Panels.Panel
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboShopName As System.Windows.Forms.ComboBox
    Friend WithEvents lblShopName As System.Windows.Forms.Label
    Friend WithEvents xcmdSearchDocument As MyXPButton.MyXPButton
    Friend WithEvents lvwExportDocumentData As System.Windows.Forms.ListView
    Friend WithEvents chdNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdDocumentDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdDocumentNote As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdInventoryName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkListOnlyNotSendToGL As System.Windows.Forms.CheckBox
    Friend WithEvents xcmdExportData As MyXPButton.MyXPButton
End Class
