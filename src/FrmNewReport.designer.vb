<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNewReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNewReport))
        Me.TimerProgress = New System.Windows.Forms.Timer(Me.components)
        Me.PanelMain = New System.Windows.Forms.Panel
        Me.PanelReports = New System.Windows.Forms.Panel
        Me.RepMostActiveEmployees = New QualeTix.GraphicalButton
        Me.RepMostActiveCustomers = New QualeTix.GraphicalButton
        Me.RepUnsoldItems = New QualeTix.GraphicalButton
        Me.RepLowestSoldItems = New QualeTix.GraphicalButton
        Me.RepTopPaidInvoices = New QualeTix.GraphicalButton
        Me.RepMostSoldItems = New QualeTix.GraphicalButton
        Me.RepEmployeesInfo = New QualeTix.GraphicalButton
        Me.RepEmployeeActivity = New QualeTix.GraphicalButton
        Me.RepEmployeeSales = New QualeTix.GraphicalButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.RepSalesInv = New QualeTix.GraphicalButton
        Me.ReportVendorItem = New QualeTix.GraphicalButton
        Me.ReportCustomerSales = New QualeTix.GraphicalButton
        Me.RepItemsProfit = New QualeTix.GraphicalButton
        Me.RepInvoicesProfit = New QualeTix.GraphicalButton
        Me.RepStockLevel = New QualeTix.GraphicalButton
        Me.RepItemsExpiration = New QualeTix.GraphicalButton
        Me.ReportCustomerStatement = New QualeTix.GraphicalButton
        Me.RepItemSales = New QualeTix.GraphicalButton
        Me.PanelCharts = New System.Windows.Forms.Panel
        Me.ChartDailySales = New QualeTix.GraphicalButton
        Me.ChartMonthlyProfit = New QualeTix.GraphicalButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.ChartMonthlyCosts = New QualeTix.GraphicalButton
        Me.ChartMonthlySales = New QualeTix.GraphicalButton
        Me.ChartDailyProfit = New QualeTix.GraphicalButton
        Me.ChartMostPaidInvoices = New QualeTix.GraphicalButton
        Me.ChartDailyCosts = New QualeTix.GraphicalButton
        Me.ChartMostActiveCustomers = New QualeTix.GraphicalButton
        Me.ChartLowestSoldItems = New QualeTix.GraphicalButton
        Me.ChartMostActiveWarehouses = New QualeTix.GraphicalButton
        Me.ChartMostSoldItems = New QualeTix.GraphicalButton
        Me.ChartEmployeesSales = New QualeTix.GraphicalButton
        Me.picSelected = New System.Windows.Forms.PictureBox
        Me.lnkCharts = New System.Windows.Forms.LinkLabel
        Me.picCharts = New System.Windows.Forms.PictureBox
        Me.lnkReports = New System.Windows.Forms.LinkLabel
        Me.PanelInProgress = New System.Windows.Forms.Panel
        Me.PicProgress = New System.Windows.Forms.PictureBox
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.picUnselected = New System.Windows.Forms.PictureBox
        Me.LblTitle = New DevComponents.DotNetBar.LabelX
        Me.picReports = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SplashImage = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.PanelMain.SuspendLayout()
        Me.PanelReports.SuspendLayout()
        Me.PanelCharts.SuspendLayout()
        CType(Me.picSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCharts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInProgress.SuspendLayout()
        CType(Me.PicProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUnselected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picReports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelMain
        '
        Me.PanelMain.BackgroundImage = CType(resources.GetObject("PanelMain.BackgroundImage"), System.Drawing.Image)
        Me.PanelMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelMain.Controls.Add(Me.PanelCharts)
        Me.PanelMain.Controls.Add(Me.PanelReports)
        Me.PanelMain.Controls.Add(Me.picSelected)
        Me.PanelMain.Controls.Add(Me.lnkCharts)
        Me.PanelMain.Controls.Add(Me.picCharts)
        Me.PanelMain.Controls.Add(Me.lnkReports)
        Me.PanelMain.Controls.Add(Me.PanelInProgress)
        Me.PanelMain.Controls.Add(Me.picUnselected)
        Me.PanelMain.Controls.Add(Me.LblTitle)
        Me.PanelMain.Controls.Add(Me.picReports)
        Me.PanelMain.Controls.Add(Me.Label1)
        Me.PanelMain.Controls.Add(Me.SplashImage)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(758, 507)
        Me.PanelMain.TabIndex = 0
        '
        'PanelReports
        '
        Me.PanelReports.Controls.Add(Me.RepMostActiveEmployees)
        Me.PanelReports.Controls.Add(Me.RepMostActiveCustomers)
        Me.PanelReports.Controls.Add(Me.RepUnsoldItems)
        Me.PanelReports.Controls.Add(Me.RepLowestSoldItems)
        Me.PanelReports.Controls.Add(Me.RepTopPaidInvoices)
        Me.PanelReports.Controls.Add(Me.RepMostSoldItems)
        Me.PanelReports.Controls.Add(Me.RepEmployeesInfo)
        Me.PanelReports.Controls.Add(Me.RepEmployeeActivity)
        Me.PanelReports.Controls.Add(Me.RepEmployeeSales)
        Me.PanelReports.Controls.Add(Me.Label4)
        Me.PanelReports.Controls.Add(Me.RepSalesInv)
        Me.PanelReports.Controls.Add(Me.ReportVendorItem)
        Me.PanelReports.Controls.Add(Me.ReportCustomerSales)
        Me.PanelReports.Controls.Add(Me.RepItemsProfit)
        Me.PanelReports.Controls.Add(Me.RepInvoicesProfit)
        Me.PanelReports.Controls.Add(Me.RepStockLevel)
        Me.PanelReports.Controls.Add(Me.RepItemsExpiration)
        Me.PanelReports.Controls.Add(Me.ReportCustomerStatement)
        Me.PanelReports.Controls.Add(Me.RepItemSales)
        Me.PanelReports.Location = New System.Drawing.Point(151, 94)
        Me.PanelReports.Name = "PanelReports"
        Me.PanelReports.Size = New System.Drawing.Size(603, 411)
        Me.PanelReports.TabIndex = 100
        '
        'RepMostActiveEmployees
        '
        Me.RepMostActiveEmployees.BackColor = System.Drawing.Color.Transparent
        Me.RepMostActiveEmployees.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepMostActiveEmployees.Description = "Show most active employees"
        Me.RepMostActiveEmployees.DescriptionFullRow = False
        Me.RepMostActiveEmployees.Location = New System.Drawing.Point(399, 340)
        Me.RepMostActiveEmployees.Name = "RepMostActiveEmployees"
        Me.RepMostActiveEmployees.Picture = CType(resources.GetObject("RepMostActiveEmployees.Picture"), System.Drawing.Image)
        Me.RepMostActiveEmployees.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepMostActiveEmployees.Size = New System.Drawing.Size(190, 58)
        Me.RepMostActiveEmployees.TabIndex = 119
        Me.RepMostActiveEmployees.Title = "Most Active Employees"
        '
        'RepMostActiveCustomers
        '
        Me.RepMostActiveCustomers.BackColor = System.Drawing.Color.Transparent
        Me.RepMostActiveCustomers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepMostActiveCustomers.Description = "List of most active customers including total profit"
        Me.RepMostActiveCustomers.DescriptionFullRow = False
        Me.RepMostActiveCustomers.Location = New System.Drawing.Point(199, 340)
        Me.RepMostActiveCustomers.Name = "RepMostActiveCustomers"
        Me.RepMostActiveCustomers.Picture = CType(resources.GetObject("RepMostActiveCustomers.Picture"), System.Drawing.Image)
        Me.RepMostActiveCustomers.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepMostActiveCustomers.Size = New System.Drawing.Size(190, 58)
        Me.RepMostActiveCustomers.TabIndex = 118
        Me.RepMostActiveCustomers.Title = "Most Active Customers"
        '
        'RepUnsoldItems
        '
        Me.RepUnsoldItems.BackColor = System.Drawing.Color.Transparent
        Me.RepUnsoldItems.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepUnsoldItems.Description = "Show list of unsold items"
        Me.RepUnsoldItems.DescriptionFullRow = False
        Me.RepUnsoldItems.Location = New System.Drawing.Point(3, 340)
        Me.RepUnsoldItems.Name = "RepUnsoldItems"
        Me.RepUnsoldItems.Picture = CType(resources.GetObject("RepUnsoldItems.Picture"), System.Drawing.Image)
        Me.RepUnsoldItems.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepUnsoldItems.Size = New System.Drawing.Size(190, 58)
        Me.RepUnsoldItems.TabIndex = 117
        Me.RepUnsoldItems.Title = "Unsold Items"
        '
        'RepLowestSoldItems
        '
        Me.RepLowestSoldItems.BackColor = System.Drawing.Color.Transparent
        Me.RepLowestSoldItems.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepLowestSoldItems.Description = "Show list of lowest sold items"
        Me.RepLowestSoldItems.DescriptionFullRow = False
        Me.RepLowestSoldItems.Location = New System.Drawing.Point(199, 276)
        Me.RepLowestSoldItems.Name = "RepLowestSoldItems"
        Me.RepLowestSoldItems.Picture = CType(resources.GetObject("RepLowestSoldItems.Picture"), System.Drawing.Image)
        Me.RepLowestSoldItems.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepLowestSoldItems.Size = New System.Drawing.Size(190, 58)
        Me.RepLowestSoldItems.TabIndex = 116
        Me.RepLowestSoldItems.Title = "Lowest Sold Items"
        '
        'RepTopPaidInvoices
        '
        Me.RepTopPaidInvoices.BackColor = System.Drawing.Color.Transparent
        Me.RepTopPaidInvoices.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepTopPaidInvoices.Description = "Show list of top paid invoices"
        Me.RepTopPaidInvoices.DescriptionFullRow = False
        Me.RepTopPaidInvoices.Location = New System.Drawing.Point(399, 276)
        Me.RepTopPaidInvoices.Name = "RepTopPaidInvoices"
        Me.RepTopPaidInvoices.Picture = CType(resources.GetObject("RepTopPaidInvoices.Picture"), System.Drawing.Image)
        Me.RepTopPaidInvoices.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.RepTopPaidInvoices.Size = New System.Drawing.Size(190, 58)
        Me.RepTopPaidInvoices.TabIndex = 114
        Me.RepTopPaidInvoices.Title = "Top Paid Invoices"
        '
        'RepMostSoldItems
        '
        Me.RepMostSoldItems.BackColor = System.Drawing.Color.Transparent
        Me.RepMostSoldItems.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepMostSoldItems.Description = "Show list of most sold items"
        Me.RepMostSoldItems.DescriptionFullRow = False
        Me.RepMostSoldItems.Location = New System.Drawing.Point(6, 276)
        Me.RepMostSoldItems.Name = "RepMostSoldItems"
        Me.RepMostSoldItems.Picture = CType(resources.GetObject("RepMostSoldItems.Picture"), System.Drawing.Image)
        Me.RepMostSoldItems.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepMostSoldItems.Size = New System.Drawing.Size(187, 58)
        Me.RepMostSoldItems.TabIndex = 115
        Me.RepMostSoldItems.Title = "Most Sold Items"
        '
        'RepEmployeesInfo
        '
        Me.RepEmployeesInfo.BackColor = System.Drawing.Color.Transparent
        Me.RepEmployeesInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepEmployeesInfo.Description = "Print employees information"
        Me.RepEmployeesInfo.DescriptionFullRow = False
        Me.RepEmployeesInfo.Location = New System.Drawing.Point(399, 212)
        Me.RepEmployeesInfo.Name = "RepEmployeesInfo"
        Me.RepEmployeesInfo.Picture = CType(resources.GetObject("RepEmployeesInfo.Picture"), System.Drawing.Image)
        Me.RepEmployeesInfo.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepEmployeesInfo.Size = New System.Drawing.Size(190, 58)
        Me.RepEmployeesInfo.TabIndex = 107
        Me.RepEmployeesInfo.Title = "Employees Information"
        '
        'RepEmployeeActivity
        '
        Me.RepEmployeeActivity.BackColor = System.Drawing.Color.Transparent
        Me.RepEmployeeActivity.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepEmployeeActivity.Description = "Show employee activity"
        Me.RepEmployeeActivity.DescriptionFullRow = False
        Me.RepEmployeeActivity.Location = New System.Drawing.Point(201, 212)
        Me.RepEmployeeActivity.Name = "RepEmployeeActivity"
        Me.RepEmployeeActivity.Picture = CType(resources.GetObject("RepEmployeeActivity.Picture"), System.Drawing.Image)
        Me.RepEmployeeActivity.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepEmployeeActivity.Size = New System.Drawing.Size(190, 58)
        Me.RepEmployeeActivity.TabIndex = 106
        Me.RepEmployeeActivity.Title = "Employee  Activity"
        '
        'RepEmployeeSales
        '
        Me.RepEmployeeSales.BackColor = System.Drawing.Color.Transparent
        Me.RepEmployeeSales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepEmployeeSales.Description = "View invoices with profit issued by employee"
        Me.RepEmployeeSales.DescriptionFullRow = False
        Me.RepEmployeeSales.Location = New System.Drawing.Point(3, 212)
        Me.RepEmployeeSales.Name = "RepEmployeeSales"
        Me.RepEmployeeSales.Picture = CType(resources.GetObject("RepEmployeeSales.Picture"), System.Drawing.Image)
        Me.RepEmployeeSales.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepEmployeeSales.Size = New System.Drawing.Size(190, 58)
        Me.RepEmployeeSales.TabIndex = 105
        Me.RepEmployeeSales.Title = "Employee Sales"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "Reports"
        '
        'RepSalesInv
        '
        Me.RepSalesInv.BackColor = System.Drawing.Color.Transparent
        Me.RepSalesInv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepSalesInv.Description = "Print sales invoice"
        Me.RepSalesInv.DescriptionFullRow = False
        Me.RepSalesInv.Location = New System.Drawing.Point(3, 20)
        Me.RepSalesInv.Name = "RepSalesInv"
        Me.RepSalesInv.Picture = CType(resources.GetObject("RepSalesInv.Picture"), System.Drawing.Image)
        Me.RepSalesInv.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepSalesInv.Size = New System.Drawing.Size(190, 58)
        Me.RepSalesInv.TabIndex = 0
        Me.RepSalesInv.Title = "Sales Invoice"
        '
        'ReportVendorItem
        '
        Me.ReportVendorItem.BackColor = System.Drawing.Color.Transparent
        Me.ReportVendorItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ReportVendorItem.Description = "Show the vendors will be  used to reorder items"
        Me.ReportVendorItem.DescriptionFullRow = False
        Me.ReportVendorItem.Location = New System.Drawing.Point(399, 84)
        Me.ReportVendorItem.Name = "ReportVendorItem"
        Me.ReportVendorItem.Picture = CType(resources.GetObject("ReportVendorItem.Picture"), System.Drawing.Image)
        Me.ReportVendorItem.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.ReportVendorItem.Size = New System.Drawing.Size(190, 58)
        Me.ReportVendorItem.TabIndex = 99
        Me.ReportVendorItem.Title = "Vendor Item"
        '
        'ReportCustomerSales
        '
        Me.ReportCustomerSales.BackColor = System.Drawing.Color.Transparent
        Me.ReportCustomerSales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ReportCustomerSales.Description = "Show items purchased by a selected customer"
        Me.ReportCustomerSales.DescriptionFullRow = False
        Me.ReportCustomerSales.Location = New System.Drawing.Point(201, 20)
        Me.ReportCustomerSales.Name = "ReportCustomerSales"
        Me.ReportCustomerSales.Picture = CType(resources.GetObject("ReportCustomerSales.Picture"), System.Drawing.Image)
        Me.ReportCustomerSales.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.ReportCustomerSales.Size = New System.Drawing.Size(190, 58)
        Me.ReportCustomerSales.TabIndex = 1
        Me.ReportCustomerSales.Title = "Customer Sales"
        '
        'RepItemsProfit
        '
        Me.RepItemsProfit.BackColor = System.Drawing.Color.Transparent
        Me.RepItemsProfit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepItemsProfit.Description = "Calculate profit for sold items"
        Me.RepItemsProfit.DescriptionFullRow = False
        Me.RepItemsProfit.Location = New System.Drawing.Point(201, 84)
        Me.RepItemsProfit.Name = "RepItemsProfit"
        Me.RepItemsProfit.Picture = CType(resources.GetObject("RepItemsProfit.Picture"), System.Drawing.Image)
        Me.RepItemsProfit.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepItemsProfit.Size = New System.Drawing.Size(190, 58)
        Me.RepItemsProfit.TabIndex = 2
        Me.RepItemsProfit.Title = "Items Profit"
        '
        'RepInvoicesProfit
        '
        Me.RepInvoicesProfit.BackColor = System.Drawing.Color.Transparent
        Me.RepInvoicesProfit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepInvoicesProfit.Description = "Calculate profit for sales invoices"
        Me.RepInvoicesProfit.DescriptionFullRow = False
        Me.RepInvoicesProfit.Location = New System.Drawing.Point(3, 84)
        Me.RepInvoicesProfit.Name = "RepInvoicesProfit"
        Me.RepInvoicesProfit.Picture = CType(resources.GetObject("RepInvoicesProfit.Picture"), System.Drawing.Image)
        Me.RepInvoicesProfit.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepInvoicesProfit.Size = New System.Drawing.Size(190, 58)
        Me.RepInvoicesProfit.TabIndex = 3
        Me.RepInvoicesProfit.Title = "Invoices Profit"
        '
        'RepStockLevel
        '
        Me.RepStockLevel.BackColor = System.Drawing.Color.Transparent
        Me.RepStockLevel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepStockLevel.Description = "Show items stock levels"
        Me.RepStockLevel.DescriptionFullRow = False
        Me.RepStockLevel.Location = New System.Drawing.Point(201, 148)
        Me.RepStockLevel.Name = "RepStockLevel"
        Me.RepStockLevel.Picture = CType(resources.GetObject("RepStockLevel.Picture"), System.Drawing.Image)
        Me.RepStockLevel.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepStockLevel.Size = New System.Drawing.Size(190, 58)
        Me.RepStockLevel.TabIndex = 96
        Me.RepStockLevel.Title = "Stock Level"
        '
        'RepItemsExpiration
        '
        Me.RepItemsExpiration.BackColor = System.Drawing.Color.Transparent
        Me.RepItemsExpiration.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepItemsExpiration.Description = "Show items expiration dates"
        Me.RepItemsExpiration.DescriptionFullRow = False
        Me.RepItemsExpiration.Location = New System.Drawing.Point(399, 148)
        Me.RepItemsExpiration.Name = "RepItemsExpiration"
        Me.RepItemsExpiration.Picture = CType(resources.GetObject("RepItemsExpiration.Picture"), System.Drawing.Image)
        Me.RepItemsExpiration.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.RepItemsExpiration.Size = New System.Drawing.Size(190, 58)
        Me.RepItemsExpiration.TabIndex = 4
        Me.RepItemsExpiration.Title = "Items Expiration"
        '
        'ReportCustomerStatement
        '
        Me.ReportCustomerStatement.BackColor = System.Drawing.Color.Transparent
        Me.ReportCustomerStatement.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ReportCustomerStatement.Description = "Show invoice details for a selected customer"
        Me.ReportCustomerStatement.DescriptionFullRow = False
        Me.ReportCustomerStatement.Location = New System.Drawing.Point(399, 20)
        Me.ReportCustomerStatement.Name = "ReportCustomerStatement"
        Me.ReportCustomerStatement.Picture = CType(resources.GetObject("ReportCustomerStatement.Picture"), System.Drawing.Image)
        Me.ReportCustomerStatement.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.ReportCustomerStatement.Size = New System.Drawing.Size(190, 58)
        Me.ReportCustomerStatement.TabIndex = 5
        Me.ReportCustomerStatement.Title = "Customer Statement"
        '
        'RepItemSales
        '
        Me.RepItemSales.BackColor = System.Drawing.Color.Transparent
        Me.RepItemSales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepItemSales.Description = "Show which customers purchased a selected item"
        Me.RepItemSales.DescriptionFullRow = False
        Me.RepItemSales.Location = New System.Drawing.Point(3, 148)
        Me.RepItemSales.Name = "RepItemSales"
        Me.RepItemSales.Picture = CType(resources.GetObject("RepItemSales.Picture"), System.Drawing.Image)
        Me.RepItemSales.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepItemSales.Size = New System.Drawing.Size(190, 58)
        Me.RepItemSales.TabIndex = 7
        Me.RepItemSales.Title = "Item Sales"
        '
        'PanelCharts
        '
        Me.PanelCharts.Controls.Add(Me.ChartDailySales)
        Me.PanelCharts.Controls.Add(Me.ChartMonthlyProfit)
        Me.PanelCharts.Controls.Add(Me.Label5)
        Me.PanelCharts.Controls.Add(Me.ChartMonthlyCosts)
        Me.PanelCharts.Controls.Add(Me.ChartMonthlySales)
        Me.PanelCharts.Controls.Add(Me.ChartDailyProfit)
        Me.PanelCharts.Controls.Add(Me.ChartMostPaidInvoices)
        Me.PanelCharts.Controls.Add(Me.ChartDailyCosts)
        Me.PanelCharts.Controls.Add(Me.ChartMostActiveCustomers)
        Me.PanelCharts.Controls.Add(Me.ChartLowestSoldItems)
        Me.PanelCharts.Controls.Add(Me.ChartMostActiveWarehouses)
        Me.PanelCharts.Controls.Add(Me.ChartMostSoldItems)
        Me.PanelCharts.Controls.Add(Me.ChartEmployeesSales)
        Me.PanelCharts.Location = New System.Drawing.Point(151, 94)
        Me.PanelCharts.Name = "PanelCharts"
        Me.PanelCharts.Size = New System.Drawing.Size(603, 266)
        Me.PanelCharts.TabIndex = 101
        Me.PanelCharts.Visible = False
        '
        'ChartDailySales
        '
        Me.ChartDailySales.BackColor = System.Drawing.Color.Transparent
        Me.ChartDailySales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChartDailySales.Description = "Show daily sales"
        Me.ChartDailySales.DescriptionFullRow = False
        Me.ChartDailySales.Location = New System.Drawing.Point(5, 23)
        Me.ChartDailySales.Name = "ChartDailySales"
        Me.ChartDailySales.Picture = CType(resources.GetObject("ChartDailySales.Picture"), System.Drawing.Image)
        Me.ChartDailySales.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartDailySales.Size = New System.Drawing.Size(190, 58)
        Me.ChartDailySales.TabIndex = 104
        Me.ChartDailySales.Title = "Daily Sales"
        '
        'ChartMonthlyProfit
        '
        Me.ChartMonthlyProfit.BackColor = System.Drawing.Color.Transparent
        Me.ChartMonthlyProfit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChartMonthlyProfit.Description = "Show monthly profit"
        Me.ChartMonthlyProfit.DescriptionFullRow = False
        Me.ChartMonthlyProfit.Location = New System.Drawing.Point(398, 83)
        Me.ChartMonthlyProfit.Name = "ChartMonthlyProfit"
        Me.ChartMonthlyProfit.Picture = CType(resources.GetObject("ChartMonthlyProfit.Picture"), System.Drawing.Image)
        Me.ChartMonthlyProfit.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartMonthlyProfit.Size = New System.Drawing.Size(190, 58)
        Me.ChartMonthlyProfit.TabIndex = 6
        Me.ChartMonthlyProfit.Title = "Monthly Profit"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(2, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 98
        Me.Label5.Text = "Charts"
        '
        'ChartMonthlyCosts
        '
        Me.ChartMonthlyCosts.BackColor = System.Drawing.Color.Transparent
        Me.ChartMonthlyCosts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChartMonthlyCosts.Description = "Show monthly sales costs"
        Me.ChartMonthlyCosts.DescriptionFullRow = False
        Me.ChartMonthlyCosts.Location = New System.Drawing.Point(200, 83)
        Me.ChartMonthlyCosts.Name = "ChartMonthlyCosts"
        Me.ChartMonthlyCosts.Picture = CType(resources.GetObject("ChartMonthlyCosts.Picture"), System.Drawing.Image)
        Me.ChartMonthlyCosts.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartMonthlyCosts.Size = New System.Drawing.Size(190, 58)
        Me.ChartMonthlyCosts.TabIndex = 100
        Me.ChartMonthlyCosts.Title = "Monthly Costs"
        '
        'ChartMonthlySales
        '
        Me.ChartMonthlySales.BackColor = System.Drawing.Color.Transparent
        Me.ChartMonthlySales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChartMonthlySales.Description = "Show monthly sales"
        Me.ChartMonthlySales.DescriptionFullRow = False
        Me.ChartMonthlySales.Location = New System.Drawing.Point(5, 83)
        Me.ChartMonthlySales.Name = "ChartMonthlySales"
        Me.ChartMonthlySales.Picture = CType(resources.GetObject("ChartMonthlySales.Picture"), System.Drawing.Image)
        Me.ChartMonthlySales.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartMonthlySales.Size = New System.Drawing.Size(190, 58)
        Me.ChartMonthlySales.TabIndex = 101
        Me.ChartMonthlySales.Title = "Monthly Sales"
        '
        'ChartDailyProfit
        '
        Me.ChartDailyProfit.BackColor = System.Drawing.Color.Transparent
        Me.ChartDailyProfit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChartDailyProfit.Description = "Show daily profit"
        Me.ChartDailyProfit.DescriptionFullRow = False
        Me.ChartDailyProfit.Location = New System.Drawing.Point(398, 23)
        Me.ChartDailyProfit.Name = "ChartDailyProfit"
        Me.ChartDailyProfit.Picture = CType(resources.GetObject("ChartDailyProfit.Picture"), System.Drawing.Image)
        Me.ChartDailyProfit.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartDailyProfit.Size = New System.Drawing.Size(190, 58)
        Me.ChartDailyProfit.TabIndex = 102
        Me.ChartDailyProfit.Title = "Daily Profit"
        '
        'ChartMostPaidInvoices
        '
        Me.ChartMostPaidInvoices.BackColor = System.Drawing.Color.Transparent
        Me.ChartMostPaidInvoices.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChartMostPaidInvoices.Description = "Show top paid invoices chart"
        Me.ChartMostPaidInvoices.DescriptionFullRow = False
        Me.ChartMostPaidInvoices.Location = New System.Drawing.Point(5, 203)
        Me.ChartMostPaidInvoices.Name = "ChartMostPaidInvoices"
        Me.ChartMostPaidInvoices.Picture = CType(resources.GetObject("ChartMostPaidInvoices.Picture"), System.Drawing.Image)
        Me.ChartMostPaidInvoices.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartMostPaidInvoices.Size = New System.Drawing.Size(190, 58)
        Me.ChartMostPaidInvoices.TabIndex = 113
        Me.ChartMostPaidInvoices.Title = "Top Paid Invoices Chart"
        '
        'ChartDailyCosts
        '
        Me.ChartDailyCosts.BackColor = System.Drawing.Color.Transparent
        Me.ChartDailyCosts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChartDailyCosts.Description = "Show daily sales costs"
        Me.ChartDailyCosts.DescriptionFullRow = False
        Me.ChartDailyCosts.Location = New System.Drawing.Point(200, 23)
        Me.ChartDailyCosts.Name = "ChartDailyCosts"
        Me.ChartDailyCosts.Picture = CType(resources.GetObject("ChartDailyCosts.Picture"), System.Drawing.Image)
        Me.ChartDailyCosts.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartDailyCosts.Size = New System.Drawing.Size(190, 58)
        Me.ChartDailyCosts.TabIndex = 103
        Me.ChartDailyCosts.Title = "Daily Costs"
        '
        'ChartMostActiveCustomers
        '
        Me.ChartMostActiveCustomers.BackColor = System.Drawing.Color.Transparent
        Me.ChartMostActiveCustomers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChartMostActiveCustomers.Description = "Show most active customers chart"
        Me.ChartMostActiveCustomers.DescriptionFullRow = False
        Me.ChartMostActiveCustomers.Location = New System.Drawing.Point(200, 203)
        Me.ChartMostActiveCustomers.Name = "ChartMostActiveCustomers"
        Me.ChartMostActiveCustomers.Picture = CType(resources.GetObject("ChartMostActiveCustomers.Picture"), System.Drawing.Image)
        Me.ChartMostActiveCustomers.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartMostActiveCustomers.Size = New System.Drawing.Size(190, 58)
        Me.ChartMostActiveCustomers.TabIndex = 112
        Me.ChartMostActiveCustomers.Title = "Most Active Customers"
        '
        'ChartLowestSoldItems
        '
        Me.ChartLowestSoldItems.BackColor = System.Drawing.Color.Transparent
        Me.ChartLowestSoldItems.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChartLowestSoldItems.Description = "Show lowest sold items chart"
        Me.ChartLowestSoldItems.DescriptionFullRow = False
        Me.ChartLowestSoldItems.Location = New System.Drawing.Point(398, 143)
        Me.ChartLowestSoldItems.Name = "ChartLowestSoldItems"
        Me.ChartLowestSoldItems.Picture = CType(resources.GetObject("ChartLowestSoldItems.Picture"), System.Drawing.Image)
        Me.ChartLowestSoldItems.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartLowestSoldItems.Size = New System.Drawing.Size(190, 58)
        Me.ChartLowestSoldItems.TabIndex = 108
        Me.ChartLowestSoldItems.Title = "Lowest Sold Items"
        '
        'ChartMostActiveWarehouses
        '
        Me.ChartMostActiveWarehouses.BackColor = System.Drawing.Color.Transparent
        Me.ChartMostActiveWarehouses.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChartMostActiveWarehouses.Description = "Show most active warehouses chart"
        Me.ChartMostActiveWarehouses.DescriptionFullRow = False
        Me.ChartMostActiveWarehouses.Location = New System.Drawing.Point(398, 203)
        Me.ChartMostActiveWarehouses.Name = "ChartMostActiveWarehouses"
        Me.ChartMostActiveWarehouses.Picture = CType(resources.GetObject("ChartMostActiveWarehouses.Picture"), System.Drawing.Image)
        Me.ChartMostActiveWarehouses.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartMostActiveWarehouses.Size = New System.Drawing.Size(190, 58)
        Me.ChartMostActiveWarehouses.TabIndex = 111
        Me.ChartMostActiveWarehouses.Title = "Most Active Warehouses"
        '
        'ChartMostSoldItems
        '
        Me.ChartMostSoldItems.BackColor = System.Drawing.Color.Transparent
        Me.ChartMostSoldItems.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChartMostSoldItems.Description = "Show most sold items chart"
        Me.ChartMostSoldItems.DescriptionFullRow = False
        Me.ChartMostSoldItems.Location = New System.Drawing.Point(200, 143)
        Me.ChartMostSoldItems.Name = "ChartMostSoldItems"
        Me.ChartMostSoldItems.Picture = CType(resources.GetObject("ChartMostSoldItems.Picture"), System.Drawing.Image)
        Me.ChartMostSoldItems.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartMostSoldItems.Size = New System.Drawing.Size(190, 58)
        Me.ChartMostSoldItems.TabIndex = 109
        Me.ChartMostSoldItems.Title = "Most Sold Items"
        '
        'ChartEmployeesSales
        '
        Me.ChartEmployeesSales.BackColor = System.Drawing.Color.Transparent
        Me.ChartEmployeesSales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChartEmployeesSales.Description = "Show top employees chart depending on sales"
        Me.ChartEmployeesSales.DescriptionFullRow = False
        Me.ChartEmployeesSales.Location = New System.Drawing.Point(5, 143)
        Me.ChartEmployeesSales.Name = "ChartEmployeesSales"
        Me.ChartEmployeesSales.Picture = CType(resources.GetObject("ChartEmployeesSales.Picture"), System.Drawing.Image)
        Me.ChartEmployeesSales.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartEmployeesSales.Size = New System.Drawing.Size(190, 58)
        Me.ChartEmployeesSales.TabIndex = 110
        Me.ChartEmployeesSales.Title = "Top Employees Chart"
        '
        'picSelected
        '
        Me.picSelected.BackColor = System.Drawing.Color.Transparent
        Me.picSelected.BackgroundImage = CType(resources.GetObject("picSelected.BackgroundImage"), System.Drawing.Image)
        Me.picSelected.Location = New System.Drawing.Point(34, 483)
        Me.picSelected.Name = "picSelected"
        Me.picSelected.Size = New System.Drawing.Size(16, 16)
        Me.picSelected.TabIndex = 105
        Me.picSelected.TabStop = False
        Me.picSelected.Visible = False
        '
        'lnkCharts
        '
        Me.lnkCharts.AutoSize = True
        Me.lnkCharts.BackColor = System.Drawing.Color.Transparent
        Me.lnkCharts.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCharts.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkCharts.Location = New System.Drawing.Point(32, 179)
        Me.lnkCharts.Name = "lnkCharts"
        Me.lnkCharts.Size = New System.Drawing.Size(39, 13)
        Me.lnkCharts.TabIndex = 104
        Me.lnkCharts.TabStop = True
        Me.lnkCharts.Text = "Charts"
        Me.lnkCharts.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        '
        'picCharts
        '
        Me.picCharts.BackColor = System.Drawing.Color.Transparent
        Me.picCharts.BackgroundImage = CType(resources.GetObject("picCharts.BackgroundImage"), System.Drawing.Image)
        Me.picCharts.Location = New System.Drawing.Point(10, 178)
        Me.picCharts.Name = "picCharts"
        Me.picCharts.Size = New System.Drawing.Size(16, 16)
        Me.picCharts.TabIndex = 103
        Me.picCharts.TabStop = False
        '
        'lnkReports
        '
        Me.lnkReports.AutoSize = True
        Me.lnkReports.BackColor = System.Drawing.Color.Transparent
        Me.lnkReports.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkReports.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkReports.LinkColor = System.Drawing.Color.Blue
        Me.lnkReports.LinkVisited = True
        Me.lnkReports.Location = New System.Drawing.Point(32, 132)
        Me.lnkReports.Name = "lnkReports"
        Me.lnkReports.Size = New System.Drawing.Size(45, 13)
        Me.lnkReports.TabIndex = 102
        Me.lnkReports.TabStop = True
        Me.lnkReports.Text = "Reports"
        Me.lnkReports.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        '
        'PanelInProgress
        '
        Me.PanelInProgress.Controls.Add(Me.PicProgress)
        Me.PanelInProgress.Controls.Add(Me.LabelX2)
        Me.PanelInProgress.Controls.Add(Me.LabelX1)
        Me.PanelInProgress.Controls.Add(Me.ReflectionImage1)
        Me.PanelInProgress.Location = New System.Drawing.Point(551, 423)
        Me.PanelInProgress.Name = "PanelInProgress"
        Me.PanelInProgress.Size = New System.Drawing.Size(588, 289)
        Me.PanelInProgress.TabIndex = 95
        Me.PanelInProgress.Visible = False
        '
        'PicProgress
        '
        Me.PicProgress.Image = CType(resources.GetObject("PicProgress.Image"), System.Drawing.Image)
        Me.PicProgress.Location = New System.Drawing.Point(74, 60)
        Me.PicProgress.Name = "PicProgress"
        Me.PicProgress.Size = New System.Drawing.Size(255, 22)
        Me.PicProgress.TabIndex = 96
        Me.PicProgress.TabStop = False
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(72, 33)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(203, 23)
        Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.LabelX2.TabIndex = 93
        Me.LabelX2.Text = "Please wait..."
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(71, 13)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(203, 23)
        Me.LabelX1.TabIndex = 92
        Me.LabelX1.Text = "Generating Report"
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(4, 4)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(71, 87)
        Me.ReflectionImage1.TabIndex = 9
        '
        'picUnselected
        '
        Me.picUnselected.BackColor = System.Drawing.Color.Transparent
        Me.picUnselected.BackgroundImage = CType(resources.GetObject("picUnselected.BackgroundImage"), System.Drawing.Image)
        Me.picUnselected.Location = New System.Drawing.Point(12, 483)
        Me.picUnselected.Name = "picUnselected"
        Me.picUnselected.Size = New System.Drawing.Size(16, 16)
        Me.picUnselected.TabIndex = 94
        Me.picUnselected.TabStop = False
        Me.picUnselected.Visible = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Location = New System.Drawing.Point(79, 43)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(265, 23)
        Me.LblTitle.TabIndex = 91
        Me.LblTitle.Text = "Generate Business Reports && Charts"
        '
        'picReports
        '
        Me.picReports.BackColor = System.Drawing.Color.Transparent
        Me.picReports.BackgroundImage = CType(resources.GetObject("picReports.BackgroundImage"), System.Drawing.Image)
        Me.picReports.Location = New System.Drawing.Point(10, 131)
        Me.picReports.Name = "picReports"
        Me.picReports.Size = New System.Drawing.Size(16, 16)
        Me.picReports.TabIndex = 12
        Me.picReports.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(77, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(185, 23)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Inventory Reports"
        '
        'SplashImage
        '
        Me.SplashImage.BackColor = System.Drawing.Color.Transparent
        Me.SplashImage.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.SplashImage.Image = CType(resources.GetObject("SplashImage.Image"), System.Drawing.Image)
        Me.SplashImage.Location = New System.Drawing.Point(12, 12)
        Me.SplashImage.Name = "SplashImage"
        Me.SplashImage.Size = New System.Drawing.Size(71, 87)
        Me.SplashImage.TabIndex = 8
        '
        'FrmNewReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(758, 507)
        Me.Controls.Add(Me.PanelMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNewReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports & Charts"
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        Me.PanelReports.ResumeLayout(False)
        Me.PanelReports.PerformLayout()
        Me.PanelCharts.ResumeLayout(False)
        Me.PanelCharts.PerformLayout()
        CType(Me.picSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCharts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInProgress.ResumeLayout(False)
        CType(Me.PicProgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUnselected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picReports, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents RepSalesInv As QualeTix.GraphicalButton
    Friend WithEvents RepItemSales As QualeTix.GraphicalButton
    Friend WithEvents ReportCustomerStatement As QualeTix.GraphicalButton
    Friend WithEvents RepItemsExpiration As QualeTix.GraphicalButton
    Friend WithEvents RepInvoicesProfit As QualeTix.GraphicalButton
    Friend WithEvents RepItemsProfit As QualeTix.GraphicalButton
    Friend WithEvents ReportCustomerSales As QualeTix.GraphicalButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SplashImage As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents picReports As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents picUnselected As System.Windows.Forms.PictureBox
    Friend WithEvents PanelInProgress As System.Windows.Forms.Panel
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TimerProgress As System.Windows.Forms.Timer
    Friend WithEvents PicProgress As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RepStockLevel As QualeTix.GraphicalButton
    Friend WithEvents ReportVendorItem As QualeTix.GraphicalButton
    Friend WithEvents PanelReports As System.Windows.Forms.Panel
    Friend WithEvents RepEmployeesInfo As QualeTix.GraphicalButton
    Friend WithEvents RepEmployeeActivity As QualeTix.GraphicalButton
    Friend WithEvents RepEmployeeSales As QualeTix.GraphicalButton
    Friend WithEvents RepMostActiveEmployees As QualeTix.GraphicalButton
    Friend WithEvents RepMostActiveCustomers As QualeTix.GraphicalButton
    Friend WithEvents RepUnsoldItems As QualeTix.GraphicalButton
    Friend WithEvents RepLowestSoldItems As QualeTix.GraphicalButton
    Friend WithEvents RepTopPaidInvoices As QualeTix.GraphicalButton
    Friend WithEvents RepMostSoldItems As QualeTix.GraphicalButton
    Friend WithEvents ChartMostPaidInvoices As QualeTix.GraphicalButton
    Friend WithEvents ChartMostActiveCustomers As QualeTix.GraphicalButton
    Friend WithEvents ChartMostActiveWarehouses As QualeTix.GraphicalButton
    Friend WithEvents ChartEmployeesSales As QualeTix.GraphicalButton
    Friend WithEvents ChartMostSoldItems As QualeTix.GraphicalButton
    Friend WithEvents ChartLowestSoldItems As QualeTix.GraphicalButton
    Friend WithEvents ChartDailySales As QualeTix.GraphicalButton
    Friend WithEvents ChartDailyCosts As QualeTix.GraphicalButton
    Friend WithEvents ChartDailyProfit As QualeTix.GraphicalButton
    Friend WithEvents ChartMonthlySales As QualeTix.GraphicalButton
    Friend WithEvents ChartMonthlyCosts As QualeTix.GraphicalButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ChartMonthlyProfit As QualeTix.GraphicalButton
    Friend WithEvents PanelCharts As System.Windows.Forms.Panel
    Friend WithEvents lnkCharts As System.Windows.Forms.LinkLabel
    Friend WithEvents picCharts As System.Windows.Forms.PictureBox
    Friend WithEvents lnkReports As System.Windows.Forms.LinkLabel
    Friend WithEvents picSelected As System.Windows.Forms.PictureBox
End Class
