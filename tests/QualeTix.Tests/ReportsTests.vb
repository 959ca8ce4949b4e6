' Drives each report and chart end to end through the real windows. Tests start from FreshDatabase
' and seed stock, invoices and employees with Sales and Employees. Generate registers WhenShown
' handlers in a chain: the main window's button opens the report window, the tile opens the
' options dialog, and Generate on that dialog opens FrmReport. The report caught at the end of the
' chain goes into the shared fields Doc, Title and Shown, which Text, Cells and Money then compare
' against expected strings. Any error or message box inside the chain is saved in err and rethrown
' once the main window's click returns.
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Reports and charts: each report opened from its tile in the report window, as the main
''' window opens it, on invoices saved through the invoice window; checked in the rows and text
''' objects of the report shown. Then the licence gates of the ranking reports, charts and report
''' styles in the trial copy, and the report dialogs behind those gates.
''' </summary>
Public Class ReportsTests

    ''' <summary>The report last shown (its document with the text objects, title and rows) and the first failure in a window.</summary>
    Private Doc As ReportDocument, Title As String, Shown As DataTable, err As Exception

    ''' <summary>Saves an invoice through the invoice window, one unit per barcode scanned.</summary>
    Private Sub Sale(ByVal Day As Date, ByVal First As String, ByVal Last As String, ByVal CustomerID As Integer, ByVal ParamArray Barcodes() As String)
        Dim inv As FrmSalesInvoice = F.FrmSalesInvoice
        inv.Show()
        inv.InputInvDate.Value = Day
        inv.txtFirstName.Text = First
        inv.txtLastName.Text = Last
        ' Passing 0 leaves the invoice without a customer record, as for John Smith; Mary's
        ' invoices pass her id 1.
        inv.InvCustomerID = CustomerID
        For Each b As String In Barcodes
            inv.txtBarcode.Text = b
            ' Each scan adds one unit, so scanning "111" twice puts 2 Widgets on invoice 1, which
            ' the invoice report shows as "2|Widget".
            inv.btnAddFromBarcode.PerformClick()
        Next
        ' Saving goes through the toolbar's Save handler, so the invoice is stored the same way a
        ' user would store it.
        ClickTool(inv, "ToolSave_Click")
    End Sub

    ''' <summary>
    ''' Widget (price 10, cost 5), Gadget (20, 10) and Gizmo (5, 2.5), 50 of each in stock, and the
    ''' customer Mary Jones (id 1). Invoice 1, 3 March 2024: John Smith, 2 Widgets and a Gadget (40);
    ''' invoice 2, 5 March: Mary, a Gadget (20); invoice 3, 4 April: Mary, a Widget (10).
    ''' </summary>
    Private Sub Sales()
        ' The costs in the summary are half of each price, and the profit reports subtract them.
        ' For example, invoice 1 costs 2×5 + 10 = 20 against sales of 40.
        StockItem("Widget", "111", 10, 50)
        StockItem("Gadget", "222", 20, 50)
        StockItem("Gizmo", "333", 5, 50)
        ' As the only customer in a fresh database, Mary is the row that CustomerID 1 in the sales
        ' below points to.
        ExecuteSQL("INSERT INTO customers(CustomerName,FirstName,LastName,Discount) VALUES ('Mary Jones','Mary','Jones','0')")
        Sale(#3/3/2024#, "John", "Smith", 0, "111", "111", "222")
        Sale(#3/5/2024#, "Mary", "Jones", 1, "222")
        Sale(#4/4/2024#, "Mary", "Jones", 1, "111")
    End Sub

    ''' <summary>Ann Lee (department Sales, user 1, who issued Mary's invoices) and Bob Ray (Stock, no user).</summary>
    Private Sub Employees()
        ExecuteSQL("INSERT INTO departments(name) VALUES ('Sales')")
        ExecuteSQL("INSERT INTO departments(name) VALUES ('Stock')")
        ' The employee rows name UserID 1 directly, and the activity test reads this user's
        ' LastLogin "1/2/2024" through Ann.
        ExecuteSQL("INSERT INTO users(Username,PWD_Hash,Permission,PWD_Length,PWD_Date,LastLogin,IsAdmin,IsActive) VALUES ('ann','x','02','1','','1/2/2024',0,1)")
        ExecuteSQL("INSERT INTO employees(FirstName,LastName,DepartmentID,UserID,City) VALUES ('Ann','Lee',1,1,'Springfield')")
        ExecuteSQL("INSERT INTO employees(FirstName,LastName,DepartmentID,UserID,City) VALUES ('Bob','Ray',2,0,'Shelbyville')")
        ' Moves invoices 2 and 3 onto user 1. Ann's employee sales are therefore 20 + 10 = 30 with
        ' costs of 15, while John's invoice stays unassigned.
        ExecuteSQL("UPDATE sales SET UserID = 1 WHERE FirstName = 'Mary'")
    End Sub

    ''' <summary>The viewer's grid of rows, inside the report window.</summary>
    Private Function Grid(ByVal c As Control) As DataGridView
        ' Searches depth first and returns the first grid found, or Nothing. If no grid is found,
        ' the read of DataSource in Generate throws, and Guard records that error.
        If TypeOf c Is DataGridView Then Return DirectCast(c, DataGridView)
        For Each child As Control In c.Controls
            Dim g As DataGridView = Grid(child)
            If g IsNot Nothing Then Return g
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Opens the report window as the main window's Reports (or Charts) button does, runs Act on it
    ''' (a tile click), fills the options dialog T (none when T is Form) with Fill and presses its
    ''' Generate button, and keeps the report that opens in Doc, Title and Shown.
    ''' </summary>
    Private Sub Generate(Of T As Form)(ByVal Act As Action(Of FrmNewReport), ByVal Fill As Action(Of T), Optional ByVal Chart As Boolean = False)
        ' Cleared so the check at the end fails when no report opens, instead of passing on a
        ' table left by the previous call.
        Shown = Nothing
        ' A failure inside a window closes that window, so the test ends with it at once.
        err = Nothing
        ' Keeps only the first error, because of If(err, ex). It then disposes the window it came
        ' from, so the chain of shown windows unwinds back to the main window's click.
        Dim Guard = Sub(f As Form, a As Action)
                        Try
                            a()
                        Catch ex As Exception
                            err = If(err, ex)
                            f.Dispose()
                        End Try
                    End Sub
        ' Any message box counts as a failure, and its label text becomes the error message.
        WhenShown(Of DialogMsg)(Sub(m) Guard(m, Sub() Throw New Exception("message shown: " & m.LblMsg.Text)))
        ' The handlers for the dialog and the report are registered only when the report window
        ' appears, so they answer the windows opened from it.
        WhenShown(Of FrmNewReport)(Sub(w) Guard(w, Sub()
                                                       ' A type argument of Form means the tile opens its
                                                       ' report directly, with no options dialog. The
                                                       ' vendor item report and the warehouse chart use
                                                       ' this.
                                                       If GetType(T) IsNot GetType(Form) Then
                                                           WhenShown(Of T)(Sub(d) Guard(d, Sub()
                                                                                               If Fill IsNot Nothing Then Fill(d)
                                                                                               ' The search covers nested controls. A dialog
                                                                                               ' without btnGenerate gets no extra click, so its
                                                                                               ' Fill must open the report itself, as the invoice
                                                                                               ' search does with btnPrint.
                                                                                               Dim b() As Control = d.Controls.Find("btnGenerate", True)
                                                                                               If b.Length > 0 Then DirectCast(b(0), Button).PerformClick()
                                                                                           End Sub))
                                                       End If
                                                       WhenShown(Of FrmReport)(Sub(r) Guard(r, Sub()
                                                                                                   ' The viewer's source is kept as a ReportDocument so
                                                                                                   ' that Text can read its named text objects after
                                                                                                   ' the window closes.
                                                                                                   Doc = DirectCast(r.ReportViewer.ReportSource, ReportDocument)
                                                                                                   Title = r.Text
                                                                                                   Shown = DirectCast(Grid(r.ReportViewer).DataSource, DataTable)
                                                                                                   ' Closing the report window lets the dialog's click
                                                                                                   ' return, which in turn lets Act and the main
                                                                                                   ' window's click finish.
                                                                                                   r.Close()
                                                                                               End Sub))
                                                       Act(w)
                                                       w.Close()
                                                   End Sub))
        ' The whole chain of windows runs inside this one click, so err and Shown are final once
        ' it returns.
        ClickTool(QualeTix.My.MyProject.Forms.MainForm, If(Chart, "NewChart_Click", "NewReport_Click"))
        ' ExceptionDispatchInfo rethrows the saved error with its original stack trace, not one
        ' starting at this line.
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
        Assert.True(Shown IsNot Nothing, "no report shown after " & GetType(T).Name)
    End Sub

    Private Sub Tile(Of T As Form)(ByVal Name As String, ByVal Fill As Action(Of T), Optional ByVal Chart As Boolean = False)
        ' Tile is Generate where the action is a click on the named tile handler of the report
        ' window.
        Generate(Of T)(Sub(w) ClickTool(w, Name), Fill, Chart)
    End Sub

    Private Function Text(ByVal Name As String) As String
        ' A name that is missing, or that belongs to an object other than a text object, throws
        ' here.
        Return DirectCast(Doc.ReportDefinition.ReportObjects(Name), TextObject).Text
    End Function

    ''' <summary>The shown rows' columns Cols (rows as Shown.DefaultView filters them), a row a line, values joined by "|".</summary>
    Private Function Cells(ByVal ParamArray Cols() As String) As String
        ' Reads through DefaultView, so a RowFilter set by a test limits the rows. For example,
        ' Cells("Qty", "ItemName") over two rows gives "2|Widget" and "1|Gadget" joined by a line
        ' feed.
        Return String.Join(vbLf, From r As DataRowView In Shown.DefaultView Select String.Join("|", Cols.Select(Function(col) r(col).ToString)))
    End Function

    Private Function Money(ByVal ParamArray Values() As Double) As String
        ' Formats each value with ConvertToCurrency, so Money(40, 40) matches two text objects
        ' joined with the same "|".
        Return String.Join("|", Values.Select(Function(v) ConvertToCurrency(v)))
    End Function

    <Fact>
    Public Sub SalesInvoiceFoundByNumberFromItsTile()
        Run(Sub()
                FreshDatabase()
                Sales()
                Permission.Report1 = True
                ' The report opens from btnPrint on the selected search row for invoice number 1.
                Tile(Of DialogFindSalesInvoice)("RepSalesInv_Click", Sub(d)
                                                                        d.optInvNumber.Checked = True
                                                                        d.txtKeyword.Text = "1"
                                                                        d.btnSearch.PerformClick()
                                                                        d.GridResult.Rows(0).Selected = True
                                                                        d.btnPrint.PerformClick()
                                                                    End Sub)
                Assert.Equal("Sales Invoice", Title)
                Assert.Equal("1", Text("txtInvNum"))
                ' Invoice 1 is 2×10 + 20 = 40 with no discount, so the subtotal equals the grand
                ' total.
                Assert.Equal(Money(40, 40), Text("txtSubTotal") & "|" & Text("txtGrandTotal"))
                Assert.Equal("2|Widget|" & Money(20) & vbLf & "1|Gadget|" & Money(20), Cells("Qty", "ItemName", "Total"))
            End Sub)
    End Sub

    <Fact>
    Public Sub CustomerSalesListTheChosenCustomersItems()
        Run(Sub()
                FreshDatabase()
                Sales()
                ' Mary is at index 1 in this dialog's list, while the statement test finds her at
                ' index 0.
                Tile(Of DialogRepCustomerSalesOrStatement)("ReportCustomerSales_Click", Sub(d) d.ComboCustomer.SelectedIndex = 1)
                Assert.Equal("Mary Jones|1|Gadget|" & Money(20) & vbLf & "Mary Jones|1|Widget|" & Money(10), Cells("CustomerName", "Qty", "ItemName", "TotalPrice"))
            End Sub)
    End Sub

    <Fact>
    Public Sub CustomerStatementTotalsTheInvoicesOfThePeriod()
        Run(Sub()
                FreshDatabase()
                Sales()
                Tile(Of DialogRepCustomerSalesOrStatement)("ReportCustomerStatement_Click", Sub(d)
                                                                                                 d.ComboCustomer.SelectedIndex = 0
                                                                                                 d.optDateRange.Checked = True
                                                                                                 d.InputDateFrom.Value = #3/1/2024#
                                                                                                 d.InputDateTo.Value = #3/31/2024#
                                                                                             End Sub)
                ' Only invoice 2 (20) falls in March; Mary's April invoice 3 is left out.
                Assert.Equal("Mary Jones|" & Money(20), Text("txtCustomerName") & "|" & Text("txtGrandTotal"))
                Assert.Equal("2|" & Money(20), Cells("InvNum", "GrandTotal"))
            End Sub)
    End Sub

    <Fact>
    Public Sub InvoicesProfitOfAPeriod()
        Run(Sub()
                FreshDatabase()
                Sales()
                Tile(Of DialogSingleOrMultiDates)("RepInvoicesProfit_Click", Sub(d)
                                                                                 d.optDateRange.Checked = True
                                                                                 d.InputDateFrom.Value = #3/1/2024#
                                                                                 d.InputDateTo.Value = #3/31/2024#
                                                                             End Sub)
                ' March sales are 40 + 20 = 60, costs 20 + 10 = 30 and profit 30. Each row lists
                ' purchase, sales and profit in that order.
                Assert.Equal(Money(60, 30, 30), Text("txtTotalSales") & "|" & Text("txtTotalPurchase") & "|" & Text("txtTotalProfit"))
                Assert.Equal("1|John Smith|" & Money(20, 40, 20) & vbLf & "2|Mary Jones|" & Money(10, 20, 10), Cells("InvNum", "CustomerName", "TotalPurchase", "TotalSales", "TotalProfit"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ItemsProfitOfOneDay()
        Run(Sub()
                FreshDatabase()
                Sales()
                ' Only invoice 1 is dated 3 March. Widget gives 2×10 sales and 2×5 cost, and
                ' Gadget gives 20 and 10, so the totals are 40, 20 and 20.
                Tile(Of DialogSingleOrMultiDates)("RepItemsProfit_Click", Sub(d) d.InputSingleDate.Value = #3/3/2024#)
                Assert.Equal(Money(40, 20, 20), Text("txtTotalSales") & "|" & Text("txtTotalPurchase") & "|" & Text("txtTotalProfit"))
                Assert.Equal("2|Widget|" & Money(20, 10, 10) & vbLf & "1|Gadget|" & Money(20, 10, 10), Cells("Qty", "ItemName", "SalesPrice", "PurchasePrice", "Profit"))
            End Sub)
    End Sub

    <Fact>
    Public Sub VendorItemListsEachItemsVendorStockAndCost()
        Run(Sub()
                FreshDatabase()
                StockItem("Widget", "111", 10, 50)
                StockItem("Gadget", "222", 20, 50)
                ExecuteSQL("INSERT INTO vendors(BusinessName) VALUES ('Acme')")
                ' Widget is linked to Acme; Gadget has no vendor and is listed as "N/A".
                ExecuteSQL("UPDATE items SET VendorID = '1' WHERE ItemName = 'Widget'")
                ' A second quantity row of 4 for Widget means the report sums stock over rows: 50
                ' + 4 = 54.
                ExecuteSQL("INSERT INTO items_qty(ItemID,WarehouseID,LocationID,OpenQty,Qty) VALUES (1,1,0,4,4)")
                Tile(Of Form)("ReportVendorItem_Click", Nothing)
                Assert.Equal("Acme|Widget|54|" & Money(5) & vbLf & "N/A|Gadget|50|" & Money(10), Cells("VendorName", "ItemName", "Qty", "PurchasePrice"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ItemSalesSumsAnItemsBuyers()
        Run(Sub()
                FreshDatabase()
                Sales()
                Tile(Of DialogRepItemSales)("RepItemSales_Click", Sub(d)
                                                                      ' Widget from March to April: invoice 1 (2 units,
                                                                      ' 20) and invoice 3 (1 unit, 10), so 3 units and 30.
                                                                      d.ComboItem.Text = "Widget"
                                                                      d.InputDateFrom.Value = #3/1/2024#
                                                                      d.InputDateTo.Value = #4/30/2024#
                                                                  End Sub)
                Assert.Equal("Widget|3|" & Money(30), Text("txtItemName") & "|" & Text("txtTotalQty") & "|" & Text("txtTotalSales"))
                Assert.Equal("1|John|2|" & Money(20) & vbLf & "1|Mary|1|" & Money(10), Cells("Qty", "FirstName", "TotalQty", "TotalPrice"))
            End Sub)
    End Sub

    <Fact>
    Public Sub StockLevelKeepsTheItemsAtOrBelowTheirMinimum()
        Run(Sub()
                FreshDatabase()
                Sales()
                ' Stock left is Widget 50 − 3 = 47 and Gadget 50 − 2 = 48. With a minimum of 47,
                ' only Widget is at or below it; Gizmo keeps its default.
                ExecuteSQL("UPDATE items SET MinStockLevel = 47 WHERE ItemName <> 'Gizmo'")
                Tile(Of DialogRepStockLevel)("ReportStockLevel_Click", Sub(d) d.chkBelowMinimum.Checked = True)
                Assert.Equal("Widget|47|47", Cells("ItemName", "Qty", "MinStockLevel"))
                Assert.EndsWith("only items at or below the minimum stock level", Text("txtDetails"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ItemsExpirationListsTheItemsExpiringByADate()
        Run(Sub()
                FreshDatabase()
                StockItem("Milk", "1", 1, 50)
                StockItem("Cheese", "2", 1, 50)
                StockItem("Salt", "3", 1, 50)
                ' Milk expires before the cutoff chosen below and Cheese after it. Salt has no
                ' expiry set, so only Milk is listed.
                ExecuteSQL("UPDATE items SET ExpireDate = '1/10/2024', ExpireDateValue = 20240110 WHERE ItemName = 'Milk'")
                ExecuteSQL("UPDATE items SET ExpireDate = '6/1/2030', ExpireDateValue = 20300601 WHERE ItemName = 'Cheese'")
                Tile(Of DialogRepItemsExpiration)("RepItemsExpiration_Click", Sub(d)
                                                                                  d.optExpireBefore.Checked = True
                                                                                  d.InputExpireDate.Value = #1/1/2025#
                                                                              End Sub)
                Assert.Equal("Milk|50|" & #1/10/2024#.ToShortDateString, Cells("ItemName", "Qty", "ExpireDate"))
            End Sub)
    End Sub

    <Fact>
    Public Sub EmployeeSalesTotalsTheInvoicesTheEmployeeIssued()
        Run(Sub()
                FreshDatabase()
                Sales()
                Employees()
                ' Ann issued invoices 2 and 3: sales 20 + 10 = 30, costs 10 + 5 = 15, profit 15.
                Tile(Of DialogRepEmployee)("RepEmployeeSales_Click", Sub(d) d.ComboEmployee.SelectedIndex = 0)
                Assert.Equal("Ann Lee|" & Money(30, 15, 15), Text("txtEmployeeName") & "|" & Text("txtTotalSales") & "|" & Text("txtTotalPurchase") & "|" & Text("txtTotalProfit"))
                Assert.Equal("2|" & Money(20) & vbLf & "3|" & Money(10), Cells("InvNum", "TotalSales"))
            End Sub)
    End Sub

    <Fact>
    Public Sub EmployeeActivityListsTheLogOfTheEmployeesUser()
        Run(Sub()
                FreshDatabase()
                Employees()
                ' Only the rows for UserID '1' belong to Ann. The report lists them newest first
                ' by DateValue and leaves out the '0' row.
                ExecuteSQL("INSERT INTO log(IconIndex,DT,UserID,Event,DateValue) VALUES (0,'','1','Item added',20240301)")
                ExecuteSQL("INSERT INTO log(IconIndex,DT,UserID,Event,DateValue) VALUES (0,'','0','Settings changed',20240302)")
                ExecuteSQL("INSERT INTO log(IconIndex,DT,UserID,Event,DateValue) VALUES (0,'','1','Invoice #2 Created',20240305)")
                Tile(Of DialogRepEmployee)("RepEmployeeActivity_Click", Sub(d) d.ComboEmployee.SelectedIndex = 0)
                Assert.Equal("Ann Lee|1/2/2024", Text("txtEmployeeName") & "|" & Text("txtLastLogin"))
                Assert.Equal("Invoice #2 Created" & vbLf & "Item added", Cells("Event"))
            End Sub)
    End Sub

    <Fact>
    Public Sub EmployeesInformationOfOneDepartment()
        Run(Sub()
                FreshDatabase()
                Employees()
                ' With Sales and Stock inserted in that order, index 2 picks Stock here, and the
                ' ranking test picks Sales at index 1.
                Tile(Of DialogRepEmployeesInfo)("RepEmployeeSoldItems_Click", Sub(d) d.ComboDepartment.SelectedIndex = 2)
                Assert.Equal("Bob|Ray|Stock|Shelbyville", Cells("FirstName", "LastName", "name", "City"))
            End Sub)
    End Sub

    <Fact>
    Public Sub MonthlySalesCostsAndProfitCharts()
        Run(Sub()
                FreshDatabase()
                Sales()
                ' All three 2024 invoices: sales 40 + 20 + 10 = 70, costs 20 + 10 + 5 = 35, profit
                ' 35. Shown holds the last chart, profit, after the loop.
                For Each c As String() In {({"ChartMonthlySales_Click", "txtTotalSales", "70"}), ({"ChartMonthlyCosts_Click", "txtTotalCosts", "35"}), ({"ChartMonthlyProfit_Click", "txtTotalProfit", "35"})}
                    Tile(Of DialogMonthlyChart)(c(0), Sub(d) d.ComboYear.Text = "2024", True)
                    Assert.Equal("2024|" & ConvertToCurrency(c(2)), Text("txtChartYear") & "|" & Text(c(1)))
                Next
                ' The monthly table has one row per month, including empty ones, so the filter
                ' keeps only March and April.
                Assert.Equal(12, Shown.Rows.Count)
                Shown.DefaultView.RowFilter = "TotalSales > 0"
                Assert.Equal("March|60|30|30" & vbLf & "April|10|5|5", Cells("MonthName", "TotalSales", "TotalPurchase", "TotalProfit"))
            End Sub)
    End Sub

    <Fact>
    Public Sub DailySalesCostsAndProfitCharts()
        Run(Sub()
                FreshDatabase()
                Sales()
                ' March only: sales 40 + 20 = 60, costs 30, profit 30. Index 2 is the month that
                ' the report then titles March.
                For Each c As String() In {({"ChartDailySales_Click", "txtTotalSales", "60"}), ({"ChartDailyCosts_Click", "txtTotalCosts", "30"}), ({"ChartDailyProfit_Click", "txtTotalProfit", "30"})}
                    Tile(Of DialogDailyChart)(c(0), Sub(d)
                                                        d.ComboMonth.SelectedIndex = 2
                                                        d.ComboYear.Text = "2024"
                                                    End Sub, True)
                    Assert.Equal("March|2024|" & ConvertToCurrency(c(2)), Text("txtChartMonth") & "|" & Text("txtChartYear") & "|" & Text(c(1)))
                Next
                Assert.Equal("Daily Profit - March, 2024", Title)
                Shown.DefaultView.RowFilter = "TotalSales > 0"
                ' The MonthName column holds the day number here, so the rows are for the 3rd and
                ' the 5th.
                Assert.Equal("3|40|20|20" & vbLf & "5|20|10|10", Cells("MonthName", "TotalSales", "TotalPurchase", "TotalProfit"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TrialCopyGetsNotAvailableFromRankingReportsChartsAndReportStyles()
        Run(Sub()
                FreshDatabase()
                Assert.False(IsRegistered)
                Assert.Equal(LicStatusEnum.TrialVersion, licenseStatus)
                ' Counts every not-available dialog that appears in the trial copy.
                Dim na As Integer = 0
                ' Registered again before each click, so na reaches 12 only if each gated tile
                ' raises its own dialog.
                Dim Answer = Sub() WhenShown(Of DialogNA)(Sub(n)
                                                              na += 1
                                                              n.btnClose.PerformClick()
                                                          End Sub)
                WhenShown(Of FrmNewReport)(Sub(w)
                                               For Each t As String In {"RepMostSoldItems_Click", "RepLowestSoldItems_Click", "RepUnsoldItems_Click", "RepMostPaidInvoices_Click", "RepMostActiveCustomers_Click", "RepMostActiveEmployees_Click",
                                                                        "ChartEmployeesSales_Click", "ChartMostSoldItems_Click", "ChartLowestSoldItems_Click", "ChartMostPaidInvoices_Click", "ChartMostActiveCustomers_Click", "ChartMostActiveWarehouses_Click"}
                                                   Answer()
                                                   ClickTool(w, t)
                                               Next
                                               w.Close()
                                           End Sub)
                ClickTool(F.MainForm, "NewReport_Click")
                ' Six ranking reports plus six ranking charts gives 12.
                Assert.Equal(12, na)

                ' The row count of variables is compared before and after, showing that the
                ' refused Save writes nothing.
                Dim before As String = Scalar("SELECT COUNT(*) FROM variables")
                WhenShown(Of DialogReportsCustomization)(Sub(c)
                                                             Answer()
                                                             c.btnSave.PerformClick()
                                                             ' After the refused save, the customization dialog
                                                             ' stays open and its Cancel closes it.
                                                             Assert.False(c.IsDisposed)
                                                             c.btnCancel.PerformClick()
                                                         End Sub)
                ClickTool(F.MainForm, "CustomizeReports_Click")
                ' The 13th dialog comes from the Save press in report customization.
                Assert.Equal(13, na)
                Assert.Equal(before, Scalar("SELECT COUNT(*) FROM variables"))
            End Sub)
    End Sub

    <Fact>
    Public Sub RankingReportsAndChartsBehindTheGatesFillTheirTables()
        Run(Sub()
                FreshDatabase()
                Sales()
                Employees()
                ExecuteSQL("INSERT INTO warehouses(WarehouseName) VALUES ('Main')")
                ExecuteSQL("INSERT INTO warehouses(WarehouseName) VALUES ('Back')")
                ExecuteSQL("UPDATE sales SET WarehouseID = '1' WHERE FirstName = 'Mary'")
                Assert.Equal(LicStatusEnum.TrialVersion, licenseStatus)
                ' Act calls the dialogs' NewReport or ShowDialog directly and so reaches the
                ' reports behind the gates. licenseStatus is checked before and after to show that
                ' the copy stays a trial.
                Generate(Of DialogRepItems)(Sub(w) F.DialogRepItems.NewReport(DialogRepItems.ReportTypeEnum.MostSoldItems), Nothing)
                ' Most sold: Widget 2 + 1 = 3, then Gadget 2. Gizmo was never sold and is not
                ' ranked.
                Assert.Equal("Widget|3" & vbLf & "Gadget|2", Cells("ItemName", "Qty"))
                Generate(Of DialogRepItems)(Sub(w) F.DialogRepItems.NewReport(DialogRepItems.ReportTypeEnum.UnsoldItems), Nothing)
                Assert.Equal("Gizmo|0", Cells("ItemName", "Qty"))
                Generate(Of DialogRepInvoicesAndActiveCustomers)(Sub(w) F.DialogRepInvoicesAndActiveCustomers.NewReport(DialogRepInvoicesAndActiveCustomers.ReportTypeEnum.MostPaidInvoices), Nothing)
                ' Invoices are ordered by grand total: 40, 20, 10.
                Assert.Equal("1|" & Money(40) & vbLf & "2|" & Money(20) & vbLf & "3|" & Money(10), Cells("InvNum", "GrandTotal"))
                Generate(Of DialogRepInvoicesAndActiveCustomers)(Sub(w) F.DialogRepInvoicesAndActiveCustomers.NewReport(DialogRepInvoicesAndActiveCustomers.ReportTypeEnum.MostActiveCustomers), Nothing)
                ' Only Mary has a customer record. She has two invoices with sales 30, costs 15
                ' and profit 15.
                Assert.Equal("Mary Jones|2|" & Money(30, 15, 15), Cells("CustomerName", "NumberOfInvoices", "TotalSales", "TotalCosts", "TotalProfit"))
                Generate(Of DialogRepActiveEmployees)(Sub(w) F.DialogRepActiveEmployees.ShowDialog(), Nothing)
                Assert.Equal("2|Ann", Cells("NumOfActivity", "FirstName"))

                Generate(Of DialogChartTopEmployees)(Sub(w) F.DialogChartTopEmployees.ShowDialog(), Nothing, True)
                ' Ann's chart value is her sales, 20 + 10 = 30.
                Assert.Equal("Ann Lee|30", Cells("Name", "ChartValue"))
                Generate(Of DialogChartMostLowestSoldItems)(Sub(w) F.DialogChartMostLowestSoldItems.NewReport(DialogChartMostLowestSoldItems.ReportTypeEnum.LowestSoldItems), Nothing, True)
                ' Lowest sold runs in ascending order: Gadget 2 before Widget 3.
                Assert.Equal("Gadget|2" & vbLf & "Widget|3", Cells("Name", "ChartValue"))
                Generate(Of DialogChartInvoicesAndActiveCustomers)(Sub(w) F.DialogChartInvoicesAndActiveCustomers.NewReport(DialogChartInvoicesAndActiveCustomers.ReportTypeEnum.MostPaidInvoices), Nothing, True)
                Assert.Equal("Invoice #1|40" & vbLf & "Invoice #2|20" & vbLf & "Invoice #3|10", Cells("Name", "ChartValue"))
                Generate(Of DialogChartInvoicesAndActiveCustomers)(Sub(w) F.DialogChartInvoicesAndActiveCustomers.NewReport(DialogChartInvoicesAndActiveCustomers.ReportTypeEnum.MostActiveCustomers), Nothing, True)
                Assert.Equal("Mary Jones|2", Cells("Name", "ChartValue"))
                ' The warehouse chart has no options dialog, so its private generator on the
                ' report window is invoked by reflection. Mary's two invoices are in Main, so Main
                ' has 2 and Back has 0.
                Generate(Of Form)(Sub(w) GetType(FrmNewReport).GetMethod("GenerateMostActiveWarehouseChart", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(w, Nothing), Nothing, True)
                Assert.Equal("Main|2" & vbLf & "Back|0", Cells("Name", "ChartValue"))
                ' Top 10 of the lowest sold, with twelve more items sold 12 down to 1 on invoice 1: the ten lowest quantities.
                For q As Integer = 12 To 1 Step -1
                    ' Each part gets a barcode of "9" followed by its number, so none of them
                    ' collides with "111", "222" or "333".
                    StockItem("Part" & q, "9" & q, 1, 50)
                    ' Writes the sales row directly onto invoice 1, using the new item's id looked
                    ' up by name.
                    ExecuteSQL("INSERT INTO sales_items(InvID,ItemID,Qty) VALUES (1," & Scalar("SELECT id FROM items WHERE ItemName = 'Part" & q & "'") & "," & q & ")")
                Next
                Generate(Of DialogRepItems)(Sub(w) F.DialogRepItems.NewReport(DialogRepItems.ReportTypeEnum.LowestSoldItems), Sub(d) d.ComboShowResult.SelectedIndex = 1)
                ' The quantities 1 to 12 plus Widget 3 and Gadget 2 sort to 1, 2, 2, 3, 3, 4, 5,
                ' 6, 7, 8 for the ten lowest. Unsold Gizmo (0) is not among them.
                Assert.Equal("1|2|2|3|3|4|5|6|7|8", Cells("Qty").Replace(vbLf, "|"))
                ' Active employees of one department (Sales), Top 10: Bob (Stock) and ten more of Sales now share Ann's user.
                ExecuteSQL("UPDATE employees SET UserID = 1 WHERE FirstName = 'Bob'")
                For n As Integer = 1 To 10
                    ExecuteSQL("INSERT INTO employees(FirstName,DepartmentID,UserID) VALUES ('Clerk" & n & "',1,1)")
                Next
                ' Department index 1 is Sales, and ComboShowResult index 1 asks for the top 10.
                Generate(Of DialogRepActiveEmployees)(Sub(w) F.DialogRepActiveEmployees.ShowDialog(), Sub(d)
                                                                                                           d.ComboDepartment.SelectedIndex = 1
                                                                                                           d.ComboShowResult.SelectedIndex = 1
                                                                                                       End Sub)
                ' Ann and ten clerks make eleven Sales employees on user 1, and only ten are
                ' shown. Bob shares that user but is in Stock, so he is filtered out.
                Assert.Equal(10, Shown.Rows.Count)
                Assert.DoesNotContain("Bob", Cells("FirstName"))
                Assert.Equal(LicStatusEnum.TrialVersion, licenseStatus)
            End Sub)
    End Sub
End Class
