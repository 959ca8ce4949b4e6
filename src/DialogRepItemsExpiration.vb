''' <summary>
''' Items Expiration report options: every item that has an expiry date, or only those that expire
''' on or before a chosen date. Generate rebuilds report_items_expiration from the items table,
''' sorted by expiry date, then closes itself and asks FrmNewReport for the report.
''' </summary>
Public Class DialogRepItemsExpiration

    Private Sub DialogRepItemsExpiration_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub DialogRepItemsExpiration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Today is the default, so the second option lists the items already expired.
        InputExpireDate.Value = Now.Date
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        ' Items without an expiry date are stored with ExpireDateValue 0 or an empty ExpireDate.
        Command.Parameters.Clear()
        If optExpireBefore.Checked = True Then
            If InputExpireDate.IsEmpty = True Then
                MissingExpireDate.Flash()
                Exit Sub
            End If
            Command.Parameters.AddWithValue("?", GetDateValue(InputExpireDate.Value.Date))
            SQLQuery3("SELECT * FROM items WHERE ExpireDateValue > 0 AND ExpireDate <> '' AND ExpireDateValue <= ? ORDER BY ExpireDateValue", "items")
        Else
            SQLQuery3("SELECT * FROM items WHERE ExpireDateValue > 0 AND ExpireDate <> '' ORDER BY ExpireDateValue", "items")
        End If
        Command.Parameters.Clear()

        Dim itemsCount As Single = RecordCount3("items")
        If itemsCount < 1 Then
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        'Delete Temp Data
        ' The form stays disabled while rows are written, since it is disposed right after.
        Me.Enabled = False
        ExecuteSQL("DELETE FROM report_items_expiration")

        Dim i As Double
        Dim itemName, itemQty, expireDate As String
        For i = 0 To itemsCount - 1
            itemName = DS3.Tables("items").Rows(i).Item("ItemName").ToString
            ' The quantity is the item's total over all warehouses ("-" for a service item).
            itemQty = GetTotalInStock(itemName)
            expireDate = DS3.Tables("items").Rows(i).Item("ExpireDate").ToString
            If IsDate(expireDate) Then expireDate = CDate(expireDate).ToShortDateString

            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("?", itemName)
            Command.Parameters.AddWithValue("?", DS3.Tables("items").Rows(i).Item("Barcode").ToString)
            Command.Parameters.AddWithValue("?", itemQty & "")
            Command.Parameters.AddWithValue("?", expireDate)
            ExecuteSQL("INSERT INTO report_items_expiration(ItemName,Barcode,Qty,ExpireDate) VALUES (?,?,?,?)")
            Command.Parameters.Clear()
            Application.DoEvents()
        Next

        Me.Dispose()

        FrmNewReport.GenerateReport("ItemsExpiration", "SELECT * FROM report_items_expiration", "report_items_expiration")
    End Sub

    Private Sub optAllItems_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAllItems.CheckedChanged
        If optAllItems.Checked = True Then
            InputExpireDate.Enabled = False
            MissingExpireDate.Visible = False
        End If
    End Sub

    Private Sub optExpireBefore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optExpireBefore.CheckedChanged
        If optExpireBefore.Checked = True Then
            InputExpireDate.Enabled = True
        End If
    End Sub
End Class
