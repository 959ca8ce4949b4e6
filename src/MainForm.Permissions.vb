Imports System.Management
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps each LoginUserPerm index to its controls and flags. The Security entries are always
    ''' turned off on this path, whatever the stored rights say.
    ''' </summary>
    Private Sub UpdateAccessPermission()

        ' Any edition other than PremiumEdition returns here right after SetAdminPermission, so no
        ' stored flag is ever read for it.
        If licenseStatus <> LicStatusEnum.PremiumEdition Then
            SetAdminPermission()
            Exit Sub
        End If

        ' From here on, a statement that raises is skipped and the next one runs. Examples are an
        ' index past the end of LoginUserPerm or a value that cannot convert. The control or
        ' Permission member on a skipped line keeps whatever value it had before.
        On Error Resume Next
        '"Inventory" 
        Permission.Items = CBool(LoginUserPerm(0))
        ' The element converts implicitly to Boolean: zero gives False and any nonzero value gives
        ' True. For example, 1 or -1 both enable the button.
        btnInventory.Enabled = LoginUserPerm(0)
        menuViewItems.Enabled = LoginUserPerm(0)
        ' Grids are hidden rather than disabled, so a user without the viewing right does not see
        ' the rows at all.
        GridItems.Visible = LoginUserPerm(0)


        Permission.AddItems = CBool(LoginUserPerm(1))
        btnNewItem.Enabled = LoginUserPerm(1)
        MenuNewItem.Enabled = LoginUserPerm(1)

        Permission.UpdateItems = CBool(LoginUserPerm(2))
        btnEditItem.Enabled = LoginUserPerm(2)
        Permission.DeleteItems = CBool(LoginUserPerm(3))
        btnDeleteItem.Enabled = LoginUserPerm(3)
        ' Index 4 alone drives the item search panel, the Permission flag and both item search
        ' menus.
        PanelItemSearch.Enabled = LoginUserPerm(4)
        Permission.FindItems = CBool(LoginUserPerm(4))
        MenuFindItem.Enabled = LoginUserPerm(4)
        MenuItemSearch.Enabled = LoginUserPerm(4)

        ' Index 5 has no Permission member here. It only gates the toolbar and menu entries for
        ' receiving stock.
        ToolReceiveStock.Enabled = LoginUserPerm(5)

        MenuReceiveStock.Enabled = LoginUserPerm(5)

        ' Indices 6 and 7 gate only their menu entries.
        MenuReduceStock.Enabled = LoginUserPerm(6)
        MenuTransferStock.Enabled = LoginUserPerm(7)
        Permission.SalesInv = CBool(LoginUserPerm(8))
        btnSalesInv.Enabled = LoginUserPerm(8)
        menuViewSalesInvoices.Enabled = LoginUserPerm(8)
        ' The sales-invoice grid, its view panel and its label all follow index 8, the same right
        ' that enables the sales button.
        GridSalesInvoices.Visible = LoginUserPerm(8)
        ItemPanelViewInv.Enabled = LoginUserPerm(8)
        LblStrView.Enabled = LoginUserPerm(8)

        Permission.AddInvoices = CBool(LoginUserPerm(9))
        ToolSalesInv.Enabled = LoginUserPerm(9)
        btnNewSalesInvoice.Enabled = LoginUserPerm(9)
        MenuNewSalesInv.Enabled = LoginUserPerm(9)

        Permission.UpdateInvoices = CBool(LoginUserPerm(10))
        btnEditSalesInvoice.Enabled = LoginUserPerm(10)
        Permission.DeleteInvoices = CBool(LoginUserPerm(11))
        btnDeleteSalesInvoice.Enabled = LoginUserPerm(11)
        Permission.FindInvoices = CBool(LoginUserPerm(12))
        MenuFindSalesInvoice.Enabled = LoginUserPerm(12)

        MenuFindSalesInvoice2.Enabled = LoginUserPerm(12)
        ' Setting the next invoice number follows its own index, 13, separate from the add and
        ' edit invoice rights.
        MenuSetNextInvNum.Enabled = LoginUserPerm(13)


        Permission.Customers = CBool(LoginUserPerm(14))
        btnCustomers.Enabled = LoginUserPerm(14)
        menuViewCustomers.Enabled = LoginUserPerm(14)

        ' Like the other grids, the customer grid is hidden rather than disabled when index 14 is
        ' zero.
        GridCustomers.Visible = LoginUserPerm(14)

        Permission.AddCustomers = CBool(LoginUserPerm(15))
        ToolNewCustomer.Enabled = LoginUserPerm(15)
        btnNewCustomer.Enabled = LoginUserPerm(15)

        Permission.UpdateCustomers = CBool(LoginUserPerm(16))
        btnEditCustomer.Enabled = LoginUserPerm(16)
        Permission.DeleteCustomers = CBool(LoginUserPerm(17))
        btnDeleteCustomer.Enabled = LoginUserPerm(17)
        Permission.FindCustomers = CBool(LoginUserPerm(18))
        PanelCustomerSearch.Enabled = LoginUserPerm(18)

        MenuFindCustomer.Enabled = LoginUserPerm(18)

        Permission.Vendors = CBool(LoginUserPerm(19))
        btnVendors.Enabled = LoginUserPerm(19)
        menuViewVendors.Enabled = LoginUserPerm(19)
        GridVendors.Visible = LoginUserPerm(19)

        Permission.AddVendors = CBool(LoginUserPerm(20))
        ToolNewVendor.Enabled = LoginUserPerm(20)
        btnNewVendor.Enabled = LoginUserPerm(20)

        Permission.UpdateVendors = CBool(LoginUserPerm(21))
        btnEditVendor.Enabled = LoginUserPerm(21)
        Permission.DeleteVendors = CBool(LoginUserPerm(22))
        btnDeleteVendor.Enabled = LoginUserPerm(22)
        Permission.FindVendors = CBool(LoginUserPerm(23))
        PanelVendorSearch.Enabled = LoginUserPerm(23)

        MenuFindVendor.Enabled = LoginUserPerm(23)

        ' Index 24 gates only the item groups menu. Indices 25 to 28 are stored only as Permission
        ' flags and touch no control in this method.
        MenuItemGroups.Enabled = LoginUserPerm(24)

        Permission.ItemGroupsAdd = CBool(LoginUserPerm(25))
        Permission.ItemGroupsUpdate = CBool(LoginUserPerm(26))
        Permission.ItemGroupsDelete = CBool(LoginUserPerm(27))
        Permission.ItemGroupsAddToInv = CBool(LoginUserPerm(28))


        ' One flag, index 29, drives both the toolbar and menu entries for preferences.
        ToolPreferences.Enabled = LoginUserPerm(29)
        MenuPreferences.Enabled = LoginUserPerm(29)

        ' Indices 30 to 35 set only Permission flags. Index 36 is not read anywhere in this
        ' method.
        Permission.DBConnectionSettings = CBool(LoginUserPerm(30))
        Permission.UpdateCompanyInfo = CBool(LoginUserPerm(31))
        Permission.UpdatePaymentMethods = CBool(LoginUserPerm(32))
        Permission.ItemWarehouses = CBool(LoginUserPerm(33))
        Permission.ItemCategories = CBool(LoginUserPerm(34))
        Permission.ItemTaxes = CBool(LoginUserPerm(35))

        ' Backup and restore follow indices 37 and 38. Index 39 is not read in this method.
        MenuDBBackup.Enabled = LoginUserPerm(37)
        MenuDBRestore.Enabled = LoginUserPerm(38)

        Permission.RecentSalesInv = CBool(LoginUserPerm(40))
        Permission.RecentAddedCustomers = CBool(LoginUserPerm(41))
        Permission.RecentAddedVendors = CBool(LoginUserPerm(42))
        Permission.LogEvents = CBool(LoginUserPerm(43))
        Permission.StockLevelWarning = CBool(LoginUserPerm(44))

        ' When all five recent-activity rights are off, the whole tab control is disabled and each
        ' tab's visibility is left as it was. Otherwise each tab shows or hides on its own. For
        ' example, with 40 nonzero and 41 to 44 zero, the control is enabled and only the
        ' recent sales tab is visible.
        If Permission.RecentSalesInv = False And Permission.RecentAddedCustomers = False And Permission.RecentAddedVendors = False And Permission.LogEvents = False And Permission.StockLevelWarning = False Then
            TabRecentData.Enabled = False

        Else
            TabRecentData.Enabled = True
            TabRecentSales.Visible = LoginUserPerm(40)
            TabRecentCustomers.Visible = LoginUserPerm(41)
            TabRecentVendors.Visible = LoginUserPerm(42)
            TabLogEvents.Visible = LoginUserPerm(43)
            TabStockLevelWarning.Visible = LoginUserPerm(44)

        End If


        ' Clearing log events follows index 45, independent of index 43, which only shows the log
        ' tab.
        MenuClearLogEvents.Enabled = LoginUserPerm(45)

        ' Report flags use two runs of indices: 47 to 55 for reports 1 to 9 and 69 to 77 for
        ' reports 10 to 18. Indices 46 and 56 are left out of these runs because they decide the
        ' Reports entry further down.
        Permission.Report1 = CBool(LoginUserPerm(47))
        Permission.Report2 = CBool(LoginUserPerm(48))
        Permission.Report3 = CBool(LoginUserPerm(49))
        Permission.Report4 = CBool(LoginUserPerm(50))
        Permission.Report5 = CBool(LoginUserPerm(51))
        Permission.Report6 = CBool(LoginUserPerm(52))
        Permission.Report7 = CBool(LoginUserPerm(53))
        Permission.Report8 = CBool(LoginUserPerm(54))
        Permission.Report9 = CBool(LoginUserPerm(55))
        Permission.Report10 = CBool(LoginUserPerm(69))
        Permission.Report11 = CBool(LoginUserPerm(70))
        Permission.Report12 = CBool(LoginUserPerm(71))
        Permission.Report13 = CBool(LoginUserPerm(72))
        Permission.Report14 = CBool(LoginUserPerm(73))
        Permission.Report15 = CBool(LoginUserPerm(74))
        Permission.Report16 = CBool(LoginUserPerm(75))
        Permission.Report17 = CBool(LoginUserPerm(76))
        Permission.Report18 = CBool(LoginUserPerm(77))

        ' Chart flags also use two runs: 57 to 62 for charts 1 to 6 and 78 to 83 for charts 7 to
        ' 12.
        Permission.Chart1 = CBool(LoginUserPerm(57))
        Permission.Chart2 = CBool(LoginUserPerm(58))
        Permission.Chart3 = CBool(LoginUserPerm(59))
        Permission.Chart4 = CBool(LoginUserPerm(60))
        Permission.Chart5 = CBool(LoginUserPerm(61))
        Permission.Chart6 = CBool(LoginUserPerm(62))
        Permission.Chart7 = CBool(LoginUserPerm(78))
        Permission.Chart8 = CBool(LoginUserPerm(79))
        Permission.Chart9 = CBool(LoginUserPerm(80))
        Permission.Chart10 = CBool(LoginUserPerm(81))
        Permission.Chart11 = CBool(LoginUserPerm(82))
        Permission.Chart12 = CBool(LoginUserPerm(83))


        ' Indices 63 to 68 are stored first, and the employee controls below read these Permission
        ' members instead of the array. If a conversion here is skipped, the control takes the
        ' member's earlier value.
        Permission.Employees = CBool(LoginUserPerm(63))
        Permission.AddEmployees = CBool(LoginUserPerm(64))
        Permission.UpdateEmployees = CBool(LoginUserPerm(65))
        Permission.DeleteEmployees = CBool(LoginUserPerm(66))
        Permission.FindEmployees = CBool(LoginUserPerm(67))
        ' Index 68 sets a flag only; no control in this method follows it.
        Permission.EmployeeDepartments = CBool(LoginUserPerm(68))

        ' Employee controls change only through Enabled, so the employee grid and tab are not
        ' hidden by this method.
        btnEmployees.Enabled = Permission.Employees
        menuViewEmployees.Enabled = Permission.Employees
        btnNewEmployee.Enabled = Permission.AddEmployees
        btnEditEmployee.Enabled = Permission.UpdateEmployees
        btnDeleteEmployee.Enabled = Permission.DeleteEmployees
        PanelEmployeeSearch.Enabled = Permission.FindEmployees
        MenuFindEmployee.Enabled = Permission.FindEmployees

        ' Reports stay reachable if either index 46 or index 56 is nonzero. For example, 46 = 0
        ' and 56 = 1 goes to the Else branch and enables both entries. Only both zero disables
        ' them.
        If LoginUserPerm(46) = 0 And LoginUserPerm(56) = 0 Then
            ToolReports.Enabled = False
            MenuReports.Enabled = False
        Else
            ToolReports.Enabled = True
            MenuReports.Enabled = True

        End If
        ' Security is turned off for every user on the Premium path, including users whose stored
        ' rights are all nonzero.
        ToolSecurity.Enabled = False
        MenuSecurity.Enabled = False

        ' This runs last so that it sees the final enabled and visible state of every control set
        ' above.
        UpdateNavPane()

    End Sub

End Class
