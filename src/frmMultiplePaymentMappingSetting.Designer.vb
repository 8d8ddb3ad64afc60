Partial Class frmMultiplePaymentMappingSetting
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents lvwDisplayPaymentMapping As System.Windows.Forms.ListView
    Friend WithEvents grbPaymentDetail As System.Windows.Forms.GroupBox
    Friend WithEvents txtDummyRoom As System.Windows.Forms.TextBox
    Friend WithEvents lblDummyRoom As System.Windows.Forms.Label
    Friend WithEvents txtTranCode As System.Windows.Forms.TextBox
    Friend WithEvents lblTranCode As System.Windows.Forms.Label
    Friend WithEvents chdNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdPayType As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboTranCode As System.Windows.Forms.ComboBox
    Friend WithEvents lblSelectPayment As System.Windows.Forms.Label
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents xcmdCancel As MyXPButton.MyXPButton
    Friend WithEvents xcmdSetMultiplePayment As MyXPButton.MyXPButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pnlHeader = New ExtendedDotNET.Controls.Panels.Panel
        Me.lblHeader = New System.Windows.Forms.Label
        Me.lvwDisplayPaymentMapping = New System.Windows.Forms.ListView
        Me.chdNo = New System.Windows.Forms.ColumnHeader
        Me.chdPayType = New System.Windows.Forms.ColumnHeader
        Me.grbPaymentDetail = New System.Windows.Forms.GroupBox
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        Me.xcmdCancel = New MyXPButton.MyXPButton
        Me.xcmdSetMultiplePayment = New MyXPButton.MyXPButton
        Me.lblSelectPayment = New System.Windows.Forms.Label
        Me.txtDummyRoom = New System.Windows.Forms.TextBox
        Me.lblDummyRoom = New System.Windows.Forms.Label
        Me.txtTranCode = New System.Windows.Forms.TextBox
        Me.lblTranCode = New System.Windows.Forms.Label
        Me.cboTranCode = New System.Windows.Forms.ComboBox
        Me.pnlHeader.SuspendLayout()
        Me.grbPaymentDetail.SuspendLayout()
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
        Me.pnlHeader.Size = New System.Drawing.Size(575, 67)
        Me.pnlHeader.Style = ExtendedDotNET.Controls.BorderStyle.Standard
        Me.pnlHeader.TabIndex = 0
        Me.pnlHeader.TextAntialias = True
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Browallia New", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Navy
        Me.lblHeader.Location = New System.Drawing.Point(28, 17)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(331, 38)
        Me.lblHeader.TabIndex = 3
        Me.lblHeader.Text = "Set Mapping For Multiple Payment"
        '
        'lvwDisplayPaymentMapping
        '
        Me.lvwDisplayPaymentMapping.CheckBoxes = True
        Me.lvwDisplayPaymentMapping.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chdNo, Me.chdPayType})
        Me.lvwDisplayPaymentMapping.FullRowSelect = True
        Me.lvwDisplayPaymentMapping.GridLines = True
        Me.lvwDisplayPaymentMapping.Location = New System.Drawing.Point(20, 141)
        Me.lvwDisplayPaymentMapping.Name = "lvwDisplayPaymentMapping"
        Me.lvwDisplayPaymentMapping.Size = New System.Drawing.Size(365, 371)
        Me.lvwDisplayPaymentMapping.TabIndex = 4
        Me.lvwDisplayPaymentMapping.UseCompatibleStateImageBehavior = False
        Me.lvwDisplayPaymentMapping.View = System.Windows.Forms.View.Details
        '
        'chdNo
        '
        Me.chdNo.Text = ""
        Me.chdNo.Width = 41
        '
        'chdPayType
        '
        Me.chdPayType.Text = "Payment"
        Me.chdPayType.Width = 267
        '
        'grbPaymentDetail
        '
        Me.grbPaymentDetail.Controls.Add(Me.chkSelectAll)
        Me.grbPaymentDetail.Controls.Add(Me.xcmdCancel)
        Me.grbPaymentDetail.Controls.Add(Me.xcmdSetMultiplePayment)
        Me.grbPaymentDetail.Controls.Add(Me.lblSelectPayment)
        Me.grbPaymentDetail.Controls.Add(Me.txtDummyRoom)
        Me.grbPaymentDetail.Controls.Add(Me.lblDummyRoom)
        Me.grbPaymentDetail.Controls.Add(Me.lvwDisplayPaymentMapping)
        Me.grbPaymentDetail.Controls.Add(Me.txtTranCode)
        Me.grbPaymentDetail.Controls.Add(Me.lblTranCode)
        Me.grbPaymentDetail.Controls.Add(Me.cboTranCode)
        Me.grbPaymentDetail.Location = New System.Drawing.Point(12, 68)
        Me.grbPaymentDetail.Name = "grbPaymentDetail"
        Me.grbPaymentDetail.Size = New System.Drawing.Size(553, 526)
        Me.grbPaymentDetail.TabIndex = 0
        Me.grbPaymentDetail.TabStop = False
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkSelectAll.ForeColor = System.Drawing.Color.Navy
        Me.chkSelectAll.Location = New System.Drawing.Point(31, 119)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(87, 20)
        Me.chkSelectAll.TabIndex = 3
        Me.chkSelectAll.Text = "Select All"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'xcmdCancel
        '
        Me.xcmdCancel.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdCancel.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdCancel.BtnStyle = MyXPButton.emunType.XPStyle.OverloadsXEnabled
        Me.xcmdCancel.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdCancel.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdCancel.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdCancel.ForeColor = System.Drawing.Color.Navy
        Me.xcmdCancel.Location = New System.Drawing.Point(401, 210)
        Me.xcmdCancel.Name = "xcmdCancel"
        Me.xcmdCancel.Size = New System.Drawing.Size(135, 43)
        Me.xcmdCancel.TabIndex = 6
        Me.xcmdCancel.Text = "Cancel"
        Me.xcmdCancel.UseVisualStyleBackColor = True
        '
        'xcmdSetMultiplePayment
        '
        Me.xcmdSetMultiplePayment.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdSetMultiplePayment.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdSetMultiplePayment.BtnStyle = MyXPButton.emunType.XPStyle.OverloadsXEnabled
        Me.xcmdSetMultiplePayment.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdSetMultiplePayment.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdSetMultiplePayment.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdSetMultiplePayment.ForeColor = System.Drawing.Color.Navy
        Me.xcmdSetMultiplePayment.Location = New System.Drawing.Point(401, 141)
        Me.xcmdSetMultiplePayment.Name = "xcmdSetMultiplePayment"
        Me.xcmdSetMultiplePayment.Size = New System.Drawing.Size(135, 43)
        Me.xcmdSetMultiplePayment.TabIndex = 5
        Me.xcmdSetMultiplePayment.Text = "Submit"
        Me.xcmdSetMultiplePayment.UseVisualStyleBackColor = True
        '
        'lblSelectPayment
        '
        Me.lblSelectPayment.AutoSize = True
        Me.lblSelectPayment.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSelectPayment.ForeColor = System.Drawing.Color.Navy
        Me.lblSelectPayment.Location = New System.Drawing.Point(20, 100)
        Me.lblSelectPayment.Name = "lblSelectPayment"
        Me.lblSelectPayment.Size = New System.Drawing.Size(175, 14)
        Me.lblSelectPayment.TabIndex = 22
        Me.lblSelectPayment.Text = "Select Payment For Setting"
        '
        'txtDummyRoom
        '
        Me.txtDummyRoom.Location = New System.Drawing.Point(182, 18)
        Me.txtDummyRoom.Name = "txtDummyRoom"
        Me.txtDummyRoom.Size = New System.Drawing.Size(203, 26)
        Me.txtDummyRoom.TabIndex = 0
        '
        'lblDummyRoom
        '
        Me.lblDummyRoom.AutoSize = True
        Me.lblDummyRoom.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDummyRoom.ForeColor = System.Drawing.Color.Navy
        Me.lblDummyRoom.Location = New System.Drawing.Point(18, 24)
        Me.lblDummyRoom.Name = "lblDummyRoom"
        Me.lblDummyRoom.Size = New System.Drawing.Size(101, 14)
        Me.lblDummyRoom.TabIndex = 21
        Me.lblDummyRoom.Text = "Dummy Room :"
        '
        'txtTranCode
        '
        Me.txtTranCode.Location = New System.Drawing.Point(182, 50)
        Me.txtTranCode.Name = "txtTranCode"
        Me.txtTranCode.Size = New System.Drawing.Size(203, 26)
        Me.txtTranCode.TabIndex = 1
        '
        'lblTranCode
        '
        Me.lblTranCode.AutoSize = True
        Me.lblTranCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTranCode.ForeColor = System.Drawing.Color.Navy
        Me.lblTranCode.Location = New System.Drawing.Point(18, 56)
        Me.lblTranCode.Name = "lblTranCode"
        Me.lblTranCode.Size = New System.Drawing.Size(77, 14)
        Me.lblTranCode.TabIndex = 19
        Me.lblTranCode.Text = "Tran Code :"
        '
        'cboTranCode
        '
        Me.cboTranCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTranCode.FormattingEnabled = True
        Me.cboTranCode.Location = New System.Drawing.Point(182, 50)
        Me.cboTranCode.Name = "cboTranCode"
        Me.cboTranCode.Size = New System.Drawing.Size(272, 26)
        Me.cboTranCode.TabIndex = 25
        '
        'frmMultiplePaymentMappingSetting
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 19)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(575, 599)
        Me.Controls.Add(Me.grbPaymentDetail)
        Me.Controls.Add(Me.pnlHeader)
        Me.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMultiplePaymentMappingSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mapping For Multiple Payment"
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.grbPaymentDetail.ResumeLayout(False)
        Me.grbPaymentDetail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
