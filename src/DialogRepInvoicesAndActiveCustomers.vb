''' <summary>
''' The form disposes itself on every close, whether by Cancel, the close box or a successful
''' Generate, so each report needs a fresh instance before NewReport is called.
''' </summary>
Public Class DialogRepInvoicesAndActiveCustomers
    Private Sub DialogRepInvoices_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Putting "All Warehouses" at index 0 means SelectedIndex &gt; 0 always stands for one
    ''' specific warehouse in the report routines. Setting SelectedIndex to 0 also raises
    ''' ComboWarehouse_SelectedIndexChanged, which fills ComboLocation with "All Locations".
    ''' </summary>
    Private Sub DialogRepInvoices_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ComboWarehouse.Items.Clear()

        ComboWarehouse.Items.Add("All Warehouses")

        FillList_Warehouse(ComboWarehouse, False, False)

        ComboWarehouse.SelectedIndex = 0

        ' Index 0 of the results list is read by the report routines as "no limit"; any other
        ' entry must read "Top N".
        FillList_ShowResults(ComboShowResult)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Both dates are checked before anything is built, and only the first empty one is flagged per
    ''' click, so the user fixes From before To is reported.
    ''' </summary>
    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        If optDateRange.Checked Then
            If InputDateFrom.IsEmpty Then
                MissingDateFrom.Flash()
                Exit Sub
            End If

            If InputDateTo.IsEmpty Then
                MissingDateTo.Flash()
                Exit Sub
            End If
        End If

        If optDateRange.Checked Then
            ' The numeric date values are put into the SQL unquoted and compared with
            ' InvDateFilter, so both ends of the range are inclusive whole days (time of day is
            ' dropped by .Date).
            ReportDateFromValue = GetDateValue(InputDateFrom.Value.Date)
            ReportDateToValue = GetDateValue(InputDateTo.Value.Date)
            ReportDateFrom = InputDateFrom.Value.Date
            ReportDateTo = InputDateTo.Value.Date
        Else
            ' When all invoices are wanted, ReportDateFromValue and ReportDateToValue keep their
            ' old values, but the report routines only read them while optDateRange is checked.
            ReportDateFrom = Nothing
            ReportDateTo = Nothing
        End If

        ' cReportType is set by NewReport before the dialog is shown; without that call it stays
        ' at its default, MostPaidInvoices.
        Select Case cReportType
            Case ReportTypeEnum.MostPaidInvoices
                paidInvoicesReport()
            Case ReportTypeEnum.MostActiveCustomers
                activeCustomersReport()
        End Select
    End Sub

    ''' <summary>
    ''' Loads every customer, then queries the sales of each one in turn, sums their totals and
    ''' writes one row per customer with at least one matching invoice into report_active_customers.
    ''' </summary>
    Private Sub activeCustomersReport()
        SQLQuery("SELECT * FROM customers", "customers")

        If RecordCount("customers") < 1 Then
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        Dim InsertParts() As String
        Dim bFound As Boolean

        Dim VCustomerID As String
        Dim VCustomerName As String
        Dim VInvoices As Single
        Dim VTotalSales As String
        Dim VTotalPurchases As String
        Dim VTotalProfit As String

        Dim iSerial As Single
        Dim iLimit As Single

        ' The table is emptied first so that serials restart at 1 and the report, which reads the
        ' whole table, holds only this run.
        ' The form stays disabled while rows are written; it is disposed right after, or enabled
        ' again when nothing was found.
        Me.Enabled = False
        ExecuteSQL("DELETE FROM report_active_customers")

        Dim whereClause As String = ""

        ' whereClause starts with " AND " because it is appended after the CustomerID condition,
        ' e.g. "WHERE CustomerID = '7' AND WarehouseID = 'W1' AND LocationID = 'L2' AND
        ' InvDateFilter >= a AND InvDateFilter <= b".
        If ComboWarehouse.SelectedIndex > 0 Then
            whereClause = whereClause & " AND WarehouseID = '" & Replace(WarehouseNameToID(ComboWarehouse.Text), "'", "''") & "'"
            whereClause = whereClause & " AND LocationID = '" & Replace(LocationNameToID(ComboLocation.Text, ComboWarehouse.Text), "'", "''") & "'"
        End If

        If optDateRange.Checked Then
            whereClause = whereClause & " AND InvDateFilter >= " & ReportDateFromValue & " AND InvDateFilter <= " & ReportDateToValue
        End If

        iSerial = 1

        VTotalSales = 0
        VTotalPurchases = 0
        VTotalProfit = 0

        If ComboShowResult.SelectedIndex > 0 Then
            ' "Top 10" becomes "10", giving iLimit 10; with index 0 iLimit stays 0, which the report
            ' query treats as unlimited.
            iLimit = Val(Replace(ComboShowResult.Text, "Top ", Nothing))
        End If

        Dim i As Integer
        Dim i2 As Integer

        ' Every customer who has sales gets a row; ranking by invoice count and the limit are both
        ' applied in the report query, so "Top 10" keeps the ten customers with the most invoices.
        For i = 0 To RecordCount("customers") - 1
            VTotalSales = 0
            VTotalPurchases = 0
            VTotalProfit = 0

            VCustomerID = DS.Tables("customers").Rows(i)("id").ToString
            VCustomerName = DS.Tables("customers").Rows(i)("CustomerName").ToString

            ' The sales go into the second dataset, so the customers rows in DS that this loop is
            ' reading are not replaced.
            SQLQuery2("SELECT * FROM sales WHERE CustomerID = '" & Replace(VCustomerID, "'", "''") & "'" & whereClause, "sales")

            VInvoices = RecordCount2("sales")

            ' A customer with no matching sales gets no row and uses no serial number.
            If VInvoices > 0 Then
                For i2 = 0 To VInvoices - 1
                    VTotalSales = VTotalSales + Val(DS2.Tables("sales").Rows(i2)("GrandTotal"))
                    VTotalPurchases = VTotalPurchases + Val(DS2.Tables("sales").Rows(i2)("TotalPurchase"))
                    VTotalProfit = VTotalProfit + Val(DS2.Tables("sales").Rows(i2)("TotalProfit"))

                    Application.DoEvents()
                Next i2

                VTotalSales = ConvertToCurrency(VTotalSales)
                VTotalPurchases = ConvertToCurrency(VTotalPurchases)
                VTotalProfit = ConvertToCurrency(VTotalProfit)

                ReDim InsertParts(12)
                InsertParts(0) = "INSERT INTO report_active_customers(Serial,CustomerName,NumberOfInvoices,TotalSales,TotalCosts,TotalProfit) VALUES ("
                InsertParts(1) = iSerial
                InsertParts(2) = ",'"
                InsertParts(3) = Replace(VCustomerName, "'", "''")
                InsertParts(4) = "',"
                InsertParts(5) = VInvoices
                InsertParts(6) = ",'"
                InsertParts(7) = VTotalSales
                InsertParts(8) = "','"
                InsertParts(9) = VTotalPurchases
                InsertParts(10) = "','"
                InsertParts(11) = VTotalProfit
                InsertParts(12) = "')"
                ExecuteSQL(String.Concat(InsertParts))

                If bFound = False Then
                    bFound = True
                End If

                iSerial = iSerial + 1
            End If

            Application.DoEvents()
        Next i

        ' bFound stays False when the customers table has rows but none of them has a sale
        ' matching the filters.
        If bFound = False Then
            Me.Enabled = True
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        ReportWarehouse = ComboWarehouse.Text
        ReportLocation = ComboLocation.Text

        ' The dialog is disposed before the report viewer opens, so the viewer is not shown over
        ' it.
        Dispose()

        Dim sReportQuery As String = "SELECT * FROM report_active_customers"
        If iLimit > 0 Then sReportQuery = "SELECT TOP " & iLimit & " * FROM report_active_customers"

        FrmNewReport.GenerateReport("MostActiveCustomers", sReportQuery & " Order By NumberOfInvoices DESC, Serial", "report_active_customers")
    End Sub

    ''' <summary>
    ''' Builds one sales query sorted by GrandTotal, then copies its rows in that order into
    ''' report_invoices with a running serial, up to the chosen limit.
    ''' </summary>
    Private Sub paidInvoicesReport()
        Dim sCustomer As String
        Dim sInvNum As String
        Dim sInvDate As String
        Dim sGrandTotal As String
        Dim sTotalAmount As String
        Dim sShipping As String
        Dim iLimit As Single
        Dim iSerial As Single

        Dim SalesQuery As String = "SELECT * FROM sales"

        If ComboWarehouse.SelectedIndex > 0 Then
            SalesQuery = SalesQuery & " WHERE WarehouseID = '" & Replace(WarehouseNameToID(ComboWarehouse.Text), "'", "''") & "'"
            SalesQuery = SalesQuery & " AND LocationID = '" & Replace(LocationNameToID(ComboLocation.Text, ComboWarehouse.Text), "'", "''") & "'"
        End If

        ' The joiner depends on whether the warehouse filter already opened a WHERE: with no
        ' warehouse the date test starts the clause, otherwise it is added with AND.
        If optDateRange.Checked Then
            Dim DateJoiner As String

            If ComboWarehouse.SelectedIndex > 0 Then
                DateJoiner = " AND "
            Else
                DateJoiner = " WHERE "
            End If

            SalesQuery = SalesQuery & DateJoiner & "InvDateFilter >= " & ReportDateFromValue & " AND InvDateFilter <= " & ReportDateToValue
        End If

        ' GrandTotal is converted to a number for sorting so that 1000 ranks above 900; compared
        ' as text, "900" would come first.
        If dbType = DatabaseProvider.MS_ACCESS Then
            '0 for Access
            SalesQuery = SalesQuery & " Order By val(GrandTotal) DESC"
        Else
            '1 for SQL Server
            SalesQuery = SalesQuery & " Order By CAST(GrandTotal AS float) DESC"
        End If

        ReportWarehouse = ComboWarehouse.Text
        ReportLocation = ComboLocation.Text

        SQLQuery(SalesQuery, "sales")

        If RecordCount("sales") < 1 Then
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        ' The old rows are removed only after a non-empty result, so an empty search leaves the
        ' previous report data in place.
        ' The form stays disabled while rows are written, since it is disposed right after.
        Me.Enabled = False
        ExecuteSQL("DELETE FROM report_invoices")

        iSerial = 1

        If ComboShowResult.SelectedIndex > 0 Then
            iLimit = Val(Replace(ComboShowResult.Text, "Top ", Nothing))
        End If

        Dim X As Integer

        For X = 0 To DS.Tables(0).Rows.Count - 1
            sInvNum = DS.Tables(0).Rows(X)("InvNum").ToString
            sInvDate = DS.Tables(0).Rows(X)("InvDate").ToString
            sCustomer = DS.Tables(0).Rows(X)("CustomerName").ToString

            ' The amounts stay strings after ConvertToCurrency and are written as quoted values.
            sTotalAmount = ConvertToCurrency(DS.Tables(0).Rows(X)("Total").ToString)
            sShipping = ConvertToCurrency(DS.Tables(0).Rows(X)("Shipping").ToString)
            sGrandTotal = ConvertToCurrency(DS.Tables(0).Rows(X)("GrandTotal").ToString)

            Dim InsertParts(14) As String
            InsertParts(0) = "INSERT INTO report_invoices(Serial,InvNum,InvDate,CustomerName,Total,Shipping,GrandTotal) VALUES ("
            InsertParts(1) = iSerial
            InsertParts(2) = ",'"
            InsertParts(3) = Replace(sInvNum, "'", "''")
            InsertParts(4) = "','"
            InsertParts(5) = Replace(sInvDate, "'", "''")
            InsertParts(6) = "','"
            InsertParts(7) = Replace(sCustomer, "'", "''")
            InsertParts(8) = "','"
            InsertParts(9) = sTotalAmount
            InsertParts(10) = "','"
            InsertParts(11) = sShipping
            InsertParts(12) = "','"
            InsertParts(13) = sGrandTotal
            InsertParts(14) = "')"
            ExecuteSQL(String.Concat(InsertParts))

            If iLimit > 0 Then
                If iSerial >= iLimit Then
                    Exit For
                End If
            End If

            iSerial = iSerial + 1

            Application.DoEvents()
        Next X

        Dispose()

        ' Ordering by Serial reproduces the GrandTotal DESC order in which the rows were inserted.
        FrmNewReport.GenerateReport("MostPaidInvoices", "SELECT * FROM report_invoices Order By Serial", "report_invoices")
    End Sub

    ''' <summary>
    ''' Locations are listed only for a specific warehouse; with "All Warehouses" the only choice is
    ''' "All Locations", and the report routines then add no warehouse or location filter.
    ''' </summary>
    Private Sub ComboWarehouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboWarehouse.SelectedIndexChanged
        If ComboWarehouse.SelectedIndex > 0 Then
            ComboLocation.Items.Clear()
            FillList_Locations(ComboLocation, ComboWarehouse.Text, True)
        Else
            ComboLocation.Items.Clear()
            ComboLocation.Items.Add("All Locations")
            ComboLocation.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Leaving the date range also hides any date markers that a failed Generate left showing.
    ''' </summary>
    Private Sub optAllInvoices_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAll.CheckedChanged
        If optAll.Checked Then
            PanelDateRange.Enabled = False
            MissingDateFrom.Visible = False
            MissingDateTo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Only enabling is done here; disabling is left to optAll, since the two radio-style boxes
    ''' switch each other off.
    ''' </summary>
    Private Sub optDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDateRange.CheckedChanged
        If optDateRange.Checked Then
            PanelDateRange.Enabled = True
        End If
    End Sub

    Private Sub ComboShowResult_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboShowResult.SelectedIndexChanged
        showResultDropDown(ComboShowResult)
    End Sub

    Enum ReportTypeEnum
        MostPaidInvoices
        MostActiveCustomers
    End Enum

    Private cReportType As ReportTypeEnum

    ''' <summary>
    ''' Sets the titles and labels for the chosen report, stores the type that btnGenerate_Click
    ''' dispatches on, then shows the dialog modally, so this call returns only after the form
    ''' closes.
    ''' </summary>
    Public Sub NewReport(ByVal ReportType As ReportTypeEnum)
        Select Case ReportType
            Case ReportTypeEnum.MostPaidInvoices
                LblTitle.Text = "Top Paid Invoices"
                LblDescription.Text = "Show list of top paid invoices"
                optAll.Text = "All Invoices"
            Case ReportTypeEnum.MostActiveCustomers
                LblTitle.Text = "Most Active Customers"
                LblDescription.Text = "Show list of most active customers include total profit"
                optAll.Text = "All Customers"
        End Select

        cReportType = ReportType

        Me.ShowDialog()
    End Sub
End Class
