<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogUserPermission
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogUserPermission))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Items")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Update Items")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Items")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Search")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Receive Stock")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Reduce Stock")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Transfer Stock")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Items", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7})
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Invoices")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Update Invoices")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Invoices")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Search")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Set Next Invoice Number")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Invoices", New System.Windows.Forms.TreeNode() {TreeNode9, TreeNode10, TreeNode11, TreeNode12, TreeNode13})
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Customers")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Update Customer Details")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Customers")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Search")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Customers", New System.Windows.Forms.TreeNode() {TreeNode15, TreeNode16, TreeNode17, TreeNode18})
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Vendors")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Update Vendor Details")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Vendors")
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Search")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Vendors", New System.Windows.Forms.TreeNode() {TreeNode20, TreeNode21, TreeNode22, TreeNode23})
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Employee")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Update Employee Details")
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Employees")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Search")
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Employees", New System.Windows.Forms.TreeNode() {TreeNode25, TreeNode26, TreeNode27, TreeNode28})
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Group Items")
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Update Group Items")
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Group Items")
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Group Items To Invoice")
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Group Items", New System.Windows.Forms.TreeNode() {TreeNode30, TreeNode31, TreeNode32, TreeNode33})
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Change Database Connection Settings")
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Update Company Information")
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Update Payment Methods")
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Employee Departments")
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Item Warehouses")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Item Categories")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Taxes")
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Settings", New System.Windows.Forms.TreeNode() {TreeNode35, TreeNode36, TreeNode37, TreeNode38, TreeNode39, TreeNode40, TreeNode41})
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Backup")
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Restore")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Database", New System.Windows.Forms.TreeNode() {TreeNode43, TreeNode44})
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Recent Sales Invoices")
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Recent Added Customers")
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Recent Added Vendors")
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Log Events")
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Stock Level Warning")
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Clear Log Events")
        Dim TreeNode52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View Recent Data & Log Events", New System.Windows.Forms.TreeNode() {TreeNode46, TreeNode47, TreeNode48, TreeNode49, TreeNode50, TreeNode51})
        Dim TreeNode53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sales Invoice")
        Dim TreeNode54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Customer Sales")
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Customer Statement")
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Invoices Profit")
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Items Profit")
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Vendor Items")
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Items Sales")
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Stock Level")
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Items Expiration")
        Dim TreeNode62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Employee Sales")
        Dim TreeNode63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Employee Activity")
        Dim TreeNode64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Employees Information")
        Dim TreeNode65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Most Sold Items")
        Dim TreeNode66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Lowest Sold Items")
        Dim TreeNode67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Top Paid Invoices")
        Dim TreeNode68 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Unsold Items")
        Dim TreeNode69 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Most Active Customers")
        Dim TreeNode70 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Most Active Employees")
        Dim TreeNode71 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Reports", New System.Windows.Forms.TreeNode() {TreeNode53, TreeNode54, TreeNode55, TreeNode56, TreeNode57, TreeNode58, TreeNode59, TreeNode60, TreeNode61, TreeNode62, TreeNode63, TreeNode64, TreeNode65, TreeNode66, TreeNode67, TreeNode68, TreeNode69, TreeNode70})
        Dim TreeNode72 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Daily Sales")
        Dim TreeNode73 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Daily Costs")
        Dim TreeNode74 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Daily Profit")
        Dim TreeNode75 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Monthly Sales")
        Dim TreeNode76 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Monthly Costs")
        Dim TreeNode77 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Monthly Profit")
        Dim TreeNode78 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Top Employees")
        Dim TreeNode79 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Most Sold Items")
        Dim TreeNode80 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Lowest Sold Items")
        Dim TreeNode81 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Most Paid Invoices")
        Dim TreeNode82 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Most Active Customers")
        Dim TreeNode83 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Most Active Warehouses")
        Dim TreeNode84 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Charts", New System.Windows.Forms.TreeNode() {TreeNode72, TreeNode73, TreeNode74, TreeNode75, TreeNode76, TreeNode77, TreeNode78, TreeNode79, TreeNode80, TreeNode81, TreeNode82, TreeNode83})
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.PanelTitle = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblDesc = New DevComponents.DotNetBar.LabelX()
        Me.LblUsername = New DevComponents.DotNetBar.LabelX()
        Me.LblSUser = New DevComponents.DotNetBar.LabelX()
        Me.TreeviewPermissions = New System.Windows.Forms.TreeView()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSave, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(405, 443)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(94, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 28)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 28)
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'PanelTitle
        '
        Me.PanelTitle.BackgroundImage = CType(resources.GetObject("PanelTitle.BackgroundImage"), System.Drawing.Image)
        Me.PanelTitle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTitle.Controls.Add(Me.LblTitle)
        Me.PanelTitle.Controls.Add(Me.LblDesc)
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(600, 70)
        Me.PanelTitle.TabIndex = 16
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.White
        Me.LblTitle.Location = New System.Drawing.Point(3, 9)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(182, 25)
        Me.LblTitle.TabIndex = 4
        Me.LblTitle.Text = "User Permission"
        '
        'LblDesc
        '
        Me.LblDesc.BackColor = System.Drawing.Color.Transparent
        Me.LblDesc.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDesc.ForeColor = System.Drawing.Color.Gainsboro
        Me.LblDesc.Location = New System.Drawing.Point(9, 37)
        Me.LblDesc.Name = "LblDesc"
        Me.LblDesc.Size = New System.Drawing.Size(579, 23)
        Me.LblDesc.TabIndex = 3
        Me.LblDesc.Text = "Modify user access permission"
        '
        'LblUsername
        '
        Me.LblUsername.BackColor = System.Drawing.Color.Transparent
        Me.LblUsername.Location = New System.Drawing.Point(72, 81)
        Me.LblUsername.Name = "LblUsername"
        Me.LblUsername.Size = New System.Drawing.Size(512, 23)
        Me.LblUsername.TabIndex = 18
        Me.LblUsername.Text = "N/A"
        '
        'LblSUser
        '
        Me.LblSUser.Location = New System.Drawing.Point(8, 81)
        Me.LblSUser.Name = "LblSUser"
        Me.LblSUser.Size = New System.Drawing.Size(62, 23)
        Me.LblSUser.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblSUser.TabIndex = 19
        Me.LblSUser.Text = "Username :"
        '
        'TreeviewPermissions
        '
        Me.TreeviewPermissions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeviewPermissions.CheckBoxes = True
        Me.TreeviewPermissions.Location = New System.Drawing.Point(12, 129)
        Me.TreeviewPermissions.Name = "TreeviewPermissions"
        TreeNode1.Name = "chkItemsAdd"
        TreeNode1.Text = "Add Items"
        TreeNode2.Name = "chkItemsUpdate"
        TreeNode2.Text = "Update Items"
        TreeNode3.Name = "chkItemsDelete"
        TreeNode3.Text = "Delete Items"
        TreeNode4.Name = "chkItemsSearch"
        TreeNode4.Text = "Search"
        TreeNode5.Name = "chkItemsReceiveStock"
        TreeNode5.Text = "Receive Stock"
        TreeNode6.Name = "chkItemsReduceStock"
        TreeNode6.Text = "Reduce Stock"
        TreeNode7.Name = "chkItemsTransferStock"
        TreeNode7.Text = "Transfer Stock"
        TreeNode8.Name = "chkItems"
        TreeNode8.Tag = "0"
        TreeNode8.Text = "Items"
        TreeNode9.Name = "chkInvoicesAdd"
        TreeNode9.Text = "Add Invoices"
        TreeNode10.Name = "chkInvoicesUpdate"
        TreeNode10.Text = "Update Invoices"
        TreeNode11.Name = "chkInvoicesDelete"
        TreeNode11.Text = "Delete Invoices"
        TreeNode12.Name = "chkInvoicesSearch"
        TreeNode12.Text = "Search"
        TreeNode13.Name = "chkSetNextInvNum"
        TreeNode13.Text = "Set Next Invoice Number"
        TreeNode14.Name = "chkInvoices"
        TreeNode14.Tag = "0"
        TreeNode14.Text = "Invoices"
        TreeNode15.Name = "chkCustomersAdd"
        TreeNode15.Text = "Add Customers"
        TreeNode16.Name = "chkCustomersUpdate"
        TreeNode16.Text = "Update Customer Details"
        TreeNode17.Name = "chkCustomersDelete"
        TreeNode17.Text = "Delete Customers"
        TreeNode18.Name = "chkCustomersSearch"
        TreeNode18.Text = "Search"
        TreeNode19.Name = "chkCustomers"
        TreeNode19.Tag = "0"
        TreeNode19.Text = "Customers"
        TreeNode20.Name = "chkVendorsAdd"
        TreeNode20.Text = "Add Vendors"
        TreeNode21.Name = "chkVendorsUpdate"
        TreeNode21.Text = "Update Vendor Details"
        TreeNode22.Name = "chkVendorsDelete"
        TreeNode22.Text = "Delete Vendors"
        TreeNode23.Name = "chkVendorsSearch"
        TreeNode23.Text = "Search"
        TreeNode24.Name = "chkVendors"
        TreeNode24.Tag = "0"
        TreeNode24.Text = "Vendors"
        TreeNode25.Name = "chkEmployeesAdd"
        TreeNode25.Text = "Add Employee"
        TreeNode26.Name = "chkEmployeesUpdate"
        TreeNode26.Text = "Update Employee Details"
        TreeNode27.Name = "chkEmployeesDelete"
        TreeNode27.Text = "Delete Employees"
        TreeNode28.Name = "chkEmployeesSearch"
        TreeNode28.Text = "Search"
        TreeNode29.Name = "chkEmployees"
        TreeNode29.Text = "Employees"
        TreeNode30.Name = "chkItemGroupsAdd"
        TreeNode30.Text = "Add Group Items"
        TreeNode31.Name = "chkItemGroupsUpdate"
        TreeNode31.Text = "Update Group Items"
        TreeNode32.Name = "chkItemGroupsDelete"
        TreeNode32.Text = "Delete Group Items"
        TreeNode33.Name = "chkItemGroupsAddToInv"
        TreeNode33.Text = "Add Group Items To Invoice"
        TreeNode34.Name = "chkItemGroups"
        TreeNode34.Tag = "0"
        TreeNode34.Text = "Group Items"
        TreeNode35.Name = "chkDBConnection"
        TreeNode35.Text = "Change Database Connection Settings"
        TreeNode36.Name = "chkUpdateCompanyInfo"
        TreeNode36.Text = "Update Company Information"
        TreeNode37.Name = "chkUpdatePaymentMethods"
        TreeNode37.Text = "Update Payment Methods"
        TreeNode38.Name = "chkEmployeeDepartments"
        TreeNode38.Text = "Employee Departments"
        TreeNode39.Name = "chkItemWarehouses"
        TreeNode39.Text = "Item Warehouses"
        TreeNode40.Name = "chkItemCategories"
        TreeNode40.Text = "Item Categories"
        TreeNode41.Name = "chkTaxes"
        TreeNode41.Text = "Taxes"
        TreeNode42.Name = "chkSettings"
        TreeNode42.Tag = "0"
        TreeNode42.Text = "Settings"
        TreeNode43.Name = "chkBackup"
        TreeNode43.Text = "Backup"
        TreeNode44.Name = "chkRestore"
        TreeNode44.Text = "Restore"
        TreeNode45.Name = "chkDatabase"
        TreeNode45.Tag = "0"
        TreeNode45.Text = "Database"
        TreeNode46.Name = "chkRecentSalesInv"
        TreeNode46.Text = "Recent Sales Invoices"
        TreeNode47.Name = "chkRecentAddedCustomers"
        TreeNode47.Text = "Recent Added Customers"
        TreeNode48.Name = "chkRecentAddedVendors"
        TreeNode48.Text = "Recent Added Vendors"
        TreeNode49.Name = "chkLogEvents"
        TreeNode49.Text = "Log Events"
        TreeNode50.Name = "chkStockLevelWarning"
        TreeNode50.Text = "Stock Level Warning"
        TreeNode51.Name = "chkClearLogEvents"
        TreeNode51.Text = "Clear Log Events"
        TreeNode52.Name = "chkRecentData"
        TreeNode52.Tag = "0"
        TreeNode52.Text = "View Recent Data & Log Events"
        TreeNode53.Name = "chkReport1"
        TreeNode53.Text = "Sales Invoice"
        TreeNode54.Name = "chkReport2"
        TreeNode54.Text = "Customer Sales"
        TreeNode55.Name = "chkReport3"
        TreeNode55.Text = "Customer Statement"
        TreeNode56.Name = "chkReport4"
        TreeNode56.Text = "Invoices Profit"
        TreeNode57.Name = "chkReport5"
        TreeNode57.Text = "Items Profit"
        TreeNode58.Name = "chkReport6"
        TreeNode58.Text = "Vendor Items"
        TreeNode59.Name = "chkReport7"
        TreeNode59.Text = "Items Sales"
        TreeNode60.Name = "chkReport8"
        TreeNode60.Text = "Stock Level"
        TreeNode61.Name = "chkReport9"
        TreeNode61.Text = "Items Expiration"
        TreeNode62.Name = "chkReport10"
        TreeNode62.Text = "Employee Sales"
        TreeNode63.Name = "chkReport11"
        TreeNode63.Text = "Employee Activity"
        TreeNode64.Name = "chkReport12"
        TreeNode64.Text = "Employees Information"
        TreeNode65.Name = "chkReport13"
        TreeNode65.Text = "Most Sold Items"
        TreeNode66.Name = "chkReport14"
        TreeNode66.Text = "Lowest Sold Items"
        TreeNode67.Name = "chkReport15"
        TreeNode67.Text = "Top Paid Invoices"
        TreeNode68.Name = "chkReport16"
        TreeNode68.Text = "Unsold Items"
        TreeNode69.Name = "chkReport17"
        TreeNode69.Text = "Most Active Customers"
        TreeNode70.Name = "chkReport18"
        TreeNode70.Text = "Most Active Employees"
        TreeNode71.Name = "chkReports"
        TreeNode71.Tag = "0"
        TreeNode71.Text = "Reports"
        TreeNode72.Name = "chkChart4"
        TreeNode72.Text = "Daily Sales"
        TreeNode73.Name = "chkChart5"
        TreeNode73.Text = "Daily Costs"
        TreeNode74.Name = "chkChart6"
        TreeNode74.Text = "Daily Profit"
        TreeNode75.Name = "chkChart1"
        TreeNode75.Text = "Monthly Sales"
        TreeNode76.Name = "chkChart2"
        TreeNode76.Text = "Monthly Costs"
        TreeNode77.Name = "chkChart3"
        TreeNode77.Text = "Monthly Profit"
        TreeNode78.Name = "chkChart7"
        TreeNode78.Text = "Top Employees"
        TreeNode79.Name = "chkChart8"
        TreeNode79.Text = "Most Sold Items"
        TreeNode80.Name = "chkChart9"
        TreeNode80.Text = "Lowest Sold Items"
        TreeNode81.Name = "chkChart10"
        TreeNode81.Text = "Most Paid Invoices"
        TreeNode82.Name = "chkChart11"
        TreeNode82.Text = "Most Active Customers"
        TreeNode83.Name = "chkChart12"
        TreeNode83.Text = "Most Active Warehouses"
        TreeNode84.Name = "chkCharts"
        TreeNode84.Tag = "0"
        TreeNode84.Text = "Charts"
        Me.TreeviewPermissions.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode8, TreeNode14, TreeNode19, TreeNode24, TreeNode29, TreeNode34, TreeNode42, TreeNode45, TreeNode52, TreeNode71, TreeNode84})
        Me.TreeviewPermissions.Size = New System.Drawing.Size(576, 308)
        Me.TreeviewPermissions.TabIndex = 20
        '
        'LabelX2
        '
        Me.LabelX2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX2.Location = New System.Drawing.Point(8, 104)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(80, 23)
        Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX2.TabIndex = 21
        Me.LabelX2.Text = "Permissions :"
        '
        'DialogUserPermission
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(600, 490)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.TreeviewPermissions)
        Me.Controls.Add(Me.LblSUser)
        Me.Controls.Add(Me.LblUsername)
        Me.Controls.Add(Me.PanelTitle)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogUserPermission"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User Permissions"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelTitle.ResumeLayout(False)
        Me.PanelTitle.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents PanelTitle As System.Windows.Forms.Panel
    Friend WithEvents LblUsername As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblSUser As DevComponents.DotNetBar.LabelX
    Friend WithEvents TreeviewPermissions As System.Windows.Forms.TreeView
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblDesc As DevComponents.DotNetBar.LabelX
End Class
