Partial Class FrmSalesInvoice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSalesInvoice))
        Me.InvToolbar = New DevComponents.DotNetBar.Bar
        Me.ToolNewInv = New DevComponents.DotNetBar.ButtonItem
        Me.ToolSave = New DevComponents.DotNetBar.ButtonItem
        Me.ToolPrint = New DevComponents.DotNetBar.ButtonItem
        Me.ToolAddGroupItems = New DevComponents.DotNetBar.ButtonItem
        Me.ToolCustomerSearch = New DevComponents.DotNetBar.ButtonItem
        Me.ToolAttachments = New DevComponents.DotNetBar.ButtonItem
        Me.ToolClose = New DevComponents.DotNetBar.ButtonItem
        Me.txtFax = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.txtEmail = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.txtPhone = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.txtZIP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.txtCountry = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.txtState = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.txtCity = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.txtAddress2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.txtAddress1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.txtBusinessName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtLastName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.txtFirstName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNotes = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX
        Me.txtDiscount = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX
        Me.ComboPaymentMethod = New System.Windows.Forms.ComboBox
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX
        Me.ListItems = New System.Windows.Forms.ListView
        Me.colQty = New System.Windows.Forms.ColumnHeader
        Me.colItemName = New System.Windows.Forms.ColumnHeader
        Me.colBarcode = New System.Windows.Forms.ColumnHeader
        Me.colTaxRate = New System.Windows.Forms.ColumnHeader
        Me.colSalesPrice = New System.Windows.Forms.ColumnHeader
        Me.colTotal = New System.Windows.Forms.ColumnHeader
        Me.btnAddItem = New System.Windows.Forms.Button
        Me.btnEditItem = New System.Windows.Forms.Button
        Me.btnRemoveItem = New System.Windows.Forms.Button
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX
        Me.txtBarcode = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnAddFromBarcode = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LblOwning = New DevComponents.DotNetBar.LabelX
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX
        Me.txtPaid = New QualeTix.CurrencyText.CurrencyText
        Me.txtShipping = New QualeTix.CurrencyText.CurrencyText
        Me.LblGrandTotal = New DevComponents.DotNetBar.LabelX
        Me.LblSecTax = New DevComponents.DotNetBar.LabelX
        Me.LblTotal = New DevComponents.DotNetBar.LabelX
        Me.txtShipping_ZIP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX
        Me.txtShipping_Country = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX
        Me.txtShipping_State = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX
        Me.txtShipping_City = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX
        Me.txtShipping_Address2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX
        Me.txtShipping_Address1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX
        Me.Label2 = New System.Windows.Forms.Label
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX
        Me.txtInvNumber = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX
        Me.InputInvDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.InputShippedDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX
        Me.TimerNoItems = New System.Windows.Forms.Timer(Me.components)
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.ComboWarehouse = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboLocation = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX
        Me.MissingInvNum = New QualeTix.MissingField
        Me.MissingLocation = New QualeTix.MissingField
        Me.MissingWarehouse = New QualeTix.MissingField
        Me.InvalidBarcode = New QualeTix.MissingField
        CType(Me.InvToolbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.InputInvDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputShippedDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InvToolbar
        '
        Me.InvToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.InvToolbar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ToolNewInv, Me.ToolSave, Me.ToolPrint, Me.ToolAddGroupItems, Me.ToolCustomerSearch, Me.ToolAttachments, Me.ToolClose})
        Me.InvToolbar.Location = New System.Drawing.Point(0, 0)
        Me.InvToolbar.Name = "InvToolbar"
        Me.InvToolbar.Size = New System.Drawing.Size(948, 41)
        Me.InvToolbar.Stretch = True
        Me.InvToolbar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.InvToolbar.TabIndex = 0
        Me.InvToolbar.TabStop = False
        Me.InvToolbar.Text = "Bar1"
        '
        'ToolNewInv
        '
        Me.ToolNewInv.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolNewInv.Image = CType(resources.GetObject("ToolNewInv.Image"), System.Drawing.Image)
        Me.ToolNewInv.ImagePaddingHorizontal = 8
        Me.ToolNewInv.Name = "ToolNewInv"
        Me.ToolNewInv.Text = "New Invoice"
        '
        'ToolSave
        '
        Me.ToolSave.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolSave.Image = CType(resources.GetObject("ToolSave.Image"), System.Drawing.Image)
        Me.ToolSave.ImagePaddingHorizontal = 8
        Me.ToolSave.Name = "ToolSave"
        Me.ToolSave.Text = "Save"
        '
        'ToolPrint
        '
        Me.ToolPrint.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolPrint.Image = CType(resources.GetObject("ToolPrint.Image"), System.Drawing.Image)
        Me.ToolPrint.ImagePaddingHorizontal = 8
        Me.ToolPrint.Name = "ToolPrint"
        Me.ToolPrint.Text = "Print"
        '
        'ToolAddGroupItems
        '
        Me.ToolAddGroupItems.BeginGroup = True
        Me.ToolAddGroupItems.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolAddGroupItems.Image = CType(resources.GetObject("ToolAddGroupItems.Image"), System.Drawing.Image)
        Me.ToolAddGroupItems.ImagePaddingHorizontal = 8
        Me.ToolAddGroupItems.Name = "ToolAddGroupItems"
        Me.ToolAddGroupItems.Text = "Add Group Items"
        '
        'ToolCustomerSearch
        '
        Me.ToolCustomerSearch.BeginGroup = True
        Me.ToolCustomerSearch.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolCustomerSearch.Image = CType(resources.GetObject("ToolCustomerSearch.Image"), System.Drawing.Image)
        Me.ToolCustomerSearch.ImagePaddingHorizontal = 8
        Me.ToolCustomerSearch.Name = "ToolCustomerSearch"
        Me.ToolCustomerSearch.Text = "Customer Search"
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
        'txtFax
        '
        Me.txtFax.Border.Class = "TextBoxBorder"
        Me.txtFax.Location = New System.Drawing.Point(381, 259)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(192, 20)
        Me.txtFax.TabIndex = 11
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        Me.LabelX12.Location = New System.Drawing.Point(345, 262)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(30, 17)
        Me.LabelX12.TabIndex = 69
        Me.LabelX12.Text = "Fax :"
        '
        'txtEmail
        '
        Me.txtEmail.Border.Class = "TextBoxBorder"
        Me.txtEmail.Location = New System.Drawing.Point(381, 233)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(192, 20)
        Me.txtEmail.TabIndex = 9
        '
        'LabelX11
        '
        Me.LabelX11.AutoSize = True
        Me.LabelX11.Location = New System.Drawing.Point(335, 236)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(40, 17)
        Me.LabelX11.TabIndex = 67
        Me.LabelX11.Text = "Email :"
        '
        'txtPhone
        '
        Me.txtPhone.Border.Class = "TextBoxBorder"
        Me.txtPhone.Location = New System.Drawing.Point(103, 259)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(192, 20)
        Me.txtPhone.TabIndex = 10
        '
        'LabelX10
        '
        Me.LabelX10.AutoSize = True
        Me.LabelX10.Location = New System.Drawing.Point(54, 262)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(43, 17)
        Me.LabelX10.TabIndex = 65
        Me.LabelX10.Text = "Phone :"
        '
        'txtZIP
        '
        Me.txtZIP.Border.Class = "TextBoxBorder"
        Me.txtZIP.Location = New System.Drawing.Point(103, 233)
        Me.txtZIP.Name = "txtZIP"
        Me.txtZIP.Size = New System.Drawing.Size(192, 20)
        Me.txtZIP.TabIndex = 8
        '
        'LabelX9
        '
        Me.LabelX9.AutoSize = True
        Me.LabelX9.Location = New System.Drawing.Point(6, 236)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(91, 17)
        Me.LabelX9.TabIndex = 63
        Me.LabelX9.Text = "ZIP/Postal Code :"
        '
        'txtCountry
        '
        Me.txtCountry.Border.Class = "TextBoxBorder"
        Me.txtCountry.Location = New System.Drawing.Point(381, 155)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(192, 20)
        Me.txtCountry.TabIndex = 3
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        Me.LabelX8.Location = New System.Drawing.Point(324, 158)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(51, 17)
        Me.LabelX8.TabIndex = 61
        Me.LabelX8.Text = "Country :"
        '
        'txtState
        '
        Me.txtState.Border.Class = "TextBoxBorder"
        Me.txtState.Location = New System.Drawing.Point(381, 207)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(192, 20)
        Me.txtState.TabIndex = 7
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        Me.LabelX7.Location = New System.Drawing.Point(337, 210)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(38, 17)
        Me.LabelX7.TabIndex = 59
        Me.LabelX7.Text = "State :"
        '
        'txtCity
        '
        Me.txtCity.Border.Class = "TextBoxBorder"
        Me.txtCity.Location = New System.Drawing.Point(103, 207)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(192, 20)
        Me.txtCity.TabIndex = 6
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        Me.LabelX6.Location = New System.Drawing.Point(65, 210)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(32, 17)
        Me.LabelX6.TabIndex = 57
        Me.LabelX6.Text = "City :"
        '
        'txtAddress2
        '
        Me.txtAddress2.Border.Class = "TextBoxBorder"
        Me.txtAddress2.Location = New System.Drawing.Point(381, 181)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(192, 20)
        Me.txtAddress2.TabIndex = 5
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.Location = New System.Drawing.Point(314, 184)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(61, 17)
        Me.LabelX5.TabIndex = 55
        Me.LabelX5.Text = "Address 2 :"
        '
        'txtAddress1
        '
        Me.txtAddress1.Border.Class = "TextBoxBorder"
        Me.txtAddress1.Location = New System.Drawing.Point(103, 181)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(192, 20)
        Me.txtAddress1.TabIndex = 4
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.Location = New System.Drawing.Point(36, 184)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(61, 17)
        Me.LabelX4.TabIndex = 53
        Me.LabelX4.Text = "Address 1 :"
        '
        'txtBusinessName
        '
        Me.txtBusinessName.Border.Class = "TextBoxBorder"
        Me.txtBusinessName.Location = New System.Drawing.Point(103, 155)
        Me.txtBusinessName.Name = "txtBusinessName"
        Me.txtBusinessName.Size = New System.Drawing.Size(192, 20)
        Me.txtBusinessName.TabIndex = 2
        '
        'txtLastName
        '
        Me.txtLastName.Border.Class = "TextBoxBorder"
        Me.txtLastName.Location = New System.Drawing.Point(381, 128)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(192, 20)
        Me.txtLastName.TabIndex = 1
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.Location = New System.Drawing.Point(10, 155)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(87, 17)
        Me.LabelX3.TabIndex = 50
        Me.LabelX3.Text = "Business Name :"
        '
        'txtFirstName
        '
        Me.txtFirstName.Border.Class = "TextBoxBorder"
        Me.txtFirstName.Location = New System.Drawing.Point(103, 128)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(192, 20)
        Me.txtFirstName.TabIndex = 0
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.Location = New System.Drawing.Point(310, 128)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(65, 17)
        Me.LabelX2.TabIndex = 48
        Me.LabelX2.Text = "Last Name :"
        '
        'LabelX15
        '
        Me.LabelX15.AutoSize = True
        Me.LabelX15.Location = New System.Drawing.Point(31, 128)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(66, 17)
        Me.LabelX15.TabIndex = 47
        Me.LabelX15.Text = "First Name :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 13)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "Billing Details"
        '
        'txtNotes
        '
        Me.txtNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Border.Class = "TextBoxBorder"
        Me.txtNotes.Location = New System.Drawing.Point(189, 547)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(548, 119)
        Me.txtNotes.TabIndex = 25
        '
        'LabelX21
        '
        Me.LabelX21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX21.AutoSize = True
        Me.LabelX21.Location = New System.Drawing.Point(186, 524)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(79, 17)
        Me.LabelX21.TabIndex = 74
        Me.LabelX21.Text = "Invoice Notes :"
        '
        'txtDiscount
        '
        Me.txtDiscount.Border.Class = "TextBoxBorder"
        Me.txtDiscount.Location = New System.Drawing.Point(103, 285)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(56, 20)
        Me.txtDiscount.TabIndex = 12
        Me.txtDiscount.Text = "0"
        '
        'LabelX13
        '
        Me.LabelX13.AutoSize = True
        Me.LabelX13.Location = New System.Drawing.Point(42, 288)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(55, 17)
        Me.LabelX13.TabIndex = 71
        Me.LabelX13.Text = "Discount :"
        '
        'LabelX16
        '
        Me.LabelX16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX16.AutoSize = True
        Me.LabelX16.Location = New System.Drawing.Point(9, 524)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(95, 17)
        Me.LabelX16.TabIndex = 76
        Me.LabelX16.Text = "Payment Method :"
        '
        'ComboPaymentMethod
        '
        Me.ComboPaymentMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboPaymentMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPaymentMethod.FormattingEnabled = True
        Me.ComboPaymentMethod.Location = New System.Drawing.Point(12, 546)
        Me.ComboPaymentMethod.Name = "ComboPaymentMethod"
        Me.ComboPaymentMethod.Size = New System.Drawing.Size(169, 21)
        Me.ComboPaymentMethod.TabIndex = 24
        '
        'LabelX14
        '
        Me.LabelX14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX14.Location = New System.Drawing.Point(3, 5)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(78, 23)
        Me.LabelX14.TabIndex = 78
        Me.LabelX14.Text = "Sub Total :"
        '
        'LabelX17
        '
        Me.LabelX17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX17.Location = New System.Drawing.Point(3, 28)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(60, 23)
        Me.LabelX17.TabIndex = 79
        Me.LabelX17.Text = "Shipping :"
        '
        'LabelX18
        '
        Me.LabelX18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX18.Location = New System.Drawing.Point(4, 52)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(95, 23)
        Me.LabelX18.TabIndex = 80
        Me.LabelX18.Text = "Secondary Tax :"
        '
        'LabelX19
        '
        Me.LabelX19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX19.Location = New System.Drawing.Point(4, 74)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(81, 23)
        Me.LabelX19.TabIndex = 81
        Me.LabelX19.Text = "Grand Total :"
        '
        'LabelX20
        '
        Me.LabelX20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX20.Location = New System.Drawing.Point(4, 95)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(81, 23)
        Me.LabelX20.TabIndex = 82
        Me.LabelX20.Text = "Paid :"
        '
        'ListItems
        '
        Me.ListItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListItems.BackColor = System.Drawing.Color.White
        Me.ListItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colQty, Me.colItemName, Me.colBarcode, Me.colTaxRate, Me.colSalesPrice, Me.colTotal})
        Me.ListItems.FullRowSelect = True
        Me.ListItems.Location = New System.Drawing.Point(12, 346)
        Me.ListItems.MultiSelect = False
        Me.ListItems.Name = "ListItems"
        Me.ListItems.Size = New System.Drawing.Size(812, 172)
        Me.ListItems.TabIndex = 84
        Me.ListItems.UseCompatibleStateImageBehavior = False
        Me.ListItems.View = System.Windows.Forms.View.Details
        '
        'colQty
        '
        Me.colQty.Text = "Qty"
        '
        'colItemName
        '
        Me.colItemName.Text = "Item Name"
        Me.colItemName.Width = 207
        '
        'colBarcode
        '
        Me.colBarcode.Text = "Barcode"
        Me.colBarcode.Width = 143
        '
        'colTaxRate
        '
        Me.colTaxRate.Text = "Tax Rate"
        Me.colTaxRate.Width = 113
        '
        'colSalesPrice
        '
        Me.colSalesPrice.Text = "Sales Price"
        Me.colSalesPrice.Width = 121
        '
        'colTotal
        '
        Me.colTotal.Text = "Total"
        Me.colTotal.Width = 122
        '
        'btnAddItem
        '
        Me.btnAddItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddItem.Image = CType(resources.GetObject("btnAddItem.Image"), System.Drawing.Image)
        Me.btnAddItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddItem.Location = New System.Drawing.Point(830, 346)
        Me.btnAddItem.Name = "btnAddItem"
        Me.btnAddItem.Size = New System.Drawing.Size(106, 36)
        Me.btnAddItem.TabIndex = 21
        Me.btnAddItem.Text = "Add Item"
        Me.btnAddItem.UseVisualStyleBackColor = True
        '
        'btnEditItem
        '
        Me.btnEditItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditItem.Enabled = False
        Me.btnEditItem.Image = CType(resources.GetObject("btnEditItem.Image"), System.Drawing.Image)
        Me.btnEditItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditItem.Location = New System.Drawing.Point(830, 388)
        Me.btnEditItem.Name = "btnEditItem"
        Me.btnEditItem.Size = New System.Drawing.Size(106, 36)
        Me.btnEditItem.TabIndex = 22
        Me.btnEditItem.Text = "Edit Item"
        Me.btnEditItem.UseVisualStyleBackColor = True
        '
        'btnRemoveItem
        '
        Me.btnRemoveItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveItem.Enabled = False
        Me.btnRemoveItem.Image = CType(resources.GetObject("btnRemoveItem.Image"), System.Drawing.Image)
        Me.btnRemoveItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRemoveItem.Location = New System.Drawing.Point(830, 430)
        Me.btnRemoveItem.Name = "btnRemoveItem"
        Me.btnRemoveItem.Size = New System.Drawing.Size(106, 36)
        Me.btnRemoveItem.TabIndex = 23
        Me.btnRemoveItem.Text = "Delete"
        Me.btnRemoveItem.UseVisualStyleBackColor = True
        '
        'LabelX22
        '
        Me.LabelX22.Location = New System.Drawing.Point(10, 317)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(61, 23)
        Me.LabelX22.TabIndex = 88
        Me.LabelX22.Text = "Barcode :"
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        Me.txtBarcode.Border.Class = "TextBoxBorder"
        Me.txtBarcode.Location = New System.Drawing.Point(70, 316)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(210, 20)
        Me.txtBarcode.TabIndex = 19
        '
        'btnAddFromBarcode
        '
        Me.btnAddFromBarcode.Location = New System.Drawing.Point(286, 306)
        Me.btnAddFromBarcode.Name = "btnAddFromBarcode"
        Me.btnAddFromBarcode.Size = New System.Drawing.Size(114, 34)
        Me.btnAddFromBarcode.TabIndex = 20
        Me.btnAddFromBarcode.Text = "Add From Barcode"
        Me.btnAddFromBarcode.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.LblOwning)
        Me.Panel1.Controls.Add(Me.LabelX32)
        Me.Panel1.Controls.Add(Me.txtPaid)
        Me.Panel1.Controls.Add(Me.txtShipping)
        Me.Panel1.Controls.Add(Me.LblGrandTotal)
        Me.Panel1.Controls.Add(Me.LblSecTax)
        Me.Panel1.Controls.Add(Me.LblTotal)
        Me.Panel1.Controls.Add(Me.LabelX14)
        Me.Panel1.Controls.Add(Me.LabelX17)
        Me.Panel1.Controls.Add(Me.LabelX18)
        Me.Panel1.Controls.Add(Me.LabelX19)
        Me.Panel1.Controls.Add(Me.LabelX20)
        Me.Panel1.Location = New System.Drawing.Point(743, 530)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(224, 142)
        Me.Panel1.TabIndex = 91
        '
        'LblOwning
        '
        Me.LblOwning.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblOwning.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOwning.Location = New System.Drawing.Point(91, 118)
        Me.LblOwning.Name = "LblOwning"
        Me.LblOwning.Size = New System.Drawing.Size(130, 23)
        Me.LblOwning.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblOwning.TabIndex = 91
        Me.LblOwning.Text = "0"
        '
        'LabelX32
        '
        Me.LabelX32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX32.Location = New System.Drawing.Point(4, 118)
        Me.LabelX32.Name = "LabelX32"
        Me.LabelX32.Size = New System.Drawing.Size(81, 23)
        Me.LabelX32.TabIndex = 90
        Me.LabelX32.Text = "Owning :"
        '
        'txtPaid
        '
        Me.txtPaid.Border.Class = "TextBoxBorder"
        Me.txtPaid.Location = New System.Drawing.Point(91, 95)
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Size = New System.Drawing.Size(78, 20)
        Me.txtPaid.TabIndex = 27
        Me.txtPaid.Text = "ج.م." & ChrW(&H200F) & " 0.000"
        Me.txtPaid.Value = 0
        '
        'txtShipping
        '
        Me.txtShipping.Border.Class = "TextBoxBorder"
        Me.txtShipping.Location = New System.Drawing.Point(91, 29)
        Me.txtShipping.Name = "txtShipping"
        Me.txtShipping.Size = New System.Drawing.Size(78, 20)
        Me.txtShipping.TabIndex = 26
        Me.txtShipping.Text = "ج.م." & ChrW(&H200F) & " 0.000"
        Me.txtShipping.Value = 0
        '
        'LblGrandTotal
        '
        Me.LblGrandTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblGrandTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGrandTotal.Location = New System.Drawing.Point(91, 74)
        Me.LblGrandTotal.Name = "LblGrandTotal"
        Me.LblGrandTotal.Size = New System.Drawing.Size(130, 23)
        Me.LblGrandTotal.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblGrandTotal.TabIndex = 87
        Me.LblGrandTotal.Text = "0"
        '
        'LblSecTax
        '
        Me.LblSecTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblSecTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSecTax.Location = New System.Drawing.Point(91, 52)
        Me.LblSecTax.Name = "LblSecTax"
        Me.LblSecTax.Size = New System.Drawing.Size(130, 23)
        Me.LblSecTax.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblSecTax.TabIndex = 86
        Me.LblSecTax.Text = "0"
        '
        'LblTotal
        '
        Me.LblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.Location = New System.Drawing.Point(91, 5)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(130, 23)
        Me.LblTotal.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblTotal.TabIndex = 84
        Me.LblTotal.Text = "0"
        '
        'txtShipping_ZIP
        '
        Me.txtShipping_ZIP.Border.Class = "TextBoxBorder"
        Me.txtShipping_ZIP.Location = New System.Drawing.Point(700, 230)
        Me.txtShipping_ZIP.Name = "txtShipping_ZIP"
        Me.txtShipping_ZIP.Size = New System.Drawing.Size(192, 20)
        Me.txtShipping_ZIP.TabIndex = 17
        '
        'LabelX23
        '
        Me.LabelX23.AutoSize = True
        Me.LabelX23.Location = New System.Drawing.Point(603, 233)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(91, 17)
        Me.LabelX23.TabIndex = 103
        Me.LabelX23.Text = "ZIP/Postal Code :"
        '
        'txtShipping_Country
        '
        Me.txtShipping_Country.Border.Class = "TextBoxBorder"
        Me.txtShipping_Country.Location = New System.Drawing.Point(700, 256)
        Me.txtShipping_Country.Name = "txtShipping_Country"
        Me.txtShipping_Country.Size = New System.Drawing.Size(192, 20)
        Me.txtShipping_Country.TabIndex = 18
        '
        'LabelX24
        '
        Me.LabelX24.AutoSize = True
        Me.LabelX24.Location = New System.Drawing.Point(643, 259)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(51, 17)
        Me.LabelX24.TabIndex = 101
        Me.LabelX24.Text = "Country :"
        '
        'txtShipping_State
        '
        Me.txtShipping_State.Border.Class = "TextBoxBorder"
        Me.txtShipping_State.Location = New System.Drawing.Point(700, 204)
        Me.txtShipping_State.Name = "txtShipping_State"
        Me.txtShipping_State.Size = New System.Drawing.Size(192, 20)
        Me.txtShipping_State.TabIndex = 16
        '
        'LabelX25
        '
        Me.LabelX25.AutoSize = True
        Me.LabelX25.Location = New System.Drawing.Point(656, 207)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(38, 17)
        Me.LabelX25.TabIndex = 99
        Me.LabelX25.Text = "State :"
        '
        'txtShipping_City
        '
        Me.txtShipping_City.Border.Class = "TextBoxBorder"
        Me.txtShipping_City.Location = New System.Drawing.Point(700, 178)
        Me.txtShipping_City.Name = "txtShipping_City"
        Me.txtShipping_City.Size = New System.Drawing.Size(192, 20)
        Me.txtShipping_City.TabIndex = 15
        '
        'LabelX26
        '
        Me.LabelX26.AutoSize = True
        Me.LabelX26.Location = New System.Drawing.Point(662, 181)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(32, 17)
        Me.LabelX26.TabIndex = 97
        Me.LabelX26.Text = "City :"
        '
        'txtShipping_Address2
        '
        Me.txtShipping_Address2.Border.Class = "TextBoxBorder"
        Me.txtShipping_Address2.Location = New System.Drawing.Point(700, 152)
        Me.txtShipping_Address2.Name = "txtShipping_Address2"
        Me.txtShipping_Address2.Size = New System.Drawing.Size(192, 20)
        Me.txtShipping_Address2.TabIndex = 14
        '
        'LabelX27
        '
        Me.LabelX27.AutoSize = True
        Me.LabelX27.Location = New System.Drawing.Point(633, 155)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(61, 17)
        Me.LabelX27.TabIndex = 95
        Me.LabelX27.Text = "Address 2 :"
        '
        'txtShipping_Address1
        '
        Me.txtShipping_Address1.Border.Class = "TextBoxBorder"
        Me.txtShipping_Address1.Location = New System.Drawing.Point(700, 125)
        Me.txtShipping_Address1.Name = "txtShipping_Address1"
        Me.txtShipping_Address1.Size = New System.Drawing.Size(192, 20)
        Me.txtShipping_Address1.TabIndex = 13
        '
        'LabelX28
        '
        Me.LabelX28.AutoSize = True
        Me.LabelX28.Location = New System.Drawing.Point(633, 128)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(61, 17)
        Me.LabelX28.TabIndex = 93
        Me.LabelX28.Text = "Address 1 :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(627, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 13)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "Shipping Details"
        '
        'LabelX29
        '
        Me.LabelX29.Location = New System.Drawing.Point(7, 50)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(111, 23)
        Me.LabelX29.TabIndex = 105
        Me.LabelX29.Text = "Invoice Number :"
        '
        'txtInvNumber
        '
        Me.txtInvNumber.BackColor = System.Drawing.Color.White
        Me.txtInvNumber.Border.Class = "TextBoxBorder"
        Me.txtInvNumber.Location = New System.Drawing.Point(10, 71)
        Me.txtInvNumber.Name = "txtInvNumber"
        Me.txtInvNumber.Size = New System.Drawing.Size(150, 20)
        Me.txtInvNumber.TabIndex = 29
        '
        'LabelX30
        '
        Me.LabelX30.Location = New System.Drawing.Point(189, 50)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(111, 23)
        Me.LabelX30.TabIndex = 107
        Me.LabelX30.Text = "Invoice Date :"
        '
        'InputInvDate
        '
        Me.InputInvDate.AllowEmptyState = False
        '
        '
        '
        Me.InputInvDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputInvDate.ButtonDropDown.Visible = True
        Me.InputInvDate.Location = New System.Drawing.Point(192, 71)
        '
        '
        '
        Me.InputInvDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.InputInvDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.InputInvDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.InputInvDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.InputInvDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.InputInvDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InputInvDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.InputInvDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.InputInvDate.MonthCalendar.DisplayMonth = New Date(2009, 12, 1, 0, 0, 0, 0)
        Me.InputInvDate.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Saturday
        Me.InputInvDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.InputInvDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputInvDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.InputInvDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.InputInvDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.InputInvDate.MonthCalendar.TodayButtonVisible = True
        Me.InputInvDate.Name = "InputInvDate"
        Me.InputInvDate.Size = New System.Drawing.Size(150, 20)
        Me.InputInvDate.TabIndex = 29
        '
        'InputShippedDate
        '
        '
        '
        '
        Me.InputShippedDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputShippedDate.ButtonDropDown.Visible = True
        Me.InputShippedDate.Location = New System.Drawing.Point(384, 70)
        Me.InputShippedDate.LockUpdateChecked = False
        '
        '
        '
        Me.InputShippedDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.InputShippedDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.InputShippedDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.InputShippedDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.InputShippedDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.InputShippedDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InputShippedDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.InputShippedDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.InputShippedDate.MonthCalendar.DisplayMonth = New Date(2009, 12, 1, 0, 0, 0, 0)
        Me.InputShippedDate.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Saturday
        Me.InputShippedDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.InputShippedDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputShippedDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.InputShippedDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.InputShippedDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.InputShippedDate.MonthCalendar.TodayButtonVisible = True
        Me.InputShippedDate.Name = "InputShippedDate"
        Me.InputShippedDate.ShowCheckBox = True
        Me.InputShippedDate.Size = New System.Drawing.Size(150, 20)
        Me.InputShippedDate.TabIndex = 30
        '
        'LabelX31
        '
        Me.LabelX31.AutoSize = True
        Me.LabelX31.Location = New System.Drawing.Point(381, 53)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New System.Drawing.Size(78, 17)
        Me.LabelX31.TabIndex = 111
        Me.LabelX31.Text = "Shipped Date :"
        '
        'TimerNoItems
        '
        Me.TimerNoItems.Interval = 300
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(571, 50)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(74, 23)
        Me.LabelX1.TabIndex = 113
        Me.LabelX1.Text = "Warehouse :"
        '
        'ComboWarehouse
        '
        Me.ComboWarehouse.DisplayMember = "Text"
        Me.ComboWarehouse.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboWarehouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboWarehouse.FormattingEnabled = True
        Me.ComboWarehouse.ItemHeight = 14
        Me.ComboWarehouse.Location = New System.Drawing.Point(573, 70)
        Me.ComboWarehouse.Name = "ComboWarehouse"
        Me.ComboWarehouse.Size = New System.Drawing.Size(154, 20)
        Me.ComboWarehouse.TabIndex = 114
        '
        'ComboLocation
        '
        Me.ComboLocation.DisplayMember = "Text"
        Me.ComboLocation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboLocation.FormattingEnabled = True
        Me.ComboLocation.ItemHeight = 14
        Me.ComboLocation.Location = New System.Drawing.Point(773, 70)
        Me.ComboLocation.Name = "ComboLocation"
        Me.ComboLocation.Size = New System.Drawing.Size(154, 20)
        Me.ComboLocation.TabIndex = 116
        '
        'LabelX33
        '
        Me.LabelX33.Location = New System.Drawing.Point(770, 50)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(74, 23)
        Me.LabelX33.TabIndex = 115
        Me.LabelX33.Text = "Location :"
        '
        'MissingInvNum
        '
        Me.MissingInvNum.BackColor = System.Drawing.Color.Transparent
        Me.MissingInvNum.Location = New System.Drawing.Point(164, 71)
        Me.MissingInvNum.Name = "MissingInvNum"
        Me.MissingInvNum.Size = New System.Drawing.Size(17, 20)
        Me.MissingInvNum.TabIndex = 119
        Me.MissingInvNum.Visible = False
        '
        'MissingLocation
        '
        Me.MissingLocation.BackColor = System.Drawing.Color.Transparent
        Me.MissingLocation.Location = New System.Drawing.Point(935, 70)
        Me.MissingLocation.Name = "MissingLocation"
        Me.MissingLocation.Size = New System.Drawing.Size(17, 20)
        Me.MissingLocation.TabIndex = 118
        Me.MissingLocation.Visible = False
        '
        'MissingWarehouse
        '
        Me.MissingWarehouse.BackColor = System.Drawing.Color.Transparent
        Me.MissingWarehouse.Location = New System.Drawing.Point(733, 70)
        Me.MissingWarehouse.Name = "MissingWarehouse"
        Me.MissingWarehouse.Size = New System.Drawing.Size(17, 20)
        Me.MissingWarehouse.TabIndex = 117
        Me.MissingWarehouse.Visible = False
        '
        'InvalidBarcode
        '
        Me.InvalidBarcode.BackColor = System.Drawing.Color.Transparent
        Me.InvalidBarcode.Location = New System.Drawing.Point(263, 316)
        Me.InvalidBarcode.Name = "InvalidBarcode"
        Me.InvalidBarcode.Size = New System.Drawing.Size(17, 20)
        Me.InvalidBarcode.TabIndex = 112
        Me.InvalidBarcode.Visible = False
        '
        'FrmSalesInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(948, 674)
        Me.Controls.Add(Me.MissingInvNum)
        Me.Controls.Add(Me.MissingLocation)
        Me.Controls.Add(Me.MissingWarehouse)
        Me.Controls.Add(Me.ComboLocation)
        Me.Controls.Add(Me.LabelX33)
        Me.Controls.Add(Me.ComboWarehouse)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.InvalidBarcode)
        Me.Controls.Add(Me.LabelX31)
        Me.Controls.Add(Me.InputShippedDate)
        Me.Controls.Add(Me.InputInvDate)
        Me.Controls.Add(Me.LabelX30)
        Me.Controls.Add(Me.txtInvNumber)
        Me.Controls.Add(Me.LabelX29)
        Me.Controls.Add(Me.txtShipping_ZIP)
        Me.Controls.Add(Me.LabelX23)
        Me.Controls.Add(Me.txtShipping_Country)
        Me.Controls.Add(Me.LabelX24)
        Me.Controls.Add(Me.txtShipping_State)
        Me.Controls.Add(Me.LabelX25)
        Me.Controls.Add(Me.txtShipping_City)
        Me.Controls.Add(Me.LabelX26)
        Me.Controls.Add(Me.txtShipping_Address2)
        Me.Controls.Add(Me.LabelX27)
        Me.Controls.Add(Me.txtShipping_Address1)
        Me.Controls.Add(Me.LabelX28)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnAddFromBarcode)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.LabelX22)
        Me.Controls.Add(Me.btnRemoveItem)
        Me.Controls.Add(Me.btnEditItem)
        Me.Controls.Add(Me.btnAddItem)
        Me.Controls.Add(Me.ListItems)
        Me.Controls.Add(Me.ComboPaymentMethod)
        Me.Controls.Add(Me.LabelX16)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.LabelX21)
        Me.Controls.Add(Me.txtDiscount)
        Me.Controls.Add(Me.LabelX13)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.LabelX12)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.LabelX11)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.LabelX10)
        Me.Controls.Add(Me.txtZIP)
        Me.Controls.Add(Me.LabelX9)
        Me.Controls.Add(Me.txtCountry)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.txtBusinessName)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX15)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.InvToolbar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(596, 568)
        Me.Name = "FrmSalesInvoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Sales Invoice"
        CType(Me.InvToolbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.InputInvDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputShippedDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
