''' <summary>
''' Deletes a sales invoice for ModMain.DeleteSalesInvoice, which reads IsInvoiceDeleted afterwards.
''' The form itself is never shown: the question goes through ShowMsg. The invoice's quantities go
''' back to stock the way an invoice edit reverses them (PostSalesInv with UNPostInv True), then its
''' lines, attachments and the sales row are removed and the deletion is logged.
''' </summary>
Public Class DialogDelSalesInv

    ''' <summary>
    ''' InvNum is the sales.InvNum text. RemoveSelected also removes the selected row of
    ''' MainForm.GridSalesInvoices (the main window's delete button); the find dialog passes False
    ''' and removes the row itself when this succeeds.
    ''' </summary>
    Public Sub DeleteInvoice(ByVal InvNum As String, ByVal RemoveSelected As Boolean)
        IsInvoiceDeleted = False

        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("?", InvNum)
        SQLQuery5("SELECT * FROM sales WHERE InvNum = ?", "sales")
        Command.Parameters.Clear()
        If RecordCount5("sales") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error)
            Me.Dispose()
            Exit Sub
        End If
        Dim InvID As Long = CLng(RecordData5("id", "sales"))

        Dim Result As DialogResult = ShowMsg("Are you sure you want to delete the invoice #" & InvNum & "?", "Delete Invoice", MessageBoxIcon.Question, MessageBoxButtons.OKCancel)
        If Result <> DialogResult.OK Then
            Me.Dispose()
            Exit Sub
        End If

        ' Stock first: PostSalesInv reads the invoice's lines, which are deleted below.
        PostSalesInv(InvID, True)

        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("?", InvID)
        ExecuteSQL("DELETE FROM sales_items WHERE InvID = ?")
        ' DocType 1 marks invoice attachments (items use 0).
        ExecuteSQL("DELETE FROM attachments WHERE DocID = ? AND DocType = 1")
        ExecuteSQL("DELETE FROM sales WHERE id = ?")
        Command.Parameters.Clear()

        AddLogEvent("Invoice #" & InvNum & " Deleted", LogIcon.Information)
        IsInvoiceDeleted = True

        If RemoveSelected Then
            Try
                ' The row leaves the grid's table: under Mono, Rows.Remove on a bound grid removes the
                ' grid's last row and keeps the table's.
                DirectCast(MainForm.GridSalesInvoices.SelectedRows(0).DataBoundItem, DataRowView).Row.Delete()
            Catch ex As Exception
            End Try
        End If

        ' Quantities and the recent-invoices list changed, as after saving an invoice.
        MainForm.UpdateItems()
        MainForm.LogSalesInv()

        Me.Dispose()
    End Sub
End Class
