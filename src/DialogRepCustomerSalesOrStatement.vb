Public Class DialogRepCustomerSalesOrStatement
    Public Enum AvailableReports
        CustomerSales = 0
        CustomerStatement = 1
    End Enum
    Dim ReportType As AvailableReports

    ''' <summary>
    ''' Disposing on close releases the dialog whichever way it ends; the report builders also
    ''' dispose it directly before opening the viewer.
    ''' </summary>
    Private Sub DialogRepCustomerSales_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Unload dialog
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Exit dialog
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Dates are checked only in Date Range mode, From before To, so at most one missing-field icon
    ''' flashes per click and nothing is queried until both are filled.
    ''' </summary>
    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        'Check if all required fields are filled in
        If optDateRange.Checked = True Then
            If InputDateFrom.IsEmpty = True Then
                'Flash missing field icon
                MissingDateFrom.Flash()

                Exit Sub
            End If

            If InputDateTo.IsEmpty = True Then
                'Flash missing field icon
                MissingDateTo.Flash()

                Exit Sub
            End If
        End If

        'which report is requested?
        Select Case ReportType
            Case AvailableReports.CustomerSales
                Call CustomerSalesReport()
            Case AvailableReports.CustomerStatement
                Call CustomerStatementReport()
        End Select
    End Sub

    ''' <summary>
    ''' Lists every invoice of the chosen customer in report_customer_statement and sums their grand
    ''' totals for the report header values.
    ''' </summary>
    Private Sub CustomerStatementReport()
        Dim RSTotal As Double
        Dim RSNumber As Single
        Dim RSDate, RSInvNum, RSTotalPrice, RSGrandTotal, RSShipping, RSPaid As String
        Dim i As Double

        'is a customer selected?
        If Len(ComboCustomer.Text) < 1 Then
            'No customer is selected
            ModMain.ShowMsg("Please select a customer",, MsgBoxStyle.Exclamation)
            ' An empty combo text means no customer was picked, because CreateReport makes no
            ' initial selection for the statement.
            Exit Sub
        End If

        'query sales database
        If optAllItems.Checked = True Then
            ' In this mode the combo holds only Person items, so SelectedCustomerID can read the
            ' selected entry directly.
            SQLQuery2("SELECT * FROM sales WHERE CustomerID = '" & SelectedCustomerID() & "'", "sales")
        ElseIf optDateRange.Checked = True Then
            ' Both ends are inclusive; choosing the same day for From and To returns that day's
            ' invoices.
            SQLQuery2("SELECT * FROM sales WHERE InvDateFilter >= " & GetDateValue(InputDateFrom.Value.Date) & " AND InvDateFilter <= " & GetDateValue(InputDateTo.Value.Date) & " AND CustomerID = '" & SelectedCustomerID() & "'", "sales")
        End If

        RSNumber = RecordCount2("sales")
        ' On no rows the old contents of report_customer_statement stay in place and the dialog
        ' stays open for new input.
        If RSNumber < 1 Then
            ModMain.ShowMsg(strNoResult,, MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The table is cleared only after rows were found, then refilled with one row per invoice.
        ' The form stays disabled while rows are written, since it is disposed right after.
        Me.Enabled = False
        ExecuteSQL("DELETE FROM report_customer_statement")

        RSTotal = 0

        For i = 0 To RSNumber - 1
            RSDate = DS2.Tables("sales").Rows(i).Item("InvDate")
            RSInvNum = DS2.Tables("sales").Rows(i).Item("InvNum")
            RSTotalPrice = ConvertToCurrency(DS2.Tables("sales").Rows(i).Item("Total"))
            RSShipping = ConvertToCurrency(DS2.Tables("sales").Rows(i).Item("Shipping"))
            RSPaid = ConvertToCurrency(DS2.Tables("sales").Rows(i).Item("Paid"))
            RSGrandTotal = ConvertToCurrency(DS2.Tables("sales").Rows(i).Item("GrandTotal"))

            ' Single quotes in the date and invoice number are doubled to keep the SQL literal
            ' intact; the money values go in as formatted text.
            ExecuteSQL("INSERT INTO report_customer_statement(InvDate,InvNum,Total,Shipping,Paid,GrandTotal) VALUES ('" & Replace(RSDate, "'", "''") & "','" & Replace(RSInvNum, "'", "''") & "','" & RSTotalPrice & "','" & RSShipping & "','" & RSPaid & "','" & RSGrandTotal & "')")

            ' The total adds the raw GrandTotal through CDec, not the formatted string; invoices
            ' of 10.50 and 4.25 give 14.75.
            RSTotal = RSTotal + CDec(DS2.Tables("sales").Rows(i).Item("GrandTotal").ToString)
            ' DoEvents lets the form repaint while many rows are inserted.
            Application.DoEvents()
        Next i

        ' Name and total are stored before GenerateReport runs.
        ReportCustomerName = ComboCustomer.Text
        ReportTotalSales = RSTotal

        'close customer sales dialog
        Me.Dispose()

        'Generate customer statement report
        FrmNewReport.GenerateReport("CustomerStatement", "SELECT * FROM report_customer_statement", "report_customer_statement")
    End Sub

    ''' <summary>
    ''' Writes one report row per sold item for one customer, or for all customers when "All
    ''' Customers" is chosen.
    ''' </summary>
    Private Sub CustomerSalesReport()
        Dim RSNumber As Single
        Dim RSQuery, RSCustomerFilter As String
        Dim RSSalesID As Single
        Dim RSCount As Double
        Dim RSItemCount, i As Double
        Dim RSItemName, RSItemPrice, RSItemTaxRate, RSItemTotal, RSItemQty, RSCustomerName As String

        'set customer sales query string
        RSQuery = ""

        'Check if a customer is selected
        If ComboCustomer.SelectedIndex > 0 Then
            ' Index 0 is the "All Customers" text entry added by CreateReport, so only indexes
            ' above 0 hold a Person.
            RSCustomerFilter = "CustomerID = " & "'" & SelectedCustomerID() & "'"
        Else
            ' Len(Nothing) is 0, so no customer condition is appended below.
            RSCustomerFilter = Nothing
        End If

        If optAllItems.Checked = True Then
            RSQuery = "SELECT * FROM sales"

            If Len(RSCustomerFilter) > 0 Then
                ' With no date filter the customer condition starts the WHERE clause.
                RSQuery = RSQuery & " WHERE " & RSCustomerFilter
            End If
        ElseIf optDateRange.Checked = True Then
            RSQuery = "SELECT * FROM sales WHERE InvDateFilter >= " & GetDateValue(InputDateFrom.Value.Date) & " AND InvDateFilter <= " & GetDateValue(InputDateTo.Value.Date)
            If Len(RSCustomerFilter) > 0 Then
                ' With a date filter already in WHERE, the customer condition is joined with AND.
                RSQuery = RSQuery & " AND " & RSCustomerFilter
            End If
        End If

        SQLQuery2(RSQuery, "sales")
        RSNumber = RecordCount2("sales")

        If RSNumber < 1 Then
            ModMain.ShowMsg(strNoResult,, MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Cleared only when sales were found; an empty result keeps the old report rows. The form
        ' stays disabled while rows are written, since it is disposed right after.
        Me.Enabled = False
        ExecuteSQL("DELETE FROM report_customer_sales")

        For RSCount = 0 To RSNumber - 1
            RSSalesID = DS2.Tables("sales").Rows(RSCount).Item("id")

            ' One query per invoice; each call refills the "sales_items" table in DS3 with that
            ' invoice's items.
            SQLQuery3("SELECT * FROM sales_items WHERE InvID = " & RSSalesID, "sales_items")

            RSItemCount = RecordCount3("sales_items")

            If RSItemCount > 0 Then
                For i = 0 To RSItemCount - 1
                    ' The customer name comes from the invoice row, so with All Customers each
                    ' item row carries its own buyer.
                    RSCustomerName = DS2.Tables("sales").Rows(RSCount).Item("FirstName") & Space(1) & DS2.Tables("sales").Rows(RSCount).Item("LastName")

                    RSItemQty = DS3.Tables("sales_items").Rows(i).Item("Qty")
                    ' Items store an ID; ItemIDToName turns it into the name shown in the report.
                    RSItemName = ItemIDToName(DS3.Tables("sales_items").Rows(i).Item("ItemID"))
                    RSItemPrice = ConvertToCurrency(DS3.Tables("sales_items").Rows(i).Item("Price"))
                    RSItemTaxRate = DS3.Tables("sales_items").Rows(i).Item("TaxRate")
                    RSItemTotal = ConvertToCurrency(DS3.Tables("sales_items").Rows(i).Item("Total"))

                    ' Qty is inserted unquoted as a number; text fields have their quotes doubled.
                    ExecuteSQL("INSERT INTO report_customer_sales(CustomerName,Qty,ItemName,Amount,TaxRate,TotalPrice) VALUES ('" & Replace(RSCustomerName, "'", "''") & "'," & RSItemQty & ",'" & Replace(RSItemName, "'", "''") & "','" & RSItemPrice & "','" & RSItemTaxRate & "','" & RSItemTotal & "')")
                    Application.DoEvents()
                Next i
            End If

        Next RSCount

        'close customer sales dialog
        Me.Dispose()

        'Generate customer sales report
        FrmNewReport.GenerateReport("CustomersSales", "SELECT * FROM report_customer_sales", "report_customer_sales")
    End Sub

    ''' <summary>
    ''' Opens the customer search in its report mode.
    ''' </summary>
    Private Sub btnCustomerSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomerSearch.Click
        'Open find customer dialog
        Dim dialog As New DialogFindCustomer
        dialog.DoReportSearch()
    End Sub

    ''' <summary>
    ''' Each option handler acts only when its button becomes checked, so unchecking the other one
    ''' does nothing.
    ''' </summary>
    Private Sub optAllItems_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAllItems.CheckedChanged
        If optAllItems.Checked = True Then
            PanelDateRange.Enabled = False

            'hide missing date field icon
            MissingDateFrom.Visible = False
            ' Hides icons left visible by an earlier flash, since their fields are now disabled.
            MissingDateTo.Visible = False
        End If
    End Sub

    Private Sub optDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDateRange.CheckedChanged
        If optDateRange.Checked = True Then
            PanelDateRange.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Fills the combo for the chosen report, sets the titles and ReportType, and then shows the
    ''' dialog modally, so this call returns only after the dialog closes.
    ''' </summary>
    Public Sub CreateReport(ByVal cReportType As AvailableReports)
        ComboCustomer.Items.Clear()

        Select Case cReportType
            Case AvailableReports.CustomerSales
                'add all customers item too
                ComboCustomer.Items.Add("All Customers")

                ' ClearList is False so the "All Customers" entry just added stays at index 0,
                ' ahead of the customers.
                FillCustomers(ComboCustomer, False, False)
                ComboCustomer.SelectedIndex = 0

                LblTitle.Text = "Customer Sales Report"
                LblDescription.Text = "Show items purchased by a selected customer"
            Case AvailableReports.CustomerStatement
                ' No item is selected afterwards, so the user must pick a customer before a
                ' statement can be built.
                FillCustomers(ComboCustomer, False, True)

                LblTitle.Text = "Customer Statement Report"
                LblDescription.Text = "Show invoice details for a selected customer"
        End Select

        ReportType = cReportType

        Me.Text = (LblTitle.Text)

        Me.ShowDialog()
    End Sub
    ''' <summary>
    ''' Reads the ID of the Person in the selected combo entry.
    ''' </summary>
    Private Function SelectedCustomerID() As Single
        Dim PObj As New Person

        PObj = ComboCustomer.SelectedItem

        Return PObj.ID
    End Function

    ''' <summary>
    ''' Walks the combo entries in order, selects the first Person whose ID matches and returns
    ''' True; an empty list or no match returns False.
    ''' </summary>
    Public Function SelectCustomer(ByVal customerID As Single) As Boolean
        If ComboCustomer.Items.Count > 0 Then
            Dim I As Integer
            Dim PObj As New Person

            For I = 0 To ComboCustomer.Items.Count - 1
                PObj = New Person

                If TypeOf ComboCustomer.Items(I) Is Person Then PObj = ComboCustomer.Items(I)

                If TypeOf ComboCustomer.Items(I) Is Person AndAlso PObj.ID = customerID Then
                    ComboCustomer.SelectedIndex = I
                    Return True
                End If

                Application.DoEvents()
            Next I

            Return False
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Loads all customers into the list as Person objects named "FirstName LastName", after an
    ''' optional "N/A" entry and an optional clear.
    ''' </summary>
    Public Sub FillCustomers(ByRef objList As Object, Optional ByVal AddNA As Boolean = True, Optional ByVal ClearList As Boolean = True)
        Dim a As Integer
        Dim strCustomer As String
        ' The current text is saved first because clearing the list would lose it.
        strCustomer = objList.Text

        If ClearList = True Then objList.Items.Clear()

        Dim PObj As Person
        If AddNA = True Then objList.Items.Add("N/A")

        Call SQLQuery5("SELECT * FROM customers", "customers")

        Dim totalCustomers As Integer
        totalCustomers = DS5.Tables("customers").Rows.Count

        If totalCustomers > 0 Then
            PObj = New Person

            For a = 0 To totalCustomers - 1
                PObj = New Person()

                PObj.ID = DS5.Tables("customers").Rows(a).Item("id")
                PObj.Name = DS5.Tables("customers").Rows(a).Item("FirstName").ToString & Space(1) & DS5.Tables("customers").Rows(a).Item("LastName").ToString

                objList.Items.Add(PObj)
                Application.DoEvents()
            Next a

            ' The saved text is put back only when customers were loaded and it was not empty.
            If strCustomer.Length > 0 Then objList.Text = strCustomer
        End If
    End Sub
End Class
