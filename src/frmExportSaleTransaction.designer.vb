<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportSaleTransaction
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExportSaleTransaction))
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.cmdCancel = New MyXPButton.MyXPButton()
        Me.pnlHeader = New ExtendedDotNET.Controls.Panels.Panel()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.cboShopName = New System.Windows.Forms.ComboBox()
        Me.lblShopName = New System.Windows.Forms.Label()
        Me.xcmdExportData = New MyXPButton.MyXPButton()
        Me.xcmdSearchTransaction = New MyXPButton.MyXPButton()
        Me.lvwExportSaleData = New System.Windows.Forms.ListView()
        Me.chdNo = New System.Windows.Forms.ColumnHeader()
        Me.chdShopName = New System.Windows.Forms.ColumnHeader()
        Me.chdSaleDate = New System.Windows.Forms.ColumnHeader()
        Me.chdReceiptNumber = New System.Windows.Forms.ColumnHeader()
        Me.chdSalePrice = New System.Windows.Forms.ColumnHeader()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.chkListOnlyNotSendToComanche = New System.Windows.Forms.CheckBox()
        Me.lblNote = New System.Windows.Forms.Label()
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
        Me.lblHeader.Size = New System.Drawing.Size(170, 38)
        Me.lblHeader.TabIndex = 3
        Me.lblHeader.Text = "Export Sale Data"
        '
        'cmdCancel
        '
        Me.cmdCancel.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdCancel.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdCancel.BtnStyle = MyXPButton.emunType.XPStyle.[Default]
        Me.cmdCancel.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.cmdCancel.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCancel.ForeColor = System.Drawing.Color.Navy
        Me.cmdCancel.Location = New System.Drawing.Point(769, 12)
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
        Me.pnlHeader.Size = New System.Drawing.Size(898, 67)
        Me.pnlHeader.Style = ExtendedDotNET.Controls.BorderStyle.Flat
        Me.pnlHeader.TabIndex = 106
        Me.pnlHeader.TextAntialias = True
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dtpEndDate.Location = New System.Drawing.Point(475, 106)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(211, 23)
        Me.dtpEndDate.TabIndex = 2
        '
        'lblEndDate
        '
        Me.lblEndDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblEndDate.ForeColor = System.Drawing.Color.Navy
        Me.lblEndDate.Location = New System.Drawing.Point(383, 106)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(86, 24)
        Me.lblEndDate.TabIndex = 113
        Me.lblEndDate.Text = "End Date"
        '
        'lblStartDate
        '
        Me.lblStartDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStartDate.ForeColor = System.Drawing.Color.Navy
        Me.lblStartDate.Location = New System.Drawing.Point(25, 106)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(113, 24)
        Me.lblStartDate.TabIndex = 112
        Me.lblStartDate.Text = "Start Date"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dtpStartDate.Location = New System.Drawing.Point(153, 106)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(211, 23)
        Me.dtpStartDate.TabIndex = 1
        '
        'cboShopName
        '
        Me.cboShopName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShopName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cboShopName.FormattingEnabled = True
        Me.cboShopName.Location = New System.Drawing.Point(155, 73)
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
        Me.lblShopName.Size = New System.Drawing.Size(130, 24)
        Me.lblShopName.TabIndex = 111
        Me.lblShopName.Text = "Shop Name"
        '
        'xcmdExportData
        '
        Me.xcmdExportData.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdExportData.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdExportData.BtnStyle = MyXPButton.emunType.XPStyle.[Default]
        Me.xcmdExportData.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdExportData.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdExportData.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xcmdExportData.ForeColor = System.Drawing.Color.Navy
        Me.xcmdExportData.Image = CType(resources.GetObject("xcmdExportData.Image"), System.Drawing.Image)
        Me.xcmdExportData.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xcmdExportData.Location = New System.Drawing.Point(50, 622)
        Me.xcmdExportData.Name = "xcmdExportData"
        Me.xcmdExportData.Size = New System.Drawing.Size(192, 59)
        Me.xcmdExportData.TabIndex = 3
        Me.xcmdExportData.Text = "Export Data"
        '
        'xcmdSearchTransaction
        '
        Me.xcmdSearchTransaction.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdSearchTransaction.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdSearchTransaction.BtnStyle = MyXPButton.emunType.XPStyle.[Default]
        Me.xcmdSearchTransaction.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdSearchTransaction.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdSearchTransaction.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdSearchTransaction.ForeColor = System.Drawing.Color.Navy
        Me.xcmdSearchTransaction.Location = New System.Drawing.Point(692, 84)
        Me.xcmdSearchTransaction.Name = "xcmdSearchTransaction"
        Me.xcmdSearchTransaction.Size = New System.Drawing.Size(193, 46)
        Me.xcmdSearchTransaction.TabIndex = 114
        Me.xcmdSearchTransaction.Text = "Search Transaction"
        Me.xcmdSearchTransaction.UseVisualStyleBackColor = True
        '
        'lvwExportSaleData
        '
        Me.lvwExportSaleData.CheckBoxes = True
        Me.lvwExportSaleData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chdNo, Me.chdShopName, Me.chdSaleDate, Me.chdReceiptNumber, Me.chdSalePrice})
        Me.lvwExportSaleData.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lvwExportSaleData.FullRowSelect = True
        Me.lvwExportSaleData.GridLines = True
        Me.lvwExportSaleData.Location = New System.Drawing.Point(23, 176)
        Me.lvwExportSaleData.Name = "lvwExportSaleData"
        Me.lvwExportSaleData.Size = New System.Drawing.Size(852, 440)
        Me.lvwExportSaleData.TabIndex = 115
        Me.lvwExportSaleData.UseCompatibleStateImageBehavior = False
        Me.lvwExportSaleData.View = System.Windows.Forms.View.Details
        '
        'chdNo
        '
        Me.chdNo.Text = ""
        Me.chdNo.Width = 30
        '
        'chdShopName
        '
        Me.chdShopName.Text = "Shop"
        Me.chdShopName.Width = 235
        '
        'chdSaleDate
        '
        Me.chdSaleDate.Text = "Date"
        Me.chdSaleDate.Width = 143
        '
        'chdReceiptNumber
        '
        Me.chdReceiptNumber.Text = "Receipt Number"
        Me.chdReceiptNumber.Width = 249
        '
        'chdSalePrice
        '
        Me.chdSalePrice.Text = "Sale Price"
        Me.chdSalePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chdSalePrice.Width = 157
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkSelectAll.ForeColor = System.Drawing.Color.Navy
        Me.chkSelectAll.Location = New System.Drawing.Point(28, 150)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(87, 20)
        Me.chkSelectAll.TabIndex = 116
        Me.chkSelectAll.Text = "Select All"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'chkListOnlyNotSendToComanche
        '
        Me.chkListOnlyNotSendToComanche.AutoSize = True
        Me.chkListOnlyNotSendToComanche.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkListOnlyNotSendToComanche.ForeColor = System.Drawing.Color.Navy
        Me.chkListOnlyNotSendToComanche.Location = New System.Drawing.Point(155, 135)
        Me.chkListOnlyNotSendToComanche.Name = "chkListOnlyNotSendToComanche"
        Me.chkListOnlyNotSendToComanche.Size = New System.Drawing.Size(256, 20)
        Me.chkListOnlyNotSendToComanche.TabIndex = 117
        Me.chkListOnlyNotSendToComanche.Text = "Display Only Not Send To Comanche"
        Me.chkListOnlyNotSendToComanche.UseVisualStyleBackColor = True
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.BackColor = System.Drawing.Color.Transparent
        Me.lblNote.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblNote.ForeColor = System.Drawing.Color.Red
        Me.lblNote.Location = New System.Drawing.Point(434, 640)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(441, 25)
        Me.lblNote.TabIndex = 118
        Me.lblNote.Text = "Program will not check or delete exist sale transaction in Comanche DB. "
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmExportSaleTransaction
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(9, 23)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(898, 684)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.chkListOnlyNotSendToComanche)
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.xcmdSearchTransaction)
        Me.Controls.Add(Me.dtpEndDate)
        Me.Controls.Add(Me.lblEndDate)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.dtpStartDate)
        Me.Controls.Add(Me.cboShopName)
        Me.Controls.Add(Me.lblShopName)
        Me.Controls.Add(Me.xcmdExportData)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.lvwExportSaleData)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExportSaleTransaction"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export Sale Data"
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
    Friend WithEvents xcmdSearchTransaction As MyXPButton.MyXPButton
    Friend WithEvents lvwExportSaleData As System.Windows.Forms.ListView
    Friend WithEvents chdNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdSaleDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdReceiptNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdSalePrice As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdShopName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkListOnlyNotSendToComanche As System.Windows.Forms.CheckBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents xcmdExportData As MyXPButton.MyXPButton
End Class
