''' <summary>
''' Date dialog shared by the Items Profit and Invoices Profit reports. CreateReport records which
''' report was asked for, sets the header text and shows the form modally. Generate takes either a
''' single date or a From/To range, fills report_items_profit or report_invoices_profit from the
''' sales of that period, sets the shared report dates and totals, then closes itself and asks
''' FrmNewReport for the report.
''' </summary>
Public Class DialogSingleOrMultiDates
    Public Enum AvailableReports
        ItemsProfit = 0
        InvoicesProfit = 1
    End Enum
    ''' <summary>
    ''' Set by CreateReport before the dialog is shown and read by btnGenerate_Click.
    ''' </summary>
    Private ReportType As AvailableReports

    Private Sub DialogSingleOrMultiDates_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the labels and the report kind, then shows the dialog modally; the call returns only
    ''' after the dialog closes.
    ''' </summary>
    Public Sub CreateReport(ByVal RepType As AvailableReports)
        Select Case RepType
            Case AvailableReports.ItemsProfit
                LblTitle.Text = "Items Profit Report"
                LblDescription.Text = "Show the profit of the items sold in a day or a period"
            Case AvailableReports.InvoicesProfit
                LblTitle.Text = "Invoices Profit Report"
                LblDescription.Text = "Show the profit of the invoices issued in a day or a period"
        End Select

        ReportType = RepType
        Me.Text = LblTitle.Text
        Me.ShowDialog()
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        'Process date range
        If optSingleDate.Checked = True Then
            If InputSingleDate.IsEmpty = True Then
                MissingSingleDate.Flash()
                Exit Sub
            End If
            ' From and To are the same day, which FrmReport prints as a one-day report.
            ReportDateFrom = InputSingleDate.Value.Date
            ReportDateTo = InputSingleDate.Value.Date
            ReportDateFromValue = GetDateValue(InputSingleDate.Value.Date)
            ReportDateToValue = GetDateValue(InputSingleDate.Value.Date)
        Else
            If InputDateFrom.IsEmpty = True Then
                MissingDateFrom.Flash()
                Exit Sub
            ElseIf InputDateTo.IsEmpty = True Then
                MissingDateTo.Flash()
                Exit Sub
            End If
            ReportDateFrom = InputDateFrom.Value.Date
            ReportDateTo = InputDateTo.Value.Date
            ReportDateFromValue = GetDateValue(InputDateFrom.Value.Date)
            ReportDateToValue = GetDateValue(InputDateTo.Value.Date)
        End If

        Select Case ReportType
            Case AvailableReports.ItemsProfit
                Call ItemsProfitReport()
            Case AvailableReports.InvoicesProfit
                Call InvoicesProfitReport()
        End Select
    End Sub

    ''' <summary>
    ''' One report row per item sold in the period: quantity, sales, purchase and profit are summed
    ''' over the item's invoice lines; the totals are the sums over all lines.
    ''' </summary>
    Private Sub ItemsProfitReport()
        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("?", ReportDateFromValue)
        Command.Parameters.AddWithValue("?", ReportDateToValue)
        SQLQuery3("SELECT sales_items.ItemID,sales_items.Qty,sales_items.Total,sales_items.PurchasePrice,sales_items.Profit FROM sales_items,sales WHERE sales_items.InvID = sales.id AND sales_items.DateValue >= ? AND sales_items.DateValue <= ? ORDER BY sales_items.ItemID", "sales_items")
        Command.Parameters.Clear()

        Dim linesCount As Single = RecordCount3("sales_items")
        If linesCount < 1 Then
            ShowMsg(strNoResult, , MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Sums per item, kept in the order the items first appear.
        Dim itemIDs As New List(Of String)
        Dim itemQty As New Dictionary(Of String, Double)
        Dim itemSales As New Dictionary(Of String, Double)
        Dim itemPurchase As New Dictionary(Of String, Double)
        Dim itemProfit As New Dictionary(Of String, Double)

        ReportTotalSales = 0
        ReportTotalPurchase = 0
        ReportTotalProfit = 0

        Dim i As Double
        Dim itemID As String
        Dim lineSales, linePurchase, lineProfit As Double
        For i = 0 To linesCount - 1
            itemID = DS3.Tables("sales_items").Rows(i).Item("ItemID").ToString
            lineSales = Val(DS3.Tables("sales_items").Rows(i).Item("Total").ToString)
            linePurchase = Val(DS3.Tables("sales_items").Rows(i).Item("PurchasePrice").ToString)
            lineProfit = Val(DS3.Tables("sales_items").Rows(i).Item("Profit").ToString)

            If itemIDs.Contains(itemID) = False Then
                itemIDs.Add(itemID)
                itemQty(itemID) = 0
                itemSales(itemID) = 0
                itemPurchase(itemID) = 0
                itemProfit(itemID) = 0
            End If
            itemQty(itemID) += Val(DS3.Tables("sales_items").Rows(i).Item("Qty").ToString)
            itemSales(itemID) += lineSales
            itemPurchase(itemID) += linePurchase
            itemProfit(itemID) += lineProfit

            ReportTotalSales += lineSales
            ReportTotalPurchase += linePurchase
            ReportTotalProfit += lineProfit
        Next

        ' The table is emptied on every run so the report shows only this period.
        ' The form stays disabled while rows are written, since it is disposed right after.
        Me.Enabled = False
        ExecuteSQL("DELETE FROM report_items_profit")

        Dim itemName, itemBarcode As String
        For Each itemID In itemIDs
            ' Names are looked up before the parameters are bound, because the lookups use the
            ' shared command too.
            itemName = ItemIDToName(itemID)
            itemBarcode = GetItemBarcode(itemID)

            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("?", itemQty(itemID).ToString)
            Command.Parameters.AddWithValue("?", itemName & "")
            Command.Parameters.AddWithValue("?", itemBarcode & "")
            Command.Parameters.AddWithValue("?", ConvertToCurrency(itemSales(itemID)))
            Command.Parameters.AddWithValue("?", ConvertToCurrency(itemPurchase(itemID)))
            Command.Parameters.AddWithValue("?", ConvertToCurrency(itemProfit(itemID)))
            ExecuteSQL("INSERT INTO report_items_profit(Qty,ItemName,Barcode,SalesPrice,PurchasePrice,Profit) VALUES (?,?,?,?,?,?)")
            Command.Parameters.Clear()
            Application.DoEvents()
        Next

        Me.Dispose()

        FrmNewReport.GenerateReport("ItemsProfit", "SELECT * FROM report_items_profit", "report_items_profit")
    End Sub

    ''' <summary>
    ''' One report row per invoice of the period, with its purchase, sales and profit totals.
    ''' </summary>
    Private Sub InvoicesProfitReport()
        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("?", ReportDateFromValue)
        Command.Parameters.AddWithValue("?", ReportDateToValue)
        SQLQuery3("SELECT * FROM sales WHERE InvDateFilter >= ? AND InvDateFilter <= ?", "sales")
        Command.Parameters.Clear()

        Dim allSalesCount As Single = RecordCount3("sales")
        If allSalesCount < 1 Then
            ShowMsg(strNoResult, , MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The table is emptied on every run so the report shows only this period's invoices.
        ' The form stays disabled while rows are written, since it is disposed right after.
        Me.Enabled = False
        ExecuteSQL("DELETE FROM report_invoices_profit")

        ReportTotalSales = 0
        ReportTotalPurchase = 0
        ReportTotalProfit = 0

        Dim i As Double
        Dim custName As String
        For i = 0 To allSalesCount - 1
            custName = DS3.Tables("sales").Rows(i).Item("FirstName").ToString & Space(1) & DS3.Tables("sales").Rows(i).Item("LastName").ToString

            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("?", DS3.Tables("sales").Rows(i).Item("InvNum").ToString)
            Command.Parameters.AddWithValue("?", DS3.Tables("sales").Rows(i).Item("InvDate").ToString)
            Command.Parameters.AddWithValue("?", custName)
            Command.Parameters.AddWithValue("?", ConvertToCurrency(DS3.Tables("sales").Rows(i).Item("TotalPurchase").ToString))
            Command.Parameters.AddWithValue("?", ConvertToCurrency(DS3.Tables("sales").Rows(i).Item("GrandTotal").ToString))
            Command.Parameters.AddWithValue("?", ConvertToCurrency(DS3.Tables("sales").Rows(i).Item("TotalProfit").ToString))
            ExecuteSQL("INSERT INTO report_invoices_profit(InvNum,InvDate,CustomerName,TotalPurchase,TotalSales,TotalProfit) VALUES (?,?,?,?,?,?)")
            Command.Parameters.Clear()

            ReportTotalSales += Val(DS3.Tables("sales").Rows(i).Item("GrandTotal").ToString)
            ReportTotalPurchase += Val(DS3.Tables("sales").Rows(i).Item("TotalPurchase").ToString)
            ReportTotalProfit += Val(DS3.Tables("sales").Rows(i).Item("TotalProfit").ToString)

            Application.DoEvents()
        Next

        Me.Dispose()

        FrmNewReport.GenerateReport("InvoicesProfit", "SELECT * FROM report_invoices_profit", "report_invoices_profit")
    End Sub

    'Date selection
    Private Sub optSingleDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSingleDate.CheckedChanged
        If optSingleDate.Checked = True Then
            PanelDateRange.Enabled = False
            InputSingleDate.Enabled = True
            MissingDateFrom.Visible = False
            MissingDateTo.Visible = False
        End If
    End Sub

    Private Sub optDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDateRange.CheckedChanged
        If optDateRange.Checked = True Then
            InputSingleDate.Enabled = False
            PanelDateRange.Enabled = True
            MissingSingleDate.Visible = False
        End If
    End Sub
End Class
