<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogFindSalesInvoice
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogFindSalesInvoice))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.LblCount = New DevComponents.DotNetBar.LabelX
        Me.PanelFunctions = New System.Windows.Forms.Panel
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnEditInvoice = New System.Windows.Forms.Button
        Me.btnDeleteInvoice = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.GridResult = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabItemDetails = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.NoResultFound = New QualeTix.MissingField
        Me.optDiscount = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optFax = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optPhone = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optEmail = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optAddress = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optLastName = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optCountry = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optZIP = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optState = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optCity = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optBussinesName = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optFirstName = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optShippedDate = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optInvDate = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optInvNumber = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX
        Me.txtKeyword = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TabSingleKeyword = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.MissingSingleDate = New QualeTix.MissingField
        Me.PanelDateRange = New System.Windows.Forms.Panel
        Me.MissingDateTo = New QualeTix.MissingField
        Me.MissingDateFrom = New QualeTix.MissingField
        Me.LblFrom = New DevComponents.DotNetBar.LabelX
        Me.InputDateFrom = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.InputDateTo = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.LblTo = New DevComponents.DotNetBar.LabelX
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.InputSingleDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.chkDateRange = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkSingleDate = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.TabDateRange = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.txtZIP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.InputInvDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.txtBusinessName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.txtLastName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.btnSearchMultipleKeywords = New DevComponents.DotNetBar.ButtonX
        Me.txtFirstName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TabMultiKeywords = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.PicIcon = New System.Windows.Forms.PictureBox
        Me.LblDescription = New DevComponents.DotNetBar.LabelX
        Me.LblTitle = New DevComponents.DotNetBar.LabelX
        Me.PanelFunctions.SuspendLayout()
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabItemDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabItemDetails.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.PanelDateRange.SuspendLayout()
        CType(Me.InputDateFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputDateTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputSingleDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.InputInvDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.SuspendLayout()
        CType(Me.PicIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblCount
        '
        Me.LblCount.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LblCount.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCount.Location = New System.Drawing.Point(7, 527)
        Me.LblCount.Name = "LblCount"
        Me.LblCount.Size = New System.Drawing.Size(491, 23)
        Me.LblCount.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblCount.TabIndex = 134
        Me.LblCount.Text = "Found Results: 0"
        '
        'PanelFunctions
        '
        Me.PanelFunctions.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PanelFunctions.Controls.Add(Me.btnPrint)
        Me.PanelFunctions.Controls.Add(Me.btnEditInvoice)
        Me.PanelFunctions.Controls.Add(Me.btnDeleteInvoice)
        Me.PanelFunctions.Enabled = False
        Me.PanelFunctions.Location = New System.Drawing.Point(500, 270)
        Me.PanelFunctions.Name = "PanelFunctions"
        Me.PanelFunctions.Size = New System.Drawing.Size(126, 169)
        Me.PanelFunctions.TabIndex = 127
        '
        'btnPrint
        '
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(4, 6)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(111, 30)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = " Print Invoice"
        Me.btnPrint.UseVisualStyleBackColor = True
        Me.btnPrint.Visible = False
        '
        'btnEditInvoice
        '
        Me.btnEditInvoice.Image = CType(resources.GetObject("btnEditInvoice.Image"), System.Drawing.Image)
        Me.btnEditInvoice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditInvoice.Location = New System.Drawing.Point(4, 6)
        Me.btnEditInvoice.Name = "btnEditInvoice"
        Me.btnEditInvoice.Size = New System.Drawing.Size(111, 30)
        Me.btnEditInvoice.TabIndex = 3
        Me.btnEditInvoice.Text = "     Update Invoice"
        Me.btnEditInvoice.UseVisualStyleBackColor = True
        '
        'btnDeleteInvoice
        '
        Me.btnDeleteInvoice.Image = CType(resources.GetObject("btnDeleteInvoice.Image"), System.Drawing.Image)
        Me.btnDeleteInvoice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteInvoice.Location = New System.Drawing.Point(4, 42)
        Me.btnDeleteInvoice.Name = "btnDeleteInvoice"
        Me.btnDeleteInvoice.Size = New System.Drawing.Size(111, 30)
        Me.btnDeleteInvoice.TabIndex = 4
        Me.btnDeleteInvoice.Text = "    Delete Invoice"
        Me.btnDeleteInvoice.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(504, 493)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(111, 30)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'GridResult
        '
        Me.GridResult.AllowUserToAddRows = False
        Me.GridResult.AllowUserToDeleteRows = False
        Me.GridResult.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GridResult.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridResult.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridResult.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column7, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridResult.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridResult.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.GridResult.Location = New System.Drawing.Point(8, 276)
        Me.GridResult.Name = "GridResult"
        Me.GridResult.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridResult.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridResult.Size = New System.Drawing.Size(490, 247)
        Me.GridResult.TabIndex = 2
        '
        'Column1
        '
        Me.Column1.HeaderText = "Invoice Number"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 105
        '
        'Column7
        '
        Me.Column7.HeaderText = "Date"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 120
        '
        'Column2
        '
        Me.Column2.HeaderText = "First Name"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 120
        '
        'Column3
        '
        Me.Column3.HeaderText = "Last Name"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 120
        '
        'Column4
        '
        Me.Column4.HeaderText = "Business Name"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 140
        '
        'Column5
        '
        Me.Column5.HeaderText = "Phone"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "Email"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 140
        '
        'TabItemDetails
        '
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
        Me.TabItemDetails.Controls.Add(Me.TabControlPanel3)
        Me.TabItemDetails.Controls.Add(Me.TabControlPanel2)
        Me.TabItemDetails.Location = New System.Drawing.Point(9, 75)
        Me.TabItemDetails.Name = "TabItemDetails"
        Me.TabItemDetails.SelectedTabFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TabItemDetails.SelectedTabIndex = 0
        Me.TabItemDetails.Size = New System.Drawing.Size(606, 189)
        Me.TabItemDetails.Style = CType(10, DevComponents.DotNetBar.eTabStripStyle)
        Me.TabItemDetails.TabIndex = 200
        Me.TabItemDetails.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabItemDetails.Tabs.Add(Me.TabSingleKeyword)
        Me.TabItemDetails.Tabs.Add(Me.TabMultiKeywords)
        Me.TabItemDetails.Tabs.Add(Me.TabDateRange)
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.NoResultFound)
        Me.TabControlPanel1.Controls.Add(Me.optDiscount)
        Me.TabControlPanel1.Controls.Add(Me.optFax)
        Me.TabControlPanel1.Controls.Add(Me.optPhone)
        Me.TabControlPanel1.Controls.Add(Me.optEmail)
        Me.TabControlPanel1.Controls.Add(Me.optAddress)
        Me.TabControlPanel1.Controls.Add(Me.optLastName)
        Me.TabControlPanel1.Controls.Add(Me.optCountry)
        Me.TabControlPanel1.Controls.Add(Me.optZIP)
        Me.TabControlPanel1.Controls.Add(Me.optState)
        Me.TabControlPanel1.Controls.Add(Me.optCity)
        Me.TabControlPanel1.Controls.Add(Me.optBussinesName)
        Me.TabControlPanel1.Controls.Add(Me.optFirstName)
        Me.TabControlPanel1.Controls.Add(Me.optShippedDate)
        Me.TabControlPanel1.Controls.Add(Me.optInvDate)
        Me.TabControlPanel1.Controls.Add(Me.optInvNumber)
        Me.TabControlPanel1.Controls.Add(Me.LabelX1)
        Me.TabControlPanel1.Controls.Add(Me.btnSearch)
        Me.TabControlPanel1.Controls.Add(Me.txtKeyword)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(606, 167)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabSingleKeyword
        '
        'NoResultFound
        '
        Me.NoResultFound.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NoResultFound.BackColor = System.Drawing.Color.Transparent
        Me.NoResultFound.Location = New System.Drawing.Point(477, 136)
        Me.NoResultFound.Name = "NoResultFound"
        Me.NoResultFound.Size = New System.Drawing.Size(17, 20)
        Me.NoResultFound.TabIndex = 161
        Me.NoResultFound.Visible = False
        '
        'optDiscount
        '
        Me.optDiscount.BackColor = System.Drawing.Color.Transparent
        Me.optDiscount.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optDiscount.Location = New System.Drawing.Point(476, 69)
        Me.optDiscount.Name = "optDiscount"
        Me.optDiscount.Size = New System.Drawing.Size(111, 23)
        Me.optDiscount.TabIndex = 20
        Me.optDiscount.Text = "Discount"
        '
        'optFax
        '
        Me.optFax.BackColor = System.Drawing.Color.Transparent
        Me.optFax.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optFax.Location = New System.Drawing.Point(371, 69)
        Me.optFax.Name = "optFax"
        Me.optFax.Size = New System.Drawing.Size(89, 23)
        Me.optFax.TabIndex = 17
        Me.optFax.Text = "Fax"
        '
        'optPhone
        '
        Me.optPhone.BackColor = System.Drawing.Color.Transparent
        Me.optPhone.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optPhone.Location = New System.Drawing.Point(371, 40)
        Me.optPhone.Name = "optPhone"
        Me.optPhone.Size = New System.Drawing.Size(89, 23)
        Me.optPhone.TabIndex = 16
        Me.optPhone.Text = "Phone"
        '
        'optEmail
        '
        Me.optEmail.BackColor = System.Drawing.Color.Transparent
        Me.optEmail.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEmail.Location = New System.Drawing.Point(371, 14)
        Me.optEmail.Name = "optEmail"
        Me.optEmail.Size = New System.Drawing.Size(89, 23)
        Me.optEmail.TabIndex = 15
        Me.optEmail.Text = "Email"
        '
        'optAddress
        '
        Me.optAddress.BackColor = System.Drawing.Color.Transparent
        Me.optAddress.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optAddress.Location = New System.Drawing.Point(476, 43)
        Me.optAddress.Name = "optAddress"
        Me.optAddress.Size = New System.Drawing.Size(111, 23)
        Me.optAddress.TabIndex = 19
        Me.optAddress.Text = "Address"
        '
        'optLastName
        '
        Me.optLastName.BackColor = System.Drawing.Color.Transparent
        Me.optLastName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optLastName.Location = New System.Drawing.Point(137, 40)
        Me.optLastName.Name = "optLastName"
        Me.optLastName.Size = New System.Drawing.Size(111, 23)
        Me.optLastName.TabIndex = 10
        Me.optLastName.Text = "Last Name"
        '
        'optCountry
        '
        Me.optCountry.BackColor = System.Drawing.Color.Transparent
        Me.optCountry.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optCountry.Location = New System.Drawing.Point(265, 69)
        Me.optCountry.Name = "optCountry"
        Me.optCountry.Size = New System.Drawing.Size(89, 23)
        Me.optCountry.TabIndex = 14
        Me.optCountry.Text = "Country"
        '
        'optZIP
        '
        Me.optZIP.BackColor = System.Drawing.Color.Transparent
        Me.optZIP.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optZIP.Location = New System.Drawing.Point(476, 14)
        Me.optZIP.Name = "optZIP"
        Me.optZIP.Size = New System.Drawing.Size(111, 23)
        Me.optZIP.TabIndex = 18
        Me.optZIP.Text = "ZIP/Postal Code"
        '
        'optState
        '
        Me.optState.BackColor = System.Drawing.Color.Transparent
        Me.optState.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optState.Location = New System.Drawing.Point(265, 40)
        Me.optState.Name = "optState"
        Me.optState.Size = New System.Drawing.Size(89, 23)
        Me.optState.TabIndex = 13
        Me.optState.Text = "State"
        '
        'optCity
        '
        Me.optCity.BackColor = System.Drawing.Color.Transparent
        Me.optCity.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optCity.Location = New System.Drawing.Point(265, 14)
        Me.optCity.Name = "optCity"
        Me.optCity.Size = New System.Drawing.Size(89, 23)
        Me.optCity.TabIndex = 12
        Me.optCity.Text = "City"
        '
        'optBussinesName
        '
        Me.optBussinesName.BackColor = System.Drawing.Color.Transparent
        Me.optBussinesName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optBussinesName.Location = New System.Drawing.Point(137, 69)
        Me.optBussinesName.Name = "optBussinesName"
        Me.optBussinesName.Size = New System.Drawing.Size(111, 23)
        Me.optBussinesName.TabIndex = 11
        Me.optBussinesName.Text = "Business Name"
        '
        'optFirstName
        '
        Me.optFirstName.BackColor = System.Drawing.Color.Transparent
        Me.optFirstName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optFirstName.Location = New System.Drawing.Point(137, 14)
        Me.optFirstName.Name = "optFirstName"
        Me.optFirstName.Size = New System.Drawing.Size(111, 23)
        Me.optFirstName.TabIndex = 9
        Me.optFirstName.Text = "First Name"
        '
        'optShippedDate
        '
        Me.optShippedDate.BackColor = System.Drawing.Color.Transparent
        Me.optShippedDate.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optShippedDate.Location = New System.Drawing.Point(9, 69)
        Me.optShippedDate.Name = "optShippedDate"
        Me.optShippedDate.Size = New System.Drawing.Size(111, 23)
        Me.optShippedDate.TabIndex = 8
        Me.optShippedDate.Text = "Shipped Date"
        '
        'optInvDate
        '
        Me.optInvDate.BackColor = System.Drawing.Color.Transparent
        Me.optInvDate.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optInvDate.Location = New System.Drawing.Point(9, 40)
        Me.optInvDate.Name = "optInvDate"
        Me.optInvDate.Size = New System.Drawing.Size(111, 23)
        Me.optInvDate.TabIndex = 7
        Me.optInvDate.Text = "Invoice Date"
        '
        'optInvNumber
        '
        Me.optInvNumber.BackColor = System.Drawing.Color.Transparent
        Me.optInvNumber.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optInvNumber.Checked = True
        Me.optInvNumber.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optInvNumber.CheckValue = "Y"
        Me.optInvNumber.Location = New System.Drawing.Point(9, 14)
        Me.optInvNumber.Name = "optInvNumber"
        Me.optInvNumber.Size = New System.Drawing.Size(111, 23)
        Me.optInvNumber.TabIndex = 6
        Me.optInvNumber.Text = "Invoice Number"
        '
        'LabelX1
        '
        Me.LabelX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Location = New System.Drawing.Point(9, 113)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.TabIndex = 160
        Me.LabelX1.Text = "Keyword :"
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSearch.Location = New System.Drawing.Point(507, 123)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(84, 32)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.Text = "Search"
        '
        'txtKeyword
        '
        Me.txtKeyword.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtKeyword.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtKeyword.Border.Class = "TextBoxBorder"
        Me.txtKeyword.Location = New System.Drawing.Point(11, 136)
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(483, 20)
        Me.txtKeyword.TabIndex = 0
        '
        'TabSingleKeyword
        '
        Me.TabSingleKeyword.AttachedControl = Me.TabControlPanel1
        Me.TabSingleKeyword.Name = "TabSingleKeyword"
        Me.TabSingleKeyword.Text = "Single Keyword"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.MissingSingleDate)
        Me.TabControlPanel3.Controls.Add(Me.PanelDateRange)
        Me.TabControlPanel3.Controls.Add(Me.ReflectionImage1)
        Me.TabControlPanel3.Controls.Add(Me.InputSingleDate)
        Me.TabControlPanel3.Controls.Add(Me.chkDateRange)
        Me.TabControlPanel3.Controls.Add(Me.chkSingleDate)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(606, 167)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 0
        Me.TabControlPanel3.TabItem = Me.TabDateRange
        '
        'MissingSingleDate
        '
        Me.MissingSingleDate.BackColor = System.Drawing.Color.Transparent
        Me.MissingSingleDate.Location = New System.Drawing.Point(318, 35)
        Me.MissingSingleDate.Name = "MissingSingleDate"
        Me.MissingSingleDate.Size = New System.Drawing.Size(17, 20)
        Me.MissingSingleDate.TabIndex = 168
        Me.MissingSingleDate.Visible = False
        '
        'PanelDateRange
        '
        Me.PanelDateRange.BackColor = System.Drawing.Color.Transparent
        Me.PanelDateRange.Controls.Add(Me.MissingDateTo)
        Me.PanelDateRange.Controls.Add(Me.MissingDateFrom)
        Me.PanelDateRange.Controls.Add(Me.LblFrom)
        Me.PanelDateRange.Controls.Add(Me.InputDateFrom)
        Me.PanelDateRange.Controls.Add(Me.InputDateTo)
        Me.PanelDateRange.Controls.Add(Me.LblTo)
        Me.PanelDateRange.Enabled = False
        Me.PanelDateRange.Location = New System.Drawing.Point(111, 85)
        Me.PanelDateRange.Name = "PanelDateRange"
        Me.PanelDateRange.Size = New System.Drawing.Size(475, 54)
        Me.PanelDateRange.TabIndex = 167
        '
        'MissingDateTo
        '
        Me.MissingDateTo.BackColor = System.Drawing.Color.Transparent
        Me.MissingDateTo.Location = New System.Drawing.Point(437, 25)
        Me.MissingDateTo.Name = "MissingDateTo"
        Me.MissingDateTo.Size = New System.Drawing.Size(17, 20)
        Me.MissingDateTo.TabIndex = 163
        Me.MissingDateTo.Visible = False
        '
        'MissingDateFrom
        '
        Me.MissingDateFrom.BackColor = System.Drawing.Color.Transparent
        Me.MissingDateFrom.Location = New System.Drawing.Point(207, 25)
        Me.MissingDateFrom.Name = "MissingDateFrom"
        Me.MissingDateFrom.Size = New System.Drawing.Size(17, 20)
        Me.MissingDateFrom.TabIndex = 162
        Me.MissingDateFrom.Visible = False
        '
        'LblFrom
        '
        Me.LblFrom.Location = New System.Drawing.Point(1, 1)
        Me.LblFrom.Name = "LblFrom"
        Me.LblFrom.Size = New System.Drawing.Size(62, 23)
        Me.LblFrom.TabIndex = 5
        Me.LblFrom.Text = "From :"
        '
        'InputDateFrom
        '
        '
        '
        '
        Me.InputDateFrom.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputDateFrom.ButtonDropDown.Visible = True
        Me.InputDateFrom.Location = New System.Drawing.Point(3, 25)
        '
        '
        '
        Me.InputDateFrom.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputDateFrom.MonthCalendar.ClearButtonVisible = True
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.InputDateFrom.MonthCalendar.DisplayMonth = New Date(2009, 12, 1, 0, 0, 0, 0)
        Me.InputDateFrom.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Saturday
        Me.InputDateFrom.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.InputDateFrom.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputDateFrom.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.InputDateFrom.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.InputDateFrom.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.InputDateFrom.MonthCalendar.TodayButtonVisible = True
        Me.InputDateFrom.Name = "InputDateFrom"
        Me.InputDateFrom.Size = New System.Drawing.Size(200, 20)
        Me.InputDateFrom.TabIndex = 4
        '
        'InputDateTo
        '
        '
        '
        '
        Me.InputDateTo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputDateTo.ButtonDropDown.Visible = True
        Me.InputDateTo.Location = New System.Drawing.Point(231, 25)
        '
        '
        '
        Me.InputDateTo.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputDateTo.MonthCalendar.ClearButtonVisible = True
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.InputDateTo.MonthCalendar.DisplayMonth = New Date(2009, 12, 1, 0, 0, 0, 0)
        Me.InputDateTo.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Saturday
        Me.InputDateTo.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.InputDateTo.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputDateTo.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.InputDateTo.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.InputDateTo.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.InputDateTo.MonthCalendar.TodayButtonVisible = True
        Me.InputDateTo.Name = "InputDateTo"
        Me.InputDateTo.Size = New System.Drawing.Size(200, 20)
        Me.InputDateTo.TabIndex = 5
        '
        'LblTo
        '
        Me.LblTo.Location = New System.Drawing.Point(228, 1)
        Me.LblTo.Name = "LblTo"
        Me.LblTo.Size = New System.Drawing.Size(62, 23)
        Me.LblTo.TabIndex = 7
        Me.LblTo.Text = "To :"
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(7, 6)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(79, 90)
        Me.ReflectionImage1.TabIndex = 166
        '
        'InputSingleDate
        '
        Me.InputSingleDate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.InputSingleDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputSingleDate.ButtonDropDown.Visible = True
        Me.InputSingleDate.Location = New System.Drawing.Point(112, 35)
        '
        '
        '
        Me.InputSingleDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputSingleDate.MonthCalendar.ClearButtonVisible = True
        Me.InputSingleDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.InputSingleDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.InputSingleDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.InputSingleDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InputSingleDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.InputSingleDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.InputSingleDate.MonthCalendar.DisplayMonth = New Date(2009, 12, 1, 0, 0, 0, 0)
        Me.InputSingleDate.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Saturday
        Me.InputSingleDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.InputSingleDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputSingleDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.InputSingleDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.InputSingleDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.InputSingleDate.MonthCalendar.TodayButtonVisible = True
        Me.InputSingleDate.Name = "InputSingleDate"
        Me.InputSingleDate.Size = New System.Drawing.Size(200, 20)
        Me.InputSingleDate.TabIndex = 2
        '
        'chkDateRange
        '
        Me.chkDateRange.BackColor = System.Drawing.Color.Transparent
        Me.chkDateRange.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkDateRange.Location = New System.Drawing.Point(92, 61)
        Me.chkDateRange.Name = "chkDateRange"
        Me.chkDateRange.Size = New System.Drawing.Size(97, 23)
        Me.chkDateRange.TabIndex = 3
        Me.chkDateRange.Text = "Date Range"
        '
        'chkSingleDate
        '
        Me.chkSingleDate.BackColor = System.Drawing.Color.Transparent
        Me.chkSingleDate.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkSingleDate.Checked = True
        Me.chkSingleDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSingleDate.CheckValue = "Y"
        Me.chkSingleDate.Location = New System.Drawing.Point(92, 6)
        Me.chkSingleDate.Name = "chkSingleDate"
        Me.chkSingleDate.Size = New System.Drawing.Size(97, 23)
        Me.chkSingleDate.TabIndex = 1
        Me.chkSingleDate.Text = "Single Date"
        '
        'TabDateRange
        '
        Me.TabDateRange.AttachedControl = Me.TabControlPanel3
        Me.TabDateRange.Name = "TabDateRange"
        Me.TabDateRange.Text = "Date Range"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.txtZIP)
        Me.TabControlPanel2.Controls.Add(Me.InputInvDate)
        Me.TabControlPanel2.Controls.Add(Me.LabelX8)
        Me.TabControlPanel2.Controls.Add(Me.LabelX6)
        Me.TabControlPanel2.Controls.Add(Me.txtBusinessName)
        Me.TabControlPanel2.Controls.Add(Me.LabelX5)
        Me.TabControlPanel2.Controls.Add(Me.txtLastName)
        Me.TabControlPanel2.Controls.Add(Me.LabelX9)
        Me.TabControlPanel2.Controls.Add(Me.LabelX10)
        Me.TabControlPanel2.Controls.Add(Me.btnSearchMultipleKeywords)
        Me.TabControlPanel2.Controls.Add(Me.txtFirstName)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(606, 167)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabMultiKeywords
        '
        'txtZIP
        '
        Me.txtZIP.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtZIP.Border.Class = "TextBoxBorder"
        Me.txtZIP.Location = New System.Drawing.Point(117, 121)
        Me.txtZIP.Name = "txtZIP"
        Me.txtZIP.Size = New System.Drawing.Size(82, 20)
        Me.txtZIP.TabIndex = 4
        '
        'InputInvDate
        '
        Me.InputInvDate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.InputInvDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputInvDate.ButtonDropDown.Visible = True
        Me.InputInvDate.Location = New System.Drawing.Point(117, 15)
        '
        '
        '
        Me.InputInvDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputInvDate.MonthCalendar.ClearButtonVisible = True
        Me.InputInvDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.InputInvDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.InputInvDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.InputInvDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InputInvDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.InputInvDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.InputInvDate.MonthCalendar.DisplayMonth = New Date(2009, 12, 1, 0, 0, 0, 0)
        Me.InputInvDate.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Saturday
        Me.InputInvDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.InputInvDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputInvDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.InputInvDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.InputInvDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.InputInvDate.MonthCalendar.TodayButtonVisible = True
        Me.InputInvDate.Name = "InputInvDate"
        Me.InputInvDate.Size = New System.Drawing.Size(200, 20)
        Me.InputInvDate.TabIndex = 0
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.Location = New System.Drawing.Point(16, 120)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(95, 23)
        Me.LabelX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX8.TabIndex = 188
        Me.LabelX8.Text = "ZIP/Postal Code :"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.Location = New System.Drawing.Point(16, 93)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(95, 23)
        Me.LabelX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX6.TabIndex = 186
        Me.LabelX6.Text = "Business name :"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtBusinessName
        '
        Me.txtBusinessName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtBusinessName.Border.Class = "TextBoxBorder"
        Me.txtBusinessName.Location = New System.Drawing.Point(117, 95)
        Me.txtBusinessName.Name = "txtBusinessName"
        Me.txtBusinessName.Size = New System.Drawing.Size(284, 20)
        Me.txtBusinessName.TabIndex = 3
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.Location = New System.Drawing.Point(16, 68)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(95, 23)
        Me.LabelX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX5.TabIndex = 185
        Me.LabelX5.Text = "Last name :"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtLastName
        '
        Me.txtLastName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtLastName.Border.Class = "TextBoxBorder"
        Me.txtLastName.Location = New System.Drawing.Point(117, 69)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(284, 20)
        Me.txtLastName.TabIndex = 2
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.Location = New System.Drawing.Point(45, 13)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(66, 23)
        Me.LabelX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX9.TabIndex = 183
        Me.LabelX9.Text = "Inv. Date :"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        Me.LabelX10.Location = New System.Drawing.Point(36, 41)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(75, 23)
        Me.LabelX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX10.TabIndex = 182
        Me.LabelX10.Text = "First name :"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnSearchMultipleKeywords
        '
        Me.btnSearchMultipleKeywords.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearchMultipleKeywords.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSearchMultipleKeywords.Location = New System.Drawing.Point(495, 108)
        Me.btnSearchMultipleKeywords.Name = "btnSearchMultipleKeywords"
        Me.btnSearchMultipleKeywords.Size = New System.Drawing.Size(98, 44)
        Me.btnSearchMultipleKeywords.TabIndex = 5
        Me.btnSearchMultipleKeywords.Text = "Search"
        '
        'txtFirstName
        '
        Me.txtFirstName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtFirstName.Border.Class = "TextBoxBorder"
        Me.txtFirstName.Location = New System.Drawing.Point(117, 42)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(284, 20)
        Me.txtFirstName.TabIndex = 1
        '
        'TabMultiKeywords
        '
        Me.TabMultiKeywords.AttachedControl = Me.TabControlPanel2
        Me.TabMultiKeywords.Name = "TabMultiKeywords"
        Me.TabMultiKeywords.Text = "Multiple Keywords"
        '
        'PanelTop
        '
        Me.PanelTop.BackgroundImage = CType(resources.GetObject("PanelTop.BackgroundImage"), System.Drawing.Image)
        Me.PanelTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTop.Controls.Add(Me.PicIcon)
        Me.PanelTop.Controls.Add(Me.LblDescription)
        Me.PanelTop.Controls.Add(Me.LblTitle)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(626, 70)
        Me.PanelTop.TabIndex = 204
        '
        'PicIcon
        '
        Me.PicIcon.BackColor = System.Drawing.Color.Transparent
        Me.PicIcon.BackgroundImage = CType(resources.GetObject("PicIcon.BackgroundImage"), System.Drawing.Image)
        Me.PicIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicIcon.Location = New System.Drawing.Point(13, 11)
        Me.PicIcon.Name = "PicIcon"
        Me.PicIcon.Size = New System.Drawing.Size(38, 38)
        Me.PicIcon.TabIndex = 178
        Me.PicIcon.TabStop = False
        '
        'LblDescription
        '
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescription.Location = New System.Drawing.Point(57, 28)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(558, 23)
        Me.LblDescription.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblDescription.TabIndex = 177
        Me.LblDescription.Text = "Select search type and enter keyword then press on ""Search"" button."
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(56, 8)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(285, 23)
        Me.LblTitle.TabIndex = 176
        Me.LblTitle.Text = "Find Invoice"
        '
        'DialogFindSalesInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(626, 562)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.TabItemDetails)
        Me.Controls.Add(Me.LblCount)
        Me.Controls.Add(Me.PanelFunctions)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GridResult)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogFindSalesInvoice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Find Invoice"
        Me.PanelFunctions.ResumeLayout(False)
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabItemDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabItemDetails.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.PanelDateRange.ResumeLayout(False)
        CType(Me.InputDateFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputDateTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputSingleDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.InputInvDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        CType(Me.PicIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblCount As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelFunctions As System.Windows.Forms.Panel
    Friend WithEvents btnDeleteInvoice As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GridResult As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents TabItemDetails As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents NoResultFound As QualeTix.MissingField
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtKeyword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabSingleKeyword As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabMultiKeywords As DevComponents.DotNetBar.TabItem
    Friend WithEvents optDiscount As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optFax As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optPhone As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optEmail As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optAddress As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optLastName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optCountry As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optZIP As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optState As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optCity As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optBussinesName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optFirstName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optShippedDate As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optInvDate As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optInvNumber As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnEditInvoice As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents MissingSingleDate As QualeTix.MissingField
    Friend WithEvents PanelDateRange As System.Windows.Forms.Panel
    Friend WithEvents MissingDateTo As QualeTix.MissingField
    Friend WithEvents MissingDateFrom As QualeTix.MissingField
    Friend WithEvents LblFrom As DevComponents.DotNetBar.LabelX
    Friend WithEvents InputDateFrom As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents InputDateTo As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LblTo As DevComponents.DotNetBar.LabelX
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents InputSingleDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents chkDateRange As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkSingleDate As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TabDateRange As DevComponents.DotNetBar.TabItem
    Friend WithEvents InputInvDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBusinessName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtLastName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnSearchMultipleKeywords As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtFirstName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtZIP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents PicIcon As System.Windows.Forms.PictureBox
    Friend WithEvents LblDescription As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
End Class
