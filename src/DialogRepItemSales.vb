''' <summary>
''' Item Sales report options: one item and a date range. Generate reads the item's invoice lines
''' of that period and writes one report_items_sales row per buyer (number of invoices, name,
''' quantity bought and amount paid), sets the shared item name, dates and totals, then closes
''' itself and asks FrmNewReport for the report.
''' </summary>
Public Class DialogRepItemSales

    ''' <summary>
    ''' Load lists every item name from the fifth dataset, in alphabetical order. Generate then
    ''' checks the inputs, turns the typed name into an id and reads the matching lines into DS3. It
    ''' sums those lines per buyer in dictionaries and rewrites the temp table row by row. Each step
    ''' binds its own "?" values on the shared Command and clears them after use, so no step leaves
    ''' parameters for the next.
    ''' </summary>
    Private Sub DialogRepItemSales_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub DialogRepItemSales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Fill items
        ComboItem.Items.Clear()
        SQLQuery5("SELECT ItemName FROM items ORDER BY ItemName", "items")
        Dim i As Integer
        For i = 0 To RecordCount5("items") - 1
            ComboItem.Items.Add(DS5.Tables("items").Rows(i).Item("ItemName").ToString)
        Next
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        'Check if all required fields are filled in
        If ComboItem.Text.Trim.Length < 1 Then
            MissingItem.Flash()
            Exit Sub
        End If
        If InputDateFrom.IsEmpty = True Then
            MissingDateFrom.Flash()
            Exit Sub
        End If
        If InputDateTo.IsEmpty = True Then
            MissingDateTo.Flash()
            Exit Sub
        End If

        ' An empty id means the typed text matched no item name, so the dialog stays open.
        Dim itemID As String = ItemNameToID(ComboItem.Text.Trim)
        If Len(itemID) < 1 Then
            ShowMsg("The selected item is not existed.", , MessageBoxIcon.Exclamation)
            MissingItem.Flash()
            Exit Sub
        End If

        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("?", CLng(itemID))
        ' Parameters are positional: the item id, then the From and To values, which bound
        ' sales_items.DateValue inclusively at both ends.
        Command.Parameters.AddWithValue("?", GetDateValue(InputDateFrom.Value.Date))
        Command.Parameters.AddWithValue("?", GetDateValue(InputDateTo.Value.Date))
        SQLQuery3("SELECT sales_items.Qty,sales_items.Total,sales.CustomerID,sales.FirstName,sales.LastName,sales.BusinessName FROM sales_items,sales WHERE sales_items.InvID = sales.id AND sales_items.ItemID = ? AND sales_items.DateValue >= ? AND sales_items.DateValue <= ? ORDER BY sales.id", "sales_items")
        Command.Parameters.Clear()

        Dim linesCount As Single = RecordCount3("sales_items")
        If linesCount < 1 Then
            ShowMsg(strNoResult, , MessageBoxIcon.Information)
            Exit Sub
        End If

        ' One entry per buyer, in the order the buyers first appear.
        Dim buyers As New List(Of String)
        Dim buyerRow As New Dictionary(Of String, DataRow)
        Dim buyerInvoices As New Dictionary(Of String, Integer)
        Dim buyerQty As New Dictionary(Of String, Double)
        Dim buyerTotal As New Dictionary(Of String, Double)

        ' These shared totals are reset here so that sums from an earlier report run are not
        ' carried over.
        ReportTotalQty = 0
        ReportTotalSales = 0

        Dim i As Double
        Dim row As DataRow
        Dim key As String
        Dim lineQty, lineTotal As Double
        ' Example lines (Ann, qty 2, total 10), (Bo, 1, 5), (Ann, 3, 15) give buyers Ann and Bo.
        ' Ann has 2 lines, qty 5 and total 25. The report totals are qty 6 and sales 30.
        For i = 0 To linesCount - 1
            row = DS3.Tables("sales_items").Rows(i)
            ' The key joins CustomerID with the names stored on each invoice. The same customer
            ' saved under different names therefore becomes separate rows.
            key = row.Item("CustomerID").ToString & "|" & row.Item("FirstName").ToString & "|" & row.Item("LastName").ToString & "|" & row.Item("BusinessName").ToString
            lineQty = Val(row.Item("Qty").ToString)
            lineTotal = Val(row.Item("Total").ToString)

            If buyers.Contains(key) = False Then
                buyers.Add(key)
                ' The buyer's first line supplies the name fields written to the report.
                buyerRow(key) = row
                buyerInvoices(key) = 0
                buyerQty(key) = 0
                buyerTotal(key) = 0
            End If
            ' The count goes up by one for each matching invoice line.
            buyerInvoices(key) += 1
            buyerQty(key) += lineQty
            buyerTotal(key) += lineTotal

            ReportTotalQty += lineQty
            ReportTotalSales += lineTotal
        Next

        'Delete Temp Data
        ' The form stays disabled while rows are written, since it is disposed right after.
        Me.Enabled = False
        ' The temp table is emptied so that the report holds only this run's buyers.
        ExecuteSQL("DELETE FROM report_items_sales")

        For Each key In buyers
            row = buyerRow(key)
            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("?", buyerInvoices(key).ToString)
            Command.Parameters.AddWithValue("?", row.Item("FirstName").ToString)
            Command.Parameters.AddWithValue("?", row.Item("LastName").ToString)
            Command.Parameters.AddWithValue("?", row.Item("BusinessName").ToString)
            Command.Parameters.AddWithValue("?", buyerQty(key).ToString)
            Command.Parameters.AddWithValue("?", ConvertToCurrency(buyerTotal(key)))
            ExecuteSQL("INSERT INTO report_items_sales(Qty,FirstName,LastName,BusinessName,TotalQty,TotalPrice) VALUES (?,?,?,?,?,?)")
            Command.Parameters.Clear()
            ' DoEvents lets the disabled window repaint between inserts.
            Application.DoEvents()
        Next

        'Set the Report Variables
        ReportItemName = ComboItem.Text.Trim
        ReportDateFrom = InputDateFrom.Value.Date
        ReportDateTo = InputDateTo.Value.Date

        ' The dialog is disposed before the report opens, once the table and the shared report
        ' variables are all set.
        Me.Dispose()

        FrmNewReport.GenerateReport("ItemSales", "SELECT * FROM report_items_sales", "report_items_sales")
    End Sub
End Class
