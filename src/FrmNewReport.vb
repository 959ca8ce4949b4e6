Public Class FrmNewReport
    ''' <summary>
    ''' Records which button panel is showing. viewPanel keeps it current, so GenerateReport can
    ''' bring the same panel back after a report finishes.
    ''' </summary>
    Private GenerateType As GenerateTypeEnum
    ''' <summary>
    ''' Chooses between the report buttons panel and the chart buttons panel. Start, the two side
    ''' links and viewPanel all take this value.
    ''' </summary>
    Enum GenerateTypeEnum
        Report
        Chart
    End Enum
    ''' <summary>
    ''' Shared path for reports built on this form: it swaps the button panels for the progress
    ''' panel, hands the name, query and table name to FrmReport.GenerateReport, then restores the
    ''' form. The restore steps after the If run in both branches, so a missing runtime still leaves
    ''' the links enabled and the chosen panel visible.
    ''' </summary>
    Sub GenerateReport(ByVal ReportName As String, ByVal SQLStr As String, ByVal TableName As String)
        If IsCRRuntimeInstalled() = False Then
            showWarningMessage()
        Else
            Me.UseWaitCursor = True
            ' At design time the progress panel sits at the lower right of the form. These
            ' coordinates move it over the area the button panels occupy.
            PanelInProgress.Top = 100
            PanelInProgress.Left = 155
            PanelInProgress.Visible = True
            PanelReports.Visible = False
            PanelCharts.Visible = False
            ' Both links are disabled so the user cannot switch panels while a report is being
            ' built.
            lnkReports.Enabled = False
            lnkCharts.Enabled = False
            ' Refresh paints the progress panel now, before the report call below keeps the UI
            ' thread busy.
            Refresh()
            Do Until PanelInProgress.Visible = True
                Application.DoEvents()
            Loop
            ' The timer ticks while FrmReport.GenerateReport runs, keeping the progress image
            ' repainted. The cleanup steps below stop it again.
            TimerProgress.Start()
            Me.Focus()
            FrmReport.GenerateReport(ReportName, SQLStr, TableName, False)
        End If
        PanelInProgress.Visible = False
        TimerProgress.Stop()
        lnkReports.Enabled = True
        lnkCharts.Enabled = True
        ' Reshows whichever panel was active before, as recorded in GenerateType.
        viewPanel(GenerateType)
        Me.UseWaitCursor = False
    End Sub
    Private Sub RepSalesInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepSalesInv.Click
        DialogFindSalesInvoice.PrintInvoice()
    End Sub

    ''' <summary>
    ''' Each tick repaints the progress image and its panel, then pumps pending messages so the
    ''' animation and the window keep drawing during report generation.
    ''' </summary>
    Private Sub TimerProgress_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerProgress.Tick
        PicProgress.Refresh()
        PanelInProgress.Refresh()
        Application.DoEvents()
    End Sub

    Private Sub RepItemsExpiration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepItemsExpiration.Click
        DialogRepItemsExpiration.ShowDialog()
    End Sub

    Private Sub RepItemsProfit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepItemsProfit.Click
        ' Items Profit and Invoices Profit share one date dialog, and the AvailableReports value
        ' picks which report it builds.
        DialogSingleOrMultiDates.CreateReport(DialogSingleOrMultiDates.AvailableReports.ItemsProfit)
    End Sub

    Private Sub RepInvoicesProfit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepInvoicesProfit.Click
        DialogSingleOrMultiDates.CreateReport(DialogSingleOrMultiDates.AvailableReports.InvoicesProfit)
    End Sub

    Private Sub ChartMonthlyProfit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartMonthlyProfit.Click
        ' The monthly profit, sales and costs charts all go through DialogMonthlyChart, told apart
        ' only by the AvailableReports value.
        DialogMonthlyChart.CreateReport(DialogMonthlyChart.AvailableReports.MonthlyProfit)
    End Sub

    Private Sub ChartMonthlySales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartMonthlySales.Click
        DialogMonthlyChart.CreateReport(DialogMonthlyChart.AvailableReports.MonthlySales)
    End Sub

    Private Sub ChartMonthlyCosts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartMonthlyCosts.Click
        DialogMonthlyChart.CreateReport(DialogMonthlyChart.AvailableReports.MonthlyCosts)
    End Sub

    Private Sub RepItemSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepItemSales.Click
        DialogRepItemSales.ShowDialog()
    End Sub

    Private Sub ReportStockLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepStockLevel.Click
        DialogRepStockLevel.ShowDialog()
    End Sub

    ''' <summary>
    ''' Rebuilds the report_vendor_item table from every item row, then prints it through
    ''' GenerateReport under the name VendorItem.
    ''' </summary>
    Private Sub ReportVendorItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportVendorItem.Click
        Dim i As Double
        Dim ItemName As String
        Dim ItemCost As String
        Dim VendorName As String
        Dim Barcode As String
        Dim Qty As String
        ReportVendorItem.UseWaitCursor = True
        Me.UseWaitCursor = True
        Refresh()
        ' Loads all item rows into DS2 under the table name "items"; RecordCount2 then counts
        ' those rows.
        SQLQuery2("SELECT * FROM items", "items")
        Dim RecCount As Single = RecordCount2("items")
        ' With no items there is nothing to report, so the user gets the no-result message and
        ' report_vendor_item is left untouched.
        If RecCount < 1 Then
            Me.UseWaitCursor = False
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If
        ' Removes rows from any earlier run, so the report holds only the items read just now.
        ExecuteSQL("DELETE FROM report_vendor_item")
        For i = 0 To RecCount - 1
            ' For each item, the vendor ID is turned into a vendor name, stock is totalled by item
            ' name and the purchase price is formatted as currency before the insert.
            VendorName = VendorIDToName(DS2.Tables("items").Rows(i).Item("VendorID"))
            ItemName = DS2.Tables("items").Rows(i).Item("ItemName")
            Barcode = DS2.Tables("items").Rows(i).Item("Barcode")
            Qty = GetTotalInStock(DS2.Tables("items").Rows(i).Item("ItemName"))
            ItemCost = ConvertToCurrency(DS2.Tables("items").Rows(i).Item("PurchasePrice").ToString)
            ' Every value goes into a quoted SQL literal with single quotes doubled, so an item
            ' named O'Neil is stored as O'Neil instead of ending the literal early.
            ExecuteSQL("INSERT INTO report_vendor_item(VendorName,ItemName,Barcode,Qty,PurchasePrice) VALUES ('" & Replace(VendorName, "'", "''") & "','" & Replace(ItemName, "'", "''") & "','" & Replace(Barcode, "'", "''") & "','" & Replace(Qty, "'", "''") & "','" & Replace(ItemCost, "'", "''") & "')")
            ' Lets the form keep repainting while the item loop runs.
            Application.DoEvents()
        Next
        GenerateReport("VendorItem", "SELECT * FROM report_vendor_item", "report_vendor_item")
        ReportVendorItem.UseWaitCursor = False
        Me.UseWaitCursor = False
    End Sub

    Private Sub ReportCustomerSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportCustomerSales.Click
        ' Customer Sales and Customer Statement share one dialog, chosen by the AvailableReports
        ' value.
        DialogRepCustomerSalesOrStatement.CreateReport(DialogRepCustomerSalesOrStatement.AvailableReports.CustomerSales)
    End Sub

    Private Sub ReportCustomerStatement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportCustomerStatement.Click
        DialogRepCustomerSalesOrStatement.CreateReport(DialogRepCustomerSalesOrStatement.AvailableReports.CustomerStatement)
    End Sub

    Private Sub FrmNewReport_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub

    ''' <summary>
    ''' Each button's Enabled state copies one permission flag. Reports map Report1 to Report18 and
    ''' charts map Chart1 to Chart12 in the order listed, which differs from the order the buttons
    ''' appear on screen.
    ''' </summary>
    Private Sub FrmNewReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Check permissions
        RepSalesInv.Enabled = Permission.Report1
        ReportCustomerSales.Enabled = Permission.Report2
        ReportCustomerStatement.Enabled = Permission.Report3
        RepInvoicesProfit.Enabled = Permission.Report4
        RepItemsProfit.Enabled = Permission.Report5
        ReportVendorItem.Enabled = Permission.Report6
        RepItemSales.Enabled = Permission.Report7
        RepStockLevel.Enabled = Permission.Report8
        RepItemsExpiration.Enabled = Permission.Report9
        RepEmployeeSales.Enabled = Permission.Report10
        RepEmployeeActivity.Enabled = Permission.Report11
        RepEmployeesInfo.Enabled = Permission.Report12
        RepMostSoldItems.Enabled = Permission.Report13
        RepLowestSoldItems.Enabled = Permission.Report14
        RepTopPaidInvoices.Enabled = Permission.Report15
        RepUnsoldItems.Enabled = Permission.Report16
        RepMostActiveCustomers.Enabled = Permission.Report17
        RepMostActiveEmployees.Enabled = Permission.Report18

        ChartMonthlySales.Enabled = Permission.Chart1
        ChartMonthlyCosts.Enabled = Permission.Chart2
        ChartMonthlyProfit.Enabled = Permission.Chart3
        ChartDailySales.Enabled = Permission.Chart4
        ChartDailyCosts.Enabled = Permission.Chart5
        ChartDailyProfit.Enabled = Permission.Chart6
        ChartEmployeesSales.Enabled = Permission.Chart7
        ChartMostSoldItems.Enabled = Permission.Chart8
        ChartLowestSoldItems.Enabled = Permission.Chart9
        ChartMostPaidInvoices.Enabled = Permission.Chart10
        ChartMostActiveCustomers.Enabled = Permission.Chart11
        ChartMostActiveWarehouses.Enabled = Permission.Chart12
    End Sub

    Private Sub ChartDailySales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartDailySales.Click
        ' The daily sales, costs and profit charts share DialogDailyChart, told apart by the
        ' AvailableReports value.
        DialogDailyChart.CreateReport(DialogDailyChart.AvailableReports.DailySales)
    End Sub

    Private Sub ChartDailyCosts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartDailyCosts.Click
        DialogDailyChart.CreateReport(DialogDailyChart.AvailableReports.DailyCosts)
    End Sub

    Private Sub ChartDailyProfit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartDailyProfit.Click
        DialogDailyChart.CreateReport(DialogDailyChart.AvailableReports.DailyProfit)
    End Sub

    Private Sub RepEmployeeSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepEmployeeSales.Click
        ' Both employee reports go through DialogRepEmployee, and RepType selects sales or
        ' activity.
        DialogRepEmployee.NewReport(DialogRepEmployee.RepType.EmployeeSales)
    End Sub

    Private Sub RepEmployeeActivity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepEmployeeActivity.Click
        DialogRepEmployee.NewReport(DialogRepEmployee.RepType.EmployeeActivity)
    End Sub

    Private Sub FrmNewReport_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Warns as soon as the form appears if the report runtime is missing. GenerateReport
        ' checks again before each report.
        If IsCRRuntimeInstalled() = False Then showWarningMessage()
    End Sub

    Private Sub RepEmployeeSoldItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepEmployeesInfo.Click
        DialogRepEmployeesInfo.ShowDialog()
    End Sub
    ''' <summary>
    ''' Asks whether to install the report runtime. On OK it starts an installer from the program
    ''' folder, trying the x86 package first and the x64 package only if the first is absent. If
    ''' neither file exists, or starting the file throws, control reaches task2 and opens the
    ''' download page with the program version appended to the query string.
    ''' </summary>
    Sub showWarningMessage()
        Dim result As Windows.Forms.DialogResult = ShowMsg("The program detected that Crystal Reports runtime files is not installed, would you like to install the runtime files now?", _
                                                           "", MessageBoxIcon.Warning, MessageBoxButtons.OKCancel, "", False, Nothing, False)
        If result = Windows.Forms.DialogResult.OK Then
            Dim file As String
            file = Application.StartupPath & "\" & "CRRedist2008_x86.msi"
            If IO.File.Exists(file) = False Then file = Application.StartupPath & "\" & "CRRedist2008_x64.msi"
            If IO.File.Exists(file) Then
                Try
                    Process.Start(file)
                Catch ex As Exception
                    GoTo task2
                End Try
            Else
task2:
                OpenAddress("http://www.softwarevendor.example/inventory/cr-runtime.php?product=inventory&version=" & My.Application.Info.Version.ToString)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows one button panel, hides the other and marks the matching side link, moving the
    ''' selected icon and the LinkVisited flag to the chosen entry.
    ''' </summary>
    Private Sub viewPanel(ByVal cGenerateType As GenerateTypeEnum)
        GenerateType = cGenerateType
        Select Case GenerateType
            Case GenerateTypeEnum.Report
                PanelReports.Show()
                PanelCharts.Hide()
                ' The side icons copy their images from the hidden picSelected and picUnselected
                ' boxes, which only hold those two images.
                picCharts.BackgroundImage = picUnselected.BackgroundImage
                picReports.BackgroundImage = picSelected.BackgroundImage
                lnkReports.LinkVisited = True
                lnkCharts.LinkVisited = False
            Case GenerateTypeEnum.Chart
                PanelCharts.Show()
                PanelReports.Hide()
                picReports.BackgroundImage = picUnselected.BackgroundImage
                picCharts.BackgroundImage = picSelected.BackgroundImage
                lnkCharts.LinkVisited = True
                lnkReports.LinkVisited = False
        End Select
    End Sub
    ''' <summary>
    ''' The caller picks the starting panel. It is applied before ShowDialog so the form opens on
    ''' that panel, and the call does not return until the form closes.
    ''' </summary>
    Public Sub Start(ByVal cGenerateType As GenerateTypeEnum)
        GenerateType = cGenerateType
        viewPanel(GenerateType)
        Me.ShowDialog()
    End Sub
#Region "Views"
    ''' <summary>
    ''' The side links only switch panels; they generate nothing.
    ''' </summary>
    Private Sub lnkReports_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkReports.LinkClicked
        viewPanel(GenerateTypeEnum.Report)
    End Sub
    Private Sub lnkCharts_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCharts.LinkClicked
        viewPanel(GenerateTypeEnum.Chart)
    End Sub
#End Region

    ''' <summary>
    ''' The most sold, lowest sold, unsold, top paid invoice, most active customer and most active
    ''' employee reports all require IsRegistered. Otherwise DialogNA.ReportNA is shown and the
    ''' report dialog never opens.
    ''' </summary>
    Private Sub RepMostSoldItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepMostSoldItems.Click
        If IsRegistered = False Then
            DialogNA.ReportNA()
            Exit Sub
        End If

        DialogRepItems.NewReport(DialogRepItems.ReportTypeEnum.MostSoldItems)
    End Sub

    Private Sub RepLowestSoldItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepLowestSoldItems.Click
        If IsRegistered = False Then
            DialogNA.ReportNA()
            Exit Sub
        End If
        DialogRepItems.NewReport(DialogRepItems.ReportTypeEnum.LowestSoldItems)
    End Sub

    Private Sub RepUnsoldItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepUnsoldItems.Click
        If IsRegistered = False Then
            DialogNA.ReportNA()
            Exit Sub
        End If
        DialogRepItems.NewReport(DialogRepItems.ReportTypeEnum.UnsoldItems)
    End Sub

    Private Sub RepMostPaidInvoices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepTopPaidInvoices.Click
        If IsRegistered = False Then
            DialogNA.ReportNA()
            Exit Sub
        End If
        DialogRepInvoicesAndActiveCustomers.NewReport(DialogRepInvoicesAndActiveCustomers.ReportTypeEnum.MostPaidInvoices)
    End Sub

    Private Sub RepMostActiveCustomers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepMostActiveCustomers.Click
        If IsRegistered = False Then
            DialogNA.ReportNA()
            Exit Sub
        End If
        DialogRepInvoicesAndActiveCustomers.NewReport(DialogRepInvoicesAndActiveCustomers.ReportTypeEnum.MostActiveCustomers)
    End Sub

    Private Sub RepMostActiveEmployees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepMostActiveEmployees.Click
        If IsRegistered = False Then
            DialogNA.ReportNA()
            Exit Sub
        End If

        DialogRepActiveEmployees.ShowDialog()
    End Sub

    ''' <summary>
    ''' The ranking charts require the premium licence level. Any other licenseStatus shows
    ''' DialogNA.ReportNA instead.
    ''' </summary>
    Private Sub ChartEmployeesSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartEmployeesSales.Click
        If licenseStatus <> LicStatusEnum.PremiumEdition Then
            DialogNA.ReportNA()
            Exit Sub
        End If
        DialogChartTopEmployees.ShowDialog()
    End Sub

    Private Sub ChartMostSoldItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartMostSoldItems.Click
        If licenseStatus <> LicStatusEnum.PremiumEdition Then
            DialogNA.ReportNA()
            Exit Sub
        End If
        DialogChartMostLowestSoldItems.NewReport(DialogChartMostLowestSoldItems.ReportTypeEnum.MostSoldItems)
    End Sub

    Private Sub ChartLowestSoldItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartLowestSoldItems.Click
        If licenseStatus <> LicStatusEnum.PremiumEdition Then
            DialogNA.ReportNA()
            Exit Sub
        End If
        DialogChartMostLowestSoldItems.NewReport(DialogChartMostLowestSoldItems.ReportTypeEnum.LowestSoldItems)
    End Sub

    Private Sub ChartMostPaidInvoices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartMostPaidInvoices.Click
        If licenseStatus <> LicStatusEnum.PremiumEdition Then
            DialogNA.ReportNA()
            Exit Sub
        End If
        DialogChartInvoicesAndActiveCustomers.NewReport(DialogChartInvoicesAndActiveCustomers.ReportTypeEnum.MostPaidInvoices)
    End Sub

    Private Sub ChartMostActiveCustomers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartMostActiveCustomers.Click
        If licenseStatus <> LicStatusEnum.PremiumEdition Then
            DialogNA.ReportNA()
            Exit Sub
        End If
        DialogChartInvoicesAndActiveCustomers.NewReport(DialogChartInvoicesAndActiveCustomers.ReportTypeEnum.MostActiveCustomers)
    End Sub

    Private Sub ChartMostActiveWarehouses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartMostActiveWarehouses.Click
        If licenseStatus <> LicStatusEnum.PremiumEdition Then
            DialogNA.ReportNA()
            Exit Sub
        End If
        GenerateMostActiveWarehouseChart()
    End Sub

    ''' <summary>
    ''' Counts sales rows per warehouse into the charts table, then renders that table as the
    ''' MostActiveWarehousesChart report.
    ''' </summary>
    Private Sub GenerateMostActiveWarehouseChart()
        Dim i As Integer
        Dim NumOfRecordsToAdd As Integer
        Dim WarehouseID As String
        Dim ChartValue As Single
        Dim JoinStr As String
        Dim SQLStr As String

        ' Checks for sales first. With none, the message appears and the charts table keeps its
        ' previous rows.
        SQLQuery("SELECT * FROM sales", "sales")
        If RecordCount("sales") < 1 Then
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If
        ' Empties charts so the report query sees only this chart's rows.
        ExecuteSQL("DELETE FROM charts")

        ' On Access, the sales warehouse ID passes through val() so it compares as a number with
        ' warehouses.id. Other databases join the two columns directly.
        If dbType = DatabaseProvider.MS_ACCESS Then
            JoinStr = "val(sales.WarehouseID)"
        Else
            JoinStr = "sales.WarehouseID"
        End If

        ' The left outer join keeps warehouses that have no sales, and their COUNT of
        ' sales.WarehouseID is 0. Rows come back sorted by sales count, descending.
        SQLStr = "SELECT warehouses.WarehouseName, COUNT(sales.WarehouseID) AS ChartValue FROM warehouses LEFT OUTER JOIN sales ON " & JoinStr & " = warehouses.id GROUP BY warehouses.WarehouseName ORDER BY COUNT(sales.WarehouseID) DESC"
        SQLQuery(SQLStr, "warehouses")
        NumOfRecordsToAdd = 10
        i = 0
        ' The cap check runs after each insert, with i counting from 0. At j = 9, i is also 9,
        ' so the loop exits after the tenth insert. With 5 warehouses, all 5 rows are inserted.
        ' The cap follows the count order from the query.
        For j = 0 To CInt(RecordCount("warehouses") - 1)
            WarehouseID = DS.Tables("warehouses").Rows(j).Item("WarehouseName").ToString
            ChartValue = Val(DS.Tables("warehouses").Rows(j).Item("ChartValue").ToString)
            ' ChartValue is written unquoted, as a number. The warehouse name is quoted, with
            ' single quotes doubled.
            ExecuteSQL("INSERT INTO charts(Name,ChartValue) VALUES ('" & Replace(WarehouseID, "'", "''") & "'," & ChartValue & ")")
            If i >= NumOfRecordsToAdd - 1 Then
                Application.DoEvents()
                Exit For
            End If
            i += 1
            Application.DoEvents()
        Next
        ' The report reads back exactly the rows inserted above, because charts was emptied first.
        GenerateReport("MostActiveWarehousesChart", "SELECT * FROM charts", "charts")
    End Sub
End Class
