<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListPaymentMapping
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
        Me.pnlHeader = New ExtendedDotNET.Controls.Panels.Panel()
        Me.cmdCancel = New MyXPButton.MyXPButton()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.lvwDisplayPaymentMapping = New System.Windows.Forms.ListView()
        Me.chdNo = New System.Windows.Forms.ColumnHeader()
        Me.chdPayType = New System.Windows.Forms.ColumnHeader()
        Me.chdDummyRoom = New System.Windows.Forms.ColumnHeader()
        Me.chdTranCode = New System.Windows.Forms.ColumnHeader()
        Me.cboShopName = New System.Windows.Forms.ComboBox()
        Me.lblShopName = New System.Windows.Forms.Label()
        Me.grbPaymentDetail = New System.Windows.Forms.GroupBox()
        Me.xcmdUpdateSetting = New MyXPButton.MyXPButton()
        Me.grbExportToAR = New System.Windows.Forms.GroupBox()
        Me.txtARAccountCode = New System.Windows.Forms.TextBox()
        Me.chkIsExportToAR = New System.Windows.Forms.CheckBox()
        Me.lblARAccountCode = New System.Windows.Forms.Label()
        Me.lblChargeToRoomType = New System.Windows.Forms.Label()
        Me.cboChargeToRoomType = New System.Windows.Forms.ComboBox()
        Me.xcmdSetMultiplePayment = New MyXPButton.MyXPButton()
        Me.txtDummyRoom = New System.Windows.Forms.TextBox()
        Me.lblDummyRoom = New System.Windows.Forms.Label()
        Me.txtTranCode = New System.Windows.Forms.TextBox()
        Me.lblTranCode = New System.Windows.Forms.Label()
        Me.txtPayType = New System.Windows.Forms.TextBox()
        Me.lblPayType = New System.Windows.Forms.Label()
        Me.cboTranCode = New System.Windows.Forms.ComboBox()
        Me.txtARMSTArNo = New System.Windows.Forms.TextBox()
        Me.lblARMSTArNo = New System.Windows.Forms.Label()
        Me.pnlHeader.SuspendLayout()
        Me.grbPaymentDetail.SuspendLayout()
        Me.grbExportToAR.SuspendLayout()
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
        Me.pnlHeader.Size = New System.Drawing.Size(1009, 67)
        Me.pnlHeader.Style = ExtendedDotNET.Controls.BorderStyle.Style1
        Me.pnlHeader.TabIndex = 0
        Me.pnlHeader.TextAntialias = True
        '
        'cmdCancel
        '
        Me.cmdCancel.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdCancel.BackColor = System.Drawing.Color.Transparent
        Me.cmdCancel.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdCancel.BtnStyle = MyXPButton.emunType.XPStyle.SilverTone
        Me.cmdCancel.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.cmdCancel.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancel.Location = New System.Drawing.Point(861, 12)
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
        Me.lblHeader.Size = New System.Drawing.Size(183, 38)
        Me.lblHeader.TabIndex = 3
        Me.lblHeader.Text = "Payment Mapping"
        '
        'lvwDisplayPaymentMapping
        '
        Me.lvwDisplayPaymentMapping.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chdNo, Me.chdPayType, Me.chdDummyRoom, Me.chdTranCode})
        Me.lvwDisplayPaymentMapping.FullRowSelect = True
        Me.lvwDisplayPaymentMapping.GridLines = True
        Me.lvwDisplayPaymentMapping.Location = New System.Drawing.Point(6, 125)
        Me.lvwDisplayPaymentMapping.Name = "lvwDisplayPaymentMapping"
        Me.lvwDisplayPaymentMapping.Size = New System.Drawing.Size(608, 392)
        Me.lvwDisplayPaymentMapping.TabIndex = 1
        Me.lvwDisplayPaymentMapping.UseCompatibleStateImageBehavior = False
        Me.lvwDisplayPaymentMapping.View = System.Windows.Forms.View.Details
        '
        'chdNo
        '
        Me.chdNo.Text = ""
        Me.chdNo.Width = 20
        '
        'chdPayType
        '
        Me.chdPayType.Text = "Payment"
        Me.chdPayType.Width = 300
        '
        'chdDummyRoom
        '
        Me.chdDummyRoom.Text = "Dummy Room"
        Me.chdDummyRoom.Width = 125
        '
        'chdTranCode
        '
        Me.chdTranCode.Text = "Tran Code"
        Me.chdTranCode.Width = 90
        '
        'cboShopName
        '
        Me.cboShopName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShopName.FormattingEnabled = True
        Me.cboShopName.Location = New System.Drawing.Point(127, 80)
        Me.cboShopName.Name = "cboShopName"
        Me.cboShopName.Size = New System.Drawing.Size(459, 26)
        Me.cboShopName.TabIndex = 0
        '
        'lblShopName
        '
        Me.lblShopName.AutoSize = True
        Me.lblShopName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblShopName.ForeColor = System.Drawing.Color.Navy
        Me.lblShopName.Location = New System.Drawing.Point(12, 85)
        Me.lblShopName.Name = "lblShopName"
        Me.lblShopName.Size = New System.Drawing.Size(88, 16)
        Me.lblShopName.TabIndex = 7
        Me.lblShopName.Text = "Shop Name :"
        '
        'grbPaymentDetail
        '
        Me.grbPaymentDetail.Controls.Add(Me.xcmdUpdateSetting)
        Me.grbPaymentDetail.Controls.Add(Me.grbExportToAR)
        Me.grbPaymentDetail.Controls.Add(Me.lblChargeToRoomType)
        Me.grbPaymentDetail.Controls.Add(Me.cboChargeToRoomType)
        Me.grbPaymentDetail.Controls.Add(Me.xcmdSetMultiplePayment)
        Me.grbPaymentDetail.Controls.Add(Me.txtDummyRoom)
        Me.grbPaymentDetail.Controls.Add(Me.lblDummyRoom)
        Me.grbPaymentDetail.Controls.Add(Me.txtTranCode)
        Me.grbPaymentDetail.Controls.Add(Me.lblTranCode)
        Me.grbPaymentDetail.Controls.Add(Me.txtPayType)
        Me.grbPaymentDetail.Controls.Add(Me.lblPayType)
        Me.grbPaymentDetail.Controls.Add(Me.cboTranCode)
        Me.grbPaymentDetail.Location = New System.Drawing.Point(618, 118)
        Me.grbPaymentDetail.Name = "grbPaymentDetail"
        Me.grbPaymentDetail.Size = New System.Drawing.Size(381, 392)
        Me.grbPaymentDetail.TabIndex = 0
        Me.grbPaymentDetail.TabStop = False
        '
        'xcmdUpdateSetting
        '
        Me.xcmdUpdateSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdUpdateSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdUpdateSetting.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdUpdateSetting.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdUpdateSetting.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdUpdateSetting.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdUpdateSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdUpdateSetting.Location = New System.Drawing.Point(122, 281)
        Me.xcmdUpdateSetting.Name = "xcmdUpdateSetting"
        Me.xcmdUpdateSetting.Size = New System.Drawing.Size(203, 43)
        Me.xcmdUpdateSetting.TabIndex = 4
        Me.xcmdUpdateSetting.Text = "Update"
        Me.xcmdUpdateSetting.UseVisualStyleBackColor = True
        '
        'grbExportToAR
        '
        Me.grbExportToAR.Controls.Add(Me.txtARMSTArNo)
        Me.grbExportToAR.Controls.Add(Me.lblARMSTArNo)
        Me.grbExportToAR.Controls.Add(Me.txtARAccountCode)
        Me.grbExportToAR.Controls.Add(Me.chkIsExportToAR)
        Me.grbExportToAR.Controls.Add(Me.lblARAccountCode)
        Me.grbExportToAR.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.grbExportToAR.ForeColor = System.Drawing.Color.Navy
        Me.grbExportToAR.Location = New System.Drawing.Point(13, 165)
        Me.grbExportToAR.Name = "grbExportToAR"
        Me.grbExportToAR.Size = New System.Drawing.Size(362, 110)
        Me.grbExportToAR.TabIndex = 33
        Me.grbExportToAR.TabStop = False
        Me.grbExportToAR.Text = "AR Setting"
        '
        'txtARAccountCode
        '
        Me.txtARAccountCode.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.txtARAccountCode.Location = New System.Drawing.Point(136, 46)
        Me.txtARAccountCode.Name = "txtARAccountCode"
        Me.txtARAccountCode.Size = New System.Drawing.Size(212, 26)
        Me.txtARAccountCode.TabIndex = 0
        '
        'chkIsExportToAR
        '
        Me.chkIsExportToAR.AutoSize = True
        Me.chkIsExportToAR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkIsExportToAR.ForeColor = System.Drawing.Color.Navy
        Me.chkIsExportToAR.Location = New System.Drawing.Point(16, 23)
        Me.chkIsExportToAR.Name = "chkIsExportToAR"
        Me.chkIsExportToAR.Size = New System.Drawing.Size(108, 18)
        Me.chkIsExportToAR.TabIndex = 29
        Me.chkIsExportToAR.Text = "Export To AR"
        Me.chkIsExportToAR.UseVisualStyleBackColor = True
        '
        'lblARAccountCode
        '
        Me.lblARAccountCode.AutoSize = True
        Me.lblARAccountCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblARAccountCode.ForeColor = System.Drawing.Color.Navy
        Me.lblARAccountCode.Location = New System.Drawing.Point(13, 50)
        Me.lblARAccountCode.Name = "lblARAccountCode"
        Me.lblARAccountCode.Size = New System.Drawing.Size(97, 14)
        Me.lblARAccountCode.TabIndex = 31
        Me.lblARAccountCode.Text = "AR Acc. Code :"
        '
        'lblChargeToRoomType
        '
        Me.lblChargeToRoomType.AutoSize = True
        Me.lblChargeToRoomType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblChargeToRoomType.ForeColor = System.Drawing.Color.Navy
        Me.lblChargeToRoomType.Location = New System.Drawing.Point(9, 138)
        Me.lblChargeToRoomType.Name = "lblChargeToRoomType"
        Me.lblChargeToRoomType.Size = New System.Drawing.Size(117, 14)
        Me.lblChargeToRoomType.TabIndex = 27
        Me.lblChargeToRoomType.Text = "Charge To Room :"
        '
        'cboChargeToRoomType
        '
        Me.cboChargeToRoomType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChargeToRoomType.FormattingEnabled = True
        Me.cboChargeToRoomType.Location = New System.Drawing.Point(132, 132)
        Me.cboChargeToRoomType.Name = "cboChargeToRoomType"
        Me.cboChargeToRoomType.Size = New System.Drawing.Size(231, 26)
        Me.cboChargeToRoomType.TabIndex = 28
        '
        'xcmdSetMultiplePayment
        '
        Me.xcmdSetMultiplePayment.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdSetMultiplePayment.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdSetMultiplePayment.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.xcmdSetMultiplePayment.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdSetMultiplePayment.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdSetMultiplePayment.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdSetMultiplePayment.ForeColor = System.Drawing.Color.Navy
        Me.xcmdSetMultiplePayment.Location = New System.Drawing.Point(122, 341)
        Me.xcmdSetMultiplePayment.Name = "xcmdSetMultiplePayment"
        Me.xcmdSetMultiplePayment.Size = New System.Drawing.Size(203, 43)
        Me.xcmdSetMultiplePayment.TabIndex = 5
        Me.xcmdSetMultiplePayment.Text = "Set Multiple Payment"
        Me.xcmdSetMultiplePayment.UseVisualStyleBackColor = True
        '
        'txtDummyRoom
        '
        Me.txtDummyRoom.Location = New System.Drawing.Point(122, 63)
        Me.txtDummyRoom.Name = "txtDummyRoom"
        Me.txtDummyRoom.Size = New System.Drawing.Size(240, 26)
        Me.txtDummyRoom.TabIndex = 1
        '
        'lblDummyRoom
        '
        Me.lblDummyRoom.AutoSize = True
        Me.lblDummyRoom.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDummyRoom.ForeColor = System.Drawing.Color.Navy
        Me.lblDummyRoom.Location = New System.Drawing.Point(8, 69)
        Me.lblDummyRoom.Name = "lblDummyRoom"
        Me.lblDummyRoom.Size = New System.Drawing.Size(101, 14)
        Me.lblDummyRoom.TabIndex = 21
        Me.lblDummyRoom.Text = "Dummy Room :"
        '
        'txtTranCode
        '
        Me.txtTranCode.Location = New System.Drawing.Point(122, 95)
        Me.txtTranCode.Name = "txtTranCode"
        Me.txtTranCode.Size = New System.Drawing.Size(239, 26)
        Me.txtTranCode.TabIndex = 2
        '
        'lblTranCode
        '
        Me.lblTranCode.AutoSize = True
        Me.lblTranCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTranCode.ForeColor = System.Drawing.Color.Navy
        Me.lblTranCode.Location = New System.Drawing.Point(8, 101)
        Me.lblTranCode.Name = "lblTranCode"
        Me.lblTranCode.Size = New System.Drawing.Size(77, 14)
        Me.lblTranCode.TabIndex = 19
        Me.lblTranCode.Text = "Tran Code :"
        '
        'txtPayType
        '
        Me.txtPayType.Location = New System.Drawing.Point(122, 31)
        Me.txtPayType.Name = "txtPayType"
        Me.txtPayType.ReadOnly = True
        Me.txtPayType.Size = New System.Drawing.Size(239, 26)
        Me.txtPayType.TabIndex = 0
        '
        'lblPayType
        '
        Me.lblPayType.AutoSize = True
        Me.lblPayType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPayType.ForeColor = System.Drawing.Color.Navy
        Me.lblPayType.Location = New System.Drawing.Point(8, 37)
        Me.lblPayType.Name = "lblPayType"
        Me.lblPayType.Size = New System.Drawing.Size(69, 14)
        Me.lblPayType.TabIndex = 9
        Me.lblPayType.Text = "Payment :"
        '
        'cboTranCode
        '
        Me.cboTranCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTranCode.FormattingEnabled = True
        Me.cboTranCode.Location = New System.Drawing.Point(122, 95)
        Me.cboTranCode.Name = "cboTranCode"
        Me.cboTranCode.Size = New System.Drawing.Size(240, 26)
        Me.cboTranCode.TabIndex = 25
        '
        'txtARMSTArNo
        '
        Me.txtARMSTArNo.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.txtARMSTArNo.Location = New System.Drawing.Point(136, 78)
        Me.txtARMSTArNo.Name = "txtARMSTArNo"
        Me.txtARMSTArNo.Size = New System.Drawing.Size(212, 26)
        Me.txtARMSTArNo.TabIndex = 1
        '
        'lblARMSTArNo
        '
        Me.lblARMSTArNo.AutoSize = True
        Me.lblARMSTArNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblARMSTArNo.ForeColor = System.Drawing.Color.Navy
        Me.lblARMSTArNo.Location = New System.Drawing.Point(13, 82)
        Me.lblARMSTArNo.Name = "lblARMSTArNo"
        Me.lblARMSTArNo.Size = New System.Drawing.Size(87, 14)
        Me.lblARMSTArNo.TabIndex = 33
        Me.lblARMSTArNo.Text = "MST AR No. :"
        '
        'frmListPaymentMapping
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 19)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1009, 529)
        Me.Controls.Add(Me.grbPaymentDetail)
        Me.Controls.Add(Me.lblShopName)
        Me.Controls.Add(Me.cboShopName)
        Me.Controls.Add(Me.lvwDisplayPaymentMapping)
        Me.Controls.Add(Me.pnlHeader)
        Me.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmListPaymentMapping"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payment For Each Shop Mapping"
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.grbPaymentDetail.ResumeLayout(False)
        Me.grbPaymentDetail.PerformLayout()
        Me.grbExportToAR.ResumeLayout(False)
        Me.grbExportToAR.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlHeader As ExtendedDotNET.Controls.Panels.Panel
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As MyXPButton.MyXPButton
    Friend WithEvents lvwDisplayPaymentMapping As System.Windows.Forms.ListView
    Friend WithEvents cboShopName As System.Windows.Forms.ComboBox
    Friend WithEvents lblShopName As System.Windows.Forms.Label
    Friend WithEvents grbPaymentDetail As System.Windows.Forms.GroupBox
    Friend WithEvents txtDummyRoom As System.Windows.Forms.TextBox
    Friend WithEvents lblDummyRoom As System.Windows.Forms.Label
    Friend WithEvents txtTranCode As System.Windows.Forms.TextBox
    Friend WithEvents lblTranCode As System.Windows.Forms.Label
    Friend WithEvents txtPayType As System.Windows.Forms.TextBox
    Friend WithEvents lblPayType As System.Windows.Forms.Label
    Friend WithEvents chdNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdPayType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdDummyRoom As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdTranCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents xcmdSetMultiplePayment As MyXPButton.MyXPButton
    Friend WithEvents cboTranCode As System.Windows.Forms.ComboBox
    Friend WithEvents chkIsExportToAR As System.Windows.Forms.CheckBox
    Friend WithEvents lblChargeToRoomType As System.Windows.Forms.Label
    Friend WithEvents cboChargeToRoomType As System.Windows.Forms.ComboBox
    Friend WithEvents grbExportToAR As System.Windows.Forms.GroupBox
    Friend WithEvents txtARAccountCode As System.Windows.Forms.TextBox
    Friend WithEvents lblARAccountCode As System.Windows.Forms.Label
    Friend WithEvents txtARMSTArNo As System.Windows.Forms.TextBox
    Friend WithEvents lblARMSTArNo As System.Windows.Forms.Label
    Friend WithEvents xcmdUpdateSetting As MyXPButton.MyXPButton
End Class
