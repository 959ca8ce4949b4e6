Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private RecentSalesInvoice As Integer = 10
    Private RecentAddedCustomers As Integer = 10
    Private RecentAddedVendors As Integer = 10
    Private maxLogRecords As Integer = 20
    Private FirstActive As Boolean = False
    ''' <summary>
    ''' Layout file kept in the Data folder under the program's start-up directory. The constructor
    ''' reads it, SaveLayout rewrites it after each toolbar customization, and the reset button
    ''' deletes it.
    ''' </summary>
    Private LayoutFile As String = Application.StartupPath & "\Data\layout.xml"

    ''' <summary>
    ''' InitializeComponent has to run first so that DotNetBarManager and the toolbar and menu items
    ''' exist before the layout is loaded and changed.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' Dir returns a file name only when the file is found, so the saved layout is loaded only
        ' if it exists. Otherwise the bars keep their designer layout.
        If Len(Dir(LayoutFile, FileAttribute.Normal)) > 0 Then DotNetBarManager.LoadLayout(LayoutFile)

        ' Hides every bar after the layout is loaded, so a loaded layout never leaves a bar
        ' showing at start-up. Application.DoEvents processes pending window messages after each
        ' bar is hidden.
        For i As Integer = 0 To DotNetBarManager.Bars.Count - 1
            DotNetBarManager.Bars(i).Visible = False
            Application.DoEvents()
        Next

        ' The Buy Now and Contact Us entries are switched as pairs, toolbar and menu together, so
        ' both places always agree with IsRegistered.
        If IsRegistered Then
            ToolBuyNow.Visible = False
            MenuBuyNow.Visible = False
            ToolContactUs.Visible = False
            MenuContactUs.Visible = False
        Else
            ToolBuyNow.Visible = True
            MenuBuyNow.Visible = True
            ToolContactUs.Visible = True
            MenuContactUs.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the customer editor for the selected grid row. It returns silently when the user lacks
    ''' the UpdateCustomers permission.
    ''' </summary>
    Private Sub EditCustomerDetails()
        If Permission.UpdateCustomers = False Then Exit Sub

        Dim id As Single

        Try
            ' The id is read from the first cell of the first selected row. If no row is selected,
            ' SelectedRows(0) throws, and the Catch ends the method without a message. The cell
            ' value is converted implicitly to Single.
            id = GridCustomers.Rows(GridCustomers.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try

        DialogNewCustomer.EditRecord(id)

    End Sub

    ''' <summary>
    ''' Same flow as EditCustomerDetails, for vendors: check the UpdateVendors permission, read the
    ''' id from the first cell of the selected row, then hand it to DialogNewVendor.EditRecord.
    ''' </summary>
    Private Sub EditVendorDetails()
        If Permission.UpdateVendors = False Then Exit Sub

        Dim id As Single

        Try
            id = GridVendors.Rows(GridVendors.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try

        DialogNewVendor.EditRecord(id)
    End Sub

    ''' <summary>
    ''' Same flow for employees, gated by UpdateEmployees. It is shared by the grid double-click
    ''' handler and the Edit button.
    ''' </summary>
    Private Sub EditEmployeeDetails()
        If Permission.UpdateEmployees = False Then Exit Sub

        Dim id As Single

        Try
            id = GridEmployees.Rows(GridEmployees.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try

        DialogNewEmployee.EditRecord(id)
    End Sub

#Region "Items"
    ''' <summary>
    ''' Items are identified by the name in column 1, not by an id. DeleteItem gets that name, and
    ''' its True result is the only thing that lets the grid row be removed.
    ''' </summary>
    Private Sub btnDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteItem.Click
        Dim itemName As String

        Try
            itemName = GridItems.Rows(GridItems.SelectedRows(0).Index).Cells(1).Value
        Catch ex As Exception
            Exit Sub
        End Try

        If DeleteItem(itemName) = True Then
            ' The row is removed from the grid directly instead of reloading the grid, so the
            ' current search result stays on screen.
            GridItems.Rows.Remove(GridItems.SelectedRows(0))

            ' Re-queries all items only to count what is left. With rows remaining, the first row
            ' is selected and the buttons follow the user's permissions. With none left, both
            ' buttons are disabled because there is nothing to act on.
            SQLQuery("SELECT * FROM items", "items")

            If RecordCount("items") > 0 Then
                GridItems.Rows(0).Selected = True
                btnEditItem.Enabled = Permission.UpdateItems
                btnDeleteItem.Enabled = Permission.DeleteItems
            Else
                btnEditItem.Enabled = False
                btnDeleteItem.Enabled = False
            End If

        End If
    End Sub


    Private Sub ToolSalesInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolSalesInv.Click
        FrmSalesInvoice.ShowDialog()
    End Sub

    Private Sub btnSalesInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalesInv.Click
        viewSalesInvoices()
    End Sub

    ''' <summary>
    ''' boolMenu is True when the call comes from a menu, so the navigation button is checked to
    ''' match. Unlike the other view methods, this one tests whether the invoices grid is already
    ''' visible rather than whether the button is checked.
    ''' </summary>
    Private Sub viewSalesInvoices(Optional ByVal boolMenu As Boolean = False)
        If boolMenu = True Then btnSalesInv.Checked = True

        If GridSalesInvoices.Visible Then
        Else
            ' The shared reset runs before this grid and its menu entry are set, so the reset
            ' can't undo them.
            HideAllGrids()
            UncheckViewMenuItem()
            GridSalesInvoices.Visible = True
            menuViewSalesInvoices.Checked = True
        End If
    End Sub
#End Region

#Region "Customers"
    ''' <summary>
    ''' The button is checked first when the call comes from a menu. The switch happens only while
    ''' the button is checked, so the uncheck half of a CheckedChanged pair leaves the current grid
    ''' alone.
    ''' </summary>
    Private Sub viewCustomers(Optional ByVal boolMenu As Boolean = False)
        If boolMenu = True Then btnCustomers.Checked = True

        If btnCustomers.Checked = True Then
            HideAllGrids()
            UncheckViewMenuItem()
            GridCustomers.Visible = True
            menuViewCustomers.Checked = True
        End If
    End Sub


#End Region

#Region "Vendors"
    ''' <summary>
    ''' Vendors counterpart of viewCustomers: the grid is switched only while btnVendors is checked.
    ''' </summary>
    Private Sub viewVendors(Optional ByVal boolMenu As Boolean = False)
        If boolMenu = True Then btnVendors.Checked = True

        If btnVendors.Checked = True Then
            HideAllGrids()
            UncheckViewMenuItem()
            GridVendors.Visible = True
            menuViewVendors.Checked = True
        End If
    End Sub
#End Region

#Region "Employees"
    ''' <summary>
    ''' Employees counterpart of viewCustomers. It is driven by btnEmployees_CheckedChanged, which
    ''' fires on both check and uncheck.
    ''' </summary>
    Private Sub viewEmployees(Optional ByVal boolMenu As Boolean = False)
        If boolMenu = True Then btnEmployees.Checked = True

        If btnEmployees.Checked = True Then
            HideAllGrids()
            UncheckViewMenuItem()
            GridEmployees.Visible = True
            menuViewEmployees.Checked = True
        End If
    End Sub
#End Region

#Region "Inventory"
    ''' <summary>
    ''' Inventory counterpart of viewCustomers. It shows GridItems and checks menuViewItems.
    ''' </summary>
    Private Sub viewItems(Optional ByVal boolMenu As Boolean = False)
        If boolMenu = True Then btnInventory.Checked = True

        If btnInventory.Checked = True Then
            HideAllGrids()
            UncheckViewMenuItem()
            GridItems.Visible = True
            menuViewItems.Checked = True
        End If
    End Sub
#End Region

    Private Sub btnEditSalesInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditSalesInvoice.Click
        EditSalesInvoice()
    End Sub

    Private Sub GridSalesInvoices_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridSalesInvoices.CellDoubleClick
        EditSalesInvoice()
    End Sub

    Private Sub btnDeleteSalesInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSalesInvoice.Click
        ' The invoice id is read as Double and passed on as text. For example, a cell value of 125
        ' becomes "125" through CStr.
        Dim id As Double

        Try
            id = GridSalesInvoices.Rows(GridSalesInvoices.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try

        DeleteSalesInvoice(CStr(id), True)

    End Sub

    Private Sub MenuNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNewItem.Click
        DialogNewItem.ShowDialog()
    End Sub

    Private Sub MenuSalesInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNewSalesInv.Click
        FrmSalesInvoice.ShowDialog()
    End Sub

    Private Sub MenuItemGroups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemGroups.Click
        My.Forms.FrmItemGroups.ShowDialog()
    End Sub

    ''' <summary>
    ''' The form is disposed before Application.Exit ends the message loop.
    ''' </summary>
    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        Dispose()
        Application.Exit()
    End Sub

    Private Sub MenuSetNextInvNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSetNextInvNum.Click
        Dim result As String

        ' The prompt is pre-filled from GetDBVar("NextSalesInvNum", 1).
        result = ShowInput("Next Invoice Number :", "Set Next Invoice Number", GetDBVar("NextSalesInvNum", 1), True)

        ' An empty result, from a blank entry or a cancelled prompt, leaves the stored next number
        ' unchanged.
        If Len(result) > 0 Then SetDBVar("NextSalesInvNum", result)
    End Sub

    Private Sub btnSales_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSales_All.Click
        SalesViewListClick(-1)
    End Sub


    Private Sub ReceiveStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolReceiveStock.Click, MenuReceiveStock.Click
        DialogStockLevel.ReceiveStock()
    End Sub


    Private Sub MenuReduceStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuReduceStock.Click
        DialogStockLevel.ReduceStock()
    End Sub

    Private Sub MenuTransferStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuTransferStock.Click
        DialogTransferStock.ShowDialog()
    End Sub

    ''' <summary>
    ''' While the item keyword box has focus, Enter presses btnSearch_Items. The LostFocus handler
    ''' clears this so Enter elsewhere doesn't start a search.
    ''' </summary>
    Private Sub txtKeyword_Items_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword_Items.GotFocus
        Me.AcceptButton = btnSearch_Items
    End Sub

    Private Sub txtKeyword_Items_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword_Items.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtKeyword_Items_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeyword_Items.TextChanged
        ' Restores the white background that an empty search sets to WhiteSmoke, as soon as the
        ' user types.
        If txtKeyword_Items.BackColor <> Color.White Then txtKeyword_Items.BackColor = Color.White
    End Sub

    Private Sub btnSearch_Items_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Items.Click
        ' TextLength counts the untrimmed text. A keyword of only spaces passes this check and is
        ' then trimmed to empty below.
        If txtKeyword_Items.TextLength < 1 Then
            txtKeyword_Items.BackColor = Color.WhiteSmoke
            txtKeyword_Items.Focus()
            Exit Sub
        End If

        Dim keyword As String = txtKeyword_Items.Text.Trim

        Dim fieldName As String = ""

        ' The checked option decides which items column is matched. Each search is an exact match
        ' with "=", not a partial one.
        If optTypeItemBarcode.Checked Then
            fieldName = "Barcode"

        ElseIf optTypeItemID.Checked Then
            fieldName = "id"


        ElseIf optTypeItemName.Checked Then
            fieldName = "ItemName"

        ElseIf optTypeItemSalesPrice.Checked Then
            fieldName = "SalesPrice"
            ' The price is normalised through FormatNumber and Val. For example, "12.5" becomes
            ' "12.50" and then 12.5, which is stored back as the text "12.5".
            keyword = Val(FormatNumber(keyword, , , , TriState.False))
        End If

        ' The id is compared as a number through Val, without quotes; for example, "42x" becomes
        ' 42. Other fields are quoted with apostrophes doubled, so Bob's Tea is sent as 'Bob''s
        ' Tea'.
        If fieldName.ToLower = "id" Then
            SQLQuery("SELECT Qty,ItemName,Barcode,SalesPrice FROM items WHERE " & fieldName & " = " & Val(keyword), "items")
        Else
            SQLQuery("SELECT Qty,ItemName,Barcode,SalesPrice FROM items WHERE " & fieldName & " = " & "'" & keyword.Replace("'", "''") & "'", "items")
        End If

        ' On a match, the grid is bound to the "items" table in DS, then UpdateItemsQty and
        ' UpdateItemsCurrency run over it. With no match, UpdateItems runs before the no-result
        ' message.
        If RecordCount("items") > 0 Then
            GridItems.DataSource = DS.Tables("items")
            UpdateItemsQty()
            UpdateItemsCurrency()
        Else
            UpdateItems()
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
        End If

    End Sub


    Private Sub MenuFindCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFindCustomer.Click
        DialogFindCustomer.ShowDialog()
    End Sub

    Private Sub LinkCustomerAdvSearch_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCustomerAdvSearch.LinkClicked
        DialogFindCustomer.ShowDialog()
    End Sub

    Private Sub MenuFindVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFindVendor.Click
        DialogFindVendor.ShowDialog()
    End Sub

    Private Sub LinkVendorAdvSearch_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkVendorAdvSearch.LinkClicked
        DialogFindVendor.ShowDialog()
    End Sub

    Private Sub FindSalesInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFindSalesInvoice2.Click, MenuFindSalesInvoice.Click
        DialogFindSalesInvoice.ShowDialog()
    End Sub

    Private Sub ItemSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFindItem.Click, MenuItemSearch.Click
        DialogFindItem.ShowDialog()
    End Sub

    Private Sub LinkItemAdvSearch_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkItemAdvSearch.LinkClicked
        DialogFindItem.ShowDialog()
    End Sub

    Private Sub MenuSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSecurity.Click
        FrmUsers.ShowDialog()
    End Sub

    Private Sub MenuPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPreferences.Click
        DialogOptions.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the selected recent invoice for editing. The id is the text of the item's first
    ''' column, and an empty id stops here.
    ''' </summary>
    Private Sub ListRecentSalesInv_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListRecentSalesInv.DoubleClick
        If Permission.UpdateInvoices = False Then Exit Sub
        If ListRecentSalesInv.SelectedItems.Count < 1 Then Exit Sub

        Dim invoiceID As String = ListRecentSalesInv.Items(ListRecentSalesInv.SelectedItems(0).Index).SubItems(0).Text

        If Len(invoiceID) < 1 Then Exit Sub

        FrmSalesInvoice.EditRecord(invoiceID)

    End Sub

    ''' <summary>
    ''' The first column's text is converted implicitly to Single. Text that isn't a number throws,
    ''' and the Catch ends the handler silently. Ids of zero or less are ignored.
    ''' </summary>
    Private Sub ListRecentCustomers_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListRecentCustomers.DoubleClick
        Dim customerID As Single

        Try
            If Permission.UpdateCustomers = False Then Exit Sub
            If ListRecentCustomers.SelectedItems.Count < 1 Then Exit Sub

            customerID = ListRecentCustomers.Items(ListRecentCustomers.SelectedItems(0).Index).SubItems(0).Text

            If customerID <= 0 Then Exit Sub

            DialogNewCustomer.EditRecord(customerID)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Vendor counterpart of ListRecentCustomers_DoubleClick, with the same permission, conversion
    ''' and id checks.
    ''' </summary>
    Private Sub ListRecentVendors_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListRecentVendors.DoubleClick
        Dim vendorID As Single

        Try
            If Permission.UpdateVendors = False Then Exit Sub
            If ListRecentVendors.SelectedItems.Count < 1 Then Exit Sub

            vendorID = ListRecentVendors.Items(ListRecentVendors.SelectedItems(0).Index).SubItems(0).Text

            If vendorID <= 0 Then Exit Sub

            DialogNewVendor.EditRecord(vendorID)
        Catch ex As Exception
            Exit Sub

        End Try
    End Sub
#Region "Log"
    ''' <summary>
    ''' The selected log row's columns 0, 1 and 2 are copied into the dialog as event text, username
    ''' and time.
    ''' </summary>
    Private Sub ListLogEvents_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListLogEvents.DoubleClick
        If ListLogEvents.SelectedItems.Count < 1 Then Exit Sub
        Dim username As String = ListLogEvents.Items(ListLogEvents.SelectedItems(0).Index).SubItems(1).Text

        With DialogViewLogEvent
            .txtEvent.Text = ListLogEvents.Items(ListLogEvents.SelectedItems(0).Index).SubItems(0).Text
            .LblUsername.Text = username
            .LblTime.Text = ListLogEvents.Items(ListLogEvents.SelectedItems(0).Index).SubItems(2).Text
        End With

        If DialogViewLogEvent.LblUsername.Text.Trim <> "administrator" Then
            DialogViewLogEvent.LinkChangePermission.Enabled = True
        Else
            DialogViewLogEvent.LinkChangePermission.Enabled = False
        End If

        ' The users lookup decides the final state of the change-permission link. It is enabled
        ' only when the username exists in users and its IsAdmin value is not 1. For example, a
        ' log entry for a user that no longer exists gets the link disabled. This uses the
        ' SQLQuery3, RecordCount3 and RecordData3 helpers.
        SQLQuery3("SELECT * FROM users WHERE Username = '" & username.Replace("'", "''") & "'", "users")
        If RecordCount3("users") < 1 Then
            DialogViewLogEvent.LinkChangePermission.Enabled = False
        Else
            If RecordData3("IsAdmin", "users") = 1 Then
                DialogViewLogEvent.LinkChangePermission.Enabled = False
            Else
                DialogViewLogEvent.LinkChangePermission.Enabled = True
            End If
        End If

        DialogViewLogEvent.ShowDialog()

    End Sub
#End Region


    Private Sub MenuNewCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNewCompany.Click
        DialogNewCompany.ShowDialog()
    End Sub

    Private Sub MenuOpenCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpenCompany.Click
        DialogOpenCompany.ShowDialog()
    End Sub

    Private Sub MenuDBBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDBBackup.Click
        FrmDatabaseBackup.BackupWizard()
    End Sub

    Private Sub MenuDBRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDBRestore.Click
        FrmDatabaseBackup.RestoreWizard()
    End Sub


    Private Sub MenuLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLogout.Click
        Dim result As DialogResult

        ' Button1, Yes, is the default, so pressing Enter confirms the logout.
        result = MessageBox.Show("Are you sure you want to logout?", "Logout", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        If result = Windows.Forms.DialogResult.Yes Then Logout()
    End Sub

    ''' <summary>
    ''' The main form is hidden, not closed, and SplashAction is set to 2 before SplashScreen is
    ''' shown.
    ''' </summary>
    Private Sub Logout()
        SplashAction = 2
        Me.Hide()
        SplashScreen.Show()
    End Sub

    Private Sub MenuClearLogEvents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuClearLogEvents.Click
        Dim warningText As String = Nothing

        ' The extra warning about employee activity reports is added only when the users table has
        ' rows. Otherwise warningText stays Nothing, which concatenates as empty text.
        SQLQuery("SELECT * FROM users", "users")
        If RecordCount("users") > 0 Then warningText = vbCrLf & vbCrLf & "Warning: This will affect on employees activity reports."

        Dim result As DialogResult = ShowMsg("Are you sure you want to clear log events?" & warningText, "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing, False)

        If result = Windows.Forms.DialogResult.OK Then
            ' Every row in the log table is deleted, then the on-screen list is emptied to match
            ' without re-querying.
            ExecuteSQL("DELETE FROM log")
            ListLogEvents.Items.Clear()
            ShowMsg("Log events has been cleared successfully.", "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
        End If
    End Sub

#Region "Layout"
    ''' <summary>
    ''' Saves the layout after every user customization of the bars, so the constructor restores it
    ''' at the next start-up.
    ''' </summary>
    Private Sub DotNetBarManager_UserCustomize(ByVal sender As Object, ByVal e As System.EventArgs) Handles DotNetBarManager.UserCustomize
        SaveLayout()
    End Sub

    ''' <summary>
    ''' Writes the current bar layout to LayoutFile, replacing any earlier copy.
    ''' </summary>
    Private Sub SaveLayout()
        ' Save the layout
        Me.DotNetBarManager.SaveLayout(LayoutFile)
    End Sub
#End Region

    Private Sub btnResetLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetLayout.Click
        Dim result As DialogResult = ShowMsg("Are you sure you want to reset the layout?", "Reset Layout", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing, False)
        If result = Windows.Forms.DialogResult.OK Then
            ' The layout file is deleted, SplashScreen.Reload runs and then the form is disposed.
            ' With no file, the next constructor finds nothing to load and keeps the designer
            ' layout.
            ModMain.DeleteFile(LayoutFile)
            SplashScreen.Reload()
            Me.Dispose()
        End If
    End Sub

    Private Sub btnLiveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLiveUpdate.Click
        Try
            ' Shell throws when update.exe is missing. The Catch shows the same missing-file
            ' message for any exception Shell raises.
            Shell(Application.StartupPath & "\update.exe", AppWinStyle.NormalFocus)
        Catch ex As Exception
            ShowMsg("The file 'update.exe' is not found. Re-installing the application may fix this problem.", "", MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
        End Try
    End Sub

    Private Sub MenuToolBuyNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuBuyNow.Click, ToolBuyNow.Click
        BuyNow("")
    End Sub

    Private Sub CMenuCustomizeGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMenuCustomizeGrid.Click
        DialogCustomizeGridFields.ShowDialog()
    End Sub


    Private Sub MenuSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSetup.Click
        DialogSetup.ShowDialog()
    End Sub

#Region "Employees"
    ''' <summary>
    ''' CheckedChanged fires for both checking and unchecking. viewEmployees acts only in the
    ''' checked case.
    ''' </summary>
    Private Sub btnEmployees_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmployees.CheckedChanged
        viewEmployees()
    End Sub

    Private Sub btnNewEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewEmployee.Click
        DialogNewEmployee.ShowDialog()
    End Sub

    ''' <summary>
    ''' The department option swaps the keyword box for the department combo, so only one of the two
    ''' inputs is visible at a time.
    ''' </summary>
    Private Sub optTypeDepartment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTypeEmployeeDepartment.CheckedChanged
        If optTypeEmployeeDepartment.Checked = True Then
            comboSearchDepartment.Visible = True
            txtKeyword_Employees.Visible = False
        Else
            txtKeyword_Employees.Visible = True
            comboSearchDepartment.Visible = False
        End If
    End Sub

    Private Sub GridEmployees_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridEmployees.CellDoubleClick
        EditEmployeeDetails()
    End Sub

    Private Sub btnEditEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditEmployee.Click
        EditEmployeeDetails()
    End Sub

    Private Sub btnDeleteEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteEmployee.Click
        Dim result As DialogResult
        Dim id As Single

        Try
            ' The id comes from the first cell of the selected row. With no selection, the Catch
            ' ends the handler.
            id = GridEmployees.Rows(GridEmployees.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try

        ' The employee is looked up before the prompt, both to confirm the record still exists and
        ' to show its first and last name in the confirmation text.
        SQLQuery("SELECT * FROM employees WHERE id = " & id, "employees")

        If RecordCount("employees") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        'confirm
        result = ShowMsg("Are you sure you want to delete the employee?" & vbCrLf & RecordData("FirstName", "employees") & Space(1) & RecordData("LastName", "employees"), "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing, False)

        If result = Windows.Forms.DialogResult.OK Then
            ' The database row is deleted first, then the selected grid row is removed. The reload
            ' that follows is used only to decide whether any rows remain and how to set the
            ' buttons.
            ExecuteSQL("DELETE FROM employees WHERE id = " & id)
            GridEmployees.Rows.Remove(GridEmployees.SelectedRows(0))

            SQLQuery("SELECT * FROM employees", "employees")
            If RecordCount("employees") > 0 Then
                GridEmployees.Rows(0).Selected = True
                btnEditEmployee.Enabled = Permission.UpdateEmployees
                btnDeleteEmployee.Enabled = Permission.DeleteEmployees
            Else
                btnEditEmployee.Enabled = False
                btnDeleteEmployee.Enabled = False
            End If
        End If
    End Sub

    Private Sub btnSearch_Employees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Employees.Click
        ' Validation follows the search mode. A department search needs text in the combo. Every
        ' other mode needs a keyword, and an empty keyword gets the WhiteSmoke warning background.
        If optTypeEmployeeDepartment.Checked = False Then
            If txtKeyword_Employees.TextLength < 1 Then
                txtKeyword_Employees.BackColor = Color.WhiteSmoke
                txtKeyword_Employees.Focus()
                Exit Sub
            End If
        Else
            If comboSearchDepartment.Text.Length < 1 Then
                comboSearchDepartment.Focus()
                Exit Sub
            End If
        End If

        ' Column names carry the employees. prefix because they are appended to EmployeesQuery in
        ' a WHERE clause.
        Dim fieldName As String = ""

        If optTypeEmployeeID.Checked Then
            fieldName = "employees.id"

        ElseIf optTypeEmployeeFirstName.Checked Then
            fieldName = "employees.FirstName"

        ElseIf optTypeEmployeeLastName.Checked Then
            fieldName = "employees.LastName"

        ElseIf optTypeEmployeeDepartment.Checked Then
            fieldName = "employees.DepartmentID"
        End If


        ' An id search compares a number through Val, so "7b" becomes 7. A department search
        ' compares the id that getDepartmentID returns for the combo text. Name searches are
        ' quoted with apostrophes doubled.
        If optTypeEmployeeID.Checked Then
            SQLQuery(EmployeesQuery & " WHERE " & fieldName & " = " & Val(txtKeyword_Employees.Text.Trim), "employees")

        ElseIf optTypeEmployeeDepartment.Checked Then
            SQLQuery(EmployeesQuery & " WHERE " & fieldName & " = " & getDepartmentID(comboSearchDepartment.Text), "employees")
        Else
            SQLQuery(EmployeesQuery & " WHERE " & fieldName & " = " & "'" & txtKeyword_Employees.Text.Trim.Replace("'", "''") & "'", "employees")
        End If

        ' On a match, the grid is bound to the "employees" table in DS. With no match,
        ' UpdateEmployees runs before the no-result message.
        If RecordCount("employees") > 0 Then
            GridEmployees.DataSource = DS.Tables("employees")
        Else
            UpdateEmployees()
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
        End If

    End Sub

    ''' <summary>
    ''' While the employee keyword box has focus, Enter presses btnSearch_Employees.
    ''' </summary>
    Private Sub txtKeyword_Employees_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword_Employees.GotFocus
        Me.AcceptButton = btnSearch_Employees
    End Sub
#End Region


End Class
