Public Class DialogViewCustomerInvoices

    ''' <summary>
    ''' Disposing on close means an instance cannot be shown again, so each viewing needs a new
    ''' dialog.
    ''' </summary>
    Private Sub DialogViewCustomerInvoices_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Loads the customer's sales into the "sales" table of DS2, newest ID first, then shows this
    ''' dialog modally itself. If there are none, it warns and disposes the form without showing it.
    ''' </summary>
    Public Sub viewCustomerInvoices(ByVal customerID As Single)

        SQLQuery2("SELECT InvNum,InvDate,CustomerName,Total,Shipping,GrandTotal,ID FROM sales WHERE CustomerID = '" & customerID & "' Order By ID DESC", "sales")
        If RecordCount2("sales") < 1 Then
            ShowMsg("No invoices found for this customer.", , MessageBoxIcon.Warning)
            Me.Dispose()
            Exit Sub
        End If

        Dim customerName As String = RecordData2("CustomerName", "sales")
        LblDescription.Text = "Customer: " & customerName
        ' Binding must come before UpdateGridHeader, which indexes columns 0 to 5 in the SELECT's
        ' column order.
        Me.GridSalesInvoices.DataSource = DS2.Tables("sales")
        UpdateGridHeader()
        Me.ShowDialog()

    End Sub

    ''' <summary>
    ''' Column indices follow the SELECT list, so reordering that query would mislabel and misformat
    ''' these columns.
    ''' </summary>
    Public Sub UpdateGridHeader()
        GridSalesInvoices.Columns(0).HeaderText = "Invoice #"
        GridSalesInvoices.Columns(0).Width = 120
        GridSalesInvoices.Columns(1).HeaderText = "Date"
        GridSalesInvoices.Columns(1).Width = 120
        GridSalesInvoices.Columns(2).HeaderText = "Customer Name"
        GridSalesInvoices.Columns(2).Width = 240
        GridSalesInvoices.Columns(3).HeaderText = "Total"
        GridSalesInvoices.Columns(3).Width = 100
        GridSalesInvoices.Columns(4).HeaderText = "Shipping"
        GridSalesInvoices.Columns(4).Width = 100
        GridSalesInvoices.Columns(5).HeaderText = "Grand Total"
        GridSalesInvoices.Columns(5).Width = 100
        GridSalesInvoices.Columns(6).Visible = False

        Dim recordCount As Single = RecordCount2("sales")
        Dim totalPaid As Double = 0
        ' Printing needs at least one record and the Report1 permission.
        If recordCount > 0 Then btnPrint.Enabled = Permission.Report1 Else btnPrint.Enabled = False
        If GridSalesInvoices.Rows.Count > 0 Then
            For X As Integer = 0 To GridSalesInvoices.Rows.Count - 1
                ' The Total column is summed before its cell is replaced with currency text. For
                ' example, rows of 100 and 250.5 give 350.5.
                totalPaid += GridSalesInvoices.Rows(X).Cells(3).Value
                GridSalesInvoices.Rows(X).Cells(3).Value = ConvertToCurrency(GridSalesInvoices.Rows(X).Cells(3).Value)
                GridSalesInvoices.Rows(X).Cells(4).Value = ConvertToCurrency(GridSalesInvoices.Rows(X).Cells(4).Value)
                GridSalesInvoices.Rows(X).Cells(5).Value = ConvertToCurrency(GridSalesInvoices.Rows(X).Cells(5).Value)
                ' Lets the window repaint while each row is reformatted.
                System.Windows.Forms.Application.DoEvents()
            Next
        End If

        LblInvCount.Text = CStr(recordCount)
        LblTotalPaid.Text = ConvertToCurrency(totalPaid)

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Dim SalesID As Single
        Try
            ' Cells(6) holds the hidden ID. The click does nothing when no row is selected or the value
            ' won't convert to Single.
            SalesID = CSng(GridSalesInvoices.SelectedRows(0).Cells(6).Value)
        Catch ex As Exception
            Exit Sub
        End Try

        PrintSalesInvoice(SalesID, False)

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Disposing also raises FormClosing, which disposes again.
        Me.Dispose()
    End Sub

End Class
