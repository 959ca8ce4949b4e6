<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogNewItem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogNewItem))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtItemName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtDescription = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.TabItemDetails = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtCustomField4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LblCustomField4 = New DevComponents.DotNetBar.LabelX()
        Me.txtCustomField3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LblCustomField3 = New DevComponents.DotNetBar.LabelX()
        Me.txtCustomField2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LblCustomField2 = New DevComponents.DotNetBar.LabelX()
        Me.txtCustomField1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LblCustomField1 = New DevComponents.DotNetBar.LabelX()
        Me.chkDeactivate = New System.Windows.Forms.CheckBox()
        Me.InputWarrantyReturns = New DevComponents.Editors.IntegerInput()
        Me.InputMinStockLevel = New DevComponents.Editors.IntegerInput()
        Me.LblSWarrantyReturns = New DevComponents.DotNetBar.LabelX()
        Me.LblSMinStockLevel = New DevComponents.DotNetBar.LabelX()
        Me.chkService = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.chkProduct = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.InputExpireDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.ComboTax = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.ComboSubCategory = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.ComboCategory = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.ComboVendor = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtBarcode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.ExistedFieldBarcode = New QualeTix.MissingField()
        Me.txtPurchasePrice = New QualeTix.CurrencyText.CurrencyText()
        Me.txtSalesPrice = New QualeTix.CurrencyText.CurrencyText()
        Me.TabGeneralInfo = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnEditQty = New DevComponents.DotNetBar.ButtonX()
        Me.btnNewQty = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.ListQty = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabQty = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.InvToolbar = New DevComponents.DotNetBar.Bar()
        Me.ToolNewInv = New DevComponents.DotNetBar.ButtonItem()
        Me.ToolSave = New DevComponents.DotNetBar.ButtonItem()
        Me.ToolItemInfo = New DevComponents.DotNetBar.ButtonItem()
        Me.ToolOrderHistory = New DevComponents.DotNetBar.ButtonItem()
        Me.ToolAttachments = New DevComponents.DotNetBar.ButtonItem()
        Me.ToolClose = New DevComponents.DotNetBar.ButtonItem()
        Me.panelItemInfo = New System.Windows.Forms.Panel()
        Me.lnkDeletePicture = New System.Windows.Forms.LinkLabel()
        Me.lnkChangePicture = New System.Windows.Forms.LinkLabel()
        Me.picItemPicture = New System.Windows.Forms.PictureBox()
        Me.EmptyItemName = New QualeTix.MissingField()
        Me.panelOrderHistory = New System.Windows.Forms.Panel()
        Me.LblPriceGrandTotal = New DevComponents.DotNetBar.LabelX()
        Me.LblTotalSoldQty = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.GridOrderHistory = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ColOrderDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColInvoiceNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTaxRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.TabItemDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabItemDetails.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.InputWarrantyReturns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputMinStockLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputExpireDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.InvToolbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelItemInfo.SuspendLayout()
        CType(Me.picItemPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelOrderHistory.SuspendLayout()
        CType(Me.GridOrderHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtItemName
        '
        Me.txtItemName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtItemName.Border.Class = "TextBoxBorder"
        Me.txtItemName.Location = New System.Drawing.Point(6, 20)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Size = New System.Drawing.Size(212, 20)
        Me.txtItemName.TabIndex = 0
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.Location = New System.Drawing.Point(3, 3)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(68, 17)
        Me.LabelX3.TabIndex = 179
        Me.LabelX3.Text = "Item Name :"
        '
        'txtDescription
        '
        '
        '
        '
        Me.txtDescription.Border.Class = "TextBoxBorder"
        Me.txtDescription.Location = New System.Drawing.Point(6, 68)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(375, 78)
        Me.txtDescription.TabIndex = 1
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Location = New System.Drawing.Point(3, 45)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 178
        Me.LabelX2.Text = "Description :"
        '
        'TabItemDetails
        '
        Me.TabItemDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabItemDetails.BackColor = System.Drawing.Color.White
        Me.TabItemDetails.CanReorderTabs = True
        Me.TabItemDetails.ColorScheme.TabBackground = System.Drawing.Color.White
        Me.TabItemDetails.ColorScheme.TabBackground2 = System.Drawing.Color.White
        Me.TabItemDetails.ColorScheme.TabItemBackground = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabItemDetails.ColorScheme.TabItemBackground2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabItemDetails.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabItemDetails.ColorScheme.TabItemBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.TabItemDetails.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabItemDetails.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabItemDetails.ColorScheme.TabPanelBackground2 = System.Drawing.Color.White
        Me.TabItemDetails.Controls.Add(Me.TabControlPanel1)
        Me.TabItemDetails.Controls.Add(Me.TabControlPanel2)
        Me.TabItemDetails.Location = New System.Drawing.Point(6, 165)
        Me.TabItemDetails.Name = "TabItemDetails"
        Me.TabItemDetails.SelectedTabFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TabItemDetails.SelectedTabIndex = 0
        Me.TabItemDetails.Size = New System.Drawing.Size(615, 280)
        Me.TabItemDetails.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabItemDetails.TabIndex = 199
        Me.TabItemDetails.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FitContainer
        Me.TabItemDetails.Tabs.Add(Me.TabGeneralInfo)
        Me.TabItemDetails.Tabs.Add(Me.TabQty)
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.txtCustomField4)
        Me.TabControlPanel1.Controls.Add(Me.LblCustomField4)
        Me.TabControlPanel1.Controls.Add(Me.txtCustomField3)
        Me.TabControlPanel1.Controls.Add(Me.LblCustomField3)
        Me.TabControlPanel1.Controls.Add(Me.txtCustomField2)
        Me.TabControlPanel1.Controls.Add(Me.LblCustomField2)
        Me.TabControlPanel1.Controls.Add(Me.txtCustomField1)
        Me.TabControlPanel1.Controls.Add(Me.LblCustomField1)
        Me.TabControlPanel1.Controls.Add(Me.chkDeactivate)
        Me.TabControlPanel1.Controls.Add(Me.InputWarrantyReturns)
        Me.TabControlPanel1.Controls.Add(Me.InputMinStockLevel)
        Me.TabControlPanel1.Controls.Add(Me.LblSWarrantyReturns)
        Me.TabControlPanel1.Controls.Add(Me.LblSMinStockLevel)
        Me.TabControlPanel1.Controls.Add(Me.chkService)
        Me.TabControlPanel1.Controls.Add(Me.LabelX14)
        Me.TabControlPanel1.Controls.Add(Me.chkProduct)
        Me.TabControlPanel1.Controls.Add(Me.InputExpireDate)
        Me.TabControlPanel1.Controls.Add(Me.LabelX10)
        Me.TabControlPanel1.Controls.Add(Me.ComboTax)
        Me.TabControlPanel1.Controls.Add(Me.LabelX9)
        Me.TabControlPanel1.Controls.Add(Me.ComboSubCategory)
        Me.TabControlPanel1.Controls.Add(Me.LabelX8)
        Me.TabControlPanel1.Controls.Add(Me.ComboCategory)
        Me.TabControlPanel1.Controls.Add(Me.LabelX7)
        Me.TabControlPanel1.Controls.Add(Me.LabelX4)
        Me.TabControlPanel1.Controls.Add(Me.LabelX6)
        Me.TabControlPanel1.Controls.Add(Me.ComboVendor)
        Me.TabControlPanel1.Controls.Add(Me.LabelX1)
        Me.TabControlPanel1.Controls.Add(Me.txtBarcode)
        Me.TabControlPanel1.Controls.Add(Me.LabelX5)
        Me.TabControlPanel1.Controls.Add(Me.ExistedFieldBarcode)
        Me.TabControlPanel1.Controls.Add(Me.txtPurchasePrice)
        Me.TabControlPanel1.Controls.Add(Me.txtSalesPrice)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(615, 256)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabGeneralInfo
        '
        'txtCustomField4
        '
        Me.txtCustomField4.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtCustomField4.Border.Class = "TextBoxBorder"
        Me.txtCustomField4.Location = New System.Drawing.Point(408, 152)
        Me.txtCustomField4.MaxLength = 255
        Me.txtCustomField4.Name = "txtCustomField4"
        Me.txtCustomField4.Size = New System.Drawing.Size(195, 20)
        Me.txtCustomField4.TabIndex = 257
        '
        'LblCustomField4
        '
        Me.LblCustomField4.BackColor = System.Drawing.Color.Transparent
        Me.LblCustomField4.Location = New System.Drawing.Point(326, 155)
        Me.LblCustomField4.Name = "LblCustomField4"
        Me.LblCustomField4.Size = New System.Drawing.Size(76, 17)
        Me.LblCustomField4.TabIndex = 258
        Me.LblCustomField4.Text = "Custom :"
        Me.LblCustomField4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCustomField3
        '
        Me.txtCustomField3.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtCustomField3.Border.Class = "TextBoxBorder"
        Me.txtCustomField3.Location = New System.Drawing.Point(86, 152)
        Me.txtCustomField3.MaxLength = 255
        Me.txtCustomField3.Name = "txtCustomField3"
        Me.txtCustomField3.Size = New System.Drawing.Size(195, 20)
        Me.txtCustomField3.TabIndex = 255
        '
        'LblCustomField3
        '
        Me.LblCustomField3.BackColor = System.Drawing.Color.Transparent
        Me.LblCustomField3.Location = New System.Drawing.Point(4, 155)
        Me.LblCustomField3.Name = "LblCustomField3"
        Me.LblCustomField3.Size = New System.Drawing.Size(76, 17)
        Me.LblCustomField3.TabIndex = 256
        Me.LblCustomField3.Text = "Custom :"
        Me.LblCustomField3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCustomField2
        '
        Me.txtCustomField2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtCustomField2.Border.Class = "TextBoxBorder"
        Me.txtCustomField2.Location = New System.Drawing.Point(408, 124)
        Me.txtCustomField2.MaxLength = 255
        Me.txtCustomField2.Name = "txtCustomField2"
        Me.txtCustomField2.Size = New System.Drawing.Size(195, 20)
        Me.txtCustomField2.TabIndex = 253
        '
        'LblCustomField2
        '
        Me.LblCustomField2.BackColor = System.Drawing.Color.Transparent
        Me.LblCustomField2.Location = New System.Drawing.Point(326, 127)
        Me.LblCustomField2.Name = "LblCustomField2"
        Me.LblCustomField2.Size = New System.Drawing.Size(76, 17)
        Me.LblCustomField2.TabIndex = 254
        Me.LblCustomField2.Text = "Custom :"
        Me.LblCustomField2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCustomField1
        '
        Me.txtCustomField1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtCustomField1.Border.Class = "TextBoxBorder"
        Me.txtCustomField1.Location = New System.Drawing.Point(86, 124)
        Me.txtCustomField1.MaxLength = 255
        Me.txtCustomField1.Name = "txtCustomField1"
        Me.txtCustomField1.Size = New System.Drawing.Size(195, 20)
        Me.txtCustomField1.TabIndex = 251
        '
        'LblCustomField1
        '
        Me.LblCustomField1.BackColor = System.Drawing.Color.Transparent
        Me.LblCustomField1.Location = New System.Drawing.Point(4, 127)
        Me.LblCustomField1.Name = "LblCustomField1"
        Me.LblCustomField1.Size = New System.Drawing.Size(76, 17)
        Me.LblCustomField1.TabIndex = 252
        Me.LblCustomField1.Text = "Custom :"
        Me.LblCustomField1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'chkDeactivate
        '
        Me.chkDeactivate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkDeactivate.AutoSize = True
        Me.chkDeactivate.BackColor = System.Drawing.Color.Transparent
        Me.chkDeactivate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDeactivate.Location = New System.Drawing.Point(7, 232)
        Me.chkDeactivate.Name = "chkDeactivate"
        Me.chkDeactivate.Size = New System.Drawing.Size(88, 17)
        Me.chkDeactivate.TabIndex = 14
        Me.chkDeactivate.Text = "Deactivate"
        Me.chkDeactivate.UseVisualStyleBackColor = False
        '
        'InputWarrantyReturns
        '
        Me.InputWarrantyReturns.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.InputWarrantyReturns.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputWarrantyReturns.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.InputWarrantyReturns.Location = New System.Drawing.Point(408, 207)
        Me.InputWarrantyReturns.MinValue = 0
        Me.InputWarrantyReturns.Name = "InputWarrantyReturns"
        Me.InputWarrantyReturns.ShowUpDown = True
        Me.InputWarrantyReturns.Size = New System.Drawing.Size(93, 20)
        Me.InputWarrantyReturns.TabIndex = 13
        '
        'InputMinStockLevel
        '
        Me.InputMinStockLevel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.InputMinStockLevel.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputMinStockLevel.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.InputMinStockLevel.Location = New System.Drawing.Point(408, 180)
        Me.InputMinStockLevel.MinValue = 0
        Me.InputMinStockLevel.Name = "InputMinStockLevel"
        Me.InputMinStockLevel.ShowUpDown = True
        Me.InputMinStockLevel.Size = New System.Drawing.Size(93, 20)
        Me.InputMinStockLevel.TabIndex = 12
        '
        'LblSWarrantyReturns
        '
        Me.LblSWarrantyReturns.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblSWarrantyReturns.AutoSize = True
        Me.LblSWarrantyReturns.BackColor = System.Drawing.Color.Transparent
        Me.LblSWarrantyReturns.Location = New System.Drawing.Point(303, 210)
        Me.LblSWarrantyReturns.Name = "LblSWarrantyReturns"
        Me.LblSWarrantyReturns.Size = New System.Drawing.Size(99, 17)
        Me.LblSWarrantyReturns.TabIndex = 246
        Me.LblSWarrantyReturns.Text = "Warranty Returns :"
        Me.LblSWarrantyReturns.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LblSMinStockLevel
        '
        Me.LblSMinStockLevel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblSMinStockLevel.AutoSize = True
        Me.LblSMinStockLevel.BackColor = System.Drawing.Color.Transparent
        Me.LblSMinStockLevel.Location = New System.Drawing.Point(310, 183)
        Me.LblSMinStockLevel.Name = "LblSMinStockLevel"
        Me.LblSMinStockLevel.Size = New System.Drawing.Size(92, 17)
        Me.LblSMinStockLevel.TabIndex = 245
        Me.LblSMinStockLevel.Text = "Min. Stock Level :"
        Me.LblSMinStockLevel.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'chkService
        '
        Me.chkService.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkService.BackColor = System.Drawing.Color.Transparent
        Me.chkService.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkService.CheckValue = "0"
        Me.chkService.CheckValueChecked = "1"
        Me.chkService.CheckValueUnchecked = "0"
        Me.chkService.Location = New System.Drawing.Point(167, 180)
        Me.chkService.Name = "chkService"
        Me.chkService.Size = New System.Drawing.Size(75, 23)
        Me.chkService.TabIndex = 11
        Me.chkService.Text = "Service"
        '
        'LabelX14
        '
        Me.LabelX14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX14.AutoSize = True
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        Me.LabelX14.Location = New System.Drawing.Point(43, 182)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(37, 17)
        Me.LabelX14.TabIndex = 244
        Me.LabelX14.Text = "Type :"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'chkProduct
        '
        Me.chkProduct.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkProduct.BackColor = System.Drawing.Color.Transparent
        Me.chkProduct.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkProduct.Checked = True
        Me.chkProduct.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProduct.CheckValue = "1"
        Me.chkProduct.CheckValueChecked = "1"
        Me.chkProduct.CheckValueUnchecked = "0"
        Me.chkProduct.Location = New System.Drawing.Point(86, 180)
        Me.chkProduct.Name = "chkProduct"
        Me.chkProduct.Size = New System.Drawing.Size(75, 23)
        Me.chkProduct.TabIndex = 10
        Me.chkProduct.Text = "Product"
        '
        'InputExpireDate
        '
        '
        '
        '
        Me.InputExpireDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputExpireDate.ButtonDropDown.Visible = True
        Me.InputExpireDate.Location = New System.Drawing.Point(408, 96)
        Me.InputExpireDate.LockUpdateChecked = False
        '
        '
        '
        Me.InputExpireDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.InputExpireDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.InputExpireDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.InputExpireDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.InputExpireDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.InputExpireDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InputExpireDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.InputExpireDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.InputExpireDate.MonthCalendar.DisplayMonth = New Date(2009, 11, 1, 0, 0, 0, 0)
        Me.InputExpireDate.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Saturday
        Me.InputExpireDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.InputExpireDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputExpireDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.InputExpireDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.InputExpireDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.InputExpireDate.MonthCalendar.TodayButtonVisible = True
        Me.InputExpireDate.Name = "InputExpireDate"
        Me.InputExpireDate.ShowCheckBox = True
        Me.InputExpireDate.Size = New System.Drawing.Size(195, 20)
        Me.InputExpireDate.TabIndex = 9
        '
        'LabelX10
        '
        Me.LabelX10.AutoSize = True
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        Me.LabelX10.Location = New System.Drawing.Point(333, 98)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(69, 17)
        Me.LabelX10.TabIndex = 241
        Me.LabelX10.Text = "Expire Date :"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ComboTax
        '
        Me.ComboTax.DisplayMember = "Text"
        Me.ComboTax.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboTax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTax.FormattingEnabled = True
        Me.ComboTax.ItemHeight = 14
        Me.ComboTax.Location = New System.Drawing.Point(86, 96)
        Me.ComboTax.Name = "ComboTax"
        Me.ComboTax.Size = New System.Drawing.Size(195, 20)
        Me.ComboTax.TabIndex = 8
        '
        'LabelX9
        '
        Me.LabelX9.AutoSize = True
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.Location = New System.Drawing.Point(23, 99)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(56, 17)
        Me.LabelX9.TabIndex = 240
        Me.LabelX9.Text = "Tax Rate :"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ComboSubCategory
        '
        Me.ComboSubCategory.DisplayMember = "Text"
        Me.ComboSubCategory.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboSubCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSubCategory.FormattingEnabled = True
        Me.ComboSubCategory.ItemHeight = 14
        Me.ComboSubCategory.Location = New System.Drawing.Point(408, 68)
        Me.ComboSubCategory.Name = "ComboSubCategory"
        Me.ComboSubCategory.Size = New System.Drawing.Size(195, 20)
        Me.ComboSubCategory.TabIndex = 7
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.Location = New System.Drawing.Point(323, 68)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(79, 17)
        Me.LabelX8.TabIndex = 239
        Me.LabelX8.Text = "Sub-Category :"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ComboCategory
        '
        Me.ComboCategory.DisplayMember = "Text"
        Me.ComboCategory.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboCategory.FormattingEnabled = True
        Me.ComboCategory.ItemHeight = 14
        Me.ComboCategory.Location = New System.Drawing.Point(86, 68)
        Me.ComboCategory.Name = "ComboCategory"
        Me.ComboCategory.Size = New System.Drawing.Size(195, 20)
        Me.ComboCategory.TabIndex = 6
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.Location = New System.Drawing.Point(23, 68)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(57, 17)
        Me.LabelX7.TabIndex = 238
        Me.LabelX7.Text = "Category :"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.Location = New System.Drawing.Point(318, 43)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(84, 17)
        Me.LabelX4.TabIndex = 237
        Me.LabelX4.Text = "Purchase Price :"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.Location = New System.Drawing.Point(15, 43)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(65, 17)
        Me.LabelX6.TabIndex = 236
        Me.LabelX6.Text = "Sales Price :"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ComboVendor
        '
        Me.ComboVendor.DisplayMember = "Text"
        Me.ComboVendor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboVendor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboVendor.FormattingEnabled = True
        Me.ComboVendor.ItemHeight = 14
        Me.ComboVendor.Location = New System.Drawing.Point(408, 12)
        Me.ComboVendor.Name = "ComboVendor"
        Me.ComboVendor.Size = New System.Drawing.Size(195, 20)
        Me.ComboVendor.TabIndex = 3
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Location = New System.Drawing.Point(354, 15)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(48, 17)
        Me.LabelX1.TabIndex = 235
        Me.LabelX1.Text = "Vendor :"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtBarcode.Border.Class = "TextBoxBorder"
        Me.txtBarcode.Location = New System.Drawing.Point(86, 12)
        Me.txtBarcode.MaxLength = 255
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(195, 20)
        Me.txtBarcode.TabIndex = 2
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.Location = New System.Drawing.Point(28, 15)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(52, 17)
        Me.LabelX5.TabIndex = 234
        Me.LabelX5.Text = "Barcode :"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ExistedFieldBarcode
        '
        Me.ExistedFieldBarcode.BackColor = System.Drawing.Color.Transparent
        Me.ExistedFieldBarcode.Location = New System.Drawing.Point(291, 12)
        Me.ExistedFieldBarcode.Name = "ExistedFieldBarcode"
        Me.ExistedFieldBarcode.Size = New System.Drawing.Size(17, 20)
        Me.ExistedFieldBarcode.TabIndex = 250
        Me.ExistedFieldBarcode.Visible = False
        '
        'txtPurchasePrice
        '
        Me.txtPurchasePrice.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtPurchasePrice.Border.Class = "TextBoxBorder"
        Me.txtPurchasePrice.Location = New System.Drawing.Point(408, 40)
        Me.txtPurchasePrice.Name = "txtPurchasePrice"
        Me.txtPurchasePrice.Size = New System.Drawing.Size(195, 20)
        Me.txtPurchasePrice.TabIndex = 5
        Me.txtPurchasePrice.Text = "ج.م.‏ 0.000"
        Me.txtPurchasePrice.Value = 0
        '
        'txtSalesPrice
        '
        Me.txtSalesPrice.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSalesPrice.Border.Class = "TextBoxBorder"
        Me.txtSalesPrice.Location = New System.Drawing.Point(86, 40)
        Me.txtSalesPrice.Name = "txtSalesPrice"
        Me.txtSalesPrice.Size = New System.Drawing.Size(195, 20)
        Me.txtSalesPrice.TabIndex = 4
        Me.txtSalesPrice.Text = "ج.م.‏ 0.000"
        Me.txtSalesPrice.Value = 0
        '
        'TabGeneralInfo
        '
        Me.TabGeneralInfo.AttachedControl = Me.TabControlPanel1
        Me.TabGeneralInfo.Name = "TabGeneralInfo"
        Me.TabGeneralInfo.Text = "General Information"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.btnEditQty)
        Me.TabControlPanel2.Controls.Add(Me.btnNewQty)
        Me.TabControlPanel2.Controls.Add(Me.LabelX20)
        Me.TabControlPanel2.Controls.Add(Me.ListQty)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(615, 256)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabQty
        '
        'btnEditQty
        '
        Me.btnEditQty.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnEditQty.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditQty.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnEditQty.Enabled = False
        Me.btnEditQty.Location = New System.Drawing.Point(525, 8)
        Me.btnEditQty.Name = "btnEditQty"
        Me.btnEditQty.Size = New System.Drawing.Size(75, 26)
        Me.btnEditQty.TabIndex = 18
        Me.btnEditQty.Text = "Update"
        '
        'btnNewQty
        '
        Me.btnNewQty.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNewQty.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNewQty.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnNewQty.Location = New System.Drawing.Point(443, 8)
        Me.btnNewQty.Name = "btnNewQty"
        Me.btnNewQty.Size = New System.Drawing.Size(75, 26)
        Me.btnNewQty.TabIndex = 17
        Me.btnNewQty.Text = "New"
        '
        'LabelX20
        '
        Me.LabelX20.BackColor = System.Drawing.Color.Transparent
        Me.LabelX20.Location = New System.Drawing.Point(11, 17)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(95, 23)
        Me.LabelX20.TabIndex = 205
        Me.LabelX20.Text = "Current Quantity :"
        '
        'ListQty
        '
        Me.ListQty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.ListQty.Border.Class = "ListViewBorder"
        Me.ListQty.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListQty.FullRowSelect = True
        Me.ListQty.Location = New System.Drawing.Point(14, 42)
        Me.ListQty.MultiSelect = False
        Me.ListQty.Name = "ListQty"
        Me.ListQty.Size = New System.Drawing.Size(586, 201)
        Me.ListQty.TabIndex = 19
        Me.ListQty.UseCompatibleStateImageBehavior = False
        Me.ListQty.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Warehouse"
        Me.ColumnHeader1.Width = 177
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Location"
        Me.ColumnHeader2.Width = 155
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Open Quantity"
        Me.ColumnHeader3.Width = 103
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Current Quantity"
        Me.ColumnHeader4.Width = 108
        '
        'TabQty
        '
        Me.TabQty.AttachedControl = Me.TabControlPanel2
        Me.TabQty.Name = "TabQty"
        Me.TabQty.Text = "Current Quantity"
        '
        'InvToolbar
        '
        Me.InvToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.InvToolbar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ToolNewInv, Me.ToolSave, Me.ToolItemInfo, Me.ToolOrderHistory, Me.ToolAttachments, Me.ToolClose})
        Me.InvToolbar.Location = New System.Drawing.Point(0, 0)
        Me.InvToolbar.Name = "InvToolbar"
        Me.InvToolbar.Size = New System.Drawing.Size(639, 41)
        Me.InvToolbar.Stretch = True
        Me.InvToolbar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.InvToolbar.TabIndex = 202
        Me.InvToolbar.TabStop = False
        Me.InvToolbar.Text = "Bar1"
        '
        'ToolNewInv
        '
        Me.ToolNewInv.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolNewInv.Image = CType(resources.GetObject("ToolNewInv.Image"), System.Drawing.Image)
        Me.ToolNewInv.ImagePaddingHorizontal = 8
        Me.ToolNewInv.Name = "ToolNewInv"
        Me.ToolNewInv.Text = "New Item"
        '
        'ToolSave
        '
        Me.ToolSave.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolSave.Image = CType(resources.GetObject("ToolSave.Image"), System.Drawing.Image)
        Me.ToolSave.ImagePaddingHorizontal = 8
        Me.ToolSave.Name = "ToolSave"
        Me.ToolSave.Text = "Save"
        '
        'ToolItemInfo
        '
        Me.ToolItemInfo.BeginGroup = True
        Me.ToolItemInfo.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolItemInfo.Checked = True
        Me.ToolItemInfo.Image = CType(resources.GetObject("ToolItemInfo.Image"), System.Drawing.Image)
        Me.ToolItemInfo.ImagePaddingHorizontal = 8
        Me.ToolItemInfo.Name = "ToolItemInfo"
        Me.ToolItemInfo.Text = "Item Information"
        '
        'ToolOrderHistory
        '
        Me.ToolOrderHistory.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolOrderHistory.Image = CType(resources.GetObject("ToolOrderHistory.Image"), System.Drawing.Image)
        Me.ToolOrderHistory.ImagePaddingHorizontal = 8
        Me.ToolOrderHistory.Name = "ToolOrderHistory"
        Me.ToolOrderHistory.Text = "Order History"
        '
        'ToolAttachments
        '
        Me.ToolAttachments.BeginGroup = True
        Me.ToolAttachments.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolAttachments.Image = CType(resources.GetObject("ToolAttachments.Image"), System.Drawing.Image)
        Me.ToolAttachments.ImagePaddingHorizontal = 8
        Me.ToolAttachments.Name = "ToolAttachments"
        Me.ToolAttachments.Text = "Attachments"
        '
        'ToolClose
        '
        Me.ToolClose.BeginGroup = True
        Me.ToolClose.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolClose.Image = CType(resources.GetObject("ToolClose.Image"), System.Drawing.Image)
        Me.ToolClose.ImagePaddingHorizontal = 8
        Me.ToolClose.Name = "ToolClose"
        Me.ToolClose.Text = "Cancel"
        '
        'panelItemInfo
        '
        Me.panelItemInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelItemInfo.Controls.Add(Me.lnkDeletePicture)
        Me.panelItemInfo.Controls.Add(Me.lnkChangePicture)
        Me.panelItemInfo.Controls.Add(Me.picItemPicture)
        Me.panelItemInfo.Controls.Add(Me.LabelX3)
        Me.panelItemInfo.Controls.Add(Me.LabelX2)
        Me.panelItemInfo.Controls.Add(Me.EmptyItemName)
        Me.panelItemInfo.Controls.Add(Me.txtDescription)
        Me.panelItemInfo.Controls.Add(Me.TabItemDetails)
        Me.panelItemInfo.Controls.Add(Me.txtItemName)
        Me.panelItemInfo.Location = New System.Drawing.Point(5, 47)
        Me.panelItemInfo.Name = "panelItemInfo"
        Me.panelItemInfo.Size = New System.Drawing.Size(634, 455)
        Me.panelItemInfo.TabIndex = 203
        '
        'lnkDeletePicture
        '
        Me.lnkDeletePicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkDeletePicture.AutoSize = True
        Me.lnkDeletePicture.Enabled = False
        Me.lnkDeletePicture.Location = New System.Drawing.Point(448, 149)
        Me.lnkDeletePicture.Name = "lnkDeletePicture"
        Me.lnkDeletePicture.Size = New System.Drawing.Size(38, 13)
        Me.lnkDeletePicture.TabIndex = 203
        Me.lnkDeletePicture.TabStop = True
        Me.lnkDeletePicture.Text = "Delete"
        '
        'lnkChangePicture
        '
        Me.lnkChangePicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkChangePicture.AutoSize = True
        Me.lnkChangePicture.Location = New System.Drawing.Point(388, 149)
        Me.lnkChangePicture.Name = "lnkChangePicture"
        Me.lnkChangePicture.Size = New System.Drawing.Size(54, 13)
        Me.lnkChangePicture.TabIndex = 202
        Me.lnkChangePicture.TabStop = True
        Me.lnkChangePicture.Text = "Browse..."
        '
        'picItemPicture
        '
        Me.picItemPicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picItemPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picItemPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picItemPicture.Location = New System.Drawing.Point(391, 3)
        Me.picItemPicture.Name = "picItemPicture"
        Me.picItemPicture.Size = New System.Drawing.Size(230, 143)
        Me.picItemPicture.TabIndex = 201
        Me.picItemPicture.TabStop = False
        '
        'EmptyItemName
        '
        Me.EmptyItemName.BackColor = System.Drawing.Color.Transparent
        Me.EmptyItemName.Location = New System.Drawing.Point(224, 20)
        Me.EmptyItemName.Name = "EmptyItemName"
        Me.EmptyItemName.Size = New System.Drawing.Size(17, 20)
        Me.EmptyItemName.TabIndex = 200
        Me.EmptyItemName.Visible = False
        '
        'panelOrderHistory
        '
        Me.panelOrderHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelOrderHistory.Controls.Add(Me.LblPriceGrandTotal)
        Me.panelOrderHistory.Controls.Add(Me.LblTotalSoldQty)
        Me.panelOrderHistory.Controls.Add(Me.LabelX12)
        Me.panelOrderHistory.Controls.Add(Me.LabelX11)
        Me.panelOrderHistory.Controls.Add(Me.GridOrderHistory)
        Me.panelOrderHistory.Location = New System.Drawing.Point(5, 47)
        Me.panelOrderHistory.Name = "panelOrderHistory"
        Me.panelOrderHistory.Size = New System.Drawing.Size(634, 455)
        Me.panelOrderHistory.TabIndex = 204
        Me.panelOrderHistory.Visible = False
        '
        'LblPriceGrandTotal
        '
        Me.LblPriceGrandTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPriceGrandTotal.Location = New System.Drawing.Point(519, 430)
        Me.LblPriceGrandTotal.Name = "LblPriceGrandTotal"
        Me.LblPriceGrandTotal.Size = New System.Drawing.Size(107, 19)
        Me.LblPriceGrandTotal.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblPriceGrandTotal.TabIndex = 4
        Me.LblPriceGrandTotal.Text = "0"
        '
        'LblTotalSoldQty
        '
        Me.LblTotalSoldQty.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTotalSoldQty.Location = New System.Drawing.Point(518, 407)
        Me.LblTotalSoldQty.Name = "LblTotalSoldQty"
        Me.LblTotalSoldQty.Size = New System.Drawing.Size(108, 22)
        Me.LblTotalSoldQty.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblTotalSoldQty.TabIndex = 3
        Me.LblTotalSoldQty.Text = "0"
        '
        'LabelX12
        '
        Me.LabelX12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX12.Location = New System.Drawing.Point(417, 429)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(100, 23)
        Me.LabelX12.TabIndex = 2
        Me.LabelX12.Text = "Price grand total :"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX11
        '
        Me.LabelX11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX11.Location = New System.Drawing.Point(417, 406)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(100, 23)
        Me.LabelX11.TabIndex = 1
        Me.LabelX11.Text = "Sold quantity :"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GridOrderHistory
        '
        Me.GridOrderHistory.AllowUserToAddRows = False
        Me.GridOrderHistory.AllowUserToDeleteRows = False
        Me.GridOrderHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridOrderHistory.BackgroundColor = System.Drawing.Color.White
        Me.GridOrderHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridOrderHistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColOrderDate, Me.ColInvoiceNum, Me.ColQty, Me.ColUnitPrice, Me.ColTaxRate, Me.ColTotal})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridOrderHistory.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridOrderHistory.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.GridOrderHistory.Location = New System.Drawing.Point(3, 4)
        Me.GridOrderHistory.Name = "GridOrderHistory"
        Me.GridOrderHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridOrderHistory.Size = New System.Drawing.Size(623, 398)
        Me.GridOrderHistory.TabIndex = 0
        '
        'ColOrderDate
        '
        Me.ColOrderDate.HeaderText = "Order Date"
        Me.ColOrderDate.Name = "ColOrderDate"
        '
        'ColInvoiceNum
        '
        Me.ColInvoiceNum.HeaderText = "Invoice #"
        Me.ColInvoiceNum.Name = "ColInvoiceNum"
        Me.ColInvoiceNum.Width = 120
        '
        'ColQty
        '
        Me.ColQty.HeaderText = "Quantity"
        Me.ColQty.Name = "ColQty"
        Me.ColQty.Width = 80
        '
        'ColUnitPrice
        '
        Me.ColUnitPrice.HeaderText = "Unit Price"
        Me.ColUnitPrice.Name = "ColUnitPrice"
        Me.ColUnitPrice.Width = 110
        '
        'ColTaxRate
        '
        Me.ColTaxRate.HeaderText = "Tax Rate"
        Me.ColTaxRate.Name = "ColTaxRate"
        Me.ColTaxRate.Width = 120
        '
        'ColTotal
        '
        Me.ColTotal.HeaderText = "Total Price"
        Me.ColTotal.Name = "ColTotal"
        Me.ColTotal.Width = 110
        '
        'DialogNewItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(639, 502)
        Me.Controls.Add(Me.panelItemInfo)
        Me.Controls.Add(Me.panelOrderHistory)
        Me.Controls.Add(Me.InvToolbar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogNewItem"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Item"
        CType(Me.TabItemDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabItemDetails.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel1.PerformLayout()
        CType(Me.InputWarrantyReturns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputMinStockLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputExpireDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.InvToolbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelItemInfo.ResumeLayout(False)
        Me.panelItemInfo.PerformLayout()
        CType(Me.picItemPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelOrderHistory.ResumeLayout(False)
        CType(Me.GridOrderHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtItemName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDescription As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItemDetails As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents btnEditQty As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNewQty As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ListQty As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabQty As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents InputWarrantyReturns As DevComponents.Editors.IntegerInput
    Friend WithEvents InputMinStockLevel As DevComponents.Editors.IntegerInput
    Friend WithEvents LblSWarrantyReturns As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblSMinStockLevel As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkService As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkProduct As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents InputExpireDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboTax As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboSubCategory As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboCategory As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboVendor As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBarcode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabGeneralInfo As DevComponents.DotNetBar.TabItem
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkDeactivate As System.Windows.Forms.CheckBox
    Friend WithEvents txtPurchasePrice As CurrencyText.CurrencyText
    Friend WithEvents txtSalesPrice As CurrencyText.CurrencyText
    Friend WithEvents EmptyItemName As QualeTix.MissingField
    Friend WithEvents ExistedFieldBarcode As QualeTix.MissingField
    Friend WithEvents InvToolbar As DevComponents.DotNetBar.Bar
    Friend WithEvents ToolNewInv As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolAttachments As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolClose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolItemInfo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolOrderHistory As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents panelItemInfo As System.Windows.Forms.Panel
    Friend WithEvents picItemPicture As System.Windows.Forms.PictureBox
    Friend WithEvents lnkDeletePicture As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkChangePicture As System.Windows.Forms.LinkLabel
    Friend WithEvents panelOrderHistory As System.Windows.Forms.Panel
    Friend WithEvents GridOrderHistory As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ColOrderDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColInvoiceNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnitPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTaxRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LblPriceGrandTotal As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblTotalSoldQty As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCustomField4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LblCustomField4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCustomField3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LblCustomField3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCustomField2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LblCustomField2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCustomField1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LblCustomField1 As DevComponents.DotNetBar.LabelX

End Class
