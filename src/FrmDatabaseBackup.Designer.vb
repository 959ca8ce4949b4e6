<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDatabaseBackup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDatabaseBackup))
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.PanelInProgress = New System.Windows.Forms.Panel()
        Me.LblBackupStatus = New System.Windows.Forms.Label()
        Me.PicDB = New System.Windows.Forms.PictureBox()
        Me.ProgressProcessing = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PanelBackup_Tables = New System.Windows.Forms.Panel()
        Me.LblBackupLocation = New System.Windows.Forms.Label()
        Me.PanelTables = New System.Windows.Forms.Panel()
        Me.chkEmployees = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkCustomers = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkLog = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkVendors = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkSettings = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkItems = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPaymentMethods = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkSalesInvoices = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkTaxes = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkGroupItems = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnDeselect = New System.Windows.Forms.Button()
        Me.chkUserAccounts = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnSelectAll = New System.Windows.Forms.Button()
        Me.chkItemCategories = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkWarehouses = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtBackupLocation = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LblGuide = New System.Windows.Forms.Label()
        Me.PanelBackup_Welcome = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PanelRestore_PasswordRequired = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtPassword = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PanelRestore_SelectFile = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtRestoreFile = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PanelBackup_Password = New System.Windows.Forms.Panel()
        Me.PanelPassword = New System.Windows.Forms.Panel()
        Me.txtNewPassword = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtConfirmPassword = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkPassword = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PanelRestore_Welcome = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LblTitle = New DevComponents.DotNetBar.LabelX()
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.PanelMain.SuspendLayout()
        Me.PanelInProgress.SuspendLayout()
        CType(Me.PicDB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBackup_Tables.SuspendLayout()
        Me.PanelTables.SuspendLayout()
        Me.PanelBackup_Welcome.SuspendLayout()
        Me.PanelRestore_PasswordRequired.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRestore_SelectFile.SuspendLayout()
        Me.PanelBackup_Password.SuspendLayout()
        Me.PanelPassword.SuspendLayout()
        Me.PanelRestore_Welcome.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(446, 338)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBack.Enabled = False
        Me.btnBack.Location = New System.Drawing.Point(234, 338)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(76, 24)
        Me.btnBack.TabIndex = 2
        Me.btnBack.Text = "< Back"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.Location = New System.Drawing.Point(316, 338)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(76, 24)
        Me.btnNext.TabIndex = 0
        Me.btnNext.Text = "Next >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'PanelMain
        '
        Me.PanelMain.BackColor = System.Drawing.Color.White
        Me.PanelMain.BackgroundImage = CType(resources.GetObject("PanelMain.BackgroundImage"), System.Drawing.Image)
        Me.PanelMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelMain.Controls.Add(Me.PanelBackup_Welcome)
        Me.PanelMain.Controls.Add(Me.PanelInProgress)
        Me.PanelMain.Controls.Add(Me.PanelBackup_Tables)
        Me.PanelMain.Controls.Add(Me.PanelRestore_PasswordRequired)
        Me.PanelMain.Controls.Add(Me.PanelRestore_SelectFile)
        Me.PanelMain.Controls.Add(Me.PanelBackup_Password)
        Me.PanelMain.Controls.Add(Me.PanelRestore_Welcome)
        Me.PanelMain.Controls.Add(Me.LabelX2)
        Me.PanelMain.Controls.Add(Me.LblTitle)
        Me.PanelMain.Controls.Add(Me.ReflectionImage1)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelMain.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(532, 327)
        Me.PanelMain.TabIndex = 8
        '
        'PanelInProgress
        '
        Me.PanelInProgress.Controls.Add(Me.LblBackupStatus)
        Me.PanelInProgress.Controls.Add(Me.PicDB)
        Me.PanelInProgress.Controls.Add(Me.ProgressProcessing)
        Me.PanelInProgress.Controls.Add(Me.Label11)
        Me.PanelInProgress.Controls.Add(Me.LabelX5)
        Me.PanelInProgress.Controls.Add(Me.Label12)
        Me.PanelInProgress.Location = New System.Drawing.Point(201, 3)
        Me.PanelInProgress.Name = "PanelInProgress"
        Me.PanelInProgress.Size = New System.Drawing.Size(328, 321)
        Me.PanelInProgress.TabIndex = 26
        Me.PanelInProgress.Visible = False
        '
        'LblBackupStatus
        '
        Me.LblBackupStatus.BackColor = System.Drawing.Color.Transparent
        Me.LblBackupStatus.Location = New System.Drawing.Point(13, 234)
        Me.LblBackupStatus.Name = "LblBackupStatus"
        Me.LblBackupStatus.Size = New System.Drawing.Size(300, 18)
        Me.LblBackupStatus.TabIndex = 14
        Me.LblBackupStatus.Text = "Preparing..."
        '
        'PicDB
        '
        Me.PicDB.BackgroundImage = CType(resources.GetObject("PicDB.BackgroundImage"), System.Drawing.Image)
        Me.PicDB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PicDB.Location = New System.Drawing.Point(5, 13)
        Me.PicDB.Name = "PicDB"
        Me.PicDB.Size = New System.Drawing.Size(51, 50)
        Me.PicDB.TabIndex = 13
        Me.PicDB.TabStop = False
        '
        'ProgressProcessing
        '
        Me.ProgressProcessing.Location = New System.Drawing.Point(14, 255)
        Me.ProgressProcessing.Maximum = 10
        Me.ProgressProcessing.Name = "ProgressProcessing"
        Me.ProgressProcessing.Size = New System.Drawing.Size(299, 23)
        Me.ProgressProcessing.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(11, 296)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(302, 17)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "To continue, click Next."
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(59, 11)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(254, 23)
        Me.LabelX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.LabelX5.TabIndex = 9
        Me.LabelX5.Text = "Processing"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(59, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(262, 18)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Please wait..."
        '
        'PanelBackup_Tables
        '
        Me.PanelBackup_Tables.Controls.Add(Me.LblBackupLocation)
        Me.PanelBackup_Tables.Controls.Add(Me.PanelTables)
        Me.PanelBackup_Tables.Controls.Add(Me.txtBackupLocation)
        Me.PanelBackup_Tables.Controls.Add(Me.Label4)
        Me.PanelBackup_Tables.Controls.Add(Me.LabelX3)
        Me.PanelBackup_Tables.Controls.Add(Me.LblGuide)
        Me.PanelBackup_Tables.Location = New System.Drawing.Point(201, 3)
        Me.PanelBackup_Tables.Name = "PanelBackup_Tables"
        Me.PanelBackup_Tables.Size = New System.Drawing.Size(328, 321)
        Me.PanelBackup_Tables.TabIndex = 25
        Me.PanelBackup_Tables.Visible = False
        '
        'LblBackupLocation
        '
        Me.LblBackupLocation.BackColor = System.Drawing.Color.Transparent
        Me.LblBackupLocation.Location = New System.Drawing.Point(11, 239)
        Me.LblBackupLocation.Name = "LblBackupLocation"
        Me.LblBackupLocation.Size = New System.Drawing.Size(310, 18)
        Me.LblBackupLocation.TabIndex = 136
        Me.LblBackupLocation.Text = "Backup Location :"
        Me.LblBackupLocation.Visible = False
        '
        'PanelTables
        '
        Me.PanelTables.Controls.Add(Me.chkEmployees)
        Me.PanelTables.Controls.Add(Me.chkCustomers)
        Me.PanelTables.Controls.Add(Me.chkLog)
        Me.PanelTables.Controls.Add(Me.chkVendors)
        Me.PanelTables.Controls.Add(Me.chkSettings)
        Me.PanelTables.Controls.Add(Me.chkItems)
        Me.PanelTables.Controls.Add(Me.chkPaymentMethods)
        Me.PanelTables.Controls.Add(Me.chkSalesInvoices)
        Me.PanelTables.Controls.Add(Me.chkTaxes)
        Me.PanelTables.Controls.Add(Me.chkGroupItems)
        Me.PanelTables.Controls.Add(Me.btnDeselect)
        Me.PanelTables.Controls.Add(Me.chkUserAccounts)
        Me.PanelTables.Controls.Add(Me.btnSelectAll)
        Me.PanelTables.Controls.Add(Me.chkItemCategories)
        Me.PanelTables.Controls.Add(Me.chkWarehouses)
        Me.PanelTables.Location = New System.Drawing.Point(11, 53)
        Me.PanelTables.Name = "PanelTables"
        Me.PanelTables.Size = New System.Drawing.Size(310, 184)
        Me.PanelTables.TabIndex = 135
        '
        'chkEmployees
        '
        Me.chkEmployees.Checked = True
        Me.chkEmployees.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEmployees.CheckValue = "Y"
        Me.chkEmployees.Location = New System.Drawing.Point(12, 148)
        Me.chkEmployees.Name = "chkEmployees"
        Me.chkEmployees.Size = New System.Drawing.Size(86, 23)
        Me.chkEmployees.TabIndex = 15
        Me.chkEmployees.Text = "Employees"
        '
        'chkCustomers
        '
        Me.chkCustomers.Checked = True
        Me.chkCustomers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustomers.CheckValue = "Y"
        Me.chkCustomers.Location = New System.Drawing.Point(12, 4)
        Me.chkCustomers.Name = "chkCustomers"
        Me.chkCustomers.Size = New System.Drawing.Size(86, 23)
        Me.chkCustomers.TabIndex = 1
        Me.chkCustomers.Text = "Customers"
        '
        'chkLog
        '
        Me.chkLog.Checked = True
        Me.chkLog.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLog.CheckValue = "Y"
        Me.chkLog.Location = New System.Drawing.Point(171, 124)
        Me.chkLog.Name = "chkLog"
        Me.chkLog.Size = New System.Drawing.Size(60, 23)
        Me.chkLog.TabIndex = 12
        Me.chkLog.Text = "Log"
        '
        'chkVendors
        '
        Me.chkVendors.Checked = True
        Me.chkVendors.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVendors.CheckValue = "Y"
        Me.chkVendors.Location = New System.Drawing.Point(171, 4)
        Me.chkVendors.Name = "chkVendors"
        Me.chkVendors.Size = New System.Drawing.Size(84, 23)
        Me.chkVendors.TabIndex = 2
        Me.chkVendors.Text = "Vendors"
        '
        'chkSettings
        '
        Me.chkSettings.Checked = True
        Me.chkSettings.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSettings.CheckValue = "Y"
        Me.chkSettings.Location = New System.Drawing.Point(12, 124)
        Me.chkSettings.Name = "chkSettings"
        Me.chkSettings.Size = New System.Drawing.Size(76, 23)
        Me.chkSettings.TabIndex = 11
        Me.chkSettings.Text = "Settings"
        '
        'chkItems
        '
        Me.chkItems.Checked = True
        Me.chkItems.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItems.CheckValue = "Y"
        Me.chkItems.Location = New System.Drawing.Point(12, 28)
        Me.chkItems.Name = "chkItems"
        Me.chkItems.Size = New System.Drawing.Size(64, 23)
        Me.chkItems.TabIndex = 3
        Me.chkItems.Text = "Items"
        '
        'chkPaymentMethods
        '
        Me.chkPaymentMethods.Checked = True
        Me.chkPaymentMethods.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPaymentMethods.CheckValue = "Y"
        Me.chkPaymentMethods.Location = New System.Drawing.Point(171, 100)
        Me.chkPaymentMethods.Name = "chkPaymentMethods"
        Me.chkPaymentMethods.Size = New System.Drawing.Size(123, 23)
        Me.chkPaymentMethods.TabIndex = 10
        Me.chkPaymentMethods.Text = "Payment Methods"
        '
        'chkSalesInvoices
        '
        Me.chkSalesInvoices.Checked = True
        Me.chkSalesInvoices.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSalesInvoices.CheckValue = "Y"
        Me.chkSalesInvoices.Location = New System.Drawing.Point(12, 52)
        Me.chkSalesInvoices.Name = "chkSalesInvoices"
        Me.chkSalesInvoices.Size = New System.Drawing.Size(104, 23)
        Me.chkSalesInvoices.TabIndex = 5
        Me.chkSalesInvoices.Text = "Sales Invoices"
        '
        'chkTaxes
        '
        Me.chkTaxes.Checked = True
        Me.chkTaxes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTaxes.CheckValue = "Y"
        Me.chkTaxes.Location = New System.Drawing.Point(12, 100)
        Me.chkTaxes.Name = "chkTaxes"
        Me.chkTaxes.Size = New System.Drawing.Size(64, 23)
        Me.chkTaxes.TabIndex = 9
        Me.chkTaxes.Text = "Taxes"
        '
        'chkGroupItems
        '
        Me.chkGroupItems.Checked = True
        Me.chkGroupItems.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGroupItems.CheckValue = "Y"
        Me.chkGroupItems.Location = New System.Drawing.Point(171, 28)
        Me.chkGroupItems.Name = "chkGroupItems"
        Me.chkGroupItems.Size = New System.Drawing.Size(104, 23)
        Me.chkGroupItems.TabIndex = 4
        Me.chkGroupItems.Text = "Group Items"
        '
        'btnDeselect
        '
        Me.btnDeselect.Location = New System.Drawing.Point(237, 157)
        Me.btnDeselect.Name = "btnDeselect"
        Me.btnDeselect.Size = New System.Drawing.Size(65, 23)
        Me.btnDeselect.TabIndex = 14
        Me.btnDeselect.Text = "Deselect"
        Me.btnDeselect.UseVisualStyleBackColor = True
        '
        'chkUserAccounts
        '
        Me.chkUserAccounts.Checked = True
        Me.chkUserAccounts.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUserAccounts.CheckValue = "Y"
        Me.chkUserAccounts.Location = New System.Drawing.Point(171, 52)
        Me.chkUserAccounts.Name = "chkUserAccounts"
        Me.chkUserAccounts.Size = New System.Drawing.Size(104, 23)
        Me.chkUserAccounts.TabIndex = 6
        Me.chkUserAccounts.Text = "User Accounts"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Location = New System.Drawing.Point(166, 157)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(65, 23)
        Me.btnSelectAll.TabIndex = 13
        Me.btnSelectAll.Text = "Select All"
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'chkItemCategories
        '
        Me.chkItemCategories.Checked = True
        Me.chkItemCategories.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemCategories.CheckValue = "Y"
        Me.chkItemCategories.Location = New System.Drawing.Point(12, 76)
        Me.chkItemCategories.Name = "chkItemCategories"
        Me.chkItemCategories.Size = New System.Drawing.Size(110, 23)
        Me.chkItemCategories.TabIndex = 7
        Me.chkItemCategories.Text = "Item Categories"
        '
        'chkWarehouses
        '
        Me.chkWarehouses.Checked = True
        Me.chkWarehouses.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWarehouses.CheckValue = "Y"
        Me.chkWarehouses.Location = New System.Drawing.Point(171, 76)
        Me.chkWarehouses.Name = "chkWarehouses"
        Me.chkWarehouses.Size = New System.Drawing.Size(93, 23)
        Me.chkWarehouses.TabIndex = 8
        Me.chkWarehouses.Text = "Warehouses"
        '
        'txtBackupLocation
        '
        Me.txtBackupLocation.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtBackupLocation.Border.Class = "TextBoxBorder"
        Me.txtBackupLocation.ButtonCustom.Image = CType(resources.GetObject("txtBackupLocation.ButtonCustom.Image"), System.Drawing.Image)
        Me.txtBackupLocation.ButtonCustom.Visible = True
        Me.txtBackupLocation.Location = New System.Drawing.Point(14, 257)
        Me.txtBackupLocation.Name = "txtBackupLocation"
        Me.txtBackupLocation.Size = New System.Drawing.Size(305, 20)
        Me.txtBackupLocation.TabIndex = 0
        Me.txtBackupLocation.WatermarkColor = System.Drawing.Color.DimGray
        Me.txtBackupLocation.WatermarkText = "Backup Location"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(11, 296)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(310, 17)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "To continue, click Next."
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(11, 11)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(302, 23)
        Me.LabelX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.LabelX3.TabIndex = 9
        Me.LabelX3.Text = "Database Backup Wizard"
        '
        'LblGuide
        '
        Me.LblGuide.BackColor = System.Drawing.Color.Transparent
        Me.LblGuide.Location = New System.Drawing.Point(11, 36)
        Me.LblGuide.Name = "LblGuide"
        Me.LblGuide.Size = New System.Drawing.Size(310, 18)
        Me.LblGuide.TabIndex = 10
        Me.LblGuide.Text = "Select the details you want to backup :"
        '
        'PanelBackup_Welcome
        '
        Me.PanelBackup_Welcome.Controls.Add(Me.Label1)
        Me.PanelBackup_Welcome.Controls.Add(Me.LabelX7)
        Me.PanelBackup_Welcome.Controls.Add(Me.Label8)
        Me.PanelBackup_Welcome.Location = New System.Drawing.Point(201, 3)
        Me.PanelBackup_Welcome.Name = "PanelBackup_Welcome"
        Me.PanelBackup_Welcome.Size = New System.Drawing.Size(328, 321)
        Me.PanelBackup_Welcome.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(11, 296)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(302, 17)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "To continue, click Next."
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(11, 11)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(302, 23)
        Me.LabelX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.LabelX7.TabIndex = 9
        Me.LabelX7.Text = "Welcome to database backup wizard"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(11, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(310, 64)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "This wizard helps you perform a database backup." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The wizard asks you about what data you want to ba" & _
            "ckup, and presents you with several backup options."
        '
        'PanelRestore_PasswordRequired
        '
        Me.PanelRestore_PasswordRequired.Controls.Add(Me.PictureBox1)
        Me.PanelRestore_PasswordRequired.Controls.Add(Me.txtPassword)
        Me.PanelRestore_PasswordRequired.Controls.Add(Me.Label15)
        Me.PanelRestore_PasswordRequired.Controls.Add(Me.Label16)
        Me.PanelRestore_PasswordRequired.Controls.Add(Me.LabelX8)
        Me.PanelRestore_PasswordRequired.Controls.Add(Me.Label17)
        Me.PanelRestore_PasswordRequired.Location = New System.Drawing.Point(201, 3)
        Me.PanelRestore_PasswordRequired.Name = "PanelRestore_PasswordRequired"
        Me.PanelRestore_PasswordRequired.Size = New System.Drawing.Size(328, 321)
        Me.PanelRestore_PasswordRequired.TabIndex = 27
        Me.PanelRestore_PasswordRequired.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(5, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(56, 56)
        Me.PictureBox1.TabIndex = 131
        Me.PictureBox1.TabStop = False
        '
        'txtPassword
        '
        '
        '
        '
        Me.txtPassword.Border.Class = "TextBoxBorder"
        Me.txtPassword.Location = New System.Drawing.Point(11, 96)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(307, 20)
        Me.txtPassword.TabIndex = 0
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(9, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(248, 16)
        Me.Label15.TabIndex = 129
        Me.Label15.Text = "Password :"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(11, 296)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(310, 17)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "To continue, click Next."
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(67, 11)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(246, 23)
        Me.LabelX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.LabelX8.TabIndex = 9
        Me.LabelX8.Text = "Restore Database Wizard"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(67, 36)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(254, 18)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "This file is protected with password."
        '
        'PanelRestore_SelectFile
        '
        Me.PanelRestore_SelectFile.Controls.Add(Me.Label5)
        Me.PanelRestore_SelectFile.Controls.Add(Me.txtRestoreFile)
        Me.PanelRestore_SelectFile.Controls.Add(Me.Label13)
        Me.PanelRestore_SelectFile.Controls.Add(Me.LabelX6)
        Me.PanelRestore_SelectFile.Controls.Add(Me.Label14)
        Me.PanelRestore_SelectFile.Location = New System.Drawing.Point(201, 3)
        Me.PanelRestore_SelectFile.Name = "PanelRestore_SelectFile"
        Me.PanelRestore_SelectFile.Size = New System.Drawing.Size(328, 321)
        Me.PanelRestore_SelectFile.TabIndex = 26
        Me.PanelRestore_SelectFile.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(8, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(310, 16)
        Me.Label5.TabIndex = 129
        Me.Label5.Text = "Select the restore source file :"
        '
        'txtRestoreFile
        '
        Me.txtRestoreFile.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtRestoreFile.Border.Class = "TextBoxBorder"
        Me.txtRestoreFile.ButtonCustom.Image = CType(resources.GetObject("txtRestoreFile.ButtonCustom.Image"), System.Drawing.Image)
        Me.txtRestoreFile.ButtonCustom.Visible = True
        Me.txtRestoreFile.Location = New System.Drawing.Point(11, 114)
        Me.txtRestoreFile.Name = "txtRestoreFile"
        Me.txtRestoreFile.Size = New System.Drawing.Size(302, 20)
        Me.txtRestoreFile.TabIndex = 0
        Me.txtRestoreFile.WatermarkColor = System.Drawing.Color.DimGray
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(11, 296)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(310, 17)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "To continue, click Next."
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(11, 11)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(302, 23)
        Me.LabelX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.LabelX6.TabIndex = 9
        Me.LabelX6.Text = "Restore Database Wizard"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(11, 36)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(310, 36)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "The restore database wizard allows you to restore a backup copy of Inventory datab" & _
            "ase."
        '
        'PanelBackup_Password
        '
        Me.PanelBackup_Password.Controls.Add(Me.PanelPassword)
        Me.PanelBackup_Password.Controls.Add(Me.chkPassword)
        Me.PanelBackup_Password.Controls.Add(Me.Label6)
        Me.PanelBackup_Password.Controls.Add(Me.LabelX4)
        Me.PanelBackup_Password.Controls.Add(Me.Label7)
        Me.PanelBackup_Password.Location = New System.Drawing.Point(201, 3)
        Me.PanelBackup_Password.Name = "PanelBackup_Password"
        Me.PanelBackup_Password.Size = New System.Drawing.Size(328, 321)
        Me.PanelBackup_Password.TabIndex = 26
        Me.PanelBackup_Password.Visible = False
        '
        'PanelPassword
        '
        Me.PanelPassword.Controls.Add(Me.txtNewPassword)
        Me.PanelPassword.Controls.Add(Me.txtConfirmPassword)
        Me.PanelPassword.Controls.Add(Me.Label10)
        Me.PanelPassword.Controls.Add(Me.Label9)
        Me.PanelPassword.Enabled = False
        Me.PanelPassword.Location = New System.Drawing.Point(29, 90)
        Me.PanelPassword.Name = "PanelPassword"
        Me.PanelPassword.Size = New System.Drawing.Size(290, 183)
        Me.PanelPassword.TabIndex = 63
        '
        'txtNewPassword
        '
        '
        '
        '
        Me.txtNewPassword.Border.Class = "TextBoxBorder"
        Me.txtNewPassword.Location = New System.Drawing.Point(4, 22)
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.Size = New System.Drawing.Size(277, 20)
        Me.txtNewPassword.TabIndex = 0
        Me.txtNewPassword.UseSystemPasswordChar = True
        '
        'txtConfirmPassword
        '
        '
        '
        '
        Me.txtConfirmPassword.Border.Class = "TextBoxBorder"
        Me.txtConfirmPassword.Location = New System.Drawing.Point(4, 71)
        Me.txtConfirmPassword.Name = "txtConfirmPassword"
        Me.txtConfirmPassword.Size = New System.Drawing.Size(277, 20)
        Me.txtConfirmPassword.TabIndex = 1
        Me.txtConfirmPassword.UseSystemPasswordChar = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(1, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(275, 18)
        Me.Label10.TabIndex = 65
        Me.Label10.Text = "Confirm Password :"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(1, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(275, 18)
        Me.Label9.TabIndex = 62
        Me.Label9.Text = "Password :"
        '
        'chkPassword
        '
        Me.chkPassword.Location = New System.Drawing.Point(11, 67)
        Me.chkPassword.Name = "chkPassword"
        Me.chkPassword.Size = New System.Drawing.Size(162, 23)
        Me.chkPassword.TabIndex = 2
        Me.chkPassword.Text = "Enable Password Protection"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(11, 296)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(302, 17)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "To continue, click Next."
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(11, 11)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(302, 23)
        Me.LabelX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.LabelX4.TabIndex = 9
        Me.LabelX4.Text = "Database Backup Wizard"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(11, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(310, 18)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Use this feature to protect your backup file with password"
        '
        'PanelRestore_Welcome
        '
        Me.PanelRestore_Welcome.Controls.Add(Me.Label2)
        Me.PanelRestore_Welcome.Controls.Add(Me.LabelX1)
        Me.PanelRestore_Welcome.Controls.Add(Me.Label3)
        Me.PanelRestore_Welcome.Location = New System.Drawing.Point(201, 3)
        Me.PanelRestore_Welcome.Name = "PanelRestore_Welcome"
        Me.PanelRestore_Welcome.Size = New System.Drawing.Size(328, 321)
        Me.PanelRestore_Welcome.TabIndex = 25
        Me.PanelRestore_Welcome.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(11, 296)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(302, 17)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "To continue, click Next."
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(11, 11)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(302, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.LabelX1.TabIndex = 9
        Me.LabelX1.Text = "Welcome to database restore wizard"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(11, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(310, 64)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "This wizard will guide you through restoring Inventory database."
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.White
        Me.LabelX2.Location = New System.Drawing.Point(118, 41)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(72, 34)
        Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.LabelX2.TabIndex = 27
        Me.LabelX2.Text = "Wizard"
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.White
        Me.LblTitle.Location = New System.Drawing.Point(10, 9)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(180, 31)
        Me.LblTitle.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.LblTitle.TabIndex = 26
        Me.LblTitle.Text = "Database Backup"
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(126, 196)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.ReflectionEnabled = False
        Me.ReflectionImage1.Size = New System.Drawing.Size(49, 48)
        Me.ReflectionImage1.TabIndex = 25
        '
        'FrmDatabaseBackup
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(532, 374)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnNext)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDatabaseBackup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Backup & Restore Wizard"
        Me.PanelMain.ResumeLayout(False)
        Me.PanelInProgress.ResumeLayout(False)
        CType(Me.PicDB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBackup_Tables.ResumeLayout(False)
        Me.PanelTables.ResumeLayout(False)
        Me.PanelBackup_Welcome.ResumeLayout(False)
        Me.PanelRestore_PasswordRequired.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRestore_SelectFile.ResumeLayout(False)
        Me.PanelBackup_Password.ResumeLayout(False)
        Me.PanelPassword.ResumeLayout(False)
        Me.PanelRestore_Welcome.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents PanelBackup_Welcome As System.Windows.Forms.Panel
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelRestore_Welcome As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelBackup_Tables As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblGuide As System.Windows.Forms.Label
    Friend WithEvents chkGroupItems As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkSalesInvoices As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkItems As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkVendors As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkCustomers As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkItemCategories As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkUserAccounts As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkWarehouses As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtBackupLocation As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnDeselect As System.Windows.Forms.Button
    Friend WithEvents chkLog As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkSettings As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPaymentMethods As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkTaxes As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelBackup_Password As System.Windows.Forms.Panel
    Friend WithEvents PanelPassword As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkPassword As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtConfirmPassword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PanelInProgress As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ProgressProcessing As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents PicDB As System.Windows.Forms.PictureBox
    Friend WithEvents LblBackupStatus As System.Windows.Forms.Label
    Friend WithEvents PanelTables As System.Windows.Forms.Panel
    Friend WithEvents LblBackupLocation As System.Windows.Forms.Label
    Friend WithEvents PanelRestore_SelectFile As System.Windows.Forms.Panel
    Friend WithEvents txtRestoreFile As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PanelRestore_PasswordRequired As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtNewPassword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkEmployees As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
