''' <summary>
''' Lets a user find customers by an exact match on one chosen column, lists the hits in GridResult,
''' and then acts on the ID in the first cell of the selected row. btnSearch_Click builds the query
''' from the checked option and binds the grid to DS.Tables("customers"). It then switches the
''' action panel, the count label and the keyword box between a found and a not-found state. The
''' action buttons either fill FrmSalesInvoice, open the edit or invoice dialogs, delete the
''' customer, or pass the ID to the report dialog. DoReportSearch sets up that last mode: it hides
''' the normal buttons and shows btnOK before opening the form modally.
''' </summary>
Public Class DialogFindCustomer

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The form is disposed rather than hidden, so the next use gets a fresh form with an empty
        ' grid.
        Me.Dispose()
    End Sub

    Private Sub DialogInvCustomerSearch_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing from the title bar disposes the form too, the same as Cancel.
        Me.Dispose()
    End Sub

    Private Sub DialogFindCustomer_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each activation puts the caret back in the keyword box, so the user can type a new
        ' search straight after returning from another dialog.
        txtKeyword.Focus()
    End Sub

    ''' <summary>
    ''' Not-found feedback shared by the empty-keyword and no-rows cases: it narrows the box to 460
    ''' (the found state uses 483), greys it and calls Flash on NoResultFound.
    ''' txtKeyword_TextChanged restores white once the user edits.
    ''' </summary>
    Private Sub NoResult()
        'If no results are found.
        txtKeyword.Width = 460
        txtKeyword.BackColor = System.Drawing.Color.WhiteSmoke
        txtKeyword.Focus()
        NoResultFound.Flash()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        ' An empty box skips the query; whitespace-only text passes this check and is trimmed to
        ' an empty keyword below.
        If Len(txtKeyword.Text) < 1 Then
            Call NoResult()
            Exit Sub
        End If

        Dim strWhere As String
        Dim strColumn As String
        Dim strPrefix As String

        'Check for selected option
        If optFirstName.Checked = True Then
            ' Each option maps to one column name; if no option is checked, the search falls back
            ' to FirstName.
            strColumn = "FirstName"
        ElseIf optLastName.Checked = True Then
            strColumn = "LastName"
        ElseIf optBussinesName.Checked = True Then
            strColumn = "BusinessName"
        ElseIf optPhone.Checked = True Then
            strColumn = "Phone"
        ElseIf optFax.Checked = True Then
            strColumn = "Fax"
        ElseIf optEmail.Checked = True Then
            strColumn = "Email"
        ElseIf optCity.Checked = True Then
            strColumn = "City"
        ElseIf optState.Checked = True Then
            strColumn = "State"
        ElseIf optCountry.Checked = True Then
            strColumn = "Country"
        ElseIf optZIP.Checked = True Then
            strColumn = "ZIP"
        ElseIf optAddress.Checked = True Then
            strColumn = "Address"
        ElseIf optCustomerID.Checked = True Then
            strColumn = "id"
        Else
            strColumn = "FirstName"
        End If

        strWhere = txtKeyword.Text.Trim
        strPrefix = "'"
        ' For id the keyword is left unquoted and passed through Val, so "12abc" searches id = 12,
        ' and text with no leading digits becomes 0.
        If strColumn = "id" Then
            strPrefix = Nothing
            strWhere = (Val(strWhere))
        Else
            ' Text columns are quoted, so each single quote is doubled: O'Brien becomes O''Brien
            ' inside the quotes.
            strWhere = strWhere.Replace("'", "''")
        End If

        ' Matching is exact equality, not a partial match. The Address option is tested against
        ' both Address1 and Address2 instead of a column named Address.
        If strColumn.ToLower <> "address" Then
            'Search for the record
            SQLQuery("SELECT ID,FirstName,LastName,BusinessName,Phone,Email FROM customers WHERE " & strColumn & " = " & strPrefix & strWhere & strPrefix, "customers")
        Else
            SQLQuery("SELECT ID,FirstName,LastName,BusinessName,Phone,Email FROM customers WHERE Address1 = '" & strWhere & "' OR Address2 = '" & strWhere & "'", "customers")
        End If

        If RecordCount("customers") > 0 Then

            ' Clearing first drops any placeholder columns that UpdateGridHeader added, so the
            ' bound columns sit at positions 0 to 5 in SELECT order before they are labelled.
            GridResult.Columns.Clear()
            GridResult.DataSource = DS.Tables("customers")
            UpdateGridHeader()

            txtKeyword.Width = 483
            NoResultFound.Visible = False
            PanelFunctions.Enabled = True
            LblCount.Text = "Found Customers: " & RecordCount("customers")
            LblCount.Visible = True
            txtKeyword.BackColor = System.Drawing.Color.White

        Else
            ' Unbinding removes the generated columns, so UpdateGridHeader adds six blank
            ' placeholders and the headers stay visible.
            GridResult.DataSource = Nothing
            UpdateGridHeader()

            'No result is found
            Call NoResult()
            txtKeyword.SelectAll()
            txtKeyword.Focus()
            ' Enter is pointed at Search again here because txtKeyword may already have focus, in
            ' which case GotFocus would not fire.
            Me.AcceptButton = btnSearch
            PanelFunctions.Enabled = False
            LblCount.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Labels and sizes columns by position. It relies on the first six columns being ID,
    ''' FirstName, LastName, BusinessName, Phone and Email, in the order the search SELECT lists
    ''' them.
    ''' </summary>
    Public Sub UpdateGridHeader()
        If GridResult.Columns.Count < 1 Then
            GridResult.Columns.Add("colID", "")
            GridResult.Columns.Add("colFirstName", "")
            GridResult.Columns.Add("colLastName", "")
            GridResult.Columns.Add("colBusinessName", "")
            GridResult.Columns.Add("colPhone", "")
            GridResult.Columns.Add("colEmail", "")
        End If
        GridResult.Columns(0).HeaderText = "ID"
        GridResult.Columns(1).HeaderText = "First Name"
        GridResult.Columns(2).HeaderText = "Last Name"
        GridResult.Columns(3).HeaderText = "Business Name"
        GridResult.Columns(4).HeaderText = "Phone"
        GridResult.Columns(5).HeaderText = "Email"

        GridResult.Columns(0).Width = 60
        GridResult.Columns(1).Width = 120
        GridResult.Columns(2).Width = 120
        GridResult.Columns(3).Width = 140
        GridResult.Columns(4).Width = 100
        GridResult.Columns(5).Width = 140
    End Sub

    Private Sub txtKeyword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.GotFocus
        ' Enter runs the search only while the keyword box has focus.
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub txtKeyword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.LostFocus
        ' Leaving the box clears AcceptButton, so pressing Enter elsewhere, such as in the grid,
        ' does not rerun the search.
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtKeyword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.TextChanged
        'Return the default color
        If txtKeyword.BackColor <> System.Drawing.Color.White Then
            txtKeyword.BackColor = System.Drawing.Color.White
        End If
    End Sub

    Private Sub btnNewInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewInvoice.Click
        Dim InvCustomerID As Long

        Try
            ' SelectedRows(0) throws when no row is selected, and the cell value must convert to
            ' Long; either failure ends the click without a message.
            InvCustomerID = GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub ' No record is selected
        End Try

        ' Re-reads the full customer row, because the grid holds only six columns; an empty result
        ' means the customer no longer exists.
        SQLQuery("SELECT * FROM customers WHERE id = " & InvCustomerID, "customers")

        If RecordCount("customers") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error)
            Exit Sub
        End If


        With FrmSalesInvoice
            .InvCustomerID = InvCustomerID ' Save the Invoice Customer ID
            .txtFirstName.Text = RecordData("FirstName", "customers")
            .txtLastName.Text = RecordData("LastName", "customers")
            .txtBusinessName.Text = RecordData("BusinessName", "customers")
            .txtCountry.Text = RecordData("Country", "customers")
            .txtAddress1.Text = RecordData("Address1", "customers")
            .txtAddress2.Text = RecordData("Address2", "customers")
            .txtCity.Text = RecordData("City", "customers")
            .txtState.Text = RecordData("State", "customers")
            .txtZIP.Text = RecordData("ZIP", "customers")
            .txtEmail.Text = RecordData("Email", "customers")
            .txtPhone.Text = RecordData("Phone", "customers")
            .txtFax.Text = RecordData("Fax", "customers")
            .txtDiscount.Text = RecordData("Discount", "customers")
            .txtShipping_Address1.Text = RecordData("Shipping_Address1", "customers")
            .txtShipping_Address2.Text = RecordData("Shipping_Address2", "customers")
            .txtShipping_City.Text = RecordData("Shipping_City", "customers")
            .txtShipping_State.Text = RecordData("Shipping_State", "customers")
            .txtShipping_ZIP.Text = RecordData("Shipping_ZIP", "customers")
            .txtShipping_Country.Text = RecordData("Shipping_Country", "customers")

            ' Runs after Discount was copied in above and replaces that raw value with
            ' ToPercentage of the same textbox, so the two lines must stay in this order.
            .txtDiscount.Text = ToPercentage(FrmSalesInvoice.txtDiscount)

        End With
        ' Opened from the invoice's Customer Search: the open invoice now has the customer, so go back to it.
        If FrmSalesInvoice.Visible Then Me.Dispose() Else FrmSalesInvoice.ShowDialog()

    End Sub

    Private Sub btnUpdateDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateDetails.Click
        ' Update button
        Dim InvCustomerID As Long

        Try
            InvCustomerID = GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub ' No record is selected
        End Try
        ' The edit is handed to DialogNewCustomer with only the ID; nothing in this method
        ' refreshes the grid.
        DialogNewCustomer.EditRecord(InvCustomerID) ' Customer ID


    End Sub

    Private Sub btnDeleteCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCustomer.Click
        'Delete button
        Dim Ans As DialogResult
        Dim InvCustomerID As Long

        Try
            InvCustomerID = GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub ' No record is selected
        End Try

        'Determine is the Customer Avaliable
        SQLQuery("SELECT * FROM customers WHERE id = " & InvCustomerID, "customers")

        If RecordCount("customers") < 1 Then
            'Its not Avaliable, Exist the sub
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The prompt names the customer from the row just re-read, and only OK goes on to delete.
        Ans = ShowMsg("Are you sure you want to delete the customer?" & vbCrLf & RecordData("FirstName", "customers") & Space(1) & RecordData("LastName", "customers"), "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel)

        If Ans = Windows.Forms.DialogResult.OK Then
            'Delete the record
            ExecuteSQL("DELETE FROM customers WHERE id = " & InvCustomerID)
            ' The row is removed from the grid directly rather than by re-running the search. When
            ' the last row goes, the panel and count label are switched off as in the not-found
            ' state.
            GridResult.Rows.Remove(GridResult.SelectedRows(0))
            If GridResult.Rows.Count < 1 Then
                PanelFunctions.Enabled = False
                LblCount.Visible = False
            End If
            'Update customers counted in the MainForm
            MainForm.UpdateCustomers()
        End If

    End Sub

    Private Sub DialogFindCustomer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SearchDescription is read on load, so it must be set before the dialog is shown.
        LblDescription.Text = SearchDescription
    End Sub

    ''' <summary>
    ''' Report mode hides the four action buttons and shows btnOK, which passes the selected ID on
    ''' instead of acting on it here.
    ''' </summary>
    Public Sub DoReportSearch()

        'Hide the createed columes
        btnNewInvoice.Visible = False
        btnViewInvoices.Visible = False
        btnUpdateDetails.Visible = False
        btnDeleteCustomer.Visible = False

        'Show the OK button
        btnOK.Visible = True
        Me.ShowDialog()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim InvCustomerID As String

        Try
            ' Here the ID is read as a String from the selected row and passed unchanged to the
            ' report dialog, which this dialog then leaves by disposing.
            InvCustomerID = GridResult.SelectedRows(0).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try

        DialogRepCustomerSalesOrStatement.SelectCustomer(InvCustomerID)
        Me.Dispose()
    End Sub

    Private Sub btnViewInvoices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewInvoices.Click
        Dim InvCustomerID As String

        Try
            InvCustomerID = GridResult.SelectedRows(0).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try

        ' Unlike OK, this keeps the search dialog open after handing over the ID.
        DialogViewCustomerInvoices.viewCustomerInvoices(InvCustomerID)
    End Sub

    Private Sub GridResult_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridResult.CellDoubleClick
        ' A double-click counts as OK only in report mode, where DoReportSearch made btnOK
        ' visible; the cell event args are passed through as the click's EventArgs.
        If GridResult.Rows.Count > 0 And btnOK.Visible = True Then btnOK_Click(sender, e)
    End Sub
End Class
