Imports System
Imports DevComponents.DotNetBar

Partial Public Class FrmSalesInvoice
    Inherits System.Windows.Forms.Form

#Region "Saving Invoice"

    ''' <summary>
    ''' Validates the form, writes the sales row, its items and attachments, posts to accounts and
    ''' refreshes the main lists. Every early Exit Function returns the default False; only a full
    ''' save reaches Return True.
    ''' </summary>
    Private Function SaveInvoice(Optional ByVal CloseAfterSave As Boolean = True) As Boolean
        'Make sure the value in main text boxes and list box are OK
        CalculateTotal()
        CalculateGrandTotal()

        'Make sure not above free version limit
        If IsRegistered = False Then
            ' Counts every row in sales; at 2000 or more the dialog is shown and nothing is saved.
            SQLQuery4("SELECT * FROM sales", "sales")
            If RecordCount4("sales") >= 2000 Then ' FREE VERSION LIMIT
                DialogUR.Action = "invoices" : DialogUR.ShowDialog() : Exit Function
            End If
        End If

        'Make sure main textboxes are not empty
        If Len(txtInvNumber.Text.Trim) < 1 Then
            ' The WhiteSmoke highlight is cleared by txtInvNumber_TextChanged as soon as the user
            ' types.
            txtInvNumber.BackColor = Color.WhiteSmoke : txtInvNumber.Focus() : MissingInvNum.Flash() : Exit Function
        End If

        'Make sure invoice number is vaild
        If IsNumeric(txtInvNumber.Text) = False Then
            ' IsNumeric is required because after an insert the next number is stored as Val of
            ' this text plus one.
            ShowMsg("Please enter a valid invoice number.", "", MessageBoxIcon.Exclamation) : txtInvNumber.BackColor = Color.WhiteSmoke : txtInvNumber.Focus() : MissingInvNum.Flash() : Exit Function
        End If

        If Len(ComboWarehouse.Text) < 1 Then MissingWarehouse.Flash() : Exit Function
        If Len(ComboLocation.Text) < 1 Then MissingLocation.Flash() : Exit Function

        If ListItems.Items.Count < 1 Then
            ShowMsg(strNoItems, "", MessageBoxIcon.Exclamation)
            TimerNoItems.Start() : Exit Function
        End If

        'Get shped date if its avalible otherwise set it to null
        Dim x_Date As String
        ' The shipped date is stored only when its check box is ticked; otherwise x_Date is
        ' Nothing and reaches the query as an empty string through SetSqlParameters.
        If InputShippedDate.LockUpdateChecked = True Then
            x_Date = InputShippedDate.Value.Date
        Else
            x_Date = Nothing
        End If

        If EditMode = True Then
            'Check if a new invoice is being created or the current invoice is being changed
            If EditInvNum = txtInvNumber.Text.Trim Then
                ' Editing with an unchanged number would find this invoice itself in sales, so the
                ' duplicate check is jumped over.
                GoTo Skip
            End If
        End If


        ' Single quotes are doubled so a number containing an apostrophe cannot end the SQL string
        ' literal.
        SQLQuery("SELECT * FROM sales WHERE InvNum = '" & Replace(txtInvNumber.Text.Trim, "'", "''") & "'", "sales")

        If RecordCount("sales") > 0 Then
            ShowMsg("Invoice number is currently inuse by another invoice.", "", MessageBoxIcon.Exclamation)
            txtInvNumber.BackColor = Color.WhiteSmoke : txtInvNumber.Focus() : MissingInvNum.Flash() : Exit Function
        End If
Skip:

        'get purchase price
        Dim GrandTotalPurchase As Double = 0
        ' Profit is the grand total label minus the summed purchase cost of the listed items.
        Dim GrandTotalProfit As Double = 0

        Dim i As Integer
        For i = 0 To ListItems.Items.Count - 1
            ' Column 0 holds the quantity as text and column 1 the item name; the text is
            ' converted to Double, so it must be numeric.
            Dim itemQty As Double = ListItems.Items.Item(i).SubItems(0).Text
            Dim itemName As String = ListItems.Items.Item(i).SubItems(1).Text
            SQLQuery3("SELECT * FROM items WHERE ItemName = '" & Replace(itemName, "'", "''") & "'", "items")
            ' An item name not found in items adds no purchase cost. Example: 3 units at purchase
            ' price 20 give 60; with a grand total of 150 the profit is 90.
            If RecordCount3("items") > 0 Then
                GrandTotalPurchase += itemQty * DS3.Tables("items").Rows(0).Item("PurchasePrice")
            End If
            ' Keeps the window responsive while one query per line item runs.
            Application.DoEvents()
        Next i

        GrandTotalProfit = GetCurrencyValue(LblGrandTotal.Text) - GrandTotalPurchase

        Dim CustomerName As String = txtFirstName.Text.Trim & Space(1) & txtLastName.Text.Trim
        Dim InvoiceID As String

        ' New invoice: the 36 values below bind by position to the 36 question marks, so the
        ' argument order must match the column list exactly.
        If EditMode = False Then
            'Post information
            SetSqlParameters(txtInvNumber.Text.Trim, InputInvDate.Value.Date, x_Date, CustomerName, txtFirstName.Text.Trim, txtLastName.Text.Trim, txtBusinessName.Text, txtCountry.Text, txtAddress1.Text, txtAddress2.Text, txtCity.Text, txtState.Text, txtZIP.Text, txtEmail.Text, txtPhone.Text, txtFax.Text, PercentValue(txtDiscount.Text), txtShipping_Address1.Text, txtShipping_Address2.Text, txtShipping_City.Text, txtShipping_State.Text, txtShipping_ZIP.Text, txtShipping_Country.Text, WarehouseNameToID(ComboWarehouse.Text), LocationNameToID(ComboLocation.Text, ComboWarehouse.Text), InvCustomerID, ComboPaymentMethod.Text, GetCurrencyValue(LblTotal.Text), txtShipping.Value, GetCurrencyValue(LblSecTax.Text), GetCurrencyValue(LblGrandTotal.Text), GrandTotalPurchase, GrandTotalProfit, txtPaid.Value, GetCurrencyValue(LblOwning.Text), txtNotes.Text)
            ' UserID and the three date columns are concatenated into the text rather than bound
            ' as parameters.
            ExecuteSQL("INSERT INTO sales(InvNum,InvDate,ShippedDate,CustomerName,FirstName,LastName,BusinessName,Country,Address1,Address2,City,State,ZIP,Email,Phone,Fax,Discount,Shipping_Address1,Shipping_Address2,Shipping_City,Shipping_State,Shipping_ZIP,Shipping_Country,WarehouseID,LocationID,CustomerID,PaymentMethod,Total,Shipping,SecTax,GrandTotal,TotalPurchase,TotalProfit,Paid,Owning,Notes,UserID,InvDateFilter,InvDateMonth,InvDateYear) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?," & LoginUserID & "," & GetDateValue(InputInvDate.Value.Date) & "," & InputInvDate.Value.Date.Month & "," & InputInvDate.Value.Date.Year & ")")
            ' Clears the bound values so they cannot leak into the next command.
            Command.Parameters.Clear()

            'Get Invoice ID
            SQLQuery3("SELECT * FROM sales WHERE InvNum = '" & Replace(txtInvNumber.Text.Trim, "'", "''") & "'", "sales")
            ' The new id is found by re-reading the row by invoice number, which relies on the
            ' uniqueness check above.
            InvoiceID = RecordData3("id", "sales")

            'Change NextSalesInvNum Var To Next Number
            SetDBVar("NextSalesInvNum", Val(txtInvNumber.Text.Trim) + 1)

            'Add log event
            AddLogEvent("Invoice #" & txtInvNumber.Text.Trim & " Created", LogIcon.Information)
        Else
            ' Editing reuses the existing row id, and PostSalesInv is called with True here,
            ' before the row is rewritten, and again with False at the end.
            InvoiceID = EditInvID
            PostSalesInv(InvoiceID, True)

            'Post information
            SetSqlParameters(txtInvNumber.Text.Trim, InputInvDate.Value.Date, x_Date, CustomerName, WarehouseNameToID(ComboWarehouse.Text), LocationNameToID(ComboLocation.Text, ComboWarehouse.Text), txtFirstName.Text.Trim, txtLastName.Text.Trim, txtBusinessName.Text, txtCountry.Text, txtAddress1.Text, txtAddress2.Text, txtCity.Text, txtState.Text, txtZIP.Text, txtEmail.Text, txtPhone.Text, txtFax.Text, PercentValue(txtDiscount.Text), txtShipping_Address1.Text, txtShipping_Address2.Text, txtShipping_City.Text, txtShipping_State.Text, txtShipping_ZIP.Text, txtShipping_Country.Text, ComboPaymentMethod.Text, InvCustomerID, txtNotes.Text, GetCurrencyValue(LblTotal.Text), txtShipping.Value, GetCurrencyValue(LblSecTax.Text), GetCurrencyValue(LblGrandTotal.Text), GrandTotalPurchase, GrandTotalProfit, txtPaid.Value, GetCurrencyValue(LblOwning.Text))
            ' The UPDATE lists its columns in a different order from the INSERT, so the argument
            ' order above follows this SET list, not the INSERT one.
            ExecuteSQL("UPDATE sales SET InvNum = ?, InvDate = ?, ShippedDate = ?, CustomerName = ?, WarehouseID = ?, LocationID = ?, FirstName = ?, LastName = ?, BusinessName = ?, Country = ?, Address1 = ?, Address2 = ?, City = ?, State = ?, ZIP = ?, Email = ?, Phone = ?, Fax = ?, Discount = ?, Shipping_Address1 = ?, Shipping_Address2 = ?, Shipping_City = ?, Shipping_State = ?, Shipping_ZIP = ?, Shipping_Country = ?, PaymentMethod = ?, CustomerID = ?, Notes = ?, Total = ?, Shipping = ?, SecTax = ?, GrandTotal = ?, TotalPurchase = ?, TotalProfit = ?, Paid = ?, Owning = ?, InvDateFilter = " & GetDateValue(InputInvDate.Value.Date) & ", InvDateMonth = " & InputInvDate.Value.Date.Month & ", InvDateYear = " & InputInvDate.Value.Date.Year & " WHERE id = " & EditInvID)
            Command.Parameters.Clear()

            'Add log event
            If Not txtInvNumber.Text.Trim = EditInvNum Then
                AddLogEvent("Invoice #" & EditInvNum & " has been changed to #" & txtInvNumber.Text.Trim, LogIcon.Information)
            End If
            AddLogEvent("Invoice #" & txtInvNumber.Text.Trim & " Updated", LogIcon.Information)
        End If

        'Add sold items
        ExecuteSQL("DELETE FROM sales_items WHERE InvID = " & EditInvID)
        Dim si As Integer
        For si = 0 To ListItems.Items.Count - 1
            Dim itemQty As Double
            Dim itemName As String
            Dim itemID As String
            Dim itemPrice As String
            Dim itemDiscount As String
            Dim itemPurchaseCost As String
            Dim itemTotal As String
            Dim itemProfit As String

            ' Each line is matched to items by name; lines with no match are not written.
            itemName = ListItems.Items.Item(si).SubItems(1).Text
            SQLQuery3("SELECT * FROM items WHERE ItemName = '" & Replace(itemName, "'", "''") & "'", "items")
            If RecordCount3("items") > 0 Then

                itemID = RecordData3("id", "items")
                itemQty = ListItems.Items.Item(si).SubItems(0).Text
                itemDiscount = ListItems.Items.Item(si).SubItems(3).Text
                ' Column 3 is written as TaxRate, column 4 as Price and column 5 as the line
                ' total, with currency text turned into values by GetCurrencyValue.
                itemPrice = GetCurrencyValue(ListItems.Items.Item(si).SubItems(4).Text)
                itemTotal = GetCurrencyValue(ListItems.Items.Item(si).SubItems(5).Text)
                ' Purchase cost is the item's PurchasePrice times quantity. Example: qty 2 at 12.5
                ' gives 25; a line total of 40 gives a profit of 15.
                itemPurchaseCost = RecordData3("PurchasePrice", "items") * Val(itemQty)
                itemProfit = itemTotal - itemPurchaseCost

                SetSqlParameters(itemDiscount, itemPrice, itemTotal, itemPurchaseCost, itemProfit)
                ' InvoiceID, ItemID, Qty and DateValue are concatenated; the five remaining values
                ' bind in the order given to SetSqlParameters.
                ExecuteSQL("INSERT INTO sales_items(InvID,ItemID,Qty,TaxRate,Price,Total,PurchasePrice,Profit,DateValue) VALUES (" & InvoiceID & "," & itemID & "," & itemQty & ",?,?,?,?,?," & GetDateValue(InputInvDate.Value.Date) & ")")
                Command.Parameters.Clear()
            End If
            Application.DoEvents()
        Next

        'Attechments
        If EditMode = False Or isAttachmentsChanged = True Then
            ' DocType 1 is the value this form uses for its own attachments, so only this
            ' invoice's rows are replaced.
            ExecuteSQL("DELETE FROM attachments WHERE DocID = " & InvoiceID & " AND DocType = 1")

            If Attachments.Count > 0 Then
                Dim SavedAttachment As New Attachment
                Dim ai As Integer
                For ai = 0 To Attachments.Count - 1
                    SavedAttachment = New Attachment
                    SavedAttachment = Attachments.Item(ai)

                    ' The name binds first and the contents second, matching the two question
                    ' marks; the next SetSqlParameters call clears both.
                    SetSqlParameters(SavedAttachment.Name)
                    Command.Parameters.AddWithValue("contents", SavedAttachment.Contents)
                    ExecuteSQL("INSERT INTO attachments(DocID,DocType,name,contents) VALUES (" & InvoiceID & ",1,?,?)")

                    Application.DoEvents()
                Next ai
            End If
        End If

        'Post to acounts 
        PostSalesInv(InvoiceID, False)

        'Update lists
        MainForm.UpdateSalesInvoices()
        MainForm.UpdateItems()
        MainForm.LogSalesInv()

        'Close form if needed
        If CloseAfterSave = True Then
            ' Disposing closes the form, so nothing after a closing save touches its controls.
            Me.Dispose()
        Else
            If EditMode = False Then
                ' The form stays open, so the saved row id is kept in SavedInvID, looked up again
                ' by number for a new invoice.
                SQLQuery3("SELECT * FROM sales WHERE InvNum = '" & Replace(txtInvNumber.Text.Trim, "'", "''") & "'", "sales")
                SavedInvID = RecordData3("id", "sales")
            Else
                SavedInvID = EditInvID
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Rebinds Command's parameters from scratch. Every value becomes a string named "?", so
    ''' binding goes purely by position; Nothing becomes an empty string through the concatenation
    ''' with "".
    ''' </summary>
    Private Sub SetSqlParameters(ByVal ParamArray Values() As Object)
        Command.Parameters.Clear()
        For Each Value As Object In Values
            Command.Parameters.AddWithValue("?", CStr(Value & ""))
        Next
    End Sub

#End Region

#Region "Warehouse / Locations"

    Private Sub ComboWarehouse_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboWarehouse.SelectedIndexChanged
        ' Reloads the locations for the chosen warehouse and selects the first, so the location
        ' text always belongs to the current warehouse.
        FillList_Locations(ComboLocation, ComboWarehouse.Text, True)
        ComboLocation.SelectedIndex = 0
        ' The default is saved only for choices made after loading, never while the combo is being
        ' filled.
        If IsFormLoaded = True Then
            SetDBVar("defaultWarehouse", ComboWarehouse.Text)
        End If
    End Sub

#End Region

#Region "Item Management"

    Private Sub btnAddItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddItem.Click
        ' Item search and editing are handled by the shared dialogs, which are passed 0 for both
        ' buttons.
        DialogInvItemSearch.FindItem(0)
    End Sub

    Private Sub btnEditItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditItem.Click
        If ListItems.SelectedItems.Count > 0 Then
            DialogInvEditItem.EditListedItem(0)
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected line, then selects the first remaining line or disables editing when
    ''' the list is empty, and recalculates the totals.
    ''' </summary>
    Private Sub btnRemoveItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveItem.Click
        If ListItems.Items.Count > 0 Then
            ' Tab stop on the payment combo is switched off during removal and restored at the
            ' end.
            ComboPaymentMethod.TabStop = False
            Dim index As Integer = ListItems.SelectedItems(0).Index
            ListItems.Items.Item(index).Remove()
            If ListItems.Items.Count < 1 Then
                btnEditItem.Enabled = False : btnRemoveItem.Enabled = False
            Else
                ListItems.Items(0).Selected = True
            End If
            ' Buttons and totals are refreshed after every removal so the labels that SaveInvoice
            ' reads stay current.
            UpdateButtons()
            CalculateTotal()
            CalculateGrandTotal()
            ListItems.Focus()
            ComboPaymentMethod.TabStop = True
        End If
    End Sub

#End Region

#Region "Listview Events"

    Private Sub ListItems_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListItems.SelectedIndexChanged
        UpdateButtons()
    End Sub

    Private Sub ListItems_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListItems.DoubleClick
        If ListItems.SelectedItems.Count > 0 Then
            DialogInvEditItem.EditListedItem(0)
        End If
    End Sub
    ''' <summary>
    ''' Started when a save finds no items: it flips the list colour on ticks 0 to 4, five flips,
    ''' and on the sixth tick stops, resets the counter and leaves the list white.
    ''' </summary>
    Private Sub TimerNoItems_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerNoItems.Tick
        If NoItemsFlashCount < 5 Then
            If ListItems.BackColor = Color.White Then
                ListItems.BackColor = Color.WhiteSmoke
            Else
                ListItems.BackColor = Color.White
            End If
            NoItemsFlashCount += 1
        Else
            TimerNoItems.Stop() : NoItemsFlashCount = 0 : ListItems.BackColor = Color.White
        End If
    End Sub

#End Region

    Private Sub txtInvNumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInvNumber.TextChanged
        ' Clears the WhiteSmoke marking set by failed number checks in SaveInvoice.
        If txtInvNumber.BackColor <> Color.White Then txtInvNumber.BackColor = Color.White
    End Sub

End Class
