''' <summary>
''' Builds one Crystal Reports document from a query, fills its text fields, binds its data tables
''' and shows it in a modal viewer window. GenerateReport is the entry point. It runs the caller's
''' query into DS4 and picks a report or chart object by name. It then writes header text taken from
''' shared report variables and, for tabular layouts, asks setReportStyle to recolour the layout
''' before ShowReport hands it to the viewer. Recolouring runs only under a premium licence:
''' loadStyles reads every stored colour into the style structure, then one setTemplate routine
''' pushes those colours onto named layout objects through small helpers that skip unset colours.
''' When progress is requested, GenerateReport and ShowReport work with a loading dialog through the
''' shared ReportLoaded and ReportCancelled flags, and the form disposes itself on closing or on any
''' failed path, so each instance produces at most one report.
''' </summary>
Public Class FrmReport

    ''' <summary>
    ''' Colour schemes that setReportStyle can apply. TemplateA is used by the two profit reports.
    ''' TemplateB is used by the employee, most/lowest sold, unsold, top paid invoices and active
    ''' customer/employee reports. TemplateC is used by the expiration, stock level, vendor item,
    ''' customer sales and employees information reports. TemplateD is used by item sales and
    ''' customer statement, and TemplateInv only by the sales invoice. Charts get no template.
    ''' </summary>
    Enum Template
        TemplateA
        TemplateB
        TemplateC
        TemplateD
        TemplateInv
    End Enum

    ''' <summary>
    ''' Colours and footer text filled by loadStyles and read by the setTemplate routines. Members
    ''' left at their default equal Color.Empty, which every colour helper treats as "keep the
    ''' layout's own colour".
    ''' </summary>
    Private style As styleStruct

    ''' <summary>
    ''' One instance of every report class is created with the form, though GenerateReport fills,
    ''' binds and shows only the one chosen by ReportName.
    ''' </summary>
    Dim SalesInvoice As New cReportSalesInvoice
    Dim ItemsExpirationReport As New cReportItemsExpiration
    Dim ItemsProfitReport As New cReportItemsProfit
    Dim InvoicesProfitReport As New cReportInvoicesProfit
    Dim ItemSalesReport As New cReportItemSales
    Dim StockLevelReport As New cReportStockLevel
    Dim VendorItemReport As New cReportVendorItem
    Dim CustomersSalesReport As New cReportCustomersSales
    Dim CustomerStatementReport As New cReportCustomerStatement
    Dim EmployeeSalesReports As New cReportEmployeeSales
    Dim EmployeeActivityReport As New cReportEmployeeActivity
    Dim EmployeesInfoReport As New cReportEmployeesInfo
    Dim MostLowestSoldItemsReport As New cReportMostLowestSoldItems
    Dim UnsoldItemsReport As New cReportUnsoldItems
    Dim MostPaidInvoicesReport As New cReportMostPaidInvoices
    Dim MostActiveCustomers As New cReportMostActiveCustomers
    Dim MostActiveEmployees As New cReportActiveEmployees

    ''' <summary>
    ''' Chart documents for monthly and daily figures; they are filled and bound like the reports
    ''' but never passed to setReportStyle, so they keep their designed colours.
    ''' </summary>
    Dim MonthlySalesChart As New cChartMonthlySales
    Dim MonthlyCostsChart As New cChartMonthlyCosts
    Dim MonthlyProfitChart As New cChartMonthlyProfit
    Dim DailySalesChart As New cChartDailySales
    Dim DailyCostsChart As New cChartDailyCosts
    Dim DailyProfitChart As New cChartDailyProfit
    ''' <summary>
    ''' Shared by all six ranking chart cases, which differ only in the title and info text they
    ''' write and in the rows the caller's query placed in DS4.
    ''' </summary>
    Dim Chart As New cCharts

    ''' <summary>
    ''' Copy of GenerateReport's ShowProgress argument, read by the Activated handler; it stays
    ''' False until GenerateReport has passed the no-results check.
    ''' </summary>
    Dim boolShowProgress As Boolean

    ''' <summary>
    ''' When no progress dialog was used, each activation of this window switches FrmNewReport from
    ''' its in-progress panel back to its report panel and stops its progress timer. With progress
    ''' on, this handler leaves FrmNewReport untouched.
    ''' </summary>
    Private Sub FrmReport_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If boolShowProgress <> True Then
            FrmNewReport.PanelReports.Visible = True
            FrmNewReport.PanelInProgress.Visible = False
            FrmNewReport.TimerProgress.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Disposing on close releases the viewer and every report object held in the fields, so an
    ''' instance cannot be shown again once the user closes it.
    ''' </summary>
    Private Sub FrmReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Runs SQLStr into DS4 under TableName and stops with a message if it returned no rows.
    ''' Otherwise it fills and binds the report named by ReportName and shows it modally, returning
    ''' only after the user closes the window. Header values are not parameters but shared variables
    ''' such as ReportDateFrom, ReportTotalSales or ReportInvID, which the caller sets beforehand.
    ''' Several cases look up DS4 tables by a fixed name, such as "report_sales_items" for the
    ''' invoice, so the rows bound are whatever DS4 holds under that name.
    ''' </summary>
    Sub GenerateReport(ByVal ReportName As String, ByVal SQLStr As String, ByVal TableName As String, _
                       ByVal ShowProgress As Boolean)

        ' When IsCRRuntimeInstalled reports no runtime, the warning is shown through FrmNewReport
        ' and the form disposes itself before any query runs.
        If IsCRRuntimeInstalled() = False Then
            FrmNewReport.showWarningMessage()
            Me.Dispose()
            Exit Sub
        End If

        setStatus("Creating report...")

        ' Query for required table
        SQLQuery4(SQLStr, TableName)

        ' Check if it has results
        If RecordCount4(TableName) < 1 Then
            ' An empty result shows strNoResult and returns before the progress dialog opens and
            ' before anything is bound, so the window itself is never shown.
            ShowMsg(strNoResult, _
                "", MessageBoxIcon.Information, MessageBoxButtons.OK, _
                        "", False, Nothing, False)

            Me.Dispose()
            Exit Sub
        End If

        ' Recorded only after the row check, so the Activated handler sees the value for the
        ' report actually being built.
        boolShowProgress = ShowProgress

        ' Both flags are reset before the dialog opens so that ShowReport's wait loop cannot see a
        ' load or cancel left over from an earlier report.
        If ShowProgress = True Then
            ' Display report progress
            ReportCancelled = False
            ReportLoaded = False

            ' DoEvents before and after opening the dialog lets pending window messages run, so
            ' the dialog can paint before the report setup below occupies this thread.
            System.Windows.Forms.Application.DoEvents()

            ' Show the report progress dialog
            DialogLoadingReport.Show()

            System.Windows.Forms.Application.DoEvents()

        End If

        ' Display the report
        Dim ReportSuccessfulCreated As Boolean

        ' A new enum value is TemplateA, the default. Chart cases never change it, but they also
        ' never call setReportStyle, so it has no effect for them.
        Dim RptLayout As Template = New Template

        ' A ReportName matching no case leaves ReportSuccessfulCreated False, so the form disposes
        ' itself after the Select without showing anything.
        Select Case ReportName
            Case "SalesInvoice"

                ' Loads the invoice header row chosen by the shared ReportInvID into DS3. The
                ' fields below read it with RecordData3, while the line items come from the DS4
                ' table the caller's query filled.
                SQLQuery3("SELECT * FROM sales WHERE id = " & ReportInvID, "sales")

                ' A missing invoice row disposes the form and returns without any message.
                If RecordCount3("sales") < 1 Then
                    Me.Dispose()
                    Exit Sub
                End If

                ' Company name, address and phone come from the shared CompanyInfo, not from the
                ' sale row.
                SetCompanyInfo(SalesInvoice)
                SetReportTextField("txtInvDate", RecordData3("InvDate", "sales"), SalesInvoice) ' Date
                SetReportTextField("txtInvNum", RecordData3("InvNum", "sales"), SalesInvoice)
                SetReportTextField("txtBillingAddress1", RecordData3("Address1", "sales"), SalesInvoice) ' Billing Address 1
                SetReportTextField("txtBillingAddress2", RecordData3("Address2", "sales"), SalesInvoice) ' Billing Address 2
                ' City and state are joined only when both are present. A city "Springfield" with
                ' an empty state prints "Springfield", city "Springfield" with state "OH" prints
                ' "Springfield, OH", and both empty set the field to Nothing.
                If Len(RecordData3("City", "sales")) > 0 And Len(RecordData3("State", "sales")) > 0 Then ' Billing City and State
                    SetReportTextField("txtBillingCityState", RecordData3("City", "sales") & ", " & _
                        RecordData3("State", "sales"), SalesInvoice)
                ElseIf Len(RecordData3("City", "sales")) > 0 And Len(RecordData3("State", "sales")) < 1 Then
                    SetReportTextField("txtBillingCityState", RecordData3("City", "sales"), SalesInvoice)
                ElseIf Len(RecordData3("City", "sales")) < 1 And Len(RecordData3("State", "sales")) > 0 Then
                    SetReportTextField("txtBillingCityState", RecordData3("State", "sales"), SalesInvoice)
                Else
                    SetReportTextField("txtBillingCityState", Nothing, SalesInvoice)
                End If
                SetReportTextField("txtBillingCountry", RecordData3("Country", "sales"), SalesInvoice) ' Billing Country
                SetReportTextField("txtBillingZIP", RecordData3("ZIP", "sales"), SalesInvoice) ' Billing ZIP
                SetReportTextField("txtShippingAddress1", RecordData3("Shipping_Address1", "sales"), SalesInvoice) ' Shipping Address 1
                SetReportTextField("txtShippingAddress2", RecordData3("Shipping_Address2", "sales"), SalesInvoice) ' Shipping Address 2
                ' Same city/state rule as the billing block, applied to the shipping columns.
                If Len(RecordData3("Shipping_City", "sales")) > 0 And Len(RecordData3("Shipping_State", "sales")) > 0 Then ' Shipping City and State
                    SetReportTextField("txtShippingCityState", RecordData3("Shipping_City", "sales") & ", " & _
                        RecordData3("Shipping_State", "sales"), SalesInvoice)
                ElseIf Len(RecordData3("Shipping_City", "sales")) > 0 And Len(RecordData3("Shipping_State", "sales")) < 1 Then
                    SetReportTextField("txtShippingCityState", RecordData3("Shipping_City", "sales"), SalesInvoice)
                ElseIf Len(RecordData3("Shipping_City", "sales")) < 1 And Len(RecordData3("Shipping_State", "sales")) > 0 Then
                    SetReportTextField("txtShippingCityState", RecordData3("Shipping_State", "sales"), SalesInvoice)
                Else
                    SetReportTextField("txtShippingCityState", Nothing, SalesInvoice)
                End If
                SetReportTextField("txtShippingCountry", RecordData3("Shipping_Country", "sales"), SalesInvoice) ' Shipping Country
                SetReportTextField("txtShippingZIP", RecordData3("Shipping_ZIP", "sales"), SalesInvoice) ' Shipping ZIP

                ' Money columns pass through ConvertToCurrency before display; the totals are read
                ' straight from the sales row, not summed from the line items.
                SetReportTextField("txtSubTotal", ConvertToCurrency(RecordData3("Total", "sales")), SalesInvoice)
                SetReportTextField("txtTaxTotal", ConvertToCurrency(RecordData3("SecTax", "sales")), SalesInvoice)
                SetReportTextField("txtShippingTotal", ConvertToCurrency(RecordData3("Shipping", "sales")), SalesInvoice)
                SetReportTextField("txtGrandTotal", ConvertToCurrency(RecordData3("GrandTotal", "sales")), SalesInvoice)

                SetReportTextField("txtPaymentMethod", RecordData3("PaymentMethod", "sales"), SalesInvoice)
                SetReportTextField("txtNotes", RecordData3("Notes", "sales"), SalesInvoice)

                Me.Text = "Sales Invoice"

                ' The invoice layout has its own settings table, loaded into DS3 next to the sales
                ' row already held there.
                SQLQuery3("SELECT * FROM settings", "settings")

                ' Recolouring happens before binding; setReportStyle returns at once without a
                ' premium licence, leaving the designed colours.
                RptLayout = Template.TemplateInv
                setReportStyle(RptLayout, SalesInvoice)
                ' Invoice tables are bound by name. The layout's line-item table takes DS4's
                ' "report_sales_items" and its settings table takes the settings rows just
                ' queried.
                SalesInvoice.Database.Tables("report_sales_items").SetDataSource(DS4.Tables("report_sales_items"))
                SalesInvoice.Database.Tables("settings").SetDataSource(DS3.Tables("settings"))
                ReportSuccessfulCreated = ShowReport(SalesInvoice, ShowProgress)

            ' No header text to fill: only the title and colours are set before binding.
            Case "ItemsExpiration"
                Me.Text = "Items Expiration Report"

                ' Expiration rows are bound by the fixed name "report_items_expiration" on both
                ' sides rather than by position.
                RptLayout = Template.TemplateC
                setReportStyle(RptLayout, ItemsExpirationReport)
                ItemsExpirationReport.Database.Tables("report_items_expiration").SetDataSource(DS4.Tables("report_items_expiration"))
                ReportSuccessfulCreated = ShowReport(ItemsExpirationReport, ShowProgress)

            Case "ItemsProfit"
                ' The comparison uses the Value variables while the text uses the display strings.
                ' A one-day range gives "Sold Items Profit, Date: " plus the date, and any other
                ' range gives the From/To wording.
                If ReportDateFromValue = ReportDateToValue Then
                    SetReportTextField("txtDescription", "Sold Items Profit, Date: " & ReportDateFrom, ItemsProfitReport)
                Else
                    SetReportTextField("txtDescription", "Sold Items Profit From: " & ReportDateFrom & ", To: " & ReportDateTo, ItemsProfitReport)
                End If

                ' Totals are computed by the caller into shared variables; this code only formats
                ' them as currency.
                SetReportTextField("txtTotalSales", ConvertToCurrency(ReportTotalSales), ItemsProfitReport)
                SetReportTextField("txtTotalPurchase", ConvertToCurrency(ReportTotalPurchase), ItemsProfitReport)
                SetReportTextField("txtTotalProfit", ConvertToCurrency(ReportTotalProfit), ItemsProfitReport)

                Me.Text = "Items Profit Report"

                RptLayout = Template.TemplateA
                setReportStyle(RptLayout, ItemsProfitReport)
                ' Bound by position: the layout's first table receives DS4's first table.
                ItemsProfitReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(ItemsProfitReport, ShowProgress)

            ' Same header and totals scheme as ItemsProfit, with invoice-level wording.
            Case "InvoicesProfit"
                If ReportDateFromValue = ReportDateToValue Then
                    SetReportTextField("txtDescription", "Invoices Profit, Date: " & ReportDateFrom, InvoicesProfitReport)
                Else
                    SetReportTextField("txtDescription", "Invoices Profit From: " & ReportDateFrom & ", To: " & ReportDateTo, InvoicesProfitReport)
                End If

                SetReportTextField("txtTotalSales", ConvertToCurrency(ReportTotalSales), InvoicesProfitReport)
                SetReportTextField("txtTotalPurchase", ConvertToCurrency(ReportTotalPurchase), InvoicesProfitReport)
                SetReportTextField("txtTotalProfit", ConvertToCurrency(ReportTotalProfit), InvoicesProfitReport)

                Me.Text = "Invoices Profit Report"

                RptLayout = Template.TemplateA
                setReportStyle(RptLayout, InvoicesProfitReport)
                InvoicesProfitReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(InvoicesProfitReport, ShowProgress)

            ' Item name, range and totals are written as given; ReportTotalQty goes into its field
            ' without currency formatting.
            Case "ItemSales"
                SetReportTextField("txtItemName", ReportItemName, ItemSalesReport)
                SetReportTextField("txtDateFrom", ReportDateFrom, ItemSalesReport)
                SetReportTextField("txtDateTo", ReportDateTo, ItemSalesReport)
                SetReportTextField("txtTotalQty", ReportTotalQty, ItemSalesReport)
                SetReportTextField("txtTotalSales", ConvertToCurrency(ReportTotalSales), ItemSalesReport)

                Me.Text = "Item Sales Report"

                RptLayout = Template.TemplateD
                setReportStyle(RptLayout, ItemSalesReport)
                ItemSalesReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(ItemSalesReport, ShowProgress)

            ' ReportDetails is written unchanged into the details line.
            Case "StockLevel"

                SetReportTextField("txtDetails", ReportDetails, StockLevelReport)

                Me.Text = "Stock Level Report"

                RptLayout = Template.TemplateC
                setReportStyle(RptLayout, StockLevelReport)
                StockLevelReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(StockLevelReport, ShowProgress)

            ' Vendor item and customer sales lists only set the window title and colours before
            ' binding DS4's first table.
            Case "VendorItem"
                Me.Text = "Vendor Item Report"

                RptLayout = Template.TemplateC
                setReportStyle(RptLayout, VendorItemReport)
                VendorItemReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(VendorItemReport, ShowProgress)

            Case "CustomersSales"
                Me.Text = "Customer Sales Report"

                RptLayout = Template.TemplateC
                setReportStyle(RptLayout, CustomersSalesReport)
                CustomersSalesReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(CustomersSalesReport, ShowProgress)

            ' The statement's grand total comes from ReportTotalSales, formatted as currency.
            Case "CustomerStatement"
                SetReportTextField("txtCustomerName", ReportCustomerName, CustomerStatementReport)
                SetReportTextField("txtGrandTotal", ConvertToCurrency(ReportTotalSales), CustomerStatementReport)

                Me.Text = "Customer Statement Report"

                RptLayout = Template.TemplateD
                setReportStyle(RptLayout, CustomerStatementReport)
                CustomerStatementReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(CustomerStatementReport, ShowProgress)

            ' Chart cases skip setReportStyle entirely, so no licence check applies and the
            ' designed chart colours stay.
            Case "MonthlyProfitChart"

                SetReportTextField("txtChartYear", ReportYear, MonthlyProfitChart)
                SetReportTextField("txtTotalProfit", ConvertToCurrency(ReportTotalProfit), MonthlyProfitChart)

                Me.Text = "Monthly Profit"

                ' Monthly charts write the year and one formatted total, then bind DS4's first
                ' table; their window titles are fixed.
                MonthlyProfitChart.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(MonthlyProfitChart, ShowProgress)

            Case "MonthlySalesChart"

                SetReportTextField("txtChartYear", ReportYear, MonthlySalesChart)
                SetReportTextField("txtTotalSales", ConvertToCurrency(ReportTotalSales), MonthlySalesChart)

                Me.Text = "Monthly Sales"

                MonthlySalesChart.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(MonthlySalesChart, ShowProgress)

            Case "MonthlyCostsChart"

                SetReportTextField("txtChartYear", ReportYear, MonthlyCostsChart)
                ' The costs figure comes from ReportTotalPurchase, written into the chart's
                ' txtTotalCosts field.
                SetReportTextField("txtTotalCosts", ConvertToCurrency(ReportTotalPurchase), MonthlyCostsChart)

                Me.Text = "Monthly Costs"

                MonthlyCostsChart.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(MonthlyCostsChart, ShowProgress)

            ' Daily charts add the month text and carry month and year into the window title,
            ' built as "Daily Profit - " plus month, a comma and year.
            Case "DailyProfitChart"

                SetReportTextField("txtChartMonth", ReportMonth, DailyProfitChart)
                SetReportTextField("txtChartYear", ReportYear, DailyProfitChart)
                SetReportTextField("txtTotalProfit", ConvertToCurrency(ReportTotalProfit), DailyProfitChart)

                Me.Text = "Daily Profit - " & ReportMonth & ", " & ReportYear

                DailyProfitChart.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(DailyProfitChart, ShowProgress)

            Case "DailySalesChart"

                SetReportTextField("txtChartMonth", ReportMonth, DailySalesChart)
                SetReportTextField("txtChartYear", ReportYear, DailySalesChart)
                SetReportTextField("txtTotalSales", ConvertToCurrency(ReportTotalSales), DailySalesChart)

                Me.Text = "Daily Sales - " & ReportMonth & ", " & ReportYear

                DailySalesChart.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(DailySalesChart, ShowProgress)

            Case "DailyCostsChart"

                SetReportTextField("txtChartMonth", ReportMonth, DailyCostsChart)
                SetReportTextField("txtChartYear", ReportYear, DailyCostsChart)
                SetReportTextField("txtTotalCosts", ConvertToCurrency(ReportTotalPurchase), DailyCostsChart)

                Me.Text = "Daily Costs - " & ReportMonth & ", " & ReportYear

                DailyCostsChart.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(DailyCostsChart, ShowProgress)

            ' Sales, purchase and profit totals are prepared by the caller; the date range is
            ' optional.
            Case "EmployeeSales"
                SetReportTextField("txtEmployeeName", ReportEmployeeName, EmployeeSalesReports)
                ' Both bounds must be set for the range to print. If either is Nothing, the
                ' captions txtSFromDate and txtSToDate and both value fields are set to Nothing,
                ' so the header shows no range.
                If ReportDateFrom IsNot Nothing And ReportDateTo IsNot Nothing Then
                    SetReportTextField("txtDateFrom", ReportDateFrom, EmployeeSalesReports)
                    SetReportTextField("txtDateTo", ReportDateTo, EmployeeSalesReports)
                Else
                    SetReportTextField("txtSFromDate", Nothing, EmployeeSalesReports)
                    SetReportTextField("txtSToDate", Nothing, EmployeeSalesReports)
                    SetReportTextField("txtDateFrom", Nothing, EmployeeSalesReports)
                    SetReportTextField("txtDateTo", Nothing, EmployeeSalesReports)
                End If
                SetReportTextField("txtTotalSales", ConvertToCurrency(ReportTotalSales), EmployeeSalesReports)
                SetReportTextField("txtTotalPurchase", ConvertToCurrency(ReportTotalPurchase), EmployeeSalesReports)
                SetReportTextField("txtTotalProfit", ConvertToCurrency(ReportTotalProfit), EmployeeSalesReports)

                Me.Text = "Employee Sales Report"

                RptLayout = Template.TemplateB
                setReportStyle(RptLayout, EmployeeSalesReports)
                EmployeeSalesReports.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(EmployeeSalesReports, ShowProgress)

            Case "EmployeeActivity"
                SetReportTextField("txtEmployeeName", ReportEmployeeName, EmployeeActivityReport)
                ' ReportLastLogin is written unformatted beside the employee name.
                SetReportTextField("txtLastLogin", ReportLastLogin, EmployeeActivityReport)
                If ReportDateFrom IsNot Nothing And ReportDateTo IsNot Nothing Then
                    SetReportTextField("txtDateFrom", ReportDateFrom, EmployeeActivityReport)
                    SetReportTextField("txtDateTo", ReportDateTo, EmployeeActivityReport)
                Else
                    SetReportTextField("txtSFromDate", Nothing, EmployeeActivityReport)
                    SetReportTextField("txtSToDate", Nothing, EmployeeActivityReport)
                    SetReportTextField("txtDateFrom", Nothing, EmployeeActivityReport)
                    SetReportTextField("txtDateTo", Nothing, EmployeeActivityReport)
                End If

                Me.Text = "Employee Activity Report"

                RptLayout = Template.TemplateB
                setReportStyle(RptLayout, EmployeeActivityReport)
                EmployeeActivityReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(EmployeeActivityReport, ShowProgress)


            ' Bound by the name "employees" on both sides, so the rows come from the DS4 table of
            ' that name.
            Case "EmployeesInfo"
                Me.Text = "Employees Information"

                RptLayout = Template.TemplateC
                setReportStyle(RptLayout, EmployeesInfoReport)
                EmployeesInfoReport.Database.Tables("employees").SetDataSource(DS4.Tables("employees"))
                ReportSuccessfulCreated = ShowReport(EmployeesInfoReport, ShowProgress)

            ' Most and lowest sold items share one report object. Only the title text written here
            ' differs, so the ranking order comes wholly from the caller's query.
            Case "MostSoldItems"
                Me.Text = "Most Sold Items"
                SetReportTextField("txtReportTitle", "Most Sold Items", MostLowestSoldItemsReport)
                SetReportTextField("txtWarehouse", ReportWarehouse, MostLowestSoldItemsReport)
                SetReportTextField("txtLocation", ReportLocation, MostLowestSoldItemsReport)
                If ReportDateFrom IsNot Nothing And ReportDateTo IsNot Nothing Then
                    SetReportTextField("txtDateFrom", ReportDateFrom, MostLowestSoldItemsReport)
                    SetReportTextField("txtDateTo", ReportDateTo, MostLowestSoldItemsReport)
                Else
                    SetReportTextField("txtSFromDate", Nothing, MostLowestSoldItemsReport)
                    SetReportTextField("txtSToDate", Nothing, MostLowestSoldItemsReport)
                    SetReportTextField("txtDateFrom", Nothing, MostLowestSoldItemsReport)
                    SetReportTextField("txtDateTo", Nothing, MostLowestSoldItemsReport)
                End If
                RptLayout = Template.TemplateB
                setReportStyle(RptLayout, MostLowestSoldItemsReport)
                ' The layout's "items" table takes DS4's "report_items", so the code expects DS4
                ' to hold a table under that name.
                MostLowestSoldItemsReport.Database.Tables("items").SetDataSource(DS4.Tables("report_items"))
                ReportSuccessfulCreated = ShowReport(MostLowestSoldItemsReport, ShowProgress)

            Case "LowestSoldItems"
                Me.Text = "Lowest Sold Items"
                SetReportTextField("txtReportTitle", "Lowest Sold Items", MostLowestSoldItemsReport)
                SetReportTextField("txtWarehouse", ReportWarehouse, MostLowestSoldItemsReport)
                SetReportTextField("txtLocation", ReportLocation, MostLowestSoldItemsReport)
                If ReportDateFrom IsNot Nothing And ReportDateTo IsNot Nothing Then
                    SetReportTextField("txtDateFrom", ReportDateFrom, MostLowestSoldItemsReport)
                    SetReportTextField("txtDateTo", ReportDateTo, MostLowestSoldItemsReport)
                Else
                    SetReportTextField("txtSFromDate", Nothing, MostLowestSoldItemsReport)
                    SetReportTextField("txtSToDate", Nothing, MostLowestSoldItemsReport)
                    SetReportTextField("txtDateFrom", Nothing, MostLowestSoldItemsReport)
                    SetReportTextField("txtDateTo", Nothing, MostLowestSoldItemsReport)
                End If

                RptLayout = Template.TemplateB
                setReportStyle(RptLayout, MostLowestSoldItemsReport)
                MostLowestSoldItemsReport.Database.Tables("items").SetDataSource(DS4.Tables("report_items"))
                ReportSuccessfulCreated = ShowReport(MostLowestSoldItemsReport, ShowProgress)

            ' Uses the same warehouse, location and optional range header as the sold-items lists,
            ' with its own layout.
            Case "UnsoldItems"
                Me.Text = "Unsold Items"
                SetReportTextField("txtWarehouse", ReportWarehouse, UnsoldItemsReport)
                SetReportTextField("txtLocation", ReportLocation, UnsoldItemsReport)
                If ReportDateFrom IsNot Nothing And ReportDateTo IsNot Nothing Then
                    SetReportTextField("txtDateFrom", ReportDateFrom, UnsoldItemsReport)
                    SetReportTextField("txtDateTo", ReportDateTo, UnsoldItemsReport)
                Else
                    SetReportTextField("txtSFromDate", Nothing, UnsoldItemsReport)
                    SetReportTextField("txtSToDate", Nothing, UnsoldItemsReport)
                    SetReportTextField("txtDateFrom", Nothing, UnsoldItemsReport)
                    SetReportTextField("txtDateTo", Nothing, UnsoldItemsReport)
                End If
                RptLayout = Template.TemplateB
                setReportStyle(RptLayout, UnsoldItemsReport)
                UnsoldItemsReport.Database.Tables("items").SetDataSource(DS4.Tables("report_items"))
                ReportSuccessfulCreated = ShowReport(UnsoldItemsReport, ShowProgress)

            Case "MostPaidInvoices"
                Me.Text = "Top Paid Invoices"
                SetReportTextField("txtWarehouse", ReportWarehouse, MostPaidInvoicesReport)
                SetReportTextField("txtLocation", ReportLocation, MostPaidInvoicesReport)
                If ReportDateFrom IsNot Nothing And ReportDateTo IsNot Nothing Then
                    SetReportTextField("txtDateFrom", ReportDateFrom, MostPaidInvoicesReport)
                    SetReportTextField("txtDateTo", ReportDateTo, MostPaidInvoicesReport)
                Else
                    SetReportTextField("txtSFromDate", Nothing, MostPaidInvoicesReport)
                    SetReportTextField("txtSToDate", Nothing, MostPaidInvoicesReport)
                    SetReportTextField("txtDateFrom", Nothing, MostPaidInvoicesReport)
                    SetReportTextField("txtDateTo", Nothing, MostPaidInvoicesReport)
                End If
                RptLayout = Template.TemplateB
                setReportStyle(RptLayout, MostPaidInvoicesReport)
                MostPaidInvoicesReport.Database.Tables(0).SetDataSource(DS4.Tables(0))
                ReportSuccessfulCreated = ShowReport(MostPaidInvoicesReport, ShowProgress)

            Case "MostActiveCustomers"
                Me.Text = "Most Active Customers"
                SetReportTextField("txtWarehouse", ReportWarehouse, MostActiveCustomers)
                SetReportTextField("txtLocation", ReportLocation, MostActiveCustomers)
                If ReportDateFrom IsNot Nothing And ReportDateTo IsNot Nothing Then
                    SetReportTextField("txtDateFrom", ReportDateFrom, MostActiveCustomers)
                    SetReportTextField("txtDateTo", ReportDateTo, MostActiveCustomers)
                Else
                    SetReportTextField("txtSFromDate", Nothing, MostActiveCustomers)
                    SetReportTextField("txtSToDate", Nothing, MostActiveCustomers)
                    SetReportTextField("txtDateFrom", Nothing, MostActiveCustomers)
                    SetReportTextField("txtDateTo", Nothing, MostActiveCustomers)
                End If
                RptLayout = Template.TemplateB
                setReportStyle(RptLayout, MostActiveCustomers)
                ' Bound by the fixed name "report_active_customers" on both sides.
                MostActiveCustomers.Database.Tables("report_active_customers").SetDataSource(DS4.Tables("report_active_customers"))
                ReportSuccessfulCreated = ShowReport(MostActiveCustomers, ShowProgress)

            Case "MostActiveEmployees"
                Me.Text = "Most Active Employees"
                ' ReportActivityOn is written in place of the warehouse and location lines used by
                ' the other ranking reports.
                SetReportTextField("txtActivityOn", ReportActivityOn, MostActiveEmployees)
                If ReportDateFrom IsNot Nothing And ReportDateTo IsNot Nothing Then
                    SetReportTextField("txtDateFrom", ReportDateFrom, MostActiveEmployees)
                    SetReportTextField("txtDateTo", ReportDateTo, MostActiveEmployees)
                Else
                    SetReportTextField("txtSFromDate", Nothing, MostActiveEmployees)
                    SetReportTextField("txtSToDate", Nothing, MostActiveEmployees)
                    SetReportTextField("txtDateFrom", Nothing, MostActiveEmployees)
                    SetReportTextField("txtDateTo", Nothing, MostActiveEmployees)
                End If
                RptLayout = Template.TemplateB
                setReportStyle(RptLayout, MostActiveEmployees)
                ' The layout's first table is bound by position, but DS4's table is chosen by the
                ' name "report_active_employees".
                MostActiveEmployees.Database.Tables(0).SetDataSource(DS4.Tables("report_active_employees"))
                ReportSuccessfulCreated = ShowReport(MostActiveEmployees, ShowProgress)

            ' Chart cases write the title and info caption, then setCChart adds the optional range
            ' and binds data to the shared Chart object.
            Case "TopEmployeesChart"
                Me.Text = "Top Employees Chart"
                SetReportTextField("txtTitle", "Top Employees Chart", Chart)
                SetReportTextField("txtInfo", "Show top employees chart depending on sales", Chart)
                setCChart()
                ReportSuccessfulCreated = ShowReport(Chart, ShowProgress)

            Case "MostSoldItemsChart"
                Me.Text = "Most Sold Items Chart"
                SetReportTextField("txtTitle", "Most Sold Items Chart", Chart)
                SetReportTextField("txtInfo", "Show most sold items chart depending on sold quantity", Chart)
                setCChart()
                ReportSuccessfulCreated = ShowReport(Chart, ShowProgress)

            Case "LowestSoldItemsChart"
                Me.Text = "Lowest Sold Items Chart"
                SetReportTextField("txtTitle", "Lowest Sold Items Chart", Chart)
                SetReportTextField("txtInfo", "Show lowest sold items chart depending on sold quantity", Chart)
                setCChart()
                ReportSuccessfulCreated = ShowReport(Chart, ShowProgress)

            Case "MostPaidInvoicesChart"
                Me.Text = "Top Paid Invoices Chart"
                SetReportTextField("txtTitle", "Top Paid Invoices Chart", Chart)
                SetReportTextField("txtInfo", "Show top paid invoices chart", Chart)
                setCChart()
                ReportSuccessfulCreated = ShowReport(Chart, ShowProgress)

            Case "MostActiveCustomersChart"
                Me.Text = "Most Active Customers Chart"
                SetReportTextField("txtTitle", "Most Active Customers Chart", Chart)
                SetReportTextField("txtInfo", "Show most active customers chart depending on issued sales invoices", Chart)
                setCChart()
                ReportSuccessfulCreated = ShowReport(Chart, ShowProgress)

            Case "MostActiveWarehousesChart"
                Me.Text = "Most Active Warehouses Chart"
                SetReportTextField("txtTitle", "Most Active Warehouses Chart", Chart)
                SetReportTextField("txtInfo", "Show most active warehouses chart", Chart)
                setCChart()
                ReportSuccessfulCreated = ShowReport(Chart, ShowProgress)
        End Select

        ' Status returns to Ready whether or not the report was created.
        setStatus("Ready")

        ' False here means the user cancelled during the progress wait or ReportName matched no
        ' case; either way the form disposes itself and is never shown.
        If ReportSuccessfulCreated = False Then
            Me.Dispose()
            Exit Sub
        End If

        ' Modal: GenerateReport does not return until the user closes the window, and closing
        ' triggers FormClosing, which disposes the form.
        Me.ShowDialog()

    End Sub

    ''' <summary>
    ''' Applies the same optional date-range rule as the ranking reports to the shared Chart object,
    ''' then binds its data.
    ''' </summary>
    Private Sub setCChart()
        If ReportDateFrom IsNot Nothing And ReportDateTo IsNot Nothing Then
            SetReportTextField("txtDateFrom", ReportDateFrom, Chart)
            SetReportTextField("txtDateTo", ReportDateTo, Chart)
        Else
            SetReportTextField("txtSFromDate", Nothing, Chart)
            SetReportTextField("txtSToDate", Nothing, Chart)
            SetReportTextField("txtDateFrom", Nothing, Chart)
            SetReportTextField("txtDateTo", Nothing, Chart)
        End If

        ' Bound by position: Chart's first table takes DS4's first table, whichever query filled
        ' it.
        Chart.Database.Tables(0).SetDataSource(DS4.Tables(0))
    End Sub

    ''' <summary>
    ''' Returns False only when the user cancelled during the progress wait; otherwise it hands the
    ''' document to the viewer and returns True. With ShowProgress off there is no wait at all.
    ''' </summary>
    Private Function ShowReport(ByVal ReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument, _
                                ByVal ShowProgress As Boolean) As Boolean
        ' On Error Resume Next makes any error in the wait or in assigning ReportSource continue
        ' at the next line, so such an error still ends with True.
        On Error Resume Next

        If ShowProgress = True Then
            ' Wait until the report is loaded or cancelled
            Do While ReportLoaded = False And ReportCancelled = False
                System.Windows.Forms.Application.DoEvents()
            Loop

            ' If the user cancelled the report and don't want to show it
            ' exit the function without displaying it
            If ReportCancelled = True Then
                ShowReport = False
                Exit Function
            End If

        End If

        ' Show the report viewer
        ReportViewer.ReportSource = ReportDocument

        ShowReport = True

        ' Exit the function
        Exit Function

    End Function

    ''' <summary>
    ''' Fills the invoice header's company block from the shared CompanyInfo; only the SalesInvoice
    ''' case calls it.
    ''' </summary>
    Private Sub SetCompanyInfo(ByVal cReport As CrystalDecisions.CrystalReports.Engine.ReportDocument)

        ' Set report info from company info
        SetReportTextField("txtCompanyName", CompanyInfo.CompanyName, cReport) ' Set report company name
        SetReportTextField("txtCompanyAddress1", CompanyInfo.Address1, cReport) ' Set report company address 1
        SetReportTextField("txtCompanyAddress2", CompanyInfo.Address2, cReport) ' Set report company address 2
        ' Same join rule as the billing address. Both present gives "City, State", one present
        ' gives just that one, and neither sets the field to Nothing. The result goes into the
        ' field named txtCompanyCityZIP.
        If Len(CompanyInfo.City) > 0 And Len(CompanyInfo.State) > 0 Then
            SetReportTextField("txtCompanyCityZIP", CompanyInfo.City & ", " & _
                CompanyInfo.State, cReport)
        ElseIf Len(CompanyInfo.City) > 0 And Len(CompanyInfo.State) < 1 Then
            SetReportTextField("txtCompanyCityZIP", CompanyInfo.City, cReport)
        ElseIf Len(CompanyInfo.City) < 1 And Len(CompanyInfo.State) > 0 Then
            SetReportTextField("txtCompanyCityZIP", CompanyInfo.State, cReport)
        Else
            SetReportTextField("txtCompanyCityZIP", Nothing, cReport)
        End If
        SetReportTextField("txtCompanyPhone", CompanyInfo.Phone, cReport) ' Set report company phone

    End Sub

    ''' <summary>
    ''' Finds the named object in the layout, treats it as a text object and replaces its text.
    ''' There is no error handling here, so a name absent from the layout, or an object of another
    ''' kind, raises an error to the caller.
    ''' </summary>
    Private Sub SetReportTextField(ByVal FieldName As String, ByVal Value As String, ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)

        Dim ReportField As CrystalDecisions.CrystalReports.Engine.TextObject
        ' ReportObjects is searched by the object name set in the layout, and the match is
        ' converted implicitly to TextObject.
        ReportField = Report.ReportDefinition.ReportObjects(FieldName)
        ReportField.Text = Value

    End Sub

    ''' <summary>
    ''' Reads every template's colours, plus the invoice footer text, from stored settings into
    ''' style, whichever template is passed. It does nothing without a premium licence.
    ''' </summary>
    Private Sub loadStyles(ByVal reportTemplate As Template)
        If licenseStatus <> LicStatusEnum.PremiumEdition Then Exit Sub
        ' An error on any line skips to the next, so one bad setting leaves only its own member
        ' unchanged. GetColor already turns read and parse errors into Color.Empty.
        On Error Resume Next
        ' reportTemplate A
        style.A_boxDataColor = GetColor("A_boxDataColor")
        style.A_boxDetailsBorderColor = GetColor("A_boxDetailsBorderColor")
        style.A_boxDetailsColor = GetColor("A_boxDetailsColor")
        style.A_boxHeaderColor = GetColor("A_boxHeaderColor")
        style.A_FooterBorderColor = GetColor("A_FooterBorderColor")
        style.A_FooterColor = GetColor("A_FooterColor")
        style.A_LinesColor = GetColor("A_LinesColor")
        style.A_PageNumTextColor = GetColor("A_PageNumTextColor")
        style.A_PrintDateTextColor = GetColor("A_PrintDateTextColor")
        style.A_TitleTextColor = GetColor("A_TitleTextColor")
        ' reportTemplate B
        style.B_boxDataColor = GetColor("B_boxDataColor")
        style.B_boxDetailsBorderColor = GetColor("B_boxDetailsBorderColor")
        style.B_boxDetailsColor = GetColor("B_boxDetailsColor")
        style.B_boxHeaderColor = GetColor("B_boxHeaderColor")
        style.B_FooterBorderColor = GetColor("B_FooterBorderColor")
        style.B_FooterColor = GetColor("B_FooterColor")
        style.B_LinesColor = GetColor("B_LinesColor")
        style.B_PageNumTextColor = GetColor("B_PageNumTextColor")
        style.B_PrintDateTextColor = GetColor("B_PrintDateTextColor")
        style.B_TitleTextColor = GetColor("B_TitleTextColor")
        ' reportTemplate C
        style.C_boxDataColor = GetColor("C_boxDataColor")
        style.C_boxDetailsBorderColor = GetColor("C_boxDetailsBorderColor")
        style.C_boxDetailsColor = GetColor("C_boxDetailsColor")
        style.C_boxHeaderColor = GetColor("C_boxHeaderColor")
        style.C_FooterBorderColor = GetColor("C_FooterBorderColor")
        style.C_FooterColor = GetColor("C_FooterColor")
        style.C_LinesColor = GetColor("C_LinesColor")
        style.C_PageNumTextColor = GetColor("C_PageNumTextColor")
        style.C_PrintDateTextColor = GetColor("C_PrintDateTextColor")
        style.C_TitleTextColor = GetColor("C_TitleTextColor")
        ' reportTemplate D
        style.D_boxDataColor = GetColor("D_boxDataColor")
        style.D_boxDetailsBorderColor = GetColor("D_boxDetailsBorderColor")
        style.D_boxDetailsColor = GetColor("D_boxDetailsColor")
        style.D_boxHeaderColor = GetColor("D_boxHeaderColor")
        style.D_FooterBorderColor = GetColor("D_FooterBorderColor")
        style.D_FooterColor = GetColor("D_FooterColor")
        style.D_LinesColor = GetColor("D_LinesColor")
        style.D_PageNumTextColor = GetColor("D_PageNumTextColor")
        style.D_PrintDateTextColor = GetColor("D_PrintDateTextColor")
        style.D_SummaryBoxBorderColor = GetColor("D_SummaryBoxBorderColor")
        style.D_SummaryBoxColor = GetColor("D_SummaryBoxColor")
        style.D_TitleTextColor = GetColor("D_TitleTextColor")
        ' Invoices report template
        style.Inv_boxDetailsColor = GetColor("Inv_boxDetailsColor")
        style.Inv_boxDetailsBorderColor = GetColor("Inv_boxDetailsBorderColor")
        style.Inv_LinesColor = GetColor("Inv_LinesColor")
        style.Inv_boxDataColor = GetColor("Inv_boxDataColor")
        ' The invoice text colours use keys with an "Inv_Inv" prefix: InvCompanyInfoColor, for
        ' example, is stored as "Inv_InvCompanyInfoColor", unlike the member names.
        style.InvCompanyInfoColor = GetColor("Inv_InvCompanyInfoColor")
        style.InvCompanyNameTextColor = GetColor("Inv_InvCompanyNameTextColor")
        style.InvTextColor = GetColor("Inv_InvTextColor")
        style.InvFooterTextColor = GetColor("Inv_InvFooterTextColor")
        style.InvNotesTextColor = GetColor("Inv_InvNotesTextColor")
        style.InvPaymentMethodTextColor = GetColor("Inv_InvPaymentMethodTextColor")
        style.InvFooterTextColor = GetColor("Inv_InvFooterTextColor")
        ' Read with an empty string as GetDBVar's default; an empty result makes setTemplateInv
        ' keep the layout's footer text.
        style.InvFooterText = GetDBVar("Inv_InvFooterText", "").ToString

    End Sub

    ''' <summary>
    ''' Turns a stored setting into a colour by parsing its text as a signed 32-bit ARGB integer, so
    ''' "-16777216" (0xFF000000) becomes opaque black. An absent setting or text CInt cannot convert
    ''' yields Color.Empty, which the colour helpers read as "not configured".
    ''' </summary>
    Private Function GetColor(ByVal colorName As String) As Color
        Try
            ' Asked with Nothing as the default; a Nothing result is treated as "not defined".
            Dim aColorString As String = GetDBVar(colorName, Nothing)
            If aColorString IsNot Nothing Then
                ' Color.FromArgb gives a colour that never equals Color.Empty, even for 0, so a
                ' stored 0 is applied as fully transparent rather than skipped.
                Return Color.FromArgb(CInt(aColorString))
            Else
                Return Color.Empty 'color not defined.
            End If
        Catch ex As Exception
            ' Also covers values CInt cannot convert, such as words or numbers outside the Int32
            ' range.
            Return Color.Empty
        End Try
    End Function

    ''' <summary>
    ''' Gate and dispatcher for recolouring. Without a premium licence it returns before reading any
    ''' setting. Otherwise it reloads style and applies the routine for the given template, and
    ''' unknown values fall back to TemplateA.
    ''' </summary>
    Private Sub setReportStyle(ByVal reportTemplate As Template, ByVal ReportDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        If licenseStatus <> LicStatusEnum.PremiumEdition Then Exit Sub

        ' Reloaded on every call, so style reflects the settings as GetDBVar returns them at this
        ' moment.
        loadStyles(reportTemplate)

        Select Case reportTemplate
            Case Template.TemplateA
                setTemplateA(ReportDoc)

            Case Template.TemplateB
                setTemplateB(ReportDoc)

            Case Template.TemplateC
                setTemplateC(ReportDoc)

            Case Template.TemplateD
                setTemplateD(ReportDoc)

            Case Template.TemplateInv
                setTemplateInv(ReportDoc)

            Case Else
                setTemplateA(ReportDoc)

        End Select
    End Sub

    ''' <summary>
    ''' Sets a box's fill colour. This and the helpers below return without touching the layout when
    ''' given Color.Empty. Each casts the named object to one Crystal object type, so a wrong name
    ''' or kind raises an error to the caller.
    ''' </summary>
    Private Sub ReportBoxColor(ByVal boxName As String, ByVal BackgroundColor As System.Drawing.Color, ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        If BackgroundColor = Color.Empty Then Exit Sub
        Dim ReportBox As CrystalDecisions.CrystalReports.Engine.BoxObject
        ReportBox = Report.ReportDefinition.ReportObjects(boxName)
        ReportBox.Border.BackgroundColor = BackgroundColor
    End Sub
    ''' <summary>
    ''' Border counterpart of ReportBoxColor for box objects.
    ''' </summary>
    Private Sub ReportBoxBorderColor(ByVal boxName As String, ByVal BorderColor As System.Drawing.Color, ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        If BorderColor = Color.Empty Then Exit Sub
        Dim ReportBox As CrystalDecisions.CrystalReports.Engine.BoxObject
        ReportBox = Report.ReportDefinition.ReportObjects(boxName)
        ReportBox.Border.BorderColor = BorderColor
    End Sub

    ''' <summary>
    ''' Text objects take a font colour directly; ReportFieldColor does the same for field objects
    ''' such as the print date and page number.
    ''' </summary>
    Private Sub ReportTextColor(ByVal boxName As String, ByVal TextColor As System.Drawing.Color, ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        If TextColor = Color.Empty Then Exit Sub
        Dim ReportText As CrystalDecisions.CrystalReports.Engine.TextObject
        ReportText = Report.ReportDefinition.ReportObjects(boxName)
        ReportText.Color = TextColor
    End Sub

    Private Sub ReportFieldColor(ByVal boxName As String, ByVal TextColor As System.Drawing.Color, ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        If TextColor = Color.Empty Then Exit Sub
        Dim ReportField As CrystalDecisions.CrystalReports.Engine.FieldObject
        ReportField = Report.ReportDefinition.ReportObjects(boxName)
        ReportField.Color = TextColor
    End Sub

    ''' <summary>
    ''' Fill colours for text and field objects are set on their Border, the same property boxes
    ''' use.
    ''' </summary>
    Private Sub ReportTextBackColor(ByVal boxName As String, ByVal BackgroundColor As System.Drawing.Color, ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        If BackgroundColor = Color.Empty Then Exit Sub
        Dim ReportText As CrystalDecisions.CrystalReports.Engine.TextObject
        ReportText = Report.ReportDefinition.ReportObjects(boxName)
        ReportText.Border.BackgroundColor = BackgroundColor
    End Sub

    Private Sub ReportFieldBackColor(ByVal boxName As String, ByVal BackgroundColor As System.Drawing.Color, ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        If BackgroundColor = Color.Empty Then Exit Sub
        Dim ReportField As CrystalDecisions.CrystalReports.Engine.FieldObject
        ReportField = Report.ReportDefinition.ReportObjects(boxName)
        ReportField.Border.BackgroundColor = BackgroundColor
    End Sub

    ''' <summary>
    ''' Lines carry their colour as a border colour.
    ''' </summary>
    Private Sub ReportLineColor(ByVal lineName As String, ByVal lineColor As System.Drawing.Color, ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        If lineColor = Color.Empty Then Exit Sub
        Dim ReportLine As CrystalDecisions.CrystalReports.Engine.LineObject
        ReportLine = Report.ReportDefinition.ReportObjects(lineName)
        ReportLine.Border.BorderColor = lineColor
    End Sub

    ' LINES
    Private Sub setLinesColor(ByVal linesColor As System.Drawing.Color, ByVal ReportDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' Recolours lines named boldLine1, boldLine2 and so on, up to 50. The first name that
        ' fails ends the loop through the Catch, so numbering must be continuous: with boldLine1
        ' to boldLine7 and boldLine9 in a layout, the eighth lookup fails and boldLine9 is never
        ' reached.
        If linesColor = Color.Empty Then Exit Sub
        Try
            For i As Integer = 1 To 50
                ReportLineColor("boldLine" & i, linesColor, ReportDoc)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ' TABLE DATA COLOR
    Private Sub setTableColor(ByVal tableColor As System.Drawing.Color, ByVal ReportDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        If tableColor = Color.Empty Then Exit Sub
        ' Text and field objects are numbered separately, and each run has its own Try. A layout
        ' with only ColoredText1 to ColoredText3 therefore still gets all its ColoredField objects
        ' recoloured; each run stops at its first missing number, at most 10.
        Try
            For i As Integer = 1 To 10
                ReportTextBackColor("ColoredText" & i, tableColor, ReportDoc)
            Next
        Catch ex As Exception

        End Try
        Try
            For i As Integer = 1 To 10
                ReportFieldBackColor("ColoredField" & i, tableColor, ReportDoc)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ' report reportTemplate A
    Private Sub setTemplateA(ByVal ReportDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' Applies template A colours to the header box, title, print date, numbered lines, table
        ' cells, footer box and page number. The licence check repeats setReportStyle's. Calls
        ' outside setLinesColor and setTableColor have no error handling, so each named object
        ' must exist in the layout.
        If licenseStatus <> LicStatusEnum.PremiumEdition Then Exit Sub

        ' Header
        ReportBoxColor("boxHeader", style.A_boxHeaderColor, ReportDoc)

        ' Title
        ReportTextColor("txtReportTitle", style.A_TitleTextColor, ReportDoc)

        ' Print Date
        ReportFieldColor("PrintDate1", style.A_PrintDateTextColor, ReportDoc)

        ' lines
        setLinesColor(style.A_LinesColor, ReportDoc)

        ' TABLE DATA COLOR
        setTableColor(style.A_boxDataColor, ReportDoc)

        ' Footer
        ReportBoxColor("boxFooter", style.A_FooterColor, ReportDoc)
        ReportBoxBorderColor("boxFooter", style.A_FooterBorderColor, ReportDoc)

        ' Page Number
        ReportFieldColor("pageNum", style.A_PageNumTextColor, ReportDoc)
    End Sub

    ' report reportTemplate B
    Private Sub setTemplateB(ByVal ReportDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' Colours the same elements as template A plus the details box fill and border.
        If licenseStatus <> LicStatusEnum.PremiumEdition Then Exit Sub
        ' Header
        ReportBoxColor("boxHeader", style.B_boxHeaderColor, ReportDoc)

        ' Title
        ReportTextColor("txtReportTitle", style.B_TitleTextColor, ReportDoc)

        ' Print Date
        ReportFieldColor("PrintDate1", style.B_PrintDateTextColor, ReportDoc)

        ' Details
        ReportBoxColor("boxDetails", style.B_boxDetailsColor, ReportDoc)
        ReportBoxBorderColor("boxDetails", style.B_boxDetailsBorderColor, ReportDoc)

        ' lines
        setLinesColor(style.B_LinesColor, ReportDoc)

        ' TABLE DATA COLOR
        setTableColor(style.B_boxDataColor, ReportDoc)

        ' Footer
        ReportBoxColor("boxFooter", style.B_FooterColor, ReportDoc)
        ReportBoxBorderColor("boxFooter", style.B_FooterBorderColor, ReportDoc)

        ' Page Number
        ReportFieldColor("pageNum", style.B_PageNumTextColor, ReportDoc)
    End Sub

    ' report reportTemplate C
    Private Sub setTemplateC(ByVal ReportDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' Colours the same elements as template A, from the C settings.
        If licenseStatus <> LicStatusEnum.PremiumEdition Then Exit Sub
        ' Header
        ReportBoxColor("boxHeader", style.C_boxHeaderColor, ReportDoc)

        ' Title
        ReportTextColor("txtReportTitle", style.C_TitleTextColor, ReportDoc)

        ' Print Date
        ReportFieldColor("PrintDate1", style.C_PrintDateTextColor, ReportDoc)

        ' lines
        setLinesColor(style.C_LinesColor, ReportDoc)

        ' TABLE DATA COLOR
        setTableColor(style.C_boxDataColor, ReportDoc)

        ' Footer
        ReportBoxColor("boxFooter", style.C_FooterColor, ReportDoc)
        ReportBoxBorderColor("boxFooter", style.C_FooterBorderColor, ReportDoc)

        ' Page Number
        ReportFieldColor("pageNum", style.C_PageNumTextColor, ReportDoc)
    End Sub

    ' report reportTemplate D
    Private Sub setTemplateD(ByVal ReportDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' Colours template B's elements plus the summation box fill and border.
        If licenseStatus <> LicStatusEnum.PremiumEdition Then Exit Sub
        ' Header
        ReportBoxColor("boxHeader", style.D_boxHeaderColor, ReportDoc)

        ' Title
        ReportTextColor("txtReportTitle", style.D_TitleTextColor, ReportDoc)

        ' Print Date
        ReportFieldColor("PrintDate1", style.D_PrintDateTextColor, ReportDoc)

        ' Details
        ReportBoxColor("boxDetails", style.D_boxDetailsColor, ReportDoc)
        ReportBoxBorderColor("boxDetails", style.D_boxDetailsBorderColor, ReportDoc)

        ' lines
        setLinesColor(style.D_LinesColor, ReportDoc)

        ' TABLE DATA COLOR
        setTableColor(style.D_boxDataColor, ReportDoc)

        ' Summation
        ReportBoxColor("boxSummation", style.D_SummaryBoxColor, ReportDoc)
        ReportBoxBorderColor("boxSummation", style.D_SummaryBoxBorderColor, ReportDoc)

        ' Footer
        ReportBoxColor("boxFooter", style.D_FooterColor, ReportDoc)
        ReportBoxBorderColor("boxFooter", style.D_FooterBorderColor, ReportDoc)

        ' Page Number
        ReportFieldColor("pageNum", style.D_PageNumTextColor, ReportDoc)
    End Sub

    ' invoices reportTemplate
    Private Sub setTemplateInv(ByVal ReportDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' Colours the company block, invoice label, date and number texts, details box, numbered
        ' lines, table cells, notes, payment method and footer text. It reads style.InvFooterText,
        ' which loadStyles assigns only under a premium licence, and the check here keeps that
        ' read from running otherwise.
        If licenseStatus <> LicStatusEnum.PremiumEdition Then Exit Sub
        ' Company name
        ReportTextColor("txtCompanyName", style.InvCompanyNameTextColor, ReportDoc)

        ' Invoice label
        ReportTextColor("txtInvoice", style.InvTextColor, ReportDoc)

        ' company info
        ReportTextColor("txtCompanyAddress1", style.InvCompanyInfoColor, ReportDoc)
        ReportTextColor("txtCompanyAddress2", style.InvCompanyInfoColor, ReportDoc)
        ReportTextColor("txtCompanyCityZIP", style.InvCompanyInfoColor, ReportDoc)
        ReportTextColor("txtCompanyPhone", style.InvCompanyInfoColor, ReportDoc)
        ' The date and invoice-number captions and their values share the company info colour.
        ReportTextColor("txtStrDate", style.InvCompanyInfoColor, ReportDoc)
        ReportTextColor("txtStrInvNum", style.InvCompanyInfoColor, ReportDoc)
        ReportTextColor("txtInvDate", style.InvCompanyInfoColor, ReportDoc)
        ReportTextColor("txtInvNum", style.InvCompanyInfoColor, ReportDoc)

        ' Details
        ReportBoxColor("boxDetails", style.Inv_boxDetailsColor, ReportDoc)
        ReportBoxBorderColor("boxDetails", style.Inv_boxDetailsBorderColor, ReportDoc)

        ' lines
        setLinesColor(style.Inv_LinesColor, ReportDoc)

        ' TABLE DATA COLOR
        setTableColor(style.Inv_boxDataColor, ReportDoc)

        ReportTextColor("txtNotes", style.InvNotesTextColor, ReportDoc)
        ReportTextColor("txtPaymentMethod", style.InvPaymentMethodTextColor, ReportDoc)
        ReportTextColor("txtFooterText", style.InvFooterTextColor, ReportDoc)

        ' A non-empty stored footer replaces the layout's footer text, and an empty one keeps the
        ' designed text. The footer colour set above is applied either way.
        If style.InvFooterText.Length > 0 Then
            SetReportTextField("txtFooterText", style.InvFooterText, ReportDoc)
        End If
    End Sub

    ''' <summary>
    ''' Holds one colour per recolourable element per template, plus the invoice footer text.
    ''' Members left at their default equal Color.Empty and are skipped when applied.
    ''' </summary>
    Private Structure styleStruct
        ' report reportTemplate A
        ' lines
        Public A_LinesColor As System.Drawing.Color
        ' Header
        Public A_boxHeaderColor As System.Drawing.Color
        ' Details
        Public A_boxDetailsColor As System.Drawing.Color
        Public A_boxDetailsBorderColor As System.Drawing.Color
        ' TABLE DATA COLOR
        Public A_boxDataColor As System.Drawing.Color
        ' Footer
        Public A_FooterColor As System.Drawing.Color
        Public A_FooterBorderColor As System.Drawing.Color
        ' Title
        Public A_TitleTextColor As System.Drawing.Color
        ' Print Date
        Public A_PrintDateTextColor As System.Drawing.Color
        ' Page Number
        Public A_PageNumTextColor As System.Drawing.Color
        ' report reportTemplate B
        ' lines
        Public B_LinesColor As System.Drawing.Color
        ' Header
        Public B_boxHeaderColor As System.Drawing.Color
        ' Details
        Public B_boxDetailsColor As System.Drawing.Color
        Public B_boxDetailsBorderColor As System.Drawing.Color
        ' TABLE DATA COLOR
        Public B_boxDataColor As System.Drawing.Color
        ' Footer
        Public B_FooterColor As System.Drawing.Color
        Public B_FooterBorderColor As System.Drawing.Color
        ' Title
        Public B_TitleTextColor As System.Drawing.Color
        ' Print Date
        Public B_PrintDateTextColor As System.Drawing.Color
        ' Page Number
        Public B_PageNumTextColor As System.Drawing.Color
        ' report reportTemplate C
        ' lines
        Public C_LinesColor As System.Drawing.Color
        ' Header
        Public C_boxHeaderColor As System.Drawing.Color
        ' Details
        Public C_boxDetailsColor As System.Drawing.Color
        Public C_boxDetailsBorderColor As System.Drawing.Color
        ' TABLE DATA COLOR
        Public C_boxDataColor As System.Drawing.Color
        ' Footer
        Public C_FooterColor As System.Drawing.Color
        Public C_FooterBorderColor As System.Drawing.Color
        ' Title
        Public C_TitleTextColor As System.Drawing.Color
        ' Print Date
        Public C_PrintDateTextColor As System.Drawing.Color
        ' Page Number
        Public C_PageNumTextColor As System.Drawing.Color
        ' report reportTemplate D
        ' lines
        Public D_LinesColor As System.Drawing.Color
        ' Header
        Public D_boxHeaderColor As System.Drawing.Color
        ' Details
        Public D_boxDetailsColor As System.Drawing.Color
        Public D_boxDetailsBorderColor As System.Drawing.Color
        ' TABLE DATA COLOR
        Public D_boxDataColor As System.Drawing.Color
        ' Footer
        Public D_FooterColor As System.Drawing.Color
        Public D_FooterBorderColor As System.Drawing.Color
        ' Title
        Public D_TitleTextColor As System.Drawing.Color
        ' Print Date
        Public D_PrintDateTextColor As System.Drawing.Color
        ' Page Number
        Public D_PageNumTextColor As System.Drawing.Color
        ' Summary Box
        Public D_SummaryBoxColor As System.Drawing.Color
        Public D_SummaryBoxBorderColor As System.Drawing.Color
        ' invoices reportTemplate
        ' Details
        Public Inv_boxDetailsColor As System.Drawing.Color
        Public Inv_boxDetailsBorderColor As System.Drawing.Color
        ' lines
        Public Inv_LinesColor As System.Drawing.Color
        ' TABLE DATA COLOR
        Public Inv_boxDataColor As System.Drawing.Color

        ''' <summary>
        ''' Invoice text colours, read in loadStyles from keys prefixed "Inv_Inv".
        ''' </summary>
        Public InvCompanyNameTextColor As System.Drawing.Color
        Public InvCompanyInfoColor As System.Drawing.Color
        Public InvTextColor As System.Drawing.Color
        Public InvNotesTextColor As System.Drawing.Color
        Public InvPaymentMethodTextColor As System.Drawing.Color
        Public InvFooterTextColor As System.Drawing.Color
        ''' <summary>
        ''' Stays Nothing until loadStyles runs; only setTemplateInv reads it.
        ''' </summary>
        Public InvFooterText As String

    End Structure
End Class
