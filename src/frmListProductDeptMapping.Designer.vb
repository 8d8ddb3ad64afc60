<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListProductDeptMapping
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
    Friend WithEvents chdMinor As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblMinorName As System.Windows.Forms.Label
    Friend WithEvents lblMinor As System.Windows.Forms.Label
    Friend WithEvents txtMinor As System.Windows.Forms.TextBox
    Friend WithEvents txtMinorName As System.Windows.Forms.TextBox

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
        Me.lvwDisplayProductDeptMapping = New System.Windows.Forms.ListView
        Me.chdNo = New System.Windows.Forms.ColumnHeader
        Me.chdProductDept = New System.Windows.Forms.ColumnHeader
        Me.chdMinor = New System.Windows.Forms.ColumnHeader
        Me.chdTotalPriceAccCode = New System.Windows.Forms.ColumnHeader
        Me.chdDiscountAccCode = New System.Windows.Forms.ColumnHeader
        Me.chdVATAccCode = New System.Windows.Forms.ColumnHeader
        Me.chdSCAccCode = New System.Windows.Forms.ColumnHeader
        Me.grbPaymentDetail = New System.Windows.Forms.GroupBox
        Me.lblMinorName = New System.Windows.Forms.Label
        Me.lblMinor = New System.Windows.Forms.Label
        Me.txtMinor = New System.Windows.Forms.TextBox
        Me.txtMinorName = New System.Windows.Forms.TextBox
        Me.lblServiceChargeAccCode = New System.Windows.Forms.Label
        Me.lblDiscountPriceAccCode = New System.Windows.Forms.Label
        Me.lblVATAccCode = New System.Windows.Forms.Label
        Me.txtVATAccCode = New System.Windows.Forms.TextBox
        Me.xcmdUpdateProductDeptSetting = New MyXPButton.MyXPButton
        Me.lblTotalPriceAccCode = New System.Windows.Forms.Label
        Me.lblUpdateProductDept = New System.Windows.Forms.Label
        Me.txtUpdateProductDept = New System.Windows.Forms.TextBox
        Me.txtTotalPriceAccCode = New System.Windows.Forms.TextBox
        Me.txtDiscountPriceAccCode = New System.Windows.Forms.TextBox
        Me.txtServiceChargeAccCode = New System.Windows.Forms.TextBox
        Me.grbProductDeptSetting = New System.Windows.Forms.GroupBox
        Me.lblProductGroup = New System.Windows.Forms.Label
        Me.txtProductGroup = New System.Windows.Forms.TextBox
        Me.pnlHeader.SuspendLayout()
        Me.grbPaymentDetail.SuspendLayout()
        Me.grbProductDeptSetting.SuspendLayout()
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
        Me.pnlHeader.Size = New System.Drawing.Size(998, 67)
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
        Me.cmdCancel.Location = New System.Drawing.Point(859, 12)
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
        Me.lblHeader.Size = New System.Drawing.Size(292, 38)
        Me.lblHeader.TabIndex = 3
        Me.lblHeader.Text = "Product Dept Mapping (Minor)"
        '
        'lvwDisplayProductDeptMapping
        '
        Me.lvwDisplayProductDeptMapping.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chdNo, Me.chdProductDept, Me.chdMinor, Me.chdTotalPriceAccCode, Me.chdDiscountAccCode, Me.chdVATAccCode, Me.chdSCAccCode})
        Me.lvwDisplayProductDeptMapping.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lvwDisplayProductDeptMapping.FullRowSelect = True
        Me.lvwDisplayProductDeptMapping.GridLines = True
        Me.lvwDisplayProductDeptMapping.Location = New System.Drawing.Point(13, 25)
        Me.lvwDisplayProductDeptMapping.Name = "lvwDisplayProductDeptMapping"
        Me.lvwDisplayProductDeptMapping.Size = New System.Drawing.Size(889, 261)
        Me.lvwDisplayProductDeptMapping.TabIndex = 0
        Me.lvwDisplayProductDeptMapping.UseCompatibleStateImageBehavior = False
        Me.lvwDisplayProductDeptMapping.View = System.Windows.Forms.View.Details
        '
        'chdNo
        '
        Me.chdNo.Text = ""
        Me.chdNo.Width = 20
        '
        'chdProductDept
        '
        Me.chdProductDept.Text = "ProductDept/ Minor"
        Me.chdProductDept.Width = 300
        '
        'chdMinor
        '
        Me.chdMinor.Text = "Minor"
        Me.chdMinor.Width = 70
        '
        'chdTotalPriceAccCode
        '
        Me.chdTotalPriceAccCode.Text = "Total Price Acc."
        Me.chdTotalPriceAccCode.Width = 110
        '
        'chdDiscountAccCode
        '
        Me.chdDiscountAccCode.Text = "Discount Acc."
        Me.chdDiscountAccCode.Width = 110
        '
        'chdVATAccCode
        '
        Me.chdVATAccCode.Text = "VAT Acc."
        Me.chdVATAccCode.Width = 110
        '
        'chdSCAccCode
        '
        Me.chdSCAccCode.Text = "SC Acc."
        Me.chdSCAccCode.Width = 110
        '
        'grbPaymentDetail
        '
        Me.grbPaymentDetail.Controls.Add(Me.lblMinorName)
        Me.grbPaymentDetail.Controls.Add(Me.lblMinor)
        Me.grbPaymentDetail.Controls.Add(Me.txtMinor)
        Me.grbPaymentDetail.Controls.Add(Me.txtMinorName)
        Me.grbPaymentDetail.Controls.Add(Me.lblServiceChargeAccCode)
        Me.grbPaymentDetail.Controls.Add(Me.lblDiscountPriceAccCode)
        Me.grbPaymentDetail.Controls.Add(Me.lblVATAccCode)
        Me.grbPaymentDetail.Controls.Add(Me.txtVATAccCode)
        Me.grbPaymentDetail.Controls.Add(Me.xcmdUpdateProductDeptSetting)
        Me.grbPaymentDetail.Controls.Add(Me.lblTotalPriceAccCode)
        Me.grbPaymentDetail.Controls.Add(Me.lblUpdateProductDept)
        Me.grbPaymentDetail.Controls.Add(Me.txtUpdateProductDept)
        Me.grbPaymentDetail.Controls.Add(Me.txtTotalPriceAccCode)
        Me.grbPaymentDetail.Controls.Add(Me.txtDiscountPriceAccCode)
        Me.grbPaymentDetail.Controls.Add(Me.txtServiceChargeAccCode)
        Me.grbPaymentDetail.Location = New System.Drawing.Point(11, 292)
        Me.grbPaymentDetail.Name = "grbPaymentDetail"
        Me.grbPaymentDetail.Size = New System.Drawing.Size(956, 188)
        Me.grbPaymentDetail.TabIndex = 4
        Me.grbPaymentDetail.TabStop = False
        '
        'lblMinorName
        '
        Me.lblMinorName.AutoSize = True
        Me.lblMinorName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMinorName.ForeColor = System.Drawing.Color.Navy
        Me.lblMinorName.Location = New System.Drawing.Point(414, 65)
        Me.lblMinorName.Name = "lblMinorName"
        Me.lblMinorName.Size = New System.Drawing.Size(84, 14)
        Me.lblMinorName.TabIndex = 33
        Me.lblMinorName.Text = "Description :"
        '
        'lblMinor
        '
        Me.lblMinor.AutoSize = True
        Me.lblMinor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMinor.ForeColor = System.Drawing.Color.Navy
        Me.lblMinor.Location = New System.Drawing.Point(12, 65)
        Me.lblMinor.Name = "lblMinor"
        Me.lblMinor.Size = New System.Drawing.Size(50, 14)
        Me.lblMinor.TabIndex = 32
        Me.lblMinor.Text = "Minor :"
        '
        'txtMinor
        '
        Me.txtMinor.Location = New System.Drawing.Point(207, 59)
        Me.txtMinor.MaxLength = 4
        Me.txtMinor.Name = "txtMinor"
        Me.txtMinor.Size = New System.Drawing.Size(187, 26)
        Me.txtMinor.TabIndex = 1
        '
        'txtMinorName
        '
        Me.txtMinorName.Location = New System.Drawing.Point(579, 59)
        Me.txtMinorName.MaxLength = 100
        Me.txtMinorName.Name = "txtMinorName"
        Me.txtMinorName.Size = New System.Drawing.Size(187, 26)
        Me.txtMinorName.TabIndex = 2
        '
        'lblServiceChargeAccCode
        '
        Me.lblServiceChargeAccCode.AutoSize = True
        Me.lblServiceChargeAccCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblServiceChargeAccCode.ForeColor = System.Drawing.Color.Navy
        Me.lblServiceChargeAccCode.Location = New System.Drawing.Point(414, 138)
        Me.lblServiceChargeAccCode.Name = "lblServiceChargeAccCode"
        Me.lblServiceChargeAccCode.Size = New System.Drawing.Size(121, 14)
        Me.lblServiceChargeAccCode.TabIndex = 29
        Me.lblServiceChargeAccCode.Text = "SC Account Code :"
        '
        'lblDiscountPriceAccCode
        '
        Me.lblDiscountPriceAccCode.AutoSize = True
        Me.lblDiscountPriceAccCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDiscountPriceAccCode.ForeColor = System.Drawing.Color.Navy
        Me.lblDiscountPriceAccCode.Location = New System.Drawing.Point(414, 100)
        Me.lblDiscountPriceAccCode.Name = "lblDiscountPriceAccCode"
        Me.lblDiscountPriceAccCode.Size = New System.Drawing.Size(159, 14)
        Me.lblDiscountPriceAccCode.TabIndex = 26
        Me.lblDiscountPriceAccCode.Text = "Discount Account Code :"
        '
        'lblVATAccCode
        '
        Me.lblVATAccCode.AutoSize = True
        Me.lblVATAccCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVATAccCode.ForeColor = System.Drawing.Color.Navy
        Me.lblVATAccCode.Location = New System.Drawing.Point(12, 136)
        Me.lblVATAccCode.Name = "lblVATAccCode"
        Me.lblVATAccCode.Size = New System.Drawing.Size(129, 14)
        Me.lblVATAccCode.TabIndex = 22
        Me.lblVATAccCode.Text = "VAT Account Code :"
        '
        'txtVATAccCode
        '
        Me.txtVATAccCode.Location = New System.Drawing.Point(207, 132)
        Me.txtVATAccCode.MaxLength = 20
        Me.txtVATAccCode.Name = "txtVATAccCode"
        Me.txtVATAccCode.Size = New System.Drawing.Size(187, 26)
        Me.txtVATAccCode.TabIndex = 5
        '
        'xcmdUpdateProductDeptSetting
        '
        Me.xcmdUpdateProductDeptSetting.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.xcmdUpdateProductDeptSetting.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.xcmdUpdateProductDeptSetting.BtnStyle = MyXPButton.emunType.XPStyle.[Default]
        Me.xcmdUpdateProductDeptSetting.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.xcmdUpdateProductDeptSetting.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xcmdUpdateProductDeptSetting.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.xcmdUpdateProductDeptSetting.ForeColor = System.Drawing.Color.Navy
        Me.xcmdUpdateProductDeptSetting.Location = New System.Drawing.Point(794, 113)
        Me.xcmdUpdateProductDeptSetting.Name = "xcmdUpdateProductDeptSetting"
        Me.xcmdUpdateProductDeptSetting.Size = New System.Drawing.Size(133, 43)
        Me.xcmdUpdateProductDeptSetting.TabIndex = 7
        Me.xcmdUpdateProductDeptSetting.Text = "Update"
        Me.xcmdUpdateProductDeptSetting.UseVisualStyleBackColor = True
        '
        'lblTotalPriceAccCode
        '
        Me.lblTotalPriceAccCode.AutoSize = True
        Me.lblTotalPriceAccCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTotalPriceAccCode.ForeColor = System.Drawing.Color.Navy
        Me.lblTotalPriceAccCode.Location = New System.Drawing.Point(12, 100)
        Me.lblTotalPriceAccCode.Name = "lblTotalPriceAccCode"
        Me.lblTotalPriceAccCode.Size = New System.Drawing.Size(169, 14)
        Me.lblTotalPriceAccCode.TabIndex = 19
        Me.lblTotalPriceAccCode.Text = "Total Price Account Code :"
        '
        'lblUpdateProductDept
        '
        Me.lblUpdateProductDept.AutoSize = True
        Me.lblUpdateProductDept.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblUpdateProductDept.ForeColor = System.Drawing.Color.Navy
        Me.lblUpdateProductDept.Location = New System.Drawing.Point(12, 32)
        Me.lblUpdateProductDept.Name = "lblUpdateProductDept"
        Me.lblUpdateProductDept.Size = New System.Drawing.Size(140, 14)
        Me.lblUpdateProductDept.TabIndex = 9
        Me.lblUpdateProductDept.Text = "ProductDept/ Minor :"
        '
        'txtUpdateProductDept
        '
        Me.txtUpdateProductDept.Location = New System.Drawing.Point(203, 22)
        Me.txtUpdateProductDept.Name = "txtUpdateProductDept"
        Me.txtUpdateProductDept.ReadOnly = True
        Me.txtUpdateProductDept.Size = New System.Drawing.Size(563, 26)
        Me.txtUpdateProductDept.TabIndex = 0
        '
        'txtTotalPriceAccCode
        '
        Me.txtTotalPriceAccCode.Location = New System.Drawing.Point(207, 94)
        Me.txtTotalPriceAccCode.MaxLength = 20
        Me.txtTotalPriceAccCode.Name = "txtTotalPriceAccCode"
        Me.txtTotalPriceAccCode.Size = New System.Drawing.Size(187, 26)
        Me.txtTotalPriceAccCode.TabIndex = 3
        '
        'txtDiscountPriceAccCode
        '
        Me.txtDiscountPriceAccCode.Location = New System.Drawing.Point(579, 94)
        Me.txtDiscountPriceAccCode.MaxLength = 20
        Me.txtDiscountPriceAccCode.Name = "txtDiscountPriceAccCode"
        Me.txtDiscountPriceAccCode.Size = New System.Drawing.Size(187, 26)
        Me.txtDiscountPriceAccCode.TabIndex = 4
        '
        'txtServiceChargeAccCode
        '
        Me.txtServiceChargeAccCode.Location = New System.Drawing.Point(579, 132)
        Me.txtServiceChargeAccCode.MaxLength = 20
        Me.txtServiceChargeAccCode.Name = "txtServiceChargeAccCode"
        Me.txtServiceChargeAccCode.Size = New System.Drawing.Size(187, 26)
        Me.txtServiceChargeAccCode.TabIndex = 6
        '
        'grbProductDeptSetting
        '
        Me.grbProductDeptSetting.Controls.Add(Me.lvwDisplayProductDeptMapping)
        Me.grbProductDeptSetting.Controls.Add(Me.grbPaymentDetail)
        Me.grbProductDeptSetting.ForeColor = System.Drawing.Color.Navy
        Me.grbProductDeptSetting.Location = New System.Drawing.Point(8, 113)
        Me.grbProductDeptSetting.Name = "grbProductDeptSetting"
        Me.grbProductDeptSetting.Size = New System.Drawing.Size(978, 500)
        Me.grbProductDeptSetting.TabIndex = 3
        Me.grbProductDeptSetting.TabStop = False
        Me.grbProductDeptSetting.Text = "ProductDept Setting"
        '
        'lblProductGroup
        '
        Me.lblProductGroup.AutoSize = True
        Me.lblProductGroup.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblProductGroup.ForeColor = System.Drawing.Color.Navy
        Me.lblProductGroup.Location = New System.Drawing.Point(18, 87)
        Me.lblProductGroup.Name = "lblProductGroup"
        Me.lblProductGroup.Size = New System.Drawing.Size(147, 14)
        Me.lblProductGroup.TabIndex = 11
        Me.lblProductGroup.Text = "ProductGroup/ Major :"
        '
        'txtProductGroup
        '
        Me.txtProductGroup.Location = New System.Drawing.Point(213, 81)
        Me.txtProductGroup.Name = "txtProductGroup"
        Me.txtProductGroup.ReadOnly = True
        Me.txtProductGroup.Size = New System.Drawing.Size(461, 26)
        Me.txtProductGroup.TabIndex = 10
        '
        'frmListProductDeptMapping
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 19)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(998, 638)
        Me.Controls.Add(Me.lblProductGroup)
        Me.Controls.Add(Me.txtProductGroup)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.grbProductDeptSetting)
        Me.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmListProductDeptMapping"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ProducDept Mapping (Minor)"
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.grbPaymentDetail.ResumeLayout(False)
        Me.grbPaymentDetail.PerformLayout()
        Me.grbProductDeptSetting.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlHeader As ExtendedDotNET.Controls.Panels.Panel
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As MyXPButton.MyXPButton
    Friend WithEvents lvwDisplayProductDeptMapping As System.Windows.Forms.ListView
    Friend WithEvents grbPaymentDetail As System.Windows.Forms.GroupBox
    Friend WithEvents txtTotalPriceAccCode As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalPriceAccCode As System.Windows.Forms.Label
    Friend WithEvents txtUpdateProductDept As System.Windows.Forms.TextBox
    Friend WithEvents lblUpdateProductDept As System.Windows.Forms.Label
    Friend WithEvents chdNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdProductDept As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdTotalPriceAccCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents grbProductDeptSetting As System.Windows.Forms.GroupBox
    Friend WithEvents chdDiscountAccCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdVATAccCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents chdSCAccCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblServiceChargeAccCode As System.Windows.Forms.Label
    Friend WithEvents txtServiceChargeAccCode As System.Windows.Forms.TextBox
    Friend WithEvents lblDiscountPriceAccCode As System.Windows.Forms.Label
    Friend WithEvents txtDiscountPriceAccCode As System.Windows.Forms.TextBox
    Friend WithEvents lblVATAccCode As System.Windows.Forms.Label
    Friend WithEvents txtVATAccCode As System.Windows.Forms.TextBox
    Friend WithEvents lblProductGroup As System.Windows.Forms.Label
    Friend WithEvents txtProductGroup As System.Windows.Forms.TextBox
    Friend WithEvents xcmdUpdateProductDeptSetting As MyXPButton.MyXPButton
End Class
