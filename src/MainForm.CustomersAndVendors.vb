Imports DevComponents.DotNetBar
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Setting Users  Permission"
    ''' <summary>
    ''' Grants every right to the current session, then makes the matching controls usable. It
    ''' writes each Permission flag to True and enables or shows the inventory, sales invoice,
    ''' customer, vendor, HR, preferences, backup, report and security controls. Some flags, such as
    ''' SalesInv and AddInvoices, are written again in the sections below with the same value.
    ''' </summary>
    Public Sub SetAdminPermission()

        Permission.AddCustomers = True
        Permission.AddInvoices = True
        Permission.AddItems = True
        Permission.AddVendors = True
        Permission.AddEmployees = True
        Permission.Chart1 = True
        Permission.Chart2 = True
        Permission.Chart3 = True
        Permission.Chart4 = True
        Permission.Chart5 = True
        Permission.Chart6 = True
        Permission.Chart7 = True
        Permission.Chart8 = True
        Permission.Chart9 = True
        Permission.Chart10 = True
        Permission.Chart11 = True
        Permission.Chart12 = True
        Permission.Customers = True
        Permission.DeleteCustomers = True
        Permission.DeleteInvoices = True
        Permission.DeleteItems = True
        Permission.DeleteVendors = True
        Permission.DeleteEmployees = True
        Permission.FindCustomers = True
        Permission.FindInvoices = True
        Permission.FindItems = True
        Permission.FindVendors = True
        Permission.FindEmployees = True
        Permission.ItemGroupsAdd = True
        Permission.ItemGroupsAddToInv = True
        Permission.ItemGroupsDelete = True
        Permission.ItemGroupsUpdate = True
        Permission.Items = True
        Permission.LogEvents = True
        Permission.RecentAddedCustomers = True
        Permission.RecentAddedVendors = True
        Permission.RecentSalesInv = True
        Permission.Report1 = True
        Permission.Report2 = True
        Permission.Report3 = True
        Permission.Report4 = True
        Permission.Report5 = True
        Permission.Report6 = True
        Permission.Report7 = True
        Permission.Report8 = True
        Permission.Report9 = True
        Permission.Report10 = True
        Permission.Report11 = True
        Permission.Report12 = True
        Permission.Report13 = True
        Permission.Report14 = True
        Permission.Report15 = True
        Permission.Report16 = True
        Permission.Report17 = True
        Permission.Report18 = True
        Permission.SalesInv = True
        Permission.StockLevelWarning = True
        Permission.UpdateCustomers = True
        Permission.UpdateInvoices = True
        Permission.UpdateItems = True
        Permission.UpdateVendors = True
        Permission.UpdateEmployees = True
        Permission.Vendors = True
        Permission.DBConnectionSettings = True
        Permission.UpdateCompanyInfo = True
        Permission.UpdatePaymentMethods = True
        Permission.EmployeeDepartments = True
        Permission.ItemWarehouses = True
        Permission.ItemCategories = True
        Permission.ItemTaxes = True


        ''set permission Inventory
        btnInventory.Enabled = True
        menuViewItems.Enabled = True
        GridItems.Visible = True
        btnNewItem.Enabled = True
        MenuNewItem.Enabled = True
        PanelItemSearch.Enabled = True
        MenuFindItem.Enabled = True
        MenuItemSearch.Enabled = True
        ToolReceiveStock.Enabled = True
        MenuReceiveStock.Enabled = True
        MenuReduceStock.Enabled = True
        MenuTransferStock.Enabled = True
        ' Edit and delete stay in their current state when the grid is empty. Their handlers read
        ' SelectedRows(0), so they are only switched on when there is at least one row to act on.
        If GridItems.Rows.Count > 0 Then
            btnEditItem.Enabled = True
            btnDeleteItem.Enabled = True
        End If

        ''set permission Sales Invoice
        Permission.SalesInv = True
        btnSalesInv.Enabled = True
        menuViewSalesInvoices.Enabled = True
        GridSalesInvoices.Visible = True
        ItemPanelViewInv.Enabled = True
        LblStrView.Enabled = True
        Permission.AddInvoices = True
        ToolSalesInv.Enabled = True
        btnNewSalesInvoice.Enabled = True
        MenuNewSalesInv.Enabled = True
        Permission.UpdateInvoices = True
        Permission.DeleteInvoices = True
        Permission.FindInvoices = True
        MenuFindSalesInvoice.Enabled = True
        MenuFindSalesInvoice2.Enabled = True
        MenuSetNextInvNum.Enabled = True
        ' Same rule as the items grid: invoice edit and delete are enabled only when
        ' GridSalesInvoices already holds rows.
        If GridSalesInvoices.Rows.Count > 0 Then
            btnEditSalesInvoice.Enabled = True
            btnDeleteSalesInvoice.Enabled = True
        End If

        ''set Permission Customers
        Permission.Customers = True
        btnCustomers.Enabled = True
        menuViewCustomers.Enabled = True
        GridCustomers.Visible = True
        Permission.AddCustomers = True
        ToolNewCustomer.Enabled = True
        btnNewCustomer.Enabled = True
        Permission.UpdateCustomers = True
        Permission.DeleteCustomers = True
        Permission.FindCustomers = True
        PanelCustomerSearch.Enabled = True
        MenuFindCustomer.Enabled = True
        ' Customer edit and delete follow the row-count rule. The delete handler later
        ' re-evaluates them from the Permission flags after a removal.
        If GridCustomers.Rows.Count > 0 Then
            btnEditCustomer.Enabled = True
            btnDeleteCustomer.Enabled = True
        End If


        ''set permission Vendors
        btnVendors.Enabled = True
        menuViewVendors.Enabled = True
        GridVendors.Visible = True
        ToolNewVendor.Enabled = True
        btnNewVendor.Enabled = True
        PanelVendorSearch.Enabled = True
        MenuFindVendor.Enabled = True
        ' Vendor edit and delete are enabled only when GridVendors has rows, matching the other
        ' grids.
        If GridVendors.Rows.Count > 0 Then
            btnEditVendor.Enabled = True
            btnDeleteVendor.Enabled = True

        End If


        ''set aditional permission
        MenuItemGroups.Enabled = True
        ToolPreferences.Enabled = True
        MenuPreferences.Enabled = True
        MenuDBBackup.Enabled = True
        MenuDBRestore.Enabled = True


        ''Set recentdata

        TabRecentData.Enabled = True
        ' The recent-data tabs are made visible individually, on top of enabling the tab
        ' container, so each tab appears as well as being reachable.
        TabRecentSales.Visible = True
        TabRecentCustomers.Visible = True
        TabRecentVendors.Visible = True
        TabLogEvents.Visible = True
        TabStockLevelWarning.Visible = True
        MenuClearLogEvents.Enabled = True

        ''Set HR Permission
        btnEmployees.Enabled = True
        menuViewEmployees.Enabled = True
        btnNewEmployee.Enabled = True
        PanelEmployeeSearch.Enabled = True
        MenuFindEmployee.Enabled = True
        ' Employee edit and delete depend on GridEmployees having rows, like the other entity
        ' grids.
        If GridEmployees.Rows.Count > 0 Then
            btnEditEmployee.Enabled = True
            btnDeleteEmployee.Enabled = True
        End If


        ToolReports.Enabled = True
        MenuReports.Enabled = True
        ToolSecurity.Enabled = True
        MenuSecurity.Enabled = True

        ' Runs after every flag and control state above has been set, so it sees the final
        ' administrator configuration.
        UpdateNavPane()
 
    End Sub

#End Region

    Private Sub ToolSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolSecurity.Click

        ' Opens the users form modally, so the main window waits until it is closed.
        FrmUsers.ShowDialog()
    End Sub
 

    Private Sub btnSales_Yesterday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSales_Yesterday.Click

        ' Code 1 selects the Yesterday view.
        SalesViewListClick(1)
    End Sub

    ''' <summary>
    ''' Single entry point for switching the sales invoice period. It unchecks all six period
    ''' buttons, checks the one matching CheckItem, then reloads the invoice list. For example,
    ''' CheckItem 2 leaves only btnSales_LastWeek checked. A value outside -1 to 4 leaves every
    ''' button unchecked, but the reload still runs.
    ''' </summary>
    Private Sub SalesViewListClick(ByVal CheckItem As Integer)

        ''CheckItem 0 = Today 
        ''CheckItem 1 = Yesterday 
        ''CheckItem 2 = last week 
        ''CheckItem 3 = last month 
        ''CheckItem 4 = custom date
        ''CheckItem -1 = All

        btnSales_All.Checked = False
        btnSales_Today.Checked = False
        btnSales_Yesterday.Checked = False
        btnSales_LastWeek.Checked = False
        btnSales_LastMonth.Checked = False
        btnSales_CustomDate.Checked = False

        Select Case CheckItem
            Case -1
                btnSales_All.Checked = True
            Case 0
                btnSales_Today.Checked = True
            Case 1
                btnSales_Yesterday.Checked = True
            Case 2
                btnSales_LastWeek.Checked = True
            Case 3
                btnSales_LastMonth.Checked = True
            Case 4
                btnSales_CustomDate.Checked = True
        End Select

        ' Reloads the invoices for every CheckItem value, including ones the Select Case did not
        ' match.
        UpdateSalesInvoices()
    End Sub

    Private Sub btnSales_Today_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSales_Today.Click

        ' Code 0 selects the Today view.
        SalesViewListClick(0)

    End Sub

    Private Sub btnSales_LastWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSales_LastWeek.Click

        ' Code 2 selects the Last Week view.
        SalesViewListClick(2)
    End Sub

    Private Sub btnSales_LastMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSales_LastMonth.Click

        ' Code 3 selects the Last Month view.
        SalesViewListClick(3)
    End Sub

    Private Sub btnSales_CustomDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSales_CustomDate.Click

        ' Opens the custom date dialog for sales invoices before any filter mode is changed.
        DialogCustomDate.SalesInvoice()

        ' Switches to custom mode 4 only when both FilterFrom and FilterTo are set after the
        ' dialog. If either is Nothing, the previous period button and the grid contents are left
        ' untouched.
        If Not FilterFrom = Nothing And Not FilterTo = Nothing Then
            ''Set Filter Mode
            SalesViewListClick(4)
        End If
    End Sub

    ''' <summary>
    ''' Fills ListLogEvents from the log table, newest entries first because of the descending id
    ''' order. Each row becomes one list item showing the event text with its icon, the user name
    ''' and the DT value. Items are appended without clearing the list, so a second call adds the
    ''' rows again.
    ''' </summary>
    Public Sub UpdateLog()

        Dim IconIndex As Integer
        Dim count As Long

        ' Any exception ends the load silently. Rows already added before the failure remain in
        ' the list.
        Try
            ModDatabase.SQLQuery("SELECT * FROM log ORDER BY id DESC", "log")

            count = ModDatabase.RecordCount("log")
            ' Caps the number of rows shown at maxLogRecords. With 250 log rows and maxLogRecords
            ' 100, count becomes 100; with 40 rows it stays 40.
            count = IIf(count > maxLogRecords, maxLogRecords, count)

            Dim i As Long

            ' When count is 0 the loop body never runs, and the list is left as it was.
            For i = 0 To count - 1
                ' The IconIndex column selects the image shown beside the event in the list view.
                IconIndex = DS.Tables("log").Rows(i).Item("IconIndex")

                ''Logging Event
                Dim ListItem As New ListViewItem(DS.Tables("log").Rows(i).Item("Event").ToString, IconIndex)
                ' The stored UserID is turned into a user name through ModFieldsConverter before
                ' display.
                ListItem.SubItems.Add(ModFieldsConverter.UserIDToUsername(DS.Tables("log").Rows(i).Item("UserID")))
                ListItem.SubItems.Add(DS.Tables("log").Rows(i).Item("DT"))
                ListLogEvents.Items.Add(ListItem)

                ' Lets the form process pending messages between rows, so a long log load does not
                ' freeze the window. Other events can run mid-loop as a result.
                Application.DoEvents()

            Next
        Catch ex As Exception
        End Try

    End Sub

    Private Sub TimerTime_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerTime.Tick

        ' Refreshes the status bar clock on each timer tick. Now is converted to text using the
        ' current culture's date and time format.
        StatusTime.Text = Now
    End Sub

    Private Sub btnNewSalesInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewSalesInvoice.Click

        ' Opens the sales invoice form modally to create a new invoice.
        FrmSalesInvoice.ShowDialog()
    End Sub

    Private Sub ToolNewCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolNewCustomer.Click

        DialogNewCustomer.ShowDialog()
    End Sub

    Private Sub txtKeyword_Customers_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeyword_Customers.GotFocus

        ' While the keyword box has focus, pressing Enter clicks the customer search button. The
        ' LostFocus handler below removes this binding again.
        Me.AcceptButton = btnSearch_Customers
    End Sub

    Private Sub txtKeyword_Customers_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeyword_Customers.LostFocus

        Me.AcceptButton = Nothing
    End Sub

    Private Sub btnNewCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewCustomer.Click

        DialogNewCustomer.ShowDialog()
    End Sub

    Private Sub btnEditCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditCustomer.Click

        EditCustomerDetails()
    End Sub

    Private Sub GridCustomers_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridCustomers.CellDoubleClick

        EditCustomerDetails()
    End Sub

    Private Sub btnSearch_Customers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch_Customers.Click

        ' An empty keyword does not query. The box is shaded WhiteSmoke and focused instead, and
        ' the TextChanged handler turns it white again as soon as the user types.
        If txtKeyword_Customers.TextLength < 1 Then
            txtKeyword_Customers.BackColor = System.Drawing.Color.WhiteSmoke
            txtKeyword_Customers.Focus()
            Exit Sub
        End If

        Dim FieldName As String = ""

        ' Maps the checked search option to the customers column that is compared.
        If Me.optTypeCustomerID.Checked = True Then
            FieldName = "ID"
        ElseIf Me.optTypeCustomerFirstName.Checked = True Then
            FieldName = "FirstName"
        ElseIf Me.optTypeCustomerLastName.Checked = True Then
            FieldName = "LastName"
        ElseIf optTypeBusinessName.Checked = True Then
            FieldName = "BusinessName"
        End If

        ' The ID search uses Val, so the keyword "12abc" searches for 12 and "abc" searches for 0.
        ' Text searches double each single quote, so O'Brien is sent as 'O''Brien'. Both kinds are
        ' exact matches, not partial ones.
        If FieldName.ToLower = "id" Then
            ModDatabase.SQLQuery("SELECT * FROM customers WHERE " & FieldName & " = " & Val(txtKeyword_Customers.Text.Trim), "customers")
        Else
            ModDatabase.SQLQuery("SELECT * FROM customers WHERE " & FieldName & " = '" & txtKeyword_Customers.Text.Trim.Replace("'", "''") & "'", "customers")
        End If


        ' Matches replace the grid's data source with the customers table. With no match,
        ' UpdateCustomers repopulates the grid before the no-result message is shown.
        If ModDatabase.RecordCount("customers") > 0 Then
            GridCustomers.DataSource = DS.Tables("customers")
        Else
            UpdateCustomers()
            ShowMsg(strNoResult, "", MessageBoxIcon.Information)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Deletes the customer in the selected grid row after the user confirms. The id is taken from
    ''' the first cell; without a selected row the lookup throws and the handler returns silently.
    ''' </summary>
    Private Sub btnDeleteCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCustomer.Click
        Dim answer As DialogResult
        Dim ID As Single
        'Try exception , because ID obtains from a datagridview
        Try
            ID = GridCustomers.Rows(GridCustomers.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try


        ' Re-reads the customer from the database, both to confirm it still exists and to get the
        ' name shown in the confirmation prompt.
        ModDatabase.SQLQuery("SELECT * FROM customers WHERE id = " & ID, "customers")

        If ModDatabase.RecordCount("customers") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error)
            Exit Sub
        End If

        ''Display Name
        Dim msg As String
        ' The prompt shows FirstName and LastName from the record just loaded, separated by one
        ' space.
        msg = "Are you sure you want to delete the customer?" & vbNewLine & ModDatabase.RecordData("FirstName", "customers") & Space(1) & ModDatabase.RecordData("LastName", "customers")

        answer = ShowMsg(msg, "Delete Customer", MessageBoxIcon.Question, MessageBoxButtons.OKCancel)
        If answer = System.Windows.Forms.DialogResult.OK Then
            ' The database row is deleted first, then the selected grid row is removed directly
            ' rather than reloading the grid.
            ModDatabase.ExecuteSQL("DELETE FROM customers WHERE id = " & ID)
            GridCustomers.Rows.Remove(GridCustomers.SelectedRows(0))

            ''set default selected row
            ModDatabase.SQLQuery("SELECT * FROM customers", "customers")
            If ModDatabase.RecordCount("customers") > 0 Then
                GridCustomers.Rows(0).Selected = True
                btnEditCustomer.Enabled = Permission.UpdateCustomers
                btnDeleteCustomer.Enabled = Permission.DeleteCustomers
            Else
                btnEditCustomer.Enabled = False
                btnDeleteCustomer.Enabled = False
            End If
        End If

    End Sub


    Private Sub txtKeyword_Vendors_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeyword_Vendors.GotFocus

        ' Enter triggers the vendor search only while the vendor keyword box has focus.
        Me.AcceptButton = btnSearch_Vendors
    End Sub

    Private Sub txtKeyword_Vendors_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeyword_Vendors.LostFocus

        Me.AcceptButton = Nothing
    End Sub

    Private Sub btnNewVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewVendor.Click

        DialogNewVendor.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same flow as customer deletion: take the id from the first cell, re-read the record, confirm
    ''' by business name, delete, then reset the row selection.
    ''' </summary>
    Private Sub btnDeleteVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteVendor.Click
        Dim answer As DialogResult
        Dim ID As Single
        'Try exception , because ID obtains from a datagridview
        Try
            ID = GridVendors.Rows(GridVendors.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try


        ModDatabase.SQLQuery("SELECT * FROM vendors WHERE id = " & ID, "vendors")

        If ModDatabase.RecordCount("vendors") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error)
            Exit Sub
        End If

        ''Display Name
        Dim msg As String
        ' Vendors are identified in the prompt by BusinessName only.
        msg = "Are you sure you want to delete the vendor?" & vbNewLine & "Business Name: " & ModDatabase.RecordData("BusinessName", "vendors")

        answer = ShowMsg(msg, "Delete Vendor", MessageBoxIcon.Question, MessageBoxButtons.OKCancel)
        If answer = System.Windows.Forms.DialogResult.OK Then
            ModDatabase.ExecuteSQL("DELETE FROM vendors WHERE id = " & ID)
            GridVendors.Rows.Remove(GridVendors.SelectedRows(0))

            ''set default selected row
            ModDatabase.SQLQuery("SELECT * FROM vendors", "vendors")
            ' After the delete, if any vendors remain, the first row is selected and the buttons
            ' are set from the Permission flags; otherwise edit and delete are disabled.
            If ModDatabase.RecordCount("vendors") > 0 Then
                GridVendors.Rows(0).Selected = True
                btnEditVendor.Enabled = Permission.UpdateVendors
                btnDeleteVendor.Enabled = Permission.DeleteVendors
            Else
                btnEditVendor.Enabled = False
                btnDeleteVendor.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clicking a cell re-enables vendor edit and delete according to the current Permission flags,
    ''' not unconditionally.
    ''' </summary>
    Private Sub GridVendors_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridVendors.CellContentClick
        btnEditVendor.Enabled = Permission.UpdateVendors
        btnDeleteVendor.Enabled = Permission.DeleteVendors
    End Sub

    Private Sub GridVendors_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridVendors.CellDoubleClick

        EditVendorDetails()
    End Sub

    Private Sub btnEditVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditVendor.Click

        EditVendorDetails()
    End Sub

    Private Sub ToolNewVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolNewVendor.Click

        DialogNewVendor.ShowDialog()
    End Sub

    ''' <summary>
    ''' Hides all five entity grids so the caller can then show just one of them.
    ''' </summary>
    Private Sub HideAllGrids()
        GridCustomers.Visible = False
        GridVendors.Visible = False
        GridItems.Visible = False
        GridSalesInvoices.Visible = False
        GridEmployees.Visible = False
    End Sub

    ''' <summary>
    ''' Clears the checkmarks on all five view menu entries, mirroring HideAllGrids for the menu.
    ''' </summary>
    Private Sub UncheckViewMenuItem()
        menuViewSalesInvoices.Checked = False
        menuViewCustomers.Checked = False
        menuViewVendors.Checked = False
        menuViewEmployees.Checked = False
        menuViewItems.Checked = False
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so viewCustomers(False) runs in both
    ''' cases.
    ''' </summary>
    Private Sub btnCustomers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomers.CheckedChanged
        viewCustomers(False)
    End Sub

    Private Sub btnVendors_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVendors.CheckedChanged
        viewVendors(False)
    End Sub

    ''' <summary>
    ''' A cell click restores customer edit and delete according to the Permission flags.
    ''' </summary>
    Private Sub GridCustomers_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridCustomers.CellContentClick
        btnEditCustomer.Enabled = Permission.UpdateCustomers
        btnDeleteCustomer.Enabled = Permission.DeleteCustomers
    End Sub

    Private Sub btnSearch_Vendors_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch_Vendors.Click

        ' Empty keyword: shade the box, focus it and stop, as in the customer search.
        If txtKeyword_Vendors.TextLength < 1 Then
            txtKeyword_Vendors.BackColor = System.Drawing.Color.WhiteSmoke
            txtKeyword_Vendors.Focus()
            Exit Sub
        End If

        Dim FieldName As String = ""
        If optTypeVendorID.Checked = True Then
            FieldName = "ID"
        ElseIf optTypeVendorBusinessName.Checked = True Then
            FieldName = "BusinessName"
        ElseIf optTypeVendorContactName.Checked = True Then
            FieldName = "ContactName"
        ElseIf optTypeVendorPhone.Checked = True Then
            FieldName = "Phone"
        End If

        ' ID uses Val, so non-numeric text becomes 0. BusinessName, ContactName and Phone are
        ' exact text matches with single quotes doubled.
        If FieldName.ToLower = "id" Then
            ModDatabase.SQLQuery("SELECT * FROM vendors WHERE " & FieldName & " = " & Val(txtKeyword_Vendors.Text.Trim), "vendors")
        Else
            ModDatabase.SQLQuery("SELECT * FROM vendors WHERE " & FieldName & " = '" & txtKeyword_Vendors.Text.Trim.Replace("'", "''") & "'", "vendors")
        End If

        ' Binds the matches to the grid. With no result, UpdateVendors repopulates the grid and a
        ' message is shown.
        If ModDatabase.RecordCount("vendors") > 0 Then
            GridVendors.DataSource = DS.Tables("vendors")

        Else
            UpdateVendors()
            ShowMsg(strNoResult, "", MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

    Private Sub txtKeyword_Vendors_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeyword_Vendors.TextChanged
        ' Restores the white background set aside by an empty search as soon as the text changes.
        If txtKeyword_Vendors.BackColor <> Color.White Then
            txtKeyword_Vendors.BackColor = Color.White
        End If
    End Sub


    Private Sub txtKeyword_Customers_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeyword_Customers.TextChanged
        If txtKeyword_Customers.BackColor <> Color.White Then
            txtKeyword_Customers.BackColor = Color.White
        End If
    End Sub

    Private Sub btnInventory_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInventory.CheckedChanged
        viewItems(False)
    End Sub

    Private Sub btnNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewItem.Click
        ' UseWaitCursor acts as a busy flag for this form; EditSalesInvoice refuses to start while
        ' it is True. It is still True after ShowDialog returns in this handler.
        UseWaitCursor = True
        DialogNewItem.ShowDialog()

    End Sub

    Private Sub MenuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAbout.Click
        ' SplashAction 1 is set before the splash screen is shown, and it opens at 90 percent
        ' opacity as a modal About box.
        SplashAction = 1
        SplashScreen.Opacity = 0.9
        SplashScreen.ShowDialog()
    End Sub

    Private Sub btnEditItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditItem.Click
        EditItemDetails()
    End Sub

    Private Sub GridItems_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridItems.CellDoubleClick
        EditItemDetails()

    End Sub

    ''' <summary>
    ''' Opens the selected invoice for editing. It exits without doing anything when the user lacks
    ''' UpdateInvoices or when UseWaitCursor is already set, which blocks a second edit from
    ''' starting.
    ''' </summary>
    Private Sub EditSalesInvoice()
        If Permission.UpdateInvoices = False Then Exit Sub

        If UseWaitCursor = True Then Exit Sub

        Dim ID As String

        Try
            ' The invoice id is read from the first cell as a String. With no selected row, the
            ' exception ends the call before the busy flag is set.
            ID = GridSalesInvoices.Rows(GridSalesInvoices.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try

        ' The busy flag is set before handing over to FrmSalesInvoice.EditRecord, and it is not
        ' cleared in this method.
        UseWaitCursor = True

        FrmSalesInvoice.EditRecord(ID)

    End Sub

    ''' <summary>
    ''' Opens the selected stock item for editing, provided UpdateItems is granted. Unlike the other
    ''' grids, the id comes from the second cell, Cells(1).
    ''' </summary>
    Private Sub EditItemDetails()
        If Permission.UpdateItems = False Then Exit Sub
        ' The busy flag is raised before the id is read, so the failure path must lower it again;
        ' it is reset before exiting.
        UseWaitCursor = True

        Dim ID As String

        Try
            ID = GridItems.Rows(GridItems.SelectedRows(0).Index).Cells(1).Value
        Catch ex As Exception
            UseWaitCursor = False
            Exit Sub
        End Try

        DialogNewItem.EditRecord(ID)

    End Sub

End Class
