Public Class DialogNewCustomer

    ''' <summary>
    ''' Shared state set only by EditRecord and read by btnSave_Click. With EditMode left at its
    ''' default of False, the dialog inserts a new customer, and EditCustomerID and
    ''' EditCustomerName go unused.
    ''' </summary>
    Dim EditMode As Boolean
    Dim EditCustomerID As Long
    Dim EditCustomerName As String

    Private Sub DialogNewCustomer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        EditCustomerID = Nothing
        EditCustomerName = Nothing
        EditMode = Nothing
        Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dispose()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' First and last name are required: together they make the CustomerName that invoices,
        ' reports and the delete prompt show. Narrowing the box uncovers the marker at its end.
        If txtFirstName.Text.Trim.Length < 1 Then
            txtFirstName.Width = MissingFirstName.Left - txtFirstName.Left - 3
            txtFirstName.Focus()
            MissingFirstName.Flash()
            Exit Sub
        End If

        If txtLastName.Text.Trim.Length < 1 Then
            txtLastName.Width = MissingLastName.Left - txtLastName.Left - 3
            txtLastName.Focus()
            MissingLastName.Flash()
            Exit Sub
        End If

        ' Built the same way as the invoice builds it (FrmSalesInvoice.SaveInvoice).
        Dim CustomerName As String = txtFirstName.Text.Trim & Space(1) & txtLastName.Text.Trim

        ' The duplicate lookup is skipped only when editing and the name is unchanged.
        If Not (EditMode AndAlso CustomerName = EditCustomerName) Then
            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("?", CustomerName)
            SQLQuery("SELECT * FROM customers WHERE CustomerName = ?", "customers")
            Command.Parameters.Clear()
            If RecordCount("customers") > 0 Then
                ShowMsg("Customer name is already exists.", "Customers", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
                txtFirstName.Focus()
                Exit Sub
            End If
        End If

        ' With "same as billing" checked, the billing address is stored as the shipping address.
        If chkBillingEqShipping.Checked Then
            CopyBillingToShipping()
        End If

        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("?", CustomerName)
        Command.Parameters.AddWithValue("?", txtFirstName.Text.Trim)
        Command.Parameters.AddWithValue("?", txtLastName.Text.Trim)
        Command.Parameters.AddWithValue("?", txtBusinessName.Text.Trim)
        Command.Parameters.AddWithValue("?", txtAddress1.Text)
        Command.Parameters.AddWithValue("?", txtAddress2.Text)
        Command.Parameters.AddWithValue("?", txtCity.Text)
        Command.Parameters.AddWithValue("?", txtState.Text)
        Command.Parameters.AddWithValue("?", txtCountry.Text)
        Command.Parameters.AddWithValue("?", txtZIP.Text)
        Command.Parameters.AddWithValue("?", txtPhone.Text)
        Command.Parameters.AddWithValue("?", txtFax.Text)
        Command.Parameters.AddWithValue("?", txtEmail.Text)
        ' Stored as the bare number, as the invoice stores its discount (PercentValue).
        Command.Parameters.AddWithValue("?", CStr(PercentValue(txtDiscount.Text)))
        Command.Parameters.AddWithValue("?", txtShipping_Address1.Text)
        Command.Parameters.AddWithValue("?", txtShipping_Address2.Text)
        Command.Parameters.AddWithValue("?", txtShipping_City.Text)
        Command.Parameters.AddWithValue("?", txtShipping_Country.Text)
        Command.Parameters.AddWithValue("?", txtShipping_State.Text)
        Command.Parameters.AddWithValue("?", txtShipping_ZIP.Text)
        Command.Parameters.AddWithValue("?", txtNotes.Text)
        Command.Parameters.AddWithValue("?", IIf(chkBillingEqShipping.Checked, "1", "0"))

        If EditMode = False Then
            ExecuteSQL("INSERT INTO customers(CustomerName,FirstName,LastName,BusinessName,Address1,Address2,City,State,Country,ZIP,Phone,Fax,Email,Discount,Shipping_Address1,Shipping_Address2,Shipping_City,Shipping_Country,Shipping_State,Shipping_ZIP,Notes,BillingEqShipping) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)")
            Command.Parameters.Clear()
            AddLogEvent("New customer was added (Customer name: " & CustomerName & ")", LogIcon.Information)
        Else
            ' Updates the row chosen by the id that EditRecord stored.
            Command.Parameters.AddWithValue("?", CLng(EditCustomerID))
            ExecuteSQL("UPDATE customers SET CustomerName = ?, FirstName = ?, LastName = ?, BusinessName = ?, Address1 = ?, Address2 = ?, City = ?, State = ?, Country = ?, ZIP = ?, Phone = ?, Fax = ?, Email = ?, Discount = ?, Shipping_Address1 = ?, Shipping_Address2 = ?, Shipping_City = ?, Shipping_Country = ?, Shipping_State = ?, Shipping_ZIP = ?, Notes = ?, BillingEqShipping = ? WHERE id = ?")
            Command.Parameters.Clear()
            AddLogEvent("Customer information was updated (Customer name: " & CustomerName & ")", LogIcon.Information)
        End If

        ' The main window refreshes only after the write, so it shows the new or changed customer
        ' before this dialog is disposed.
        MainForm.UpdateCustomers()
        MainForm.LogCustomers()
        Dispose()
    End Sub

    Private Sub CopyBillingToShipping()
        txtShipping_Address1.Text = txtAddress1.Text
        txtShipping_Address2.Text = txtAddress2.Text
        txtShipping_City.Text = txtCity.Text
        txtShipping_State.Text = txtState.Text
        txtShipping_ZIP.Text = txtZIP.Text
        txtShipping_Country.Text = txtCountry.Text
    End Sub

    ''' <summary>
    ''' Checked: the shipping boxes take the billing address and are locked.
    ''' </summary>
    Private Sub chkBillingEqShipping_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBillingEqShipping.CheckedChanged
        If chkBillingEqShipping.Checked Then CopyBillingToShipping()
        txtShipping_Address1.Enabled = Not chkBillingEqShipping.Checked
        txtShipping_Address2.Enabled = Not chkBillingEqShipping.Checked
        txtShipping_City.Enabled = Not chkBillingEqShipping.Checked
        txtShipping_State.Enabled = Not chkBillingEqShipping.Checked
        txtShipping_ZIP.Enabled = Not chkBillingEqShipping.Checked
        txtShipping_Country.Enabled = Not chkBillingEqShipping.Checked
    End Sub

    ' The discount is edited as a number and shown as a percentage, as on the invoice.
    Private Sub txtDiscount_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.GotFocus
        txtDiscount.Text = PercentValue(txtDiscount.Text)
    End Sub

    Private Sub txtDiscount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.LostFocus
        txtDiscount.Text = ToPercentage(txtDiscount)
    End Sub

    ''' <summary>
    ''' Opens the dialog for editing. It fills the fields, switches to edit mode and then shows
    ''' itself modally, so callers use this instead of ShowDialog.
    ''' </summary>
    Public Sub EditRecord(ByVal customerID As Long)
        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("?", CLng(customerID))
        SQLQuery("SELECT * FROM customers WHERE id = ?", "customers")
        Command.Parameters.Clear()
        ' When no row has this id, the dialog is disposed without being shown.
        If RecordCount("customers") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            Dispose()
            Exit Sub
        End If

        txtFirstName.Text = RecordData("FirstName", "customers")
        txtLastName.Text = RecordData("LastName", "customers")
        txtBusinessName.Text = RecordData("BusinessName", "customers")
        txtAddress1.Text = RecordData("Address1", "customers")
        txtAddress2.Text = RecordData("Address2", "customers")
        txtCity.Text = RecordData("City", "customers")
        txtState.Text = RecordData("State", "customers")
        txtCountry.Text = RecordData("Country", "customers")
        txtZIP.Text = RecordData("ZIP", "customers")
        txtPhone.Text = RecordData("Phone", "customers")
        txtFax.Text = RecordData("Fax", "customers")
        txtEmail.Text = RecordData("Email", "customers")
        txtDiscount.Text = RecordData("Discount", "customers")
        txtDiscount.Text = ToPercentage(txtDiscount)
        txtShipping_Address1.Text = RecordData("Shipping_Address1", "customers")
        txtShipping_Address2.Text = RecordData("Shipping_Address2", "customers")
        txtShipping_City.Text = RecordData("Shipping_City", "customers")
        txtShipping_State.Text = RecordData("Shipping_State", "customers")
        txtShipping_ZIP.Text = RecordData("Shipping_ZIP", "customers")
        txtShipping_Country.Text = RecordData("Shipping_Country", "customers")
        txtNotes.Text = RecordData("Notes", "customers")
        chkBillingEqShipping.Checked = (RecordData("BillingEqShipping", "customers") = "1")

        EditMode = True
        EditCustomerID = customerID
        ' Keeps the stored name so btnSave_Click can tell whether the user renamed the customer.
        EditCustomerName = RecordData("CustomerName", "customers")

        Me.Text = "Update Customer Details"
        LblTitle.Text = Me.Text
        LblDescription.Text = "Update Customer Details (Customer Name: " & EditCustomerName & ")"
        btnSave.Text = "Update"

        Me.ShowDialog()
    End Sub

End Class
