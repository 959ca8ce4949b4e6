<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogSetup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogSetup))
        Me.panelTop = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.btnOK = New DevComponents.DotNetBar.ButtonX()
        Me.UIGroupItems = New QualeTix.GraphicalButton()
        Me.UIAccounts = New QualeTix.GraphicalButton()
        Me.UIEmployees = New QualeTix.GraphicalButton()
        Me.UIVendors = New QualeTix.GraphicalButton()
        Me.UICustomers = New QualeTix.GraphicalButton()
        Me.UIItems = New QualeTix.GraphicalButton()
        Me.UITaxes = New QualeTix.GraphicalButton()
        Me.UICategories = New QualeTix.GraphicalButton()
        Me.UIWarehouses = New QualeTix.GraphicalButton()
        Me.UIPaymentMethods = New QualeTix.GraphicalButton()
        Me.UICompanyInfo = New QualeTix.GraphicalButton()
        Me.UIDatabase = New QualeTix.GraphicalButton()
        Me.panelTop.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelTop
        '
        Me.panelTop.BackgroundImage = CType(resources.GetObject("panelTop.BackgroundImage"), System.Drawing.Image)
        Me.panelTop.Controls.Add(Me.Label1)
        Me.panelTop.Controls.Add(Me.LabelX1)
        Me.panelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTop.Location = New System.Drawing.Point(0, 0)
        Me.panelTop.Name = "panelTop"
        Me.panelTop.Size = New System.Drawing.Size(627, 74)
        Me.panelTop.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(6, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(275, 25)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "QualeTix 2011"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Gainsboro
        Me.LabelX1.Location = New System.Drawing.Point(12, 38)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(603, 23)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "Setting up the application"
        '
        'PanelMain
        '
        Me.PanelMain.BackgroundImage = CType(resources.GetObject("PanelMain.BackgroundImage"), System.Drawing.Image)
        Me.PanelMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelMain.Controls.Add(Me.btnOK)
        Me.PanelMain.Controls.Add(Me.UIGroupItems)
        Me.PanelMain.Controls.Add(Me.UIAccounts)
        Me.PanelMain.Controls.Add(Me.UIEmployees)
        Me.PanelMain.Controls.Add(Me.UIVendors)
        Me.PanelMain.Controls.Add(Me.UICustomers)
        Me.PanelMain.Controls.Add(Me.UIItems)
        Me.PanelMain.Controls.Add(Me.UITaxes)
        Me.PanelMain.Controls.Add(Me.UICategories)
        Me.PanelMain.Controls.Add(Me.UIWarehouses)
        Me.PanelMain.Controls.Add(Me.UIPaymentMethods)
        Me.PanelMain.Controls.Add(Me.UICompanyInfo)
        Me.PanelMain.Controls.Add(Me.UIDatabase)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 74)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(627, 500)
        Me.PanelMain.TabIndex = 17
        '
        'btnOK
        '
        Me.btnOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOK.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOK.Location = New System.Drawing.Point(545, 455)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(70, 33)
        Me.btnOK.TabIndex = 29
        Me.btnOK.Text = "OK"
        '
        'UIGroupItems
        '
        Me.UIGroupItems.BackColor = System.Drawing.Color.Transparent
        Me.UIGroupItems.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UIGroupItems.Description = "Setup new group items"
        Me.UIGroupItems.DescriptionFullRow = True
        Me.UIGroupItems.Location = New System.Drawing.Point(249, 340)
        Me.UIGroupItems.Name = "UIGroupItems"
        Me.UIGroupItems.Picture = CType(resources.GetObject("UIGroupItems.Picture"), System.Drawing.Image)
        Me.UIGroupItems.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.UIGroupItems.Size = New System.Drawing.Size(179, 60)
        Me.UIGroupItems.TabIndex = 28
        Me.UIGroupItems.Title = "Group Items"
        '
        'UIAccounts
        '
        Me.UIAccounts.BackColor = System.Drawing.Color.Transparent
        Me.UIAccounts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UIAccounts.Description = "Add user accounts"
        Me.UIAccounts.DescriptionFullRow = True
        Me.UIAccounts.Location = New System.Drawing.Point(249, 275)
        Me.UIAccounts.Name = "UIAccounts"
        Me.UIAccounts.Picture = CType(resources.GetObject("UIAccounts.Picture"), System.Drawing.Image)
        Me.UIAccounts.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.UIAccounts.Size = New System.Drawing.Size(179, 60)
        Me.UIAccounts.TabIndex = 27
        Me.UIAccounts.Title = "User Accounts"
        '
        'UIEmployees
        '
        Me.UIEmployees.BackColor = System.Drawing.Color.Transparent
        Me.UIEmployees.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UIEmployees.Description = "Add new employees"
        Me.UIEmployees.DescriptionFullRow = True
        Me.UIEmployees.Location = New System.Drawing.Point(249, 210)
        Me.UIEmployees.Name = "UIEmployees"
        Me.UIEmployees.Picture = CType(resources.GetObject("UIEmployees.Picture"), System.Drawing.Image)
        Me.UIEmployees.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.UIEmployees.Size = New System.Drawing.Size(179, 60)
        Me.UIEmployees.TabIndex = 26
        Me.UIEmployees.Title = "Employees"
        '
        'UIVendors
        '
        Me.UIVendors.BackColor = System.Drawing.Color.Transparent
        Me.UIVendors.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UIVendors.Description = "Add new vendors"
        Me.UIVendors.DescriptionFullRow = True
        Me.UIVendors.Location = New System.Drawing.Point(249, 145)
        Me.UIVendors.Name = "UIVendors"
        Me.UIVendors.Picture = CType(resources.GetObject("UIVendors.Picture"), System.Drawing.Image)
        Me.UIVendors.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.UIVendors.Size = New System.Drawing.Size(179, 60)
        Me.UIVendors.TabIndex = 25
        Me.UIVendors.Title = "Vendors"
        '
        'UICustomers
        '
        Me.UICustomers.BackColor = System.Drawing.Color.Transparent
        Me.UICustomers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UICustomers.Description = "Add new customers"
        Me.UICustomers.DescriptionFullRow = True
        Me.UICustomers.Location = New System.Drawing.Point(249, 80)
        Me.UICustomers.Name = "UICustomers"
        Me.UICustomers.Picture = CType(resources.GetObject("UICustomers.Picture"), System.Drawing.Image)
        Me.UICustomers.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.UICustomers.Size = New System.Drawing.Size(179, 60)
        Me.UICustomers.TabIndex = 24
        Me.UICustomers.Title = "Customers"
        '
        'UIItems
        '
        Me.UIItems.BackColor = System.Drawing.Color.Transparent
        Me.UIItems.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UIItems.Description = "Add new items"
        Me.UIItems.DescriptionFullRow = True
        Me.UIItems.Location = New System.Drawing.Point(249, 15)
        Me.UIItems.Name = "UIItems"
        Me.UIItems.Picture = CType(resources.GetObject("UIItems.Picture"), System.Drawing.Image)
        Me.UIItems.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.UIItems.Size = New System.Drawing.Size(179, 60)
        Me.UIItems.TabIndex = 23
        Me.UIItems.Title = "Items"
        '
        'UITaxes
        '
        Me.UITaxes.BackColor = System.Drawing.Color.Transparent
        Me.UITaxes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UITaxes.Description = "Setup the different taxes which are used in your country"
        Me.UITaxes.DescriptionFullRow = True
        Me.UITaxes.Location = New System.Drawing.Point(12, 340)
        Me.UITaxes.Name = "UITaxes"
        Me.UITaxes.Picture = CType(resources.GetObject("UITaxes.Picture"), System.Drawing.Image)
        Me.UITaxes.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.UITaxes.Size = New System.Drawing.Size(207, 60)
        Me.UITaxes.TabIndex = 22
        Me.UITaxes.Title = "Taxes"
        '
        'UICategories
        '
        Me.UICategories.BackColor = System.Drawing.Color.Transparent
        Me.UICategories.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UICategories.Description = "Configure item Categories and Sub-Categories"
        Me.UICategories.DescriptionFullRow = True
        Me.UICategories.Location = New System.Drawing.Point(12, 275)
        Me.UICategories.Name = "UICategories"
        Me.UICategories.Picture = CType(resources.GetObject("UICategories.Picture"), System.Drawing.Image)
        Me.UICategories.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.UICategories.Size = New System.Drawing.Size(207, 60)
        Me.UICategories.TabIndex = 21
        Me.UICategories.Title = "Item Categories"
        '
        'UIWarehouses
        '
        Me.UIWarehouses.BackColor = System.Drawing.Color.Transparent
        Me.UIWarehouses.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UIWarehouses.Description = "Configure item Warehouse and location"
        Me.UIWarehouses.DescriptionFullRow = True
        Me.UIWarehouses.Location = New System.Drawing.Point(12, 210)
        Me.UIWarehouses.Name = "UIWarehouses"
        Me.UIWarehouses.Picture = CType(resources.GetObject("UIWarehouses.Picture"), System.Drawing.Image)
        Me.UIWarehouses.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.UIWarehouses.Size = New System.Drawing.Size(207, 60)
        Me.UIWarehouses.TabIndex = 20
        Me.UIWarehouses.Title = "Item Warehouses"
        '
        'UIPaymentMethods
        '
        Me.UIPaymentMethods.BackColor = System.Drawing.Color.Transparent
        Me.UIPaymentMethods.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UIPaymentMethods.Description = "Payment methods avaiable for customers"
        Me.UIPaymentMethods.DescriptionFullRow = True
        Me.UIPaymentMethods.Location = New System.Drawing.Point(12, 145)
        Me.UIPaymentMethods.Name = "UIPaymentMethods"
        Me.UIPaymentMethods.Picture = CType(resources.GetObject("UIPaymentMethods.Picture"), System.Drawing.Image)
        Me.UIPaymentMethods.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.UIPaymentMethods.Size = New System.Drawing.Size(207, 60)
        Me.UIPaymentMethods.TabIndex = 19
        Me.UIPaymentMethods.Title = "Payment Methods"
        '
        'UICompanyInfo
        '
        Me.UICompanyInfo.BackColor = System.Drawing.Color.Transparent
        Me.UICompanyInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UICompanyInfo.Description = "Update company information"
        Me.UICompanyInfo.DescriptionFullRow = True
        Me.UICompanyInfo.Location = New System.Drawing.Point(12, 80)
        Me.UICompanyInfo.Name = "UICompanyInfo"
        Me.UICompanyInfo.Picture = CType(resources.GetObject("UICompanyInfo.Picture"), System.Drawing.Image)
        Me.UICompanyInfo.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.UICompanyInfo.Size = New System.Drawing.Size(207, 60)
        Me.UICompanyInfo.TabIndex = 18
        Me.UICompanyInfo.Title = "Company Information"
        '
        'UIDatabase
        '
        Me.UIDatabase.BackColor = System.Drawing.Color.Transparent
        Me.UIDatabase.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UIDatabase.Description = "Update database configuration"
        Me.UIDatabase.DescriptionFullRow = True
        Me.UIDatabase.Location = New System.Drawing.Point(12, 15)
        Me.UIDatabase.Name = "UIDatabase"
        Me.UIDatabase.Picture = CType(resources.GetObject("UIDatabase.Picture"), System.Drawing.Image)
        Me.UIDatabase.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.UIDatabase.Size = New System.Drawing.Size(207, 60)
        Me.UIDatabase.TabIndex = 17
        Me.UIDatabase.Title = "Database"
        '
        'DialogSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(627, 574)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.panelTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogSetup"
        Me.Opacity = 0.86
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QualeTix Setup"
        Me.panelTop.ResumeLayout(False)
        Me.panelTop.PerformLayout()
        Me.PanelMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelTop As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents UIGroupItems As QualeTix.GraphicalButton
    Friend WithEvents UIAccounts As QualeTix.GraphicalButton
    Friend WithEvents UIEmployees As QualeTix.GraphicalButton
    Friend WithEvents UIVendors As QualeTix.GraphicalButton
    Friend WithEvents UICustomers As QualeTix.GraphicalButton
    Friend WithEvents UIItems As QualeTix.GraphicalButton
    Friend WithEvents UITaxes As QualeTix.GraphicalButton
    Friend WithEvents UICategories As QualeTix.GraphicalButton
    Friend WithEvents UIWarehouses As QualeTix.GraphicalButton
    Friend WithEvents UIPaymentMethods As QualeTix.GraphicalButton
    Friend WithEvents UICompanyInfo As QualeTix.GraphicalButton
    Friend WithEvents UIDatabase As QualeTix.GraphicalButton
    Friend WithEvents btnOK As DevComponents.DotNetBar.ButtonX
End Class
