#Region "Imports"
Imports DevComponents.DotNetBar
#End Region

Public Class DialogChartInvoicesAndActiveCustomers

#Region "Types"
    ''' <summary>
    ''' Selects which of the two chart builders btnGenerate_Click runs; NewReport sets it before the
    ''' dialog is shown.
    ''' </summary>
    Public Enum ReportTypeEnum
        MostPaidInvoices
        MostActiveCustomers
    End Enum
#End Region

#Region "Constants"
    ''' <summary>
    ''' Caps how many rows each chart shows: the invoices builder leaves its loop after that many
    ''' rows, and the customers chart's report query takes that many with the most invoices.
    ''' </summary>
    Const chartMaxInvoices As Short = 10
    Const chartMaxCustomers As Short = 10
#End Region

#Region "Variables"
    ''' <summary>
    ''' Set only by NewReport; until then it holds the enum's default, MostPaidInvoices.
    ''' </summary>
    Dim cReportType As ReportTypeEnum
#End Region

#Region "Form Handling Routines"

    ''' <summary>
    ''' Every way of closing the form disposes it, so an instance is not reused once it has closed.
    ''' </summary>
    Private Sub DialogRepInvoices_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Release the resources 
        Dispose()
    End Sub

    Private Sub DialogRepInvoices_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Load available warehouses
        With ComboWarehouse
            ' "All Warehouses" is added first so that index 0 means no warehouse filter; every
            ' SelectedIndex > 0 check below relies on that.
            .Items.Clear()
            .Items.Add("All Warehouses")
            FillList_Warehouse(ComboWarehouse, False, False)
            ' Setting the index raises SelectedIndexChanged, which fills the location combo to
            ' match.
            .SelectedIndex = 0
        End With

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The button also carries DialogResult.Cancel; disposing here ends the modal dialog
        ' directly.
        Dispose()
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGenerate.Click

        ' If date range is selected, check that both dates are entered
        If optDateRange.Checked = True Then
            ' Validation runs before anything is stored, so a missing date leaves the shared
            ' report values untouched and only flashes the marker beside the empty input.
            If InputDateFrom.IsEmpty Then
                MissingDateFrom.Flash()
                Exit Sub
            End If
            If InputDateTo.IsEmpty Then
                MissingDateTo.Flash()
                Exit Sub
            End If
        End If

        ' If date range is selected, get start and end date
        If optDateRange.Checked = True Then
            ' The values from GetDateValue are compared against InvDateFilter in both builders;
            ' the string forms are kept alongside them for the report.
            ReportDateFromValue = GetDateValue(InputDateFrom.Value.Date)
            ReportDateToValue = GetDateValue(InputDateTo.Value.Date)
            ReportDateFrom = CType(InputDateFrom.Value.Date, String)
            ReportDateTo = CType(InputDateTo.Value.Date, String)
        Else
            ' Clearing these marks the report as covering all dates; the numeric values keep their
            ' old contents but are only read when optDateRange is checked.
            ReportDateFrom = Nothing
            ReportDateTo = Nothing
        End If

        ' Process report according to type
        Select Case cReportType
            Case ReportTypeEnum.MostPaidInvoices
                paidInvoicesReport()
            Case ReportTypeEnum.MostActiveCustomers
                activeCustomersReport()
        End Select
    End Sub
#End Region

#Region "Reports Handling Routines"

    ''' <summary>
    ''' Counts each customer's invoices under the chosen filters and writes one charts row for each
    ''' customer that has at least one invoice.
    ''' </summary>
    Private Sub activeCustomersReport()
        Dim i As Integer
        Dim customerID, customerName, Condition As String
        Dim invoicesCount As Single
        Dim populated As Boolean

        ' Get Available Customers
        SQLQuery("SELECT * FROM customers", "customers")
        ' An empty customers table ends the build here, before charts is cleared.
        If RecordCount("customers") < 1 Then

            ' If there are no customers, inform user and exit
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        ' Empty the report table
        ' The form stays disabled while rows are written; it is disposed right after, or enabled
        ' again when nothing was found.
        Me.Enabled = False
        ExecuteSQL("DELETE FROM charts")

        ' Construct the condition string
        Condition = ""

        ' Condition starts empty and each part begins with AND, because it is appended after the
        ' CustomerID clause of the per-customer query.
        If Me.ComboWarehouse.SelectedIndex > 0 Then
            Condition = Condition & " AND WarehouseID = '" & WarehouseNameToID(Me.ComboWarehouse.Text) & "'"
            Condition = Condition & " AND LocationID = '" & LocationNameToID(Me.ComboLocation.Text, Me.ComboWarehouse.Text) & "'"
        End If

        If optDateRange.Checked = True Then
            ' The date values are concatenated without quotes, so InvDateFilter is compared as a
            ' number.
            Condition = Condition & " AND InvDateFilter >= " & ReportDateFromValue & " AND InvDateFilter <= " & ReportDateToValue
        End If

        ' Loop on the customers list and get active customer with most purchases
        For i = 0 To RecordCount("customers") - 1
            customerID = DS.Tables("customers").Rows(i).Item("id").ToString
            customerName = DS.Tables("customers").Rows(i).Item("CustomerName").ToString

            ' Get purchases count
            SQLQuery2("SELECT * FROM sales WHERE CustomerID = '" & Replace(customerID, "'", "''") & "'" & Condition, "sales")
            ' Uses the second query helper and RecordCount2 while the loop is still reading
            ' DS.Tables("customers").
            invoicesCount = RecordCount2("sales")

            ' If customer has invoices, insert into chart table
            If invoicesCount > 0 Then
                ExecuteSQL("INSERT INTO charts(Name,ChartValue) VALUES ('" & Replace(customerName, "'", "''") & "'," & invoicesCount & ")")
                ' Records that at least one row was written, which decides below whether any
                ' report is shown.
                If populated = False Then
                    populated = True
                End If
            End If

            ' Lets the UI process pending messages between database round trips, so the dialog
            ' stays responsive during the loop.
            Application.DoEvents()

        Next

        If populated = False Then
            Me.Enabled = True
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        ' Setup for reporting
        ReportWarehouse = Me.ComboWarehouse.Text
        ReportLocation = Me.ComboLocation.Text
        ' The dialog is disposed before the viewer opens, so the combo texts are copied into
        ' ReportWarehouse and ReportLocation first.
        Me.Dispose()

        ' Generate the report
        FrmNewReport.GenerateReport("MostActiveCustomersChart", "SELECT TOP " & chartMaxCustomers & " * FROM charts Order By ChartValue DESC", "charts")

    End Sub

    ''' <summary>
    ''' Sorts sales by GrandTotal in descending order and copies rows into charts until the limit,
    ''' so the chart holds the largest invoice totals.
    ''' </summary>
    Private Sub paidInvoicesReport()
        Dim i As Integer
        Dim chartArraySize As Single
        Dim chartLabel, Condition As String
        Dim GrandTotal As Single
        Dim SQL As String

        SQL = "SELECT * FROM sales"

        ' Construct the condition based on selected warehouse and location
        If Me.ComboWarehouse.SelectedIndex > 0 Then
            ' The warehouse clause opens the WHERE here, so the date clause below has to choose
            ' between AND and WHERE.
            SQL = SQL & " WHERE WarehouseID = '" & WarehouseNameToID(Me.ComboWarehouse.Text) & "'"
            SQL = SQL & " AND LocationID = '" & LocationNameToID(Me.ComboLocation.Text, Me.ComboWarehouse.Text) & "'"
        End If

        If optDateRange.Checked = True Then
            ' Example: with warehouse index 0 the result is "SELECT * FROM sales WHERE
            ' InvDateFilter >= ..."; with index 2 it is "... WHERE WarehouseID = '...' AND
            ' LocationID = '...' AND InvDateFilter >= ...".
            If Me.ComboWarehouse.SelectedIndex > 0 Then
                Condition = " AND "
            Else
                Condition = " WHERE "
            End If
            SQL = SQL & Condition & "InvDateFilter >= " & ReportDateFromValue & " AND InvDateFilter <= " & ReportDateToValue
        End If

        ' GrandTotal is converted to a number for sorting (val in Access, CAST otherwise), so
        ' "1200" ranks above "900" instead of sorting as text.
        If dbType = DatabaseProvider.MS_ACCESS Then
            SQL = SQL & " Order By val(GrandTotal) DESC"
        Else
            SQL = SQL & " Order By CAST(GrandTotal AS float) DESC"
        End If

        ' Setup for reporting
        ReportWarehouse = Me.ComboWarehouse.Text
        ReportLocation = Me.ComboLocation.Text

        ' Execute the SQL command
        SQLQuery(SQL, "sales")
        ' An empty result ends the build before charts is cleared.
        If RecordCount("sales") < 1 Then

            ' If the query returns no result, inform user and exit
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub

        End If

        ' Empty the report table
        ' The form stays disabled while rows are written, since it is disposed right after.
        Me.Enabled = False
        ExecuteSQL("DELETE FROM charts")

        ' Loop on the invoices list and get paid invoices
        For i = 0 To DS.Tables(0).Rows.Count - 1
            ' Each row is labelled by its invoice number; for example, InvNum 57 gives "Invoice
            ' #57".
            chartLabel = "Invoice #" & DS.Tables("sales").Rows(i).Item("InvNum").ToString
            ' The value is converted to Single on assignment and then concatenated into the INSERT
            ' as text.
            GrandTotal = DS.Tables("sales").Rows(i).Item("GrandTotal")

            If chartArraySize >= chartMaxInvoices Then
                ' Chart table reached its maximum length
                Application.DoEvents()
                Exit For
            End If
            ExecuteSQL("INSERT INTO charts(Name,ChartValue) VALUES ('" & Replace(chartLabel, "'", "''") & "'," & GrandTotal.ToString(System.Globalization.CultureInfo.InvariantCulture) & ")")
            chartArraySize = chartArraySize + 1

            Application.DoEvents()
        Next

        ' Generate the report
        Me.Dispose()
        ' The report is built from whatever charts now holds.
        FrmNewReport.GenerateReport("MostPaidInvoicesChart", "SELECT * FROM charts", "charts")

    End Sub

#End Region

#Region " Routines "
    Private Sub ComboWarehouse_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboWarehouse.SelectedIndexChanged
        ' A specific warehouse refills the locations for that warehouse; index 0 resets the list
        ' to a single "All Locations" entry, which matches the builders skipping the location
        ' filter when no warehouse is chosen.
        If Me.ComboWarehouse.SelectedIndex > 0 Then
            ComboLocation.Items.Clear()
            FillList_Locations(ComboLocation, Me.ComboWarehouse.Text, True)
        Else
            ComboLocation.Items.Clear()
            ComboLocation.Items.Add("All Locations")
            ComboLocation.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Also hides the missing-date markers so they are not left showing while the range inputs are
    ''' disabled.
    ''' </summary>
    Private Sub optAllInvoices_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optAll.CheckedChanged
        If optAll.Checked = True Then
            PanelDateRange.Enabled = False
            MissingDateFrom.Visible = False
            MissingDateTo.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' This handler only enables the panel; disabling it happens in optAll's handler.
    ''' </summary>
    Private Sub optDateRange_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDateRange.CheckedChanged
        If optDateRange.Checked = True Then
            PanelDateRange.Enabled = True
        End If
    End Sub
#End Region

#Region " Public Methods "
    ''' <summary>
    ''' Sets the heading texts and cReportType, then shows the dialog modally; the call returns once
    ''' the dialog has closed.
    ''' </summary>
    Public Sub NewReport(ByVal ReportType As ReportTypeEnum)
        ' Declare the form's title based on report to be generated
        Select Case ReportType
            Case ReportTypeEnum.MostPaidInvoices
                Me.LblTitle.Text = "Top Paid Invoices Chart"
                Me.LblDescription.Text = "Show top paid invoices chart"
                Me.optAll.Text = "All Invoices"
            Case ReportTypeEnum.MostActiveCustomers
                Me.LblTitle.Text = "Most Active Customers Chart"
                Me.LblDescription.Text = "Show most active customers chart"
                Me.optAll.Text = "All Customers"
        End Select

        ' Stored before ShowDialog because btnGenerate_Click reads it while the dialog is open.
        Me.cReportType = ReportType
        Me.ShowDialog()

    End Sub

#End Region

End Class
