<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListAPIURL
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
    Friend WithEvents xptDisplayMappingAPIURL As XPTable.Models.Table
    Friend WithEvents cmlMappingAPIURL As XPTable.Models.ColumnModel
    Friend WithEvents txtColNo As XPTable.Models.TextColumn
    Friend WithEvents txtColAPIName As XPTable.Models.TextColumn
    Friend WithEvents pnlHeader As ExtendedDotNET.Controls.Panels.Panel
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents cmdColUpdateMappingAPIURL As XPTable.Models.ButtonColumn
    Friend WithEvents cmdCancel As MyXPButton.MyXPButton
    Friend WithEvents txtColAPIURL As XPTable.Models.TextColumn
    Friend WithEvents tmlMappingAPIURL As XPTable.Models.TableModel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.xptDisplayMappingAPIURL = New XPTable.Models.Table
        Me.cmlMappingAPIURL = New XPTable.Models.ColumnModel
        Me.txtColNo = New XPTable.Models.TextColumn
        Me.txtColAPIName = New XPTable.Models.TextColumn
        Me.txtColAPIURL = New XPTable.Models.TextColumn
        Me.cmdColUpdateMappingAPIURL = New XPTable.Models.ButtonColumn
        Me.tmlMappingAPIURL = New XPTable.Models.TableModel
        Me.pnlHeader = New ExtendedDotNET.Controls.Panels.Panel
        Me.cmdCancel = New MyXPButton.MyXPButton
        Me.lblHeader = New System.Windows.Forms.Label
        CType(Me.xptDisplayMappingAPIURL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'xptDisplayMappingAPIURL
        '
        Me.xptDisplayMappingAPIURL.ColumnModel = Me.cmlMappingAPIURL
        Me.xptDisplayMappingAPIURL.EditStartAction = XPTable.Editors.EditStartAction.CustomKey
        Me.xptDisplayMappingAPIURL.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xptDisplayMappingAPIURL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.xptDisplayMappingAPIURL.GridLines = XPTable.Models.GridLines.Both
        Me.xptDisplayMappingAPIURL.HeaderFont = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.xptDisplayMappingAPIURL.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.xptDisplayMappingAPIURL.Location = New System.Drawing.Point(8, 73)
        Me.xptDisplayMappingAPIURL.Name = "xptDisplayMappingAPIURL"
        Me.xptDisplayMappingAPIURL.NoItemsText = ""
        Me.xptDisplayMappingAPIURL.Size = New System.Drawing.Size(765, 526)
        Me.xptDisplayMappingAPIURL.TabIndex = 4
        Me.xptDisplayMappingAPIURL.TableModel = Me.tmlMappingAPIURL
        Me.xptDisplayMappingAPIURL.Text = "Shop Ext Data"
        '
        'cmlMappingAPIURL
        '
        Me.cmlMappingAPIURL.Columns.AddRange(New XPTable.Models.Column() {Me.txtColNo, Me.txtColAPIName, Me.txtColAPIURL, Me.cmdColUpdateMappingAPIURL})
        Me.cmlMappingAPIURL.HeaderHeight = 25
        '
        'txtColNo
        '
        Me.txtColNo.Editable = False
        Me.txtColNo.Width = 20
        '
        'txtColAPIName
        '
        Me.txtColAPIName.Editable = False
        Me.txtColAPIName.Text = "API"
        Me.txtColAPIName.Width = 260
        '
        'txtColAPIURL
        '
        Me.txtColAPIURL.Text = "URL"
        Me.txtColAPIURL.Width = 365
        '
        'cmdColUpdateMappingAPIURL
        '
        Me.cmdColUpdateMappingAPIURL.Text = ""
        Me.cmdColUpdateMappingAPIURL.Width = 80
        '
        'tmlMappingAPIURL
        '
        Me.tmlMappingAPIURL.RowHeight = 25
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
        Me.pnlHeader.Size = New System.Drawing.Size(781, 67)
        Me.pnlHeader.Style = ExtendedDotNET.Controls.BorderStyle.Office2007
        Me.pnlHeader.TabIndex = 0
        Me.pnlHeader.TextAntialias = True
        '
        'cmdCancel
        '
        Me.cmdCancel.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdCancel.BackColor = System.Drawing.Color.Transparent
        Me.cmdCancel.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdCancel.BtnStyle = MyXPButton.emunType.XPStyle.VistaButtonStyle
        Me.cmdCancel.ButtonColorA = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.cmdCancel.ButtonColorB = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancel.Location = New System.Drawing.Point(651, 15)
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
        Me.lblHeader.Size = New System.Drawing.Size(164, 38)
        Me.lblHeader.TabIndex = 3
        Me.lblHeader.Text = "API URL Setting"
        '
        'frmListAPIURL
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 19)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(781, 613)
        Me.Controls.Add(Me.xptDisplayMappingAPIURL)
        Me.Controls.Add(Me.pnlHeader)
        Me.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmListAPIURL"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "API URL Setting"
        CType(Me.xptDisplayMappingAPIURL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
