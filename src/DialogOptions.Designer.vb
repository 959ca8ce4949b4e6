Partial Class DialogOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogOptions))
        Me.PanelDB = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboDBType = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.PanelSQLServerConfig = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPassword = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtUsername = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtServer = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelMSAccessConfig = New System.Windows.Forms.Panel()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.txtDatabasePath = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SideBarOptions = New DevComponents.DotNetBar.SideBar()
        Me.SideBarPanelGeneral = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.btnDB = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCompanyInfo = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPaymentMethods = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCustomFields = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStyle = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelConfig = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.btnDepartments = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWareHouses = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCategories = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTaxes = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelWarehouses = New System.Windows.Forms.Panel()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.ListWarehouses = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnDeleteWarehouse = New System.Windows.Forms.Button()
        Me.btnEditWarehouse = New System.Windows.Forms.Button()
        Me.btnNewWarehouse = New System.Windows.Forms.Button()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.PanelPaymentMethods = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.ListPaymentMethods = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnRemovePaymentMethod = New System.Windows.Forms.Button()
        Me.btnNewPaymentMethod = New System.Windows.Forms.Button()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.PanelCategories = New System.Windows.Forms.Panel()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.ListCategories = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnDeleteCategory = New System.Windows.Forms.Button()
        Me.btnEditCategory = New System.Windows.Forms.Button()
        Me.btnNewCategory = New System.Windows.Forms.Button()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.PanelTaxes = New System.Windows.Forms.Panel()
        Me.txtSecTaxPercentage = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LblSecTax2 = New DevComponents.DotNetBar.LabelX()
        Me.txtSecTaxName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LblSecTax1 = New DevComponents.DotNetBar.LabelX()
        Me.chkApplySecTax = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkEnableSecTax = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.ListTaxes = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnDeleteTax = New System.Windows.Forms.Button()
        Me.btnEditTax = New System.Windows.Forms.Button()
        Me.btnNewTax = New System.Windows.Forms.Button()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.PanelCompanyInfo = New System.Windows.Forms.Panel()
        Me.lnkChangeLogo = New System.Windows.Forms.LinkLabel()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtBusinessName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.txtFax = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.txtPhone = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.txtZIP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.txtCountry = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.txtState = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.txtCity = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.txtAddress2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.txtAddress1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.ReflectionImage2 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.ReflectionImage3 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblTitle = New DevComponents.DotNetBar.LabelX()
        Me.PanelStyle = New System.Windows.Forms.Panel()
        Me.chkStyleOffice2007 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkStyleOffice2003 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.picStyle2007 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.picStyle2003 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX()
        Me.ReflectionImage4 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.PanelDepartments = New System.Windows.Forms.Panel()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.ListDepartments = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnDeleteDepartment = New System.Windows.Forms.Button()
        Me.btnUpdateDepartment = New System.Windows.Forms.Button()
        Me.btnNewDepartment = New System.Windows.Forms.Button()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.PanelCustomFields = New System.Windows.Forms.Panel()
        Me.ReflectionImage5 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.chkShowCustomField4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtCustomField4 = New System.Windows.Forms.TextBox()
        Me.chkShowCustomField3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtCustomField3 = New System.Windows.Forms.TextBox()
        Me.chkShowCustomField2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtCustomField2 = New System.Windows.Forms.TextBox()
        Me.chkShowCustomField1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtCustomField1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.PanelDB.SuspendLayout()
        Me.PanelSQLServerConfig.SuspendLayout()
        Me.PanelMSAccessConfig.SuspendLayout()
        Me.PanelWarehouses.SuspendLayout()
        Me.PanelPaymentMethods.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCategories.SuspendLayout()
        Me.PanelTaxes.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.PanelCompanyInfo.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.SuspendLayout()
        Me.PanelStyle.SuspendLayout()
        Me.PanelDepartments.SuspendLayout()
        Me.PanelCustomFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelDB
        '
        Me.PanelDB.BackColor = System.Drawing.Color.White
        Me.PanelDB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelDB.Controls.Add(Me.Label13)
        Me.PanelDB.Controls.Add(Me.Label12)
        Me.PanelDB.Controls.Add(Me.ComboDBType)
        Me.PanelDB.Controls.Add(Me.Label2)
        Me.PanelDB.Controls.Add(Me.ReflectionImage1)
        Me.PanelDB.Controls.Add(Me.PanelSQLServerConfig)
        Me.PanelDB.Controls.Add(Me.PanelMSAccessConfig)
        Me.PanelDB.Location = New System.Drawing.Point(190, 74)
        Me.PanelDB.Name = "PanelDB"
        Me.PanelDB.Size = New System.Drawing.Size(456, 279)
        Me.PanelDB.TabIndex = 24
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(71, 114)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(211, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Database Server Connection Information :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(71, 53)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Database File :"
        '
        'ComboDBType
        '
        Me.ComboDBType.DisplayMember = "Text"
        Me.ComboDBType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboDBType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboDBType.FormattingEnabled = True
        Me.ComboDBType.ItemHeight = 14
        Me.ComboDBType.Location = New System.Drawing.Point(74, 27)
        Me.ComboDBType.Name = "ComboDBType"
        Me.ComboDBType.Size = New System.Drawing.Size(216, 20)
        Me.ComboDBType.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(71, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Database Type :"
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(3, 6)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(65, 76)
        Me.ReflectionImage1.TabIndex = 22
        '
        'PanelSQLServerConfig
        '
        Me.PanelSQLServerConfig.Controls.Add(Me.Label7)
        Me.PanelSQLServerConfig.Controls.Add(Me.txtPassword)
        Me.PanelSQLServerConfig.Controls.Add(Me.Label5)
        Me.PanelSQLServerConfig.Controls.Add(Me.txtUsername)
        Me.PanelSQLServerConfig.Controls.Add(Me.Label4)
        Me.PanelSQLServerConfig.Controls.Add(Me.txtServer)
        Me.PanelSQLServerConfig.Controls.Add(Me.Label3)
        Me.PanelSQLServerConfig.Enabled = False
        Me.PanelSQLServerConfig.Location = New System.Drawing.Point(74, 130)
        Me.PanelSQLServerConfig.Name = "PanelSQLServerConfig"
        Me.PanelSQLServerConfig.Size = New System.Drawing.Size(361, 124)
        Me.PanelSQLServerConfig.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(2, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(282, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "MS SQL Server must be installed in your machine"
        '
        'txtPassword
        '
        Me.txtPassword.Border.Class = "TextBoxBorder"
        Me.txtPassword.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(98, 84)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(181, 21)
        Me.txtPassword.TabIndex = 2
        Me.txtPassword.WatermarkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(34, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Password :"
        '
        'txtUsername
        '
        Me.txtUsername.Border.Class = "TextBoxBorder"
        Me.txtUsername.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsername.Location = New System.Drawing.Point(98, 57)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(181, 21)
        Me.txtUsername.TabIndex = 1
        Me.txtUsername.WatermarkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(32, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Username :"
        '
        'txtServer
        '
        Me.txtServer.Border.Class = "TextBoxBorder"
        Me.txtServer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServer.Location = New System.Drawing.Point(98, 30)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(181, 21)
        Me.txtServer.TabIndex = 0
        Me.txtServer.WatermarkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtServer.WatermarkText = "Host name or IP address"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(48, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Server :"
        '
        'PanelMSAccessConfig
        '
        Me.PanelMSAccessConfig.Controls.Add(Me.btnBrowse)
        Me.PanelMSAccessConfig.Controls.Add(Me.txtDatabasePath)
        Me.PanelMSAccessConfig.Location = New System.Drawing.Point(71, 69)
        Me.PanelMSAccessConfig.Name = "PanelMSAccessConfig"
        Me.PanelMSAccessConfig.Size = New System.Drawing.Size(364, 33)
        Me.PanelMSAccessConfig.TabIndex = 1
        '
        'btnBrowse
        '
        Me.btnBrowse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse.Location = New System.Drawing.Point(277, 2)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(81, 29)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "Browse..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtDatabasePath
        '
        Me.txtDatabasePath.Border.Class = "TextBoxBorder"
        Me.txtDatabasePath.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatabasePath.Location = New System.Drawing.Point(4, 7)
        Me.txtDatabasePath.Name = "txtDatabasePath"
        Me.txtDatabasePath.Size = New System.Drawing.Size(267, 21)
        Me.txtDatabasePath.TabIndex = 0
        Me.txtDatabasePath.WatermarkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtDatabasePath.WatermarkText = "Database file location"
        '
        'SideBarOptions
        '
        Me.SideBarOptions.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.SideBarOptions.Appearance = DevComponents.DotNetBar.eSideBarAppearance.Flat
        Me.SideBarOptions.BorderStyle = DevComponents.DotNetBar.eBorderType.None
        Me.SideBarOptions.ExpandedPanel = Me.SideBarPanelGeneral
        Me.SideBarOptions.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.SideBarOptions.Location = New System.Drawing.Point(12, 74)
        Me.SideBarOptions.Name = "SideBarOptions"
        Me.SideBarOptions.Panels.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SideBarPanelGeneral, Me.SideBarPanelConfig})
        Me.SideBarOptions.Size = New System.Drawing.Size(172, 281)
        Me.SideBarOptions.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.SideBarOptions.TabIndex = 25
        Me.SideBarOptions.UsingSystemColors = True
        '
        'SideBarPanelGeneral
        '
        '
        '
        '
        Me.SideBarPanelGeneral.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.SideBarPanelGeneral.BackgroundStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.SideBarPanelGeneral.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelGeneral.BackgroundStyle.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SideBarPanelGeneral.BackgroundStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        '
        '
        '
        Me.SideBarPanelGeneral.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.SideBarPanelGeneral.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SideBarPanelGeneral.HeaderHotStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelGeneral.HeaderHotStyle.GradientAngle = 90
        '
        '
        '
        Me.SideBarPanelGeneral.HeaderSideHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.SideBarPanelGeneral.HeaderSideHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SideBarPanelGeneral.HeaderSideHotStyle.GradientAngle = 90
        '
        '
        '
        Me.SideBarPanelGeneral.HeaderSideStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.SideBarPanelGeneral.HeaderSideStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.SideBarPanelGeneral.HeaderSideStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelGeneral.HeaderSideStyle.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SideBarPanelGeneral.HeaderSideStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelGeneral.HeaderSideStyle.GradientAngle = 90
        '
        '
        '
        Me.SideBarPanelGeneral.HeaderStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SideBarPanelGeneral.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.SideBarPanelGeneral.HeaderStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelGeneral.HeaderStyle.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SideBarPanelGeneral.HeaderStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelGeneral.HeaderStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SideBarPanelGeneral.HeaderStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelGeneral.HeaderStyle.GradientAngle = 90
        Me.SideBarPanelGeneral.Image = CType(resources.GetObject("SideBarPanelGeneral.Image"), System.Drawing.Image)
        Me.SideBarPanelGeneral.Name = "SideBarPanelGeneral"
        Me.SideBarPanelGeneral.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDB, Me.btnCompanyInfo, Me.btnPaymentMethods, Me.btnCustomFields, Me.btnStyle})
        Me.SideBarPanelGeneral.Text = "General"
        '
        'btnDB
        '
        Me.btnDB.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnDB.Checked = True
        Me.btnDB.Image = CType(resources.GetObject("btnDB.Image"), System.Drawing.Image)
        Me.btnDB.ImagePaddingHorizontal = 8
        Me.btnDB.Name = "btnDB"
        Me.btnDB.Text = "Database"
        '
        'btnCompanyInfo
        '
        Me.btnCompanyInfo.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCompanyInfo.Image = CType(resources.GetObject("btnCompanyInfo.Image"), System.Drawing.Image)
        Me.btnCompanyInfo.ImagePaddingHorizontal = 8
        Me.btnCompanyInfo.Name = "btnCompanyInfo"
        Me.btnCompanyInfo.Text = "Company Information"
        '
        'btnPaymentMethods
        '
        Me.btnPaymentMethods.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPaymentMethods.Image = CType(resources.GetObject("btnPaymentMethods.Image"), System.Drawing.Image)
        Me.btnPaymentMethods.ImagePaddingHorizontal = 8
        Me.btnPaymentMethods.Name = "btnPaymentMethods"
        Me.btnPaymentMethods.Text = "Payment Methods"
        '
        'btnCustomFields
        '
        Me.btnCustomFields.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCustomFields.Image = CType(resources.GetObject("btnCustomFields.Image"), System.Drawing.Image)
        Me.btnCustomFields.ImagePaddingHorizontal = 8
        Me.btnCustomFields.Name = "btnCustomFields"
        Me.btnCustomFields.Text = "Custom Fields"
        '
        'btnStyle
        '
        Me.btnStyle.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnStyle.Image = CType(resources.GetObject("btnStyle.Image"), System.Drawing.Image)
        Me.btnStyle.ImagePaddingHorizontal = 8
        Me.btnStyle.Name = "btnStyle"
        Me.btnStyle.Text = "Style"
        '
        'SideBarPanelConfig
        '
        '
        '
        '
        Me.SideBarPanelConfig.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.SideBarPanelConfig.BackgroundStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.SideBarPanelConfig.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelConfig.BackgroundStyle.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SideBarPanelConfig.BackgroundStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        '
        '
        '
        Me.SideBarPanelConfig.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.SideBarPanelConfig.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SideBarPanelConfig.HeaderHotStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelConfig.HeaderHotStyle.GradientAngle = 90
        '
        '
        '
        Me.SideBarPanelConfig.HeaderSideHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.SideBarPanelConfig.HeaderSideHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SideBarPanelConfig.HeaderSideHotStyle.GradientAngle = 90
        '
        '
        '
        Me.SideBarPanelConfig.HeaderSideStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.SideBarPanelConfig.HeaderSideStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.SideBarPanelConfig.HeaderSideStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelConfig.HeaderSideStyle.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SideBarPanelConfig.HeaderSideStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelConfig.HeaderSideStyle.GradientAngle = 90
        '
        '
        '
        Me.SideBarPanelConfig.HeaderStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SideBarPanelConfig.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.SideBarPanelConfig.HeaderStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelConfig.HeaderStyle.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SideBarPanelConfig.HeaderStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelConfig.HeaderStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SideBarPanelConfig.HeaderStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelConfig.HeaderStyle.GradientAngle = 90
        Me.SideBarPanelConfig.Image = CType(resources.GetObject("SideBarPanelConfig.Image"), System.Drawing.Image)
        Me.SideBarPanelConfig.Name = "SideBarPanelConfig"
        Me.SideBarPanelConfig.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDepartments, Me.btnWareHouses, Me.btnCategories, Me.btnTaxes})
        Me.SideBarPanelConfig.Text = "Configuration"
        '
        'btnDepartments
        '
        Me.btnDepartments.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnDepartments.Image = CType(resources.GetObject("btnDepartments.Image"), System.Drawing.Image)
        Me.btnDepartments.ImagePaddingHorizontal = 8
        Me.btnDepartments.Name = "btnDepartments"
        Me.btnDepartments.Text = "Employee Departments"
        '
        'btnWareHouses
        '
        Me.btnWareHouses.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnWareHouses.Image = CType(resources.GetObject("btnWareHouses.Image"), System.Drawing.Image)
        Me.btnWareHouses.ImagePaddingHorizontal = 8
        Me.btnWareHouses.Name = "btnWareHouses"
        Me.btnWareHouses.Text = "Item Warehouses"
        '
        'btnCategories
        '
        Me.btnCategories.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCategories.Image = CType(resources.GetObject("btnCategories.Image"), System.Drawing.Image)
        Me.btnCategories.ImagePaddingHorizontal = 8
        Me.btnCategories.Name = "btnCategories"
        Me.btnCategories.Text = "Item Categories"
        '
        'btnTaxes
        '
        Me.btnTaxes.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnTaxes.Image = CType(resources.GetObject("btnTaxes.Image"), System.Drawing.Image)
        Me.btnTaxes.ImagePaddingHorizontal = 8
        Me.btnTaxes.Name = "btnTaxes"
        Me.btnTaxes.Text = "Taxes"
        '
        'PanelWarehouses
        '
        Me.PanelWarehouses.BackColor = System.Drawing.Color.White
        Me.PanelWarehouses.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelWarehouses.Controls.Add(Me.LabelX4)
        Me.PanelWarehouses.Controls.Add(Me.ListWarehouses)
        Me.PanelWarehouses.Controls.Add(Me.btnDeleteWarehouse)
        Me.PanelWarehouses.Controls.Add(Me.btnEditWarehouse)
        Me.PanelWarehouses.Controls.Add(Me.btnNewWarehouse)
        Me.PanelWarehouses.Controls.Add(Me.LabelX3)
        Me.PanelWarehouses.Location = New System.Drawing.Point(190, 74)
        Me.PanelWarehouses.Name = "PanelWarehouses"
        Me.PanelWarehouses.Size = New System.Drawing.Size(456, 279)
        Me.PanelWarehouses.TabIndex = 28
        Me.PanelWarehouses.Visible = False
        '
        'LabelX4
        '
        Me.LabelX4.Location = New System.Drawing.Point(10, 26)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(385, 23)
        Me.LabelX4.TabIndex = 29
        Me.LabelX4.Text = "Configure item warehouses and locations"
        '
        'ListWarehouses
        '
        '
        '
        '
        Me.ListWarehouses.Border.Class = "ListViewBorder"
        Me.ListWarehouses.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListWarehouses.FullRowSelect = True
        Me.ListWarehouses.Location = New System.Drawing.Point(106, 58)
        Me.ListWarehouses.MultiSelect = False
        Me.ListWarehouses.Name = "ListWarehouses"
        Me.ListWarehouses.Size = New System.Drawing.Size(341, 214)
        Me.ListWarehouses.TabIndex = 27
        Me.ListWarehouses.UseCompatibleStateImageBehavior = False
        Me.ListWarehouses.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Warehouses"
        Me.ColumnHeader1.Width = 336
        '
        'btnDeleteWarehouse
        '
        Me.btnDeleteWarehouse.Enabled = False
        Me.btnDeleteWarehouse.Image = CType(resources.GetObject("btnDeleteWarehouse.Image"), System.Drawing.Image)
        Me.btnDeleteWarehouse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteWarehouse.Location = New System.Drawing.Point(10, 131)
        Me.btnDeleteWarehouse.Name = "btnDeleteWarehouse"
        Me.btnDeleteWarehouse.Size = New System.Drawing.Size(90, 29)
        Me.btnDeleteWarehouse.TabIndex = 26
        Me.btnDeleteWarehouse.Text = "Delete"
        Me.btnDeleteWarehouse.UseVisualStyleBackColor = True
        '
        'btnEditWarehouse
        '
        Me.btnEditWarehouse.Enabled = False
        Me.btnEditWarehouse.Image = CType(resources.GetObject("btnEditWarehouse.Image"), System.Drawing.Image)
        Me.btnEditWarehouse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditWarehouse.Location = New System.Drawing.Point(10, 95)
        Me.btnEditWarehouse.Name = "btnEditWarehouse"
        Me.btnEditWarehouse.Size = New System.Drawing.Size(90, 29)
        Me.btnEditWarehouse.TabIndex = 25
        Me.btnEditWarehouse.Text = "Update"
        Me.btnEditWarehouse.UseVisualStyleBackColor = True
        '
        'btnNewWarehouse
        '
        Me.btnNewWarehouse.Image = CType(resources.GetObject("btnNewWarehouse.Image"), System.Drawing.Image)
        Me.btnNewWarehouse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewWarehouse.Location = New System.Drawing.Point(10, 60)
        Me.btnNewWarehouse.Name = "btnNewWarehouse"
        Me.btnNewWarehouse.Size = New System.Drawing.Size(90, 29)
        Me.btnNewWarehouse.TabIndex = 24
        Me.btnNewWarehouse.Text = "Add New"
        Me.btnNewWarehouse.UseVisualStyleBackColor = True
        '
        'LabelX3
        '
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(10, 6)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(192, 23)
        Me.LabelX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.LabelX3.TabIndex = 23
        Me.LabelX3.Text = "Item Warehouses"
        '
        'PanelPaymentMethods
        '
        Me.PanelPaymentMethods.BackColor = System.Drawing.Color.White
        Me.PanelPaymentMethods.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPaymentMethods.Controls.Add(Me.PictureBox3)
        Me.PanelPaymentMethods.Controls.Add(Me.LabelX5)
        Me.PanelPaymentMethods.Controls.Add(Me.ListPaymentMethods)
        Me.PanelPaymentMethods.Controls.Add(Me.btnRemovePaymentMethod)
        Me.PanelPaymentMethods.Controls.Add(Me.btnNewPaymentMethod)
        Me.PanelPaymentMethods.Controls.Add(Me.LabelX6)
        Me.PanelPaymentMethods.Location = New System.Drawing.Point(190, 74)
        Me.PanelPaymentMethods.Name = "PanelPaymentMethods"
        Me.PanelPaymentMethods.Size = New System.Drawing.Size(456, 279)
        Me.PanelPaymentMethods.TabIndex = 29
        Me.PanelPaymentMethods.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.Location = New System.Drawing.Point(9, 8)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(42, 39)
        Me.PictureBox3.TabIndex = 30
        Me.PictureBox3.TabStop = False
        '
        'LabelX5
        '
        Me.LabelX5.Location = New System.Drawing.Point(56, 26)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(385, 23)
        Me.LabelX5.TabIndex = 29
        Me.LabelX5.Text = "Payment methods avaiable for customers"
        '
        'ListPaymentMethods
        '
        '
        '
        '
        Me.ListPaymentMethods.Border.Class = "ListViewBorder"
        Me.ListPaymentMethods.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.ListPaymentMethods.FullRowSelect = True
        Me.ListPaymentMethods.Location = New System.Drawing.Point(106, 58)
        Me.ListPaymentMethods.MultiSelect = False
        Me.ListPaymentMethods.Name = "ListPaymentMethods"
        Me.ListPaymentMethods.Size = New System.Drawing.Size(341, 214)
        Me.ListPaymentMethods.TabIndex = 27
        Me.ListPaymentMethods.UseCompatibleStateImageBehavior = False
        Me.ListPaymentMethods.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Payment Methods"
        Me.ColumnHeader2.Width = 336
        '
        'btnRemovePaymentMethod
        '
        Me.btnRemovePaymentMethod.Enabled = False
        Me.btnRemovePaymentMethod.Image = CType(resources.GetObject("btnRemovePaymentMethod.Image"), System.Drawing.Image)
        Me.btnRemovePaymentMethod.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRemovePaymentMethod.Location = New System.Drawing.Point(10, 94)
        Me.btnRemovePaymentMethod.Name = "btnRemovePaymentMethod"
        Me.btnRemovePaymentMethod.Size = New System.Drawing.Size(90, 29)
        Me.btnRemovePaymentMethod.TabIndex = 26
        Me.btnRemovePaymentMethod.Text = "Delete"
        Me.btnRemovePaymentMethod.UseVisualStyleBackColor = True
        '
        'btnNewPaymentMethod
        '
        Me.btnNewPaymentMethod.Image = CType(resources.GetObject("btnNewPaymentMethod.Image"), System.Drawing.Image)
        Me.btnNewPaymentMethod.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewPaymentMethod.Location = New System.Drawing.Point(10, 60)
        Me.btnNewPaymentMethod.Name = "btnNewPaymentMethod"
        Me.btnNewPaymentMethod.Size = New System.Drawing.Size(90, 29)
        Me.btnNewPaymentMethod.TabIndex = 24
        Me.btnNewPaymentMethod.Text = "Add new"
        Me.btnNewPaymentMethod.UseVisualStyleBackColor = True
        '
        'LabelX6
        '
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(56, 6)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(192, 23)
        Me.LabelX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.LabelX6.TabIndex = 23
        Me.LabelX6.Text = "Payment methods"
        '
        'PanelCategories
        '
        Me.PanelCategories.BackColor = System.Drawing.Color.White
        Me.PanelCategories.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCategories.Controls.Add(Me.LabelX7)
        Me.PanelCategories.Controls.Add(Me.ListCategories)
        Me.PanelCategories.Controls.Add(Me.btnDeleteCategory)
        Me.PanelCategories.Controls.Add(Me.btnEditCategory)
        Me.PanelCategories.Controls.Add(Me.btnNewCategory)
        Me.PanelCategories.Controls.Add(Me.LabelX8)
        Me.PanelCategories.Location = New System.Drawing.Point(190, 74)
        Me.PanelCategories.Name = "PanelCategories"
        Me.PanelCategories.Size = New System.Drawing.Size(456, 279)
        Me.PanelCategories.TabIndex = 30
        Me.PanelCategories.Visible = False
        '
        'LabelX7
        '
        Me.LabelX7.Location = New System.Drawing.Point(10, 26)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(385, 23)
        Me.LabelX7.TabIndex = 29
        Me.LabelX7.Text = "Configure item Categories and Sub-Categories"
        '
        'ListCategories
        '
        '
        '
        '
        Me.ListCategories.Border.Class = "ListViewBorder"
        Me.ListCategories.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.ListCategories.FullRowSelect = True
        Me.ListCategories.Location = New System.Drawing.Point(106, 58)
        Me.ListCategories.MultiSelect = False
        Me.ListCategories.Name = "ListCategories"
        Me.ListCategories.Size = New System.Drawing.Size(341, 214)
        Me.ListCategories.TabIndex = 27
        Me.ListCategories.UseCompatibleStateImageBehavior = False
        Me.ListCategories.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Categories"
        Me.ColumnHeader3.Width = 336
        '
        'btnDeleteCategory
        '
        Me.btnDeleteCategory.Enabled = False
        Me.btnDeleteCategory.Image = CType(resources.GetObject("btnDeleteCategory.Image"), System.Drawing.Image)
        Me.btnDeleteCategory.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteCategory.Location = New System.Drawing.Point(10, 131)
        Me.btnDeleteCategory.Name = "btnDeleteCategory"
        Me.btnDeleteCategory.Size = New System.Drawing.Size(90, 29)
        Me.btnDeleteCategory.TabIndex = 26
        Me.btnDeleteCategory.Text = "Delete"
        Me.btnDeleteCategory.UseVisualStyleBackColor = True
        '
        'btnEditCategory
        '
        Me.btnEditCategory.Enabled = False
        Me.btnEditCategory.Image = CType(resources.GetObject("btnEditCategory.Image"), System.Drawing.Image)
        Me.btnEditCategory.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditCategory.Location = New System.Drawing.Point(10, 95)
        Me.btnEditCategory.Name = "btnEditCategory"
        Me.btnEditCategory.Size = New System.Drawing.Size(90, 29)
        Me.btnEditCategory.TabIndex = 25
        Me.btnEditCategory.Text = "Update"
        Me.btnEditCategory.UseVisualStyleBackColor = True
        '
        'btnNewCategory
        '
        Me.btnNewCategory.Image = CType(resources.GetObject("btnNewCategory.Image"), System.Drawing.Image)
        Me.btnNewCategory.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewCategory.Location = New System.Drawing.Point(10, 60)
        Me.btnNewCategory.Name = "btnNewCategory"
        Me.btnNewCategory.Size = New System.Drawing.Size(90, 29)
        Me.btnNewCategory.TabIndex = 24
        Me.btnNewCategory.Text = "Add New"
        Me.btnNewCategory.UseVisualStyleBackColor = True
        '
        'LabelX8
        '
        Me.LabelX8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(10, 6)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(192, 23)
        Me.LabelX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.LabelX8.TabIndex = 23
        Me.LabelX8.Text = "Item Categories"
        '
        'PanelTaxes
        '
        Me.PanelTaxes.BackColor = System.Drawing.Color.White
        Me.PanelTaxes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelTaxes.Controls.Add(Me.txtSecTaxPercentage)
        Me.PanelTaxes.Controls.Add(Me.LblSecTax2)
        Me.PanelTaxes.Controls.Add(Me.txtSecTaxName)
        Me.PanelTaxes.Controls.Add(Me.LblSecTax1)
        Me.PanelTaxes.Controls.Add(Me.chkApplySecTax)
        Me.PanelTaxes.Controls.Add(Me.chkEnableSecTax)
        Me.PanelTaxes.Controls.Add(Me.PictureBox5)
        Me.PanelTaxes.Controls.Add(Me.LabelX9)
        Me.PanelTaxes.Controls.Add(Me.ListTaxes)
        Me.PanelTaxes.Controls.Add(Me.btnDeleteTax)
        Me.PanelTaxes.Controls.Add(Me.btnEditTax)
        Me.PanelTaxes.Controls.Add(Me.btnNewTax)
        Me.PanelTaxes.Controls.Add(Me.LabelX10)
        Me.PanelTaxes.Location = New System.Drawing.Point(190, 74)
        Me.PanelTaxes.Name = "PanelTaxes"
        Me.PanelTaxes.Size = New System.Drawing.Size(456, 279)
        Me.PanelTaxes.TabIndex = 31
        Me.PanelTaxes.Visible = False
        '
        'txtSecTaxPercentage
        '
        Me.txtSecTaxPercentage.Border.Class = "TextBoxBorder"
        Me.txtSecTaxPercentage.Enabled = False
        Me.txtSecTaxPercentage.Location = New System.Drawing.Point(298, 252)
        Me.txtSecTaxPercentage.Name = "txtSecTaxPercentage"
        Me.txtSecTaxPercentage.Size = New System.Drawing.Size(59, 20)
        Me.txtSecTaxPercentage.TabIndex = 36
        Me.txtSecTaxPercentage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblSecTax2
        '
        Me.LblSecTax2.Enabled = False
        Me.LblSecTax2.Location = New System.Drawing.Point(297, 231)
        Me.LblSecTax2.Name = "LblSecTax2"
        Me.LblSecTax2.Size = New System.Drawing.Size(60, 23)
        Me.LblSecTax2.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.LblSecTax2.TabIndex = 35
        Me.LblSecTax2.Text = "Percent :"
        '
        'txtSecTaxName
        '
        Me.txtSecTaxName.Border.Class = "TextBoxBorder"
        Me.txtSecTaxName.Enabled = False
        Me.txtSecTaxName.Location = New System.Drawing.Point(146, 252)
        Me.txtSecTaxName.Name = "txtSecTaxName"
        Me.txtSecTaxName.Size = New System.Drawing.Size(135, 20)
        Me.txtSecTaxName.TabIndex = 34
        '
        'LblSecTax1
        '
        Me.LblSecTax1.Enabled = False
        Me.LblSecTax1.Location = New System.Drawing.Point(145, 231)
        Me.LblSecTax1.Name = "LblSecTax1"
        Me.LblSecTax1.Size = New System.Drawing.Size(136, 23)
        Me.LblSecTax1.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.LblSecTax1.TabIndex = 33
        Me.LblSecTax1.Text = "Second Sales Tax Name :"
        '
        'chkApplySecTax
        '
        Me.chkApplySecTax.CheckValue = "0"
        Me.chkApplySecTax.CheckValueChecked = "1"
        Me.chkApplySecTax.CheckValueUnchecked = "0"
        Me.chkApplySecTax.Enabled = False
        Me.chkApplySecTax.Location = New System.Drawing.Point(125, 206)
        Me.chkApplySecTax.Name = "chkApplySecTax"
        Me.chkApplySecTax.Size = New System.Drawing.Size(146, 23)
        Me.chkApplySecTax.TabIndex = 32
        Me.chkApplySecTax.Text = "Apply Secondary Tax"
        '
        'chkEnableSecTax
        '
        Me.chkEnableSecTax.CheckValue = "0"
        Me.chkEnableSecTax.CheckValueChecked = "1"
        Me.chkEnableSecTax.CheckValueUnchecked = "0"
        Me.chkEnableSecTax.Location = New System.Drawing.Point(106, 183)
        Me.chkEnableSecTax.Name = "chkEnableSecTax"
        Me.chkEnableSecTax.Size = New System.Drawing.Size(146, 23)
        Me.chkEnableSecTax.TabIndex = 31
        Me.chkEnableSecTax.Text = "Enable Secondary Tax"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.Location = New System.Drawing.Point(14, 8)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(42, 41)
        Me.PictureBox5.TabIndex = 30
        Me.PictureBox5.TabStop = False
        '
        'LabelX9
        '
        Me.LabelX9.Location = New System.Drawing.Point(62, 26)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(385, 23)
        Me.LabelX9.TabIndex = 29
        Me.LabelX9.Text = "Setup the different taxes which are used in your country"
        '
        'ListTaxes
        '
        '
        '
        '
        Me.ListTaxes.Border.Class = "ListViewBorder"
        Me.ListTaxes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.ListTaxes.FullRowSelect = True
        Me.ListTaxes.Location = New System.Drawing.Point(106, 58)
        Me.ListTaxes.MultiSelect = False
        Me.ListTaxes.Name = "ListTaxes"
        Me.ListTaxes.Size = New System.Drawing.Size(341, 122)
        Me.ListTaxes.TabIndex = 27
        Me.ListTaxes.UseCompatibleStateImageBehavior = False
        Me.ListTaxes.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Name"
        Me.ColumnHeader4.Width = 251
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Percentage"
        Me.ColumnHeader5.Width = 85
        '
        'btnDeleteTax
        '
        Me.btnDeleteTax.Enabled = False
        Me.btnDeleteTax.Image = CType(resources.GetObject("btnDeleteTax.Image"), System.Drawing.Image)
        Me.btnDeleteTax.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteTax.Location = New System.Drawing.Point(10, 131)
        Me.btnDeleteTax.Name = "btnDeleteTax"
        Me.btnDeleteTax.Size = New System.Drawing.Size(90, 29)
        Me.btnDeleteTax.TabIndex = 26
        Me.btnDeleteTax.Text = "Delete"
        Me.btnDeleteTax.UseVisualStyleBackColor = True
        '
        'btnEditTax
        '
        Me.btnEditTax.Enabled = False
        Me.btnEditTax.Image = CType(resources.GetObject("btnEditTax.Image"), System.Drawing.Image)
        Me.btnEditTax.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditTax.Location = New System.Drawing.Point(10, 95)
        Me.btnEditTax.Name = "btnEditTax"
        Me.btnEditTax.Size = New System.Drawing.Size(90, 29)
        Me.btnEditTax.TabIndex = 25
        Me.btnEditTax.Text = "Update"
        Me.btnEditTax.UseVisualStyleBackColor = True
        '
        'btnNewTax
        '
        Me.btnNewTax.Image = CType(resources.GetObject("btnNewTax.Image"), System.Drawing.Image)
        Me.btnNewTax.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewTax.Location = New System.Drawing.Point(10, 60)
        Me.btnNewTax.Name = "btnNewTax"
        Me.btnNewTax.Size = New System.Drawing.Size(90, 29)
        Me.btnNewTax.TabIndex = 24
        Me.btnNewTax.Text = "Add New"
        Me.btnNewTax.UseVisualStyleBackColor = True
        '
        'LabelX10
        '
        Me.LabelX10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(62, 6)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(192, 23)
        Me.LabelX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.LabelX10.TabIndex = 23
        Me.LabelX10.Text = "Taxes"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(463, 362)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel2.TabIndex = 86
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(94, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(85, 28)
        Me.Cancel_Button.TabIndex = 9
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(85, 28)
        Me.OK_Button.TabIndex = 8
        Me.OK_Button.Text = "Save"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'PanelCompanyInfo
        '
        Me.PanelCompanyInfo.BackColor = System.Drawing.Color.White
        Me.PanelCompanyInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCompanyInfo.Controls.Add(Me.lnkChangeLogo)
        Me.PanelCompanyInfo.Controls.Add(Me.picLogo)
        Me.PanelCompanyInfo.Controls.Add(Me.LabelX1)
        Me.PanelCompanyInfo.Controls.Add(Me.txtBusinessName)
        Me.PanelCompanyInfo.Controls.Add(Me.LabelX19)
        Me.PanelCompanyInfo.Controls.Add(Me.txtFax)
        Me.PanelCompanyInfo.Controls.Add(Me.LabelX12)
        Me.PanelCompanyInfo.Controls.Add(Me.txtPhone)
        Me.PanelCompanyInfo.Controls.Add(Me.LabelX11)
        Me.PanelCompanyInfo.Controls.Add(Me.txtZIP)
        Me.PanelCompanyInfo.Controls.Add(Me.LabelX13)
        Me.PanelCompanyInfo.Controls.Add(Me.txtCountry)
        Me.PanelCompanyInfo.Controls.Add(Me.LabelX14)
        Me.PanelCompanyInfo.Controls.Add(Me.txtState)
        Me.PanelCompanyInfo.Controls.Add(Me.LabelX15)
        Me.PanelCompanyInfo.Controls.Add(Me.txtCity)
        Me.PanelCompanyInfo.Controls.Add(Me.LabelX16)
        Me.PanelCompanyInfo.Controls.Add(Me.txtAddress2)
        Me.PanelCompanyInfo.Controls.Add(Me.LabelX17)
        Me.PanelCompanyInfo.Controls.Add(Me.txtAddress1)
        Me.PanelCompanyInfo.Controls.Add(Me.LabelX18)
        Me.PanelCompanyInfo.Controls.Add(Me.LabelX2)
        Me.PanelCompanyInfo.Controls.Add(Me.ReflectionImage2)
        Me.PanelCompanyInfo.Location = New System.Drawing.Point(190, 74)
        Me.PanelCompanyInfo.Name = "PanelCompanyInfo"
        Me.PanelCompanyInfo.Size = New System.Drawing.Size(456, 279)
        Me.PanelCompanyInfo.TabIndex = 87
        Me.PanelCompanyInfo.Visible = False
        '
        'lnkChangeLogo
        '
        Me.lnkChangeLogo.AutoSize = True
        Me.lnkChangeLogo.Location = New System.Drawing.Point(363, 145)
        Me.lnkChangeLogo.Name = "lnkChangeLogo"
        Me.lnkChangeLogo.Size = New System.Drawing.Size(67, 13)
        Me.lnkChangeLogo.TabIndex = 63
        Me.lnkChangeLogo.TabStop = True
        Me.lnkChangeLogo.Text = "Change logo"
        '
        'picLogo
        '
        Me.picLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLogo.Location = New System.Drawing.Point(347, 58)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(100, 79)
        Me.picLogo.TabIndex = 62
        Me.picLogo.TabStop = False
        '
        'LabelX1
        '
        Me.LabelX1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(345, 33)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(100, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.LabelX1.TabIndex = 61
        Me.LabelX1.Text = "Company Logo"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtBusinessName
        '
        Me.txtBusinessName.Border.Class = "TextBoxBorder"
        Me.txtBusinessName.Location = New System.Drawing.Point(163, 40)
        Me.txtBusinessName.Name = "txtBusinessName"
        Me.txtBusinessName.Size = New System.Drawing.Size(176, 20)
        Me.txtBusinessName.TabIndex = 60
        '
        'LabelX19
        '
        Me.LabelX19.AutoSize = True
        Me.LabelX19.Location = New System.Drawing.Point(71, 43)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(81, 15)
        Me.LabelX19.TabIndex = 59
        Me.LabelX19.Text = "Business Name :"
        '
        'txtFax
        '
        Me.txtFax.Border.Class = "TextBoxBorder"
        Me.txtFax.Location = New System.Drawing.Point(163, 247)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(284, 20)
        Me.txtFax.TabIndex = 58
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        Me.LabelX12.Location = New System.Drawing.Point(127, 250)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(26, 15)
        Me.LabelX12.TabIndex = 57
        Me.LabelX12.Text = "Fax :"
        '
        'txtPhone
        '
        Me.txtPhone.Border.Class = "TextBoxBorder"
        Me.txtPhone.Location = New System.Drawing.Point(163, 221)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(284, 20)
        Me.txtPhone.TabIndex = 56
        '
        'LabelX11
        '
        Me.LabelX11.AutoSize = True
        Me.LabelX11.Location = New System.Drawing.Point(114, 224)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(39, 15)
        Me.LabelX11.TabIndex = 55
        Me.LabelX11.Text = "Phone :"
        '
        'txtZIP
        '
        Me.txtZIP.Border.Class = "TextBoxBorder"
        Me.txtZIP.Location = New System.Drawing.Point(163, 195)
        Me.txtZIP.Name = "txtZIP"
        Me.txtZIP.Size = New System.Drawing.Size(284, 20)
        Me.txtZIP.TabIndex = 54
        '
        'LabelX13
        '
        Me.LabelX13.AutoSize = True
        Me.LabelX13.Location = New System.Drawing.Point(66, 198)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(85, 15)
        Me.LabelX13.TabIndex = 53
        Me.LabelX13.Text = "ZIP/Postal Code :"
        '
        'txtCountry
        '
        Me.txtCountry.Border.Class = "TextBoxBorder"
        Me.txtCountry.Location = New System.Drawing.Point(163, 169)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(284, 20)
        Me.txtCountry.TabIndex = 52
        '
        'LabelX14
        '
        Me.LabelX14.AutoSize = True
        Me.LabelX14.Location = New System.Drawing.Point(106, 172)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(46, 15)
        Me.LabelX14.TabIndex = 51
        Me.LabelX14.Text = "Country :"
        '
        'txtState
        '
        Me.txtState.Border.Class = "TextBoxBorder"
        Me.txtState.Location = New System.Drawing.Point(163, 143)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(179, 20)
        Me.txtState.TabIndex = 50
        '
        'LabelX15
        '
        Me.LabelX15.AutoSize = True
        Me.LabelX15.Location = New System.Drawing.Point(119, 146)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(34, 15)
        Me.LabelX15.TabIndex = 49
        Me.LabelX15.Text = "State :"
        '
        'txtCity
        '
        Me.txtCity.Border.Class = "TextBoxBorder"
        Me.txtCity.Location = New System.Drawing.Point(163, 117)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(179, 20)
        Me.txtCity.TabIndex = 48
        '
        'LabelX16
        '
        Me.LabelX16.AutoSize = True
        Me.LabelX16.Location = New System.Drawing.Point(125, 120)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(27, 15)
        Me.LabelX16.TabIndex = 47
        Me.LabelX16.Text = "City :"
        '
        'txtAddress2
        '
        Me.txtAddress2.Border.Class = "TextBoxBorder"
        Me.txtAddress2.Location = New System.Drawing.Point(163, 91)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(178, 20)
        Me.txtAddress2.TabIndex = 46
        '
        'LabelX17
        '
        Me.LabelX17.AutoSize = True
        Me.LabelX17.Location = New System.Drawing.Point(96, 94)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(56, 15)
        Me.LabelX17.TabIndex = 45
        Me.LabelX17.Text = "Address 2 :"
        '
        'txtAddress1
        '
        Me.txtAddress1.Border.Class = "TextBoxBorder"
        Me.txtAddress1.Location = New System.Drawing.Point(163, 65)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(178, 20)
        Me.txtAddress1.TabIndex = 44
        '
        'LabelX18
        '
        Me.LabelX18.AutoSize = True
        Me.LabelX18.Location = New System.Drawing.Point(96, 68)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(56, 15)
        Me.LabelX18.TabIndex = 43
        Me.LabelX18.Text = "Address 1 :"
        '
        'LabelX2
        '
        Me.LabelX2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(67, 11)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(373, 23)
        Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.LabelX2.TabIndex = 28
        Me.LabelX2.Text = "Company Details"
        '
        'ReflectionImage2
        '
        Me.ReflectionImage2.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage2.Image = CType(resources.GetObject("ReflectionImage2.Image"), System.Drawing.Image)
        Me.ReflectionImage2.Location = New System.Drawing.Point(3, 6)
        Me.ReflectionImage2.Name = "ReflectionImage2"
        Me.ReflectionImage2.Size = New System.Drawing.Size(65, 76)
        Me.ReflectionImage2.TabIndex = 22
        '
        'PanelTop
        '
        Me.PanelTop.BackgroundImage = CType(resources.GetObject("PanelTop.BackgroundImage"), System.Drawing.Image)
        Me.PanelTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTop.Controls.Add(Me.ReflectionImage3)
        Me.PanelTop.Controls.Add(Me.LblDescription)
        Me.PanelTop.Controls.Add(Me.LblTitle)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(655, 68)
        Me.PanelTop.TabIndex = 194
        '
        'ReflectionImage3
        '
        Me.ReflectionImage3.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionImage3.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage3.Image = CType(resources.GetObject("ReflectionImage3.Image"), System.Drawing.Image)
        Me.ReflectionImage3.Location = New System.Drawing.Point(3, 8)
        Me.ReflectionImage3.Name = "ReflectionImage3"
        Me.ReflectionImage3.ReflectionEnabled = False
        Me.ReflectionImage3.Size = New System.Drawing.Size(54, 58)
        Me.ReflectionImage3.TabIndex = 172
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Location = New System.Drawing.Point(58, 33)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(280, 13)
        Me.LblDescription.TabIndex = 2
        Me.LblDescription.Text = "Update preferences, warehouses, categories and taxes."
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(58, 10)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(203, 23)
        Me.LblTitle.TabIndex = 91
        Me.LblTitle.Text = "Preferences"
        '
        'PanelStyle
        '
        Me.PanelStyle.BackColor = System.Drawing.Color.White
        Me.PanelStyle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelStyle.Controls.Add(Me.chkStyleOffice2007)
        Me.PanelStyle.Controls.Add(Me.chkStyleOffice2003)
        Me.PanelStyle.Controls.Add(Me.picStyle2007)
        Me.PanelStyle.Controls.Add(Me.picStyle2003)
        Me.PanelStyle.Controls.Add(Me.LabelX23)
        Me.PanelStyle.Controls.Add(Me.LabelX30)
        Me.PanelStyle.Controls.Add(Me.ReflectionImage4)
        Me.PanelStyle.Location = New System.Drawing.Point(190, 74)
        Me.PanelStyle.Name = "PanelStyle"
        Me.PanelStyle.Size = New System.Drawing.Size(456, 279)
        Me.PanelStyle.TabIndex = 195
        Me.PanelStyle.Visible = False
        '
        'chkStyleOffice2007
        '
        Me.chkStyleOffice2007.AutoSize = True
        Me.chkStyleOffice2007.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkStyleOffice2007.CheckValue = "0"
        Me.chkStyleOffice2007.CheckValueChecked = "1"
        Me.chkStyleOffice2007.CheckValueUnchecked = "0"
        Me.chkStyleOffice2007.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkStyleOffice2007.Location = New System.Drawing.Point(257, 60)
        Me.chkStyleOffice2007.Name = "chkStyleOffice2007"
        Me.chkStyleOffice2007.Size = New System.Drawing.Size(68, 15)
        Me.chkStyleOffice2007.TabIndex = 2
        Me.chkStyleOffice2007.Text = "Light Blue"
        '
        'chkStyleOffice2003
        '
        Me.chkStyleOffice2003.AutoSize = True
        Me.chkStyleOffice2003.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkStyleOffice2003.Checked = True
        Me.chkStyleOffice2003.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStyleOffice2003.CheckValue = "1"
        Me.chkStyleOffice2003.CheckValueChecked = "1"
        Me.chkStyleOffice2003.CheckValueUnchecked = "0"
        Me.chkStyleOffice2003.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkStyleOffice2003.Location = New System.Drawing.Point(68, 60)
        Me.chkStyleOffice2003.Name = "chkStyleOffice2003"
        Me.chkStyleOffice2003.Size = New System.Drawing.Size(55, 15)
        Me.chkStyleOffice2003.TabIndex = 1
        Me.chkStyleOffice2003.Text = "Default"
        '
        'picStyle2007
        '
        Me.picStyle2007.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.picStyle2007.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picStyle2007.Image = CType(resources.GetObject("picStyle2007.Image"), System.Drawing.Image)
        Me.picStyle2007.Location = New System.Drawing.Point(258, 82)
        Me.picStyle2007.Name = "picStyle2007"
        Me.picStyle2007.Size = New System.Drawing.Size(149, 193)
        Me.picStyle2007.TabIndex = 34
        '
        'picStyle2003
        '
        Me.picStyle2003.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.picStyle2003.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picStyle2003.Image = CType(resources.GetObject("picStyle2003.Image"), System.Drawing.Image)
        Me.picStyle2003.Location = New System.Drawing.Point(69, 82)
        Me.picStyle2003.Name = "picStyle2003"
        Me.picStyle2003.Size = New System.Drawing.Size(149, 193)
        Me.picStyle2003.TabIndex = 33
        '
        'LabelX23
        '
        Me.LabelX23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX23.Location = New System.Drawing.Point(67, 33)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(373, 23)
        Me.LabelX23.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.LabelX23.TabIndex = 32
        Me.LabelX23.Text = "Choose application style..."
        '
        'LabelX30
        '
        Me.LabelX30.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX30.Location = New System.Drawing.Point(67, 11)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(373, 23)
        Me.LabelX30.TabIndex = 28
        Me.LabelX30.Text = "Style"
        '
        'ReflectionImage4
        '
        Me.ReflectionImage4.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage4.Image = CType(resources.GetObject("ReflectionImage4.Image"), System.Drawing.Image)
        Me.ReflectionImage4.Location = New System.Drawing.Point(3, 6)
        Me.ReflectionImage4.Name = "ReflectionImage4"
        Me.ReflectionImage4.Size = New System.Drawing.Size(65, 76)
        Me.ReflectionImage4.TabIndex = 0
        '
        'PanelDepartments
        '
        Me.PanelDepartments.BackColor = System.Drawing.Color.White
        Me.PanelDepartments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelDepartments.Controls.Add(Me.LabelX20)
        Me.PanelDepartments.Controls.Add(Me.ListDepartments)
        Me.PanelDepartments.Controls.Add(Me.btnDeleteDepartment)
        Me.PanelDepartments.Controls.Add(Me.btnUpdateDepartment)
        Me.PanelDepartments.Controls.Add(Me.btnNewDepartment)
        Me.PanelDepartments.Controls.Add(Me.LabelX21)
        Me.PanelDepartments.Location = New System.Drawing.Point(190, 74)
        Me.PanelDepartments.Name = "PanelDepartments"
        Me.PanelDepartments.Size = New System.Drawing.Size(456, 279)
        Me.PanelDepartments.TabIndex = 196
        Me.PanelDepartments.Visible = False
        '
        'LabelX20
        '
        Me.LabelX20.Location = New System.Drawing.Point(10, 26)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(437, 23)
        Me.LabelX20.TabIndex = 29
        Me.LabelX20.Text = "Configure employee departments"
        '
        'ListDepartments
        '
        '
        '
        '
        Me.ListDepartments.Border.Class = "ListViewBorder"
        Me.ListDepartments.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6})
        Me.ListDepartments.FullRowSelect = True
        Me.ListDepartments.Location = New System.Drawing.Point(106, 58)
        Me.ListDepartments.MultiSelect = False
        Me.ListDepartments.Name = "ListDepartments"
        Me.ListDepartments.Size = New System.Drawing.Size(341, 214)
        Me.ListDepartments.TabIndex = 27
        Me.ListDepartments.UseCompatibleStateImageBehavior = False
        Me.ListDepartments.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Department name"
        Me.ColumnHeader6.Width = 336
        '
        'btnDeleteDepartment
        '
        Me.btnDeleteDepartment.Enabled = False
        Me.btnDeleteDepartment.Image = CType(resources.GetObject("btnDeleteDepartment.Image"), System.Drawing.Image)
        Me.btnDeleteDepartment.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteDepartment.Location = New System.Drawing.Point(10, 131)
        Me.btnDeleteDepartment.Name = "btnDeleteDepartment"
        Me.btnDeleteDepartment.Size = New System.Drawing.Size(90, 29)
        Me.btnDeleteDepartment.TabIndex = 26
        Me.btnDeleteDepartment.Text = "Delete"
        Me.btnDeleteDepartment.UseVisualStyleBackColor = True
        '
        'btnUpdateDepartment
        '
        Me.btnUpdateDepartment.Enabled = False
        Me.btnUpdateDepartment.Image = CType(resources.GetObject("btnUpdateDepartment.Image"), System.Drawing.Image)
        Me.btnUpdateDepartment.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateDepartment.Location = New System.Drawing.Point(10, 95)
        Me.btnUpdateDepartment.Name = "btnUpdateDepartment"
        Me.btnUpdateDepartment.Size = New System.Drawing.Size(90, 29)
        Me.btnUpdateDepartment.TabIndex = 25
        Me.btnUpdateDepartment.Text = "Update"
        Me.btnUpdateDepartment.UseVisualStyleBackColor = True
        '
        'btnNewDepartment
        '
        Me.btnNewDepartment.Image = CType(resources.GetObject("btnNewDepartment.Image"), System.Drawing.Image)
        Me.btnNewDepartment.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewDepartment.Location = New System.Drawing.Point(10, 60)
        Me.btnNewDepartment.Name = "btnNewDepartment"
        Me.btnNewDepartment.Size = New System.Drawing.Size(90, 29)
        Me.btnNewDepartment.TabIndex = 24
        Me.btnNewDepartment.Text = "Add New"
        Me.btnNewDepartment.UseVisualStyleBackColor = True
        '
        'LabelX21
        '
        Me.LabelX21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX21.Location = New System.Drawing.Point(10, 6)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(192, 23)
        Me.LabelX21.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.LabelX21.TabIndex = 23
        Me.LabelX21.Text = "Departments"
        '
        'PanelCustomFields
        '
        Me.PanelCustomFields.BackColor = System.Drawing.Color.White
        Me.PanelCustomFields.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCustomFields.Controls.Add(Me.ReflectionImage5)
        Me.PanelCustomFields.Controls.Add(Me.chkShowCustomField4)
        Me.PanelCustomFields.Controls.Add(Me.txtCustomField4)
        Me.PanelCustomFields.Controls.Add(Me.chkShowCustomField3)
        Me.PanelCustomFields.Controls.Add(Me.txtCustomField3)
        Me.PanelCustomFields.Controls.Add(Me.chkShowCustomField2)
        Me.PanelCustomFields.Controls.Add(Me.txtCustomField2)
        Me.PanelCustomFields.Controls.Add(Me.chkShowCustomField1)
        Me.PanelCustomFields.Controls.Add(Me.txtCustomField1)
        Me.PanelCustomFields.Controls.Add(Me.Label1)
        Me.PanelCustomFields.Controls.Add(Me.LabelX22)
        Me.PanelCustomFields.Controls.Add(Me.LabelX24)
        Me.PanelCustomFields.Location = New System.Drawing.Point(190, 74)
        Me.PanelCustomFields.Name = "PanelCustomFields"
        Me.PanelCustomFields.Size = New System.Drawing.Size(456, 279)
        Me.PanelCustomFields.TabIndex = 0
        '
        'ReflectionImage5
        '
        Me.ReflectionImage5.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage5.Image = CType(resources.GetObject("ReflectionImage5.Image"), System.Drawing.Image)
        Me.ReflectionImage5.Location = New System.Drawing.Point(3, 9)
        Me.ReflectionImage5.Name = "ReflectionImage5"
        Me.ReflectionImage5.Size = New System.Drawing.Size(65, 76)
        Me.ReflectionImage5.TabIndex = 41
        '
        'chkShowCustomField4
        '
        Me.chkShowCustomField4.CheckValue = "0"
        Me.chkShowCustomField4.CheckValueChecked = "1"
        Me.chkShowCustomField4.CheckValueUnchecked = "0"
        Me.chkShowCustomField4.Location = New System.Drawing.Point(292, 165)
        Me.chkShowCustomField4.Name = "chkShowCustomField4"
        Me.chkShowCustomField4.Size = New System.Drawing.Size(57, 20)
        Me.chkShowCustomField4.TabIndex = 8
        Me.chkShowCustomField4.Text = "Show"
        '
        'txtCustomField4
        '
        Me.txtCustomField4.Location = New System.Drawing.Point(73, 165)
        Me.txtCustomField4.MaxLength = 50
        Me.txtCustomField4.Name = "txtCustomField4"
        Me.txtCustomField4.Size = New System.Drawing.Size(213, 20)
        Me.txtCustomField4.TabIndex = 7
        '
        'chkShowCustomField3
        '
        Me.chkShowCustomField3.CheckValue = "0"
        Me.chkShowCustomField3.CheckValueChecked = "1"
        Me.chkShowCustomField3.CheckValueUnchecked = "0"
        Me.chkShowCustomField3.Location = New System.Drawing.Point(292, 138)
        Me.chkShowCustomField3.Name = "chkShowCustomField3"
        Me.chkShowCustomField3.Size = New System.Drawing.Size(57, 20)
        Me.chkShowCustomField3.TabIndex = 6
        Me.chkShowCustomField3.Text = "Show"
        '
        'txtCustomField3
        '
        Me.txtCustomField3.Location = New System.Drawing.Point(73, 138)
        Me.txtCustomField3.MaxLength = 50
        Me.txtCustomField3.Name = "txtCustomField3"
        Me.txtCustomField3.Size = New System.Drawing.Size(213, 20)
        Me.txtCustomField3.TabIndex = 5
        '
        'chkShowCustomField2
        '
        Me.chkShowCustomField2.CheckValue = "0"
        Me.chkShowCustomField2.CheckValueChecked = "1"
        Me.chkShowCustomField2.CheckValueUnchecked = "0"
        Me.chkShowCustomField2.Location = New System.Drawing.Point(292, 111)
        Me.chkShowCustomField2.Name = "chkShowCustomField2"
        Me.chkShowCustomField2.Size = New System.Drawing.Size(57, 20)
        Me.chkShowCustomField2.TabIndex = 4
        Me.chkShowCustomField2.Text = "Show"
        '
        'txtCustomField2
        '
        Me.txtCustomField2.Location = New System.Drawing.Point(73, 111)
        Me.txtCustomField2.MaxLength = 50
        Me.txtCustomField2.Name = "txtCustomField2"
        Me.txtCustomField2.Size = New System.Drawing.Size(213, 20)
        Me.txtCustomField2.TabIndex = 3
        '
        'chkShowCustomField1
        '
        Me.chkShowCustomField1.CheckValue = "0"
        Me.chkShowCustomField1.CheckValueChecked = "1"
        Me.chkShowCustomField1.CheckValueUnchecked = "0"
        Me.chkShowCustomField1.Location = New System.Drawing.Point(292, 84)
        Me.chkShowCustomField1.Name = "chkShowCustomField1"
        Me.chkShowCustomField1.Size = New System.Drawing.Size(57, 20)
        Me.chkShowCustomField1.TabIndex = 2
        Me.chkShowCustomField1.Text = "Show"
        '
        'txtCustomField1
        '
        Me.txtCustomField1.Location = New System.Drawing.Point(73, 84)
        Me.txtCustomField1.MaxLength = 50
        Me.txtCustomField1.Name = "txtCustomField1"
        Me.txtCustomField1.Size = New System.Drawing.Size(213, 20)
        Me.txtCustomField1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(70, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(182, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Inventory Items Custom Fields"
        '
        'LabelX22
        '
        Me.LabelX22.Location = New System.Drawing.Point(69, 29)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(378, 23)
        Me.LabelX22.TabIndex = 31
        Me.LabelX22.Text = "Customize  text  fields"
        '
        'LabelX24
        '
        Me.LabelX24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX24.Location = New System.Drawing.Point(69, 9)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(192, 23)
        Me.LabelX24.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.LabelX24.TabIndex = 30
        Me.LabelX24.Text = "Custom Fields"
        '
        'DialogOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(655, 409)
        Me.Controls.Add(Me.PanelDB)
        Me.Controls.Add(Me.PanelWarehouses)
        Me.Controls.Add(Me.PanelStyle)
        Me.Controls.Add(Me.PanelCategories)
        Me.Controls.Add(Me.PanelCompanyInfo)
        Me.Controls.Add(Me.PanelCustomFields)
        Me.Controls.Add(Me.PanelDepartments)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.PanelTaxes)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.PanelPaymentMethods)
        Me.Controls.Add(Me.SideBarOptions)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preferences"
        Me.PanelDB.ResumeLayout(False)
        Me.PanelDB.PerformLayout()
        Me.PanelSQLServerConfig.ResumeLayout(False)
        Me.PanelSQLServerConfig.PerformLayout()
        Me.PanelMSAccessConfig.ResumeLayout(False)
        Me.PanelWarehouses.ResumeLayout(False)
        Me.PanelPaymentMethods.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCategories.ResumeLayout(False)
        Me.PanelTaxes.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.PanelCompanyInfo.ResumeLayout(False)
        Me.PanelCompanyInfo.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.PanelStyle.ResumeLayout(False)
        Me.PanelStyle.PerformLayout()
        Me.PanelDepartments.ResumeLayout(False)
        Me.PanelCustomFields.ResumeLayout(False)
        Me.PanelCustomFields.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
