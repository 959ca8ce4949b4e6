Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Methods"
    Private Sub MainForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Any error while showing a bar is skipped, so the loop goes on to the next bar and the
        ' form is still enabled at the end.
        On Error Resume Next
        ' This runs on every activation until IsLoaded becomes True elsewhere, so the bars are
        ' shown and the form re-enabled again each time until then.
        If IsLoaded = False Then
            Dim i As Integer
            For i = 0 To DotNetBarManager.Bars.Count - 1
                DotNetBarManager.Bars.Item(i).Visible = True
                ' Lets each bar paint as it becomes visible, before the next one is shown.
                Application.DoEvents()
            Next i
            Me.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the four side lists, each reading its own query into DS3, so that the tables the grids
    ''' bind to in DS are left alone.
    ''' </summary>
    Private Sub loadLogData()
        LogSalesInv()
        LogCustomers()
        LogVendors()
        LogStockLevel()

        ' This check must come after LogStockLevel has filled the list. The tab colour is only
        ' ever set to red here and is never reset, so it stays red until something else changes
        ' it.
        If ListStockWarning.Items.Count > 0 Then
            TabStockLevelWarning.TextColor = Color.Red
        End If
    End Sub
    Public Sub LogSalesInv()
        Dim countSalesInv As Integer
        ' Sorting by id in descending order puts the newest invoices first, so rows 0 to
        ' countSalesInv - 1 are the most recent ones.
        SQLQuery3("SELECT * FROM sales ORDER BY id DESC", "sales")
        ' countSalesInv ends up as the smaller of the row count and the limit. With 12 sales and a
        ' limit of 5, the five newest are shown; with 3 sales and a limit of 5, all three are
        ' shown. This keeps Rows(i) inside the table.
        If RecordCount3("sales") >= Me.RecentSalesInvoice Then
            countSalesInv = Me.RecentSalesInvoice
        Else
            countSalesInv = RecordCount3("sales") 'show all because user hasn't sold enough products
        End If
        ' The list is cleared before refilling, so calling this again replaces the entries rather
        ' than adding to them.
        ListRecentSalesInv.Items.Clear()
        If countSalesInv > 0 Then
            Dim i As Integer
            For i = 0 To countSalesInv - 1
                ' Each row fills the columns in this order: invoice number, date, customer name,
                ' shipping, paid and total. The last three are passed through ConvertToCurrency.
                Dim lstitem As New ListViewItem(DS3.Tables("sales").Rows(i).Item("InvNum").ToString)
                lstitem.SubItems.Add(DS3.Tables("sales").Rows(i).Item("InvDate").ToString)
                lstitem.SubItems.Add(DS3.Tables("sales").Rows(i).Item("FirstName").ToString & Space(1) & DS3.Tables("sales").Rows(i).Item("LastName").ToString)
                lstitem.SubItems.Add(ConvertToCurrency(DS3.Tables("sales").Rows(i).Item("Shipping").ToString))
                lstitem.SubItems.Add(ConvertToCurrency(DS3.Tables("sales").Rows(i).Item("Paid").ToString))
                lstitem.SubItems.Add(ConvertToCurrency(DS3.Tables("sales").Rows(i).Item("Total").ToString))
                ListRecentSalesInv.Items.Add(lstitem)
                ' Yields to the message loop after each row so the window keeps repainting while
                ' the list fills.
                Application.DoEvents()
            Next i
        End If
    End Sub
    Public Sub LogCustomers()
        Dim countCustomers As Integer
        ' Same pattern as LogSalesInv: the newest customers come first, and the count is limited
        ' by RecentAddedCustomers.
        SQLQuery3("SELECT * FROM customers ORDER BY id DESC", "customers")
        If RecordCount3("customers") >= Me.RecentAddedCustomers Then
            countCustomers = Me.RecentAddedCustomers
        Else
            countCustomers = RecordCount3("customers")
        End If
        ListRecentCustomers.Items.Clear()
        If countCustomers > 0 Then
            Dim i As Integer
            For i = 0 To countCustomers - 1
                ' The columns are id, full name, business name, phone, fax and email. Reordering
                ' them here needs the list's columns to match.
                Dim lstitem As New ListViewItem(DS3.Tables("customers").Rows(i).Item("id").ToString)
                lstitem.SubItems.Add(DS3.Tables("customers").Rows(i).Item("FirstName").ToString & Space(1) & DS3.Tables("customers").Rows(i).Item("LastName").ToString)
                lstitem.SubItems.Add(DS3.Tables("customers").Rows(i).Item("BusinessName").ToString)
                lstitem.SubItems.Add(DS3.Tables("customers").Rows(i).Item("Phone").ToString)
                lstitem.SubItems.Add(DS3.Tables("customers").Rows(i).Item("Fax").ToString)
                lstitem.SubItems.Add(DS3.Tables("customers").Rows(i).Item("Email").ToString)
                ListRecentCustomers.Items.Add(lstitem)
                Application.DoEvents()
            Next i
        End If
    End Sub

    Public Sub LogVendors()
        Dim countVendors As Integer
        ' Same pattern as LogCustomers, but it reads the vendors table and is limited by
        ' RecentAddedVendors.
        SQLQuery3("SELECT * FROM vendors ORDER BY id DESC", "vendors")
        If RecordCount3("vendors") >= Me.RecentAddedVendors Then
            countVendors = Me.RecentAddedVendors
        Else
            countVendors = RecordCount3("vendors")
        End If
        ListRecentVendors.Items.Clear()
        If countVendors > 0 Then
            Dim i As Integer
            For i = 0 To countVendors - 1
                ' The columns are id, business name, contact name, phone, fax and email.
                Dim lstitem As New ListViewItem(DS3.Tables("vendors").Rows(i).Item("id").ToString)
                lstitem.SubItems.Add(DS3.Tables("vendors").Rows(i).Item("BusinessName").ToString)
                lstitem.SubItems.Add(DS3.Tables("vendors").Rows(i).Item("ContactName").ToString)
                lstitem.SubItems.Add(DS3.Tables("vendors").Rows(i).Item("Phone").ToString)
                lstitem.SubItems.Add(DS3.Tables("vendors").Rows(i).Item("Fax").ToString)
                lstitem.SubItems.Add(DS3.Tables("vendors").Rows(i).Item("Email").ToString)
                ListRecentVendors.Items.Add(lstitem)
                Application.DoEvents()
            Next i
        End If
    End Sub
    Public Sub LogStockLevel()
        Dim i As Integer, totalQty As String 'str is returned from GetTotalInStock()
        Dim minStockLevel As Integer 'minimizes conversion errors from database
        Dim itemsLeft As Single
        ' Service items and items whose MinStockLevel is -1 are left out, so only stocked items
        ' with a threshold can be listed.
        SQLQuery3("SELECT * FROM items WHERE MinStockLevel <> -1 AND IsService <> 1", "items") 'exclude -1 because it disables low stock warning
        ListStockWarning.Items.Clear()
        ' The row count is held in a Single and used as the loop bound for the Integer index. With
        ' 4 rows, i runs from 0 to 3.
        itemsLeft = RecordCount3("items")
        If itemsLeft > 0 Then
            For i = 0 To itemsLeft - 1
                totalQty = GetTotalInStock(DS3.Tables("items").Rows(i).Item("ItemName").ToString)
                ' A total of "-" from GetTotalInStock causes the item to be skipped, with no
                ' warning added.
                If totalQty <> "-" Then
                    minStockLevel = CInt(DS3.Tables("items").Rows(i).Item("MinStockLevel").ToString)
                    ' The string total is compared with the Integer threshold by converting it to
                    ' a number. For example, a total of "3" against a minimum of 5 gives 3 <= 5,
                    ' so the item is listed; a total of "5" against 5 is also listed, because
                    ' equality counts as low.
                    If totalQty <= minStockLevel Then
                        ' Image index 1 of the list's image list marks each warning row. The row
                        ' shows the item name and its current total.
                        Dim lstitem3 As New ListViewItem(DS3.Tables("items").Rows(i).Item("ItemName").ToString, 1)
                        lstitem3.SubItems.Add(totalQty)
                        ListStockWarning.Items.Add(lstitem3)
                    End If
                End If
                Application.DoEvents()
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Buttons are changed only for grids that have rows. For an empty grid, the buttons keep
    ''' whatever state they already had; the Update methods below disable them when their query
    ''' returns no records.
    ''' </summary>
    Public Sub UpdateEditDeletePermissions()
        If GridSalesInvoices.Rows.Count() > 0 Then
            btnEditSalesInvoice.Enabled = Permission.UpdateInvoices
            btnDeleteSalesInvoice.Enabled = Permission.DeleteInvoices
        End If

        If GridCustomers.Rows.Count() > 0 Then
            btnEditCustomer.Enabled = Permission.UpdateCustomers
            btnDeleteCustomer.Enabled = Permission.DeleteCustomers
        End If

        If GridVendors.Rows.Count() > 0 Then
            btnEditVendor.Enabled = Permission.UpdateVendors
            btnDeleteVendor.Enabled = Permission.DeleteVendors
        End If


        If GridEmployees.Rows.Count() > 0 Then
            btnEditEmployee.Enabled = Permission.UpdateEmployees
            btnDeleteEmployee.Enabled = Permission.DeleteEmployees
        End If

        If GridItems.Rows.Count() > 0 Then
            btnEditItem.Enabled = Permission.UpdateItems
            btnDeleteItem.Enabled = Permission.DeleteItems
        End If
    End Sub


#End Region

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close started by the user asks for confirmation. Closes for any other reason go
        ' through without a prompt and without ExitApp being called here.
        If e.CloseReason = CloseReason.UserClosing Then
            ' MsgBox returns a MsgBoxResult. It is compared with DialogResult.OK, which works
            ' because both OK values are 1.
            Dim dialog As DialogResult = MsgBox("Are you sure you want to exit?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question)
            If dialog = DialogResult.OK Then
                'clean up and terminate leftovers if any and exit

                ExitApp()

            Else
                ' Cancelling keeps the main window open. Without this, pressing Cancel would still
                ' close the form.
                e.Cancel = True    'if result didn't equal clicking the ok button then cancel the event so the form doesn't close and go back to the form.
            End If
        End If
    End Sub

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A log entry is written on load only when the current rights include LogEvents.
        If Permission.LogEvents Then
            UpdateLog()
        End If

        ' A LoginUserID below 1 is shown as the Administrator, with the current time and an empty
        ' last-login field.
        If LoginUserID < 1 Then
            StatusUsername.Text = "Username: Administrator"
            StatusTime.Text = Now
            StatusLastLogin.Text = ""
        End If

        ' Logging out is offered only to a logged-in user whose ID is above 0.
        If LoginUserID > 0 Then
            MenuLogout.Enabled = True
        Else
            MenuLogout.Enabled = False
        End If


        Try
            ' Any exception raised by Show is caught and ignored, so Load always finishes.
            Show()
        Catch ex As Exception

        End Try
    End Sub

#Region "Load More Data"
    ''' <summary>
    ''' Runs the whole start-up fill in order: company info, style, department filter, the five
    ''' grids, the navigation pane, the side lists, and finally the title. Each grid's Update method
    ''' also sets its edit and delete buttons.
    ''' </summary>
    Public Sub loadData()
        LoadCompanyInfo()

        ' The saved style is read from the registry, with 0 used when none is stored, and applied
        ' before any grid is filled.
        appStyle = GetRegVar("style", 0)
        SetAppStyle(appStyle)

        'load all data
        FillList_Departments(comboSearchDepartment, True)
        ' Fills the sales invoices grid. Its columns, and the invoice edit and delete buttons, are
        ' handled by that method.
        UpdateSalesInvoices()
        UpdateCustomers()
        UpdateVendors()
        UpdateEmployees()
        UpdateItems()
        UpdateNavPane()
        ' Goes last, after the grids are filled. It uses DS3 rather than the DS tables that the
        ' grids are bound to.
        loadLogData()

        ' An unregistered copy gets strTV appended to the title. A registered copy is labelled
        ' Premium only when licenseStatus is PremiumEdition, and Standard otherwise.
        If IsRegistered = False Then
            Me.Text = "QualeTix 2011" & " - " & strTV
        Else
            If licenseStatus = LicStatusEnum.PremiumEdition Then
                Me.Text = "QualeTix 2011" & " - " & "Premium Edition"
            Else
                Me.Text = "QualeTix 2011" & " - " & "Standard Edition"
            End If
        End If
    End Sub


    Public Sub UpdateCustomers()
        ' The column indexes below follow the order of this SELECT list. Adding, removing or
        ' reordering a field here shifts every header and width after it.
        SQLQuery("SELECT ID,FirstName,LastName,BusinessName,Address1,Address2,City,State,ZIP,Phone,Fax,Email FROM customers", "customers")
        ' Binds directly to the DS table, so the grid shows whatever the latest "customers" query
        ' put there.
        GridCustomers.DataSource = DS.Tables("customers")
        GridCustomers.Columns(0).HeaderText = "ID"
        GridCustomers.Columns(1).HeaderText = "First Name"
        GridCustomers.Columns(2).HeaderText = "Last Name"
        GridCustomers.Columns(3).HeaderText = "Business Name"
        GridCustomers.Columns(4).HeaderText = "Address 1"
        GridCustomers.Columns(5).HeaderText = "Address 2"
        GridCustomers.Columns(6).HeaderText = "City"
        GridCustomers.Columns(7).HeaderText = "State"
        GridCustomers.Columns(8).HeaderText = "ZIP/Postal Code"
        GridCustomers.Columns(9).HeaderText = "Phone"
        GridCustomers.Columns(10).HeaderText = "Fax"
        GridCustomers.Columns(11).HeaderText = "Email"
        GridCustomers.Columns(0).Width = 80
        GridCustomers.Columns(1).Width = 180
        GridCustomers.Columns(2).Width = 180
        GridCustomers.Columns(3).Width = 200
        GridCustomers.Columns(4).Width = 250
        GridCustomers.Columns(5).Width = 250
        GridCustomers.Columns(6).Width = 120
        GridCustomers.Columns(7).Width = 120
        GridCustomers.Columns(8).Width = 120
        GridCustomers.Columns(9).Width = 130
        GridCustomers.Columns(10).Width = 130
        GridCustomers.Columns(11).Width = 150

        ' When there are records, the edit and delete buttons follow the user's rights. With no
        ' records, both are turned off whatever the rights are.
        If RecordCount("customers") > 0 Then
            btnEditCustomer.Enabled = Permission.UpdateCustomers
            btnDeleteCustomer.Enabled = Permission.DeleteCustomers
        Else
            btnEditCustomer.Enabled = False
            btnDeleteCustomer.Enabled = False
        End If
    End Sub
    Public Sub UpdateVendors()
        ' As with customers, the eleven header and width indexes depend on this column order.
        SQLQuery("SELECT ID,BusinessName,ContactName,Address1,Address2,City,State,ZIP,Phone,Fax,Email FROM vendors", "vendors")
        GridVendors.DataSource = DS.Tables("vendors")
        GridVendors.Columns(0).HeaderText = "ID"
        GridVendors.Columns(1).HeaderText = "Business Name"
        GridVendors.Columns(2).HeaderText = "Contact Name"
        GridVendors.Columns(3).HeaderText = "Address 1"
        GridVendors.Columns(4).HeaderText = "Address 2"
        GridVendors.Columns(5).HeaderText = "City"
        GridVendors.Columns(6).HeaderText = "State"
        GridVendors.Columns(7).HeaderText = "ZIP/Postal Code"
        GridVendors.Columns(8).HeaderText = "Phone"
        GridVendors.Columns(9).HeaderText = "Fax"
        GridVendors.Columns(10).HeaderText = "Email"
        GridVendors.Columns(0).Width = 80
        GridVendors.Columns(1).Width = 200
        GridVendors.Columns(2).Width = 200
        GridVendors.Columns(3).Width = 250
        GridVendors.Columns(4).Width = 250
        GridVendors.Columns(5).Width = 120
        GridVendors.Columns(6).Width = 120
        GridVendors.Columns(7).Width = 120
        GridVendors.Columns(8).Width = 130
        GridVendors.Columns(9).Width = 130
        GridVendors.Columns(10).Width = 150


        ' Buttons follow the vendor rights when vendor rows exist; otherwise they are disabled.
        If RecordCount("vendors") > 0 Then
            btnEditVendor.Enabled = Permission.UpdateVendors
            btnDeleteVendor.Enabled = Permission.DeleteVendors
        Else
            btnEditVendor.Enabled = False
            btnDeleteVendor.Enabled = False
        End If
    End Sub
    Public Sub UpdateEmployees()
        ' EmployeesQuery must return at least twelve columns in the order the headers below
        ' assume, with Department at index 3.
        SQLQuery(EmployeesQuery, "employees")
        GridEmployees.DataSource = DS.Tables("employees")
        GridEmployees.Columns(0).HeaderText = "ID"
        GridEmployees.Columns(1).HeaderText = "First Name"
        GridEmployees.Columns(2).HeaderText = "Last Name"
        GridEmployees.Columns(3).HeaderText = "Department"
        GridEmployees.Columns(4).HeaderText = "Address 1"
        GridEmployees.Columns(5).HeaderText = "Address 2"
        GridEmployees.Columns(6).HeaderText = "City"
        GridEmployees.Columns(7).HeaderText = "State"
        GridEmployees.Columns(8).HeaderText = "ZIP/Postal Code"
        GridEmployees.Columns(9).HeaderText = "Phone"
        GridEmployees.Columns(10).HeaderText = "Fax"
        GridEmployees.Columns(11).HeaderText = "Email"
        GridEmployees.Columns(0).Width = 80
        GridEmployees.Columns(1).Width = 200
        GridEmployees.Columns(2).Width = 200
        GridEmployees.Columns(3).Width = 150
        GridEmployees.Columns(4).Width = 250
        GridEmployees.Columns(5).Width = 250
        GridEmployees.Columns(6).Width = 120
        GridEmployees.Columns(7).Width = 120
        GridEmployees.Columns(8).Width = 120
        GridEmployees.Columns(9).Width = 130
        GridEmployees.Columns(10).Width = 130
        GridEmployees.Columns(11).Width = 150
        'enable controls if records are present
        If RecordCount("employees") > 0 Then
            btnEditEmployee.Enabled = Permission.UpdateEmployees
            btnDeleteEmployee.Enabled = Permission.DeleteEmployees
        Else
            btnEditEmployee.Enabled = False
            btnDeleteEmployee.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The Qty that comes from the table is only a placeholder. UpdateItemsQty overwrites it with
    ''' the stock total, and then UpdateItemsCurrency formats the prices.
    ''' </summary>
    Public Sub UpdateItems()
        ' Both helper methods read cells by position. They need Qty at index 0, ItemName at 1 and
        ' SalesPrice at 3, so this column order must stay as it is.
        SQLQuery("SELECT Qty,ItemName,Barcode,SalesPrice FROM items", "items")
        GridItems.DataSource = DS.Tables("items")
        GridItems.Columns(0).HeaderText = "Qty"
        GridItems.Columns(1).HeaderText = "Item Name"
        GridItems.Columns(2).HeaderText = "Barcode"
        GridItems.Columns(3).HeaderText = "Sales Price"
        GridItems.Columns(0).Width = 80
        GridItems.Columns(1).Width = 370
        GridItems.Columns(2).Width = 140
        GridItems.Columns(3).Width = 150

        'enable controls if records are present
        If RecordCount("items") > 0 Then
            btnEditItem.Enabled = Permission.UpdateItems
            btnDeleteItem.Enabled = Permission.DeleteItems
        Else
            btnEditItem.Enabled = False
            btnDeleteItem.Enabled = False
        End If

        ' Runs after the grid is bound, because it reads the item names from the bound rows.
        UpdateItemsQty()
        UpdateItemsCurrency()
    End Sub
    Public Sub UpdateItemsCurrency()
        Dim i As Integer
        For i = 0 To GridItems.Rows.Count() - 1
            ' Replaces the value in each cell with ConvertToCurrency's result. This expects the
            ' raw price from a fresh bind, so it is called only from UpdateItems, right after
            ' binding.
            GridItems.Rows(i).Cells(3).Value = ConvertToCurrency(GridItems.Rows(i).Cells(3).Value) 'format Sales Price column
            Application.DoEvents()
        Next i
    End Sub
    Public Sub UpdateItemsQty()
        Dim totalQty As String = 0 'this string is returned from GetTotalInStock()
        Dim itemName As String 'holds item name
        Dim i As Integer 'holds index
        For i = 0 To GridItems.Rows.Count() - 1
            totalQty = 0
            ' The item name in cell 1 is the key passed to GetTotalInStock.
            itemName = GridItems.Rows(i).Cells(1).Value
            totalQty = GetTotalInStock(itemName)
            ' The returned string is written as is, so a "-" from GetTotalInStock shows in the Qty
            ' column unchanged.
            GridItems.Rows(i).Cells(0).Value = totalQty 'add in stock quantity
            Application.DoEvents()
        Next i
    End Sub
#End Region
End Class
