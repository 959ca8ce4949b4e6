Partial Public Class FrmSalesInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the invoice whose number is InvNum, fills every field and the item list from the
    ''' database, switches the window to update mode and then shows it modally, so the call returns
    ''' only after the window closes.
    ''' </summary>
    Public Sub EditRecord(ByVal InvNum As String)
        ' Apostrophes in the number are doubled so it stays inside the quoted SQL literal, e.g.
        ' A'7 becomes 'A''7'.
        ModDatabase.SQLQuery("SELECT * FROM sales WHERE InvNum = '" & Replace(InvNum, "'", "''") & "'", "sales")

        ' With no matching row the user is told, the form is disposed and the method returns
        ' before any field is touched or the window is shown.
        If ModDatabase.RecordCount("sales") < 1 Then
            ModMain.ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            Me.Dispose()
            Exit Sub
        End If

        ' The warehouse and payment lists are filled before the record's values are written to
        ' their Text below, so those assignments meet a filled list.
        Call ModFillFromDB.FillList_Warehouse(Me.ComboWarehouse, True, True)
        Call Me.FillPaymentMethod()

        ' The id is captured now because it is reused for the line-item query, the attachments and
        ' EditInvID after the sales row is no longer the latest query.
        Dim InvID As Single = ModDatabase.RecordData("id", "sales")

        Me.txtInvNumber.Text = InvNum
        Me.InputInvDate.Value = ModDatabase.RecordData("InvDate", "sales")
        ' An empty ShippedDate means no ship date: the input is unchecked and set to
        ' Date.MinValue; otherwise the stored date is shown with the box checked.
        If Len(ModDatabase.RecordData("ShippedDate", "sales")) > 0 Then
            Me.InputShippedDate.Value = ModDatabase.RecordData("ShippedDate", "sales")
            Me.InputShippedDate.LockUpdateChecked = True
        Else
            Me.InputShippedDate.LockUpdateChecked = False
            Me.InputShippedDate.Value = Date.MinValue
        End If
        Me.InvCustomerID = ModDatabase.RecordData("CustomerID", "sales")

        ' The row stores ids, so the combos get the matching names through WarehouseIDToName and
        ' LocationIDToName.
        Me.ComboWarehouse.Text = WarehouseIDToName(ModDatabase.RecordData("WarehouseID", "sales"))
        Me.ComboLocation.Text = LocationIDToName(ModDatabase.RecordData("LocationID", "sales"))

        ' BUYER INFORMATION
        Me.txtFirstName.Text = ModDatabase.RecordData("FirstName", "sales")
        Me.txtLastName.Text = ModDatabase.RecordData("LastName", "sales")
        Me.txtBusinessName.Text = ModDatabase.RecordData("BusinessName", "sales")
        Me.txtCountry.Text = ModDatabase.RecordData("Country", "sales")
        Me.txtAddress1.Text = ModDatabase.RecordData("Address1", "sales")
        Me.txtAddress2.Text = ModDatabase.RecordData("Address2", "sales")
        Me.txtCity.Text = ModDatabase.RecordData("City", "sales")
        Me.txtState.Text = ModDatabase.RecordData("State", "sales")
        Me.txtZIP.Text = ModDatabase.RecordData("ZIP", "sales")
        Me.txtEmail.Text = ModDatabase.RecordData("Email", "sales")
        Me.txtPhone.Text = ModDatabase.RecordData("Phone", "sales")
        Me.txtFax.Text = ModDatabase.RecordData("Fax", "sales")

        Me.txtDiscount.Text = ModDatabase.RecordData("Discount", "sales")

        ' SHIPPING INFORMATION
        Me.txtShipping_Address1.Text = ModDatabase.RecordData("Shipping_Address1", "sales")
        Me.txtShipping_Address2.Text = ModDatabase.RecordData("Shipping_Address2", "sales")
        Me.txtShipping_City.Text = ModDatabase.RecordData("Shipping_City", "sales")
        Me.txtShipping_State.Text = ModDatabase.RecordData("Shipping_State", "sales")
        Me.txtShipping_ZIP.Text = ModDatabase.RecordData("Shipping_ZIP", "sales")
        Me.txtShipping_Country.Text = ModDatabase.RecordData("Shipping_Country", "sales")

        Me.ComboPaymentMethod.Text = ModDatabase.RecordData("PaymentMethod", "sales")
        Me.txtNotes.Text = ModDatabase.RecordData("Notes", "sales")

        ' These labels receive raw database values; the TextChanged handlers below rewrite
        ' LblSecTax, LblGrandTotal and LblOwning as currency, while LblTotal keeps the text as
        ' stored.
        Me.LblTotal.Text = ModDatabase.RecordData("Total", "sales")
        Me.txtShipping.Value = ModDatabase.RecordData("Shipping", "sales")
        Me.LblSecTax.Text = ModDatabase.RecordData("SecTax", "sales")
        Me.LblGrandTotal.Text = ModDatabase.RecordData("GrandTotal", "sales")
        Me.txtPaid.Value = ModDatabase.RecordData("Paid", "sales")
        Me.LblOwning.Text = ModDatabase.RecordData("Owning", "sales")

        ' Line items are linked by the numeric invoice id, not the invoice number.
        ModDatabase.SQLQuery("SELECT * FROM sales_items WHERE InvID = " & InvID, "sales_items")
        Dim TotalItems As Integer = ModDatabase.RecordCount("sales_items")
        If TotalItems > 0 Then
            Dim Price, Total, TaxRate, Barcode, ItemName As String, _
                ItemID As Single, i As Integer, Qty As Double

            Dim Item As ListViewItem

            ' Rows are read straight from DS.Tables("sales_items") by index, 0 through TotalItems
            ' - 1, in the order the query returned them.
            For i = 0 To (TotalItems - 1)
                ItemID = DS.Tables("sales_items").Rows(i)("ItemID")
                Qty = DS.Tables("sales_items").Rows(i)("Qty")
                TaxRate = DS.Tables("sales_items").Rows(i)("TaxRate")
                ' Price and Total are turned to currency text here, while Qty and TaxRate are
                ' shown as stored.
                Price = ConvertToCurrency(DS.Tables("sales_items").Rows(i)("Price").ToString)
                Total = ConvertToCurrency(DS.Tables("sales_items").Rows(i)("Total").ToString)

                ' One lookup per line runs through the ...2 query calls, so an invoice with 5
                ' lines runs 5 extra item queries.
                Call ModDatabase.SQLQuery2("SELECT * FROM items WHERE id = " & ItemID, "items")

                ' An item removed from the items table still shows its stored quantity and
                ' amounts, with the placeholder name and no barcode.
                If ModDatabase.RecordCount2("items") > 0 Then
                    ItemName = ModDatabase.RecordData2("ItemName", "items")
                    Barcode = ModDatabase.RecordData2("Barcode", "items")
                Else
                    ItemName = "[DELETED ITEM]"
                    Barcode = Nothing
                End If

                ' The subitem order sets the column order: quantity is the item's own text, then
                ' name, barcode, tax rate, price and line total.
                Item = New ListViewItem(Qty) '  QTY
                Item.SubItems.Add(ItemName) ' NAME
                Item.SubItems.Add(Barcode) '   BARCODE
                Item.SubItems.Add(TaxRate) '   TAX
                Item.SubItems.Add(Price) '     PRICE
                Item.SubItems.Add(Total) '     TOTAL
                Me.ListItems.Items.Add(Item)

                ' DO EVENTS to runs pending, event requests in queue
                System.Windows.Forms.Application.DoEvents()
            Next
        End If

        Me.loadAttachments(InvID)

        ' These are set only after loading succeeds, so ToolPrint_Click sees EditMode True and
        ' prints this invoice's EditInvID.
        Me.EditInvID = InvID
        Me.EditInvNum = InvNum
        Me.EditMode = True

        Me.Text = "Update Invoice #" & InvNum
        Me.ToolSave.Text = "Update"
        Me.ToolClose.Text = "Close"

        ' If ShowDialog throws, the form is disposed instead of the error leaving this method.
        Try
            Me.ShowDialog()
        Catch ex As Exception
            Me.Dispose()
        End Try
    End Sub

    Private Sub ToolAddGroupItems_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) _
                                        Handles ToolAddGroupItems.Click

        Call DialogAddGroupItems.ShowDialog()
    End Sub

    ''' <summary>
    ''' Any text assigned to the label, including the raw value from EditRecord, is rewritten in
    ''' currency form.
    ''' </summary>
    Private Sub LblSecTax_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles LblSecTax.TextChanged
        LblSecTax.Text = ConvertToCurrency(LblSecTax.Text)
    End Sub
    Private Sub LblGrandTotal_TextChanged(ByVal sender As Object, _
                                          ByVal e As System.EventArgs) _
                                        Handles LblGrandTotal.TextChanged
        LblGrandTotal.Text = ConvertToCurrency(LblGrandTotal.Text)
    End Sub
    Private Sub LblOwning_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles LblOwning.TextChanged
        LblOwning.Text = ConvertToCurrency(LblOwning.Text)
    End Sub

    ''' <summary>
    ''' Printing always saves first with SaveInvoice(False) and prints only if that save returns
    ''' True, so a failed save prints nothing.
    ''' </summary>
    Private Sub ToolPrint_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles ToolPrint.Click
        If EditMode = False Then
            ' For an invoice not yet saved, the first successful save moves the form into update
            ' mode, and later clicks take the else branch and re-save the same invoice.
            If SaveInvoice(False) = True Then
                Me.UseWaitCursor = False
                Me.EditInvID = SavedInvID
                Me.EditInvNum = txtInvNumber.Text.Trim
                Me.EditMode = True
                Me.Text = "Update Invoice (" & txtInvNumber.Text.Trim & ")"
                Me.ToolSave.Text = "Update"
                Me.ToolClose.Text = "Close"

                ' SavedInvID is used here because EditInvID was just set to it.
                Call ModMain.PrintSalesInvoice(SavedInvID, False)
            End If
        Else
            If SaveInvoice(False) = True Then
                Me.UseWaitCursor = False
                Call ModMain.PrintSalesInvoice(EditInvID, False)
            End If
        End If
    End Sub

    Private Sub FrmSalesInvoice_Resize(ByVal sender As Object, _
                                       ByVal e As System.EventArgs) _
                                       Handles MyBase.Resize
        ' Only once IsFormLoaded is True is the state stored under InvWindowState, so resizes
        ' during setup leave the saved value alone.
        If IsFormLoaded = True Then
            SetRegVar("InvWindowState", Me.WindowState)
        End If
    End Sub

    Private Sub ToolAttachments_Click(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles ToolAttachments.Click
        ' Attachments are opened as invoice documents through DialogAttachments.
        Call DialogAttachments.Begin(DialogAttachments.DocTypeEnum.InvoiceDoc)
    End Sub

    Private Sub ComboLocation_SelectedIndexChanged(ByVal sender As Object, _
                                                   ByVal e As System.EventArgs) _
                                               Handles ComboLocation.SelectedIndexChanged
        ' The location name, not an id, is stored as defaultLocation in the database settings, and
        ' only after the form has finished loading.
        If IsFormLoaded = True Then
            SetDBVar("defaultLocation", ComboLocation.Text)
        End If
    End Sub

    Private Sub txtDiscount_TextChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) _
                                        Handles txtDiscount.TextChanged
        ' do nothing...
    End Sub

End Class
