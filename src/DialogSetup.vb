''' <summary>
''' The tiles are enabled once, on Load, from the Permission flags and LoginIsAdmin. Settings tiles
''' pass a DialogOptions.AvailableOptions value to DialogOptions.JumpToOption, and entry tiles open
''' their own form modally.
''' </summary>
Public Class DialogSetup

    ''' <summary>
    ''' Closing from the title bar disposes this instance, so it cannot be shown again after
    ''' closing.
    ''' </summary>
    Private Sub DialogSetup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' OK takes the same route as closing the window: the form is disposed rather than given a
    ''' DialogResult.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Load runs before the dialog is first shown, so each tile already matches the user's rights
    ''' when it appears. The values are copied only here, so a permission change while the dialog is
    ''' open is not reflected.
    ''' </summary>
    Private Sub DialogSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        UIDatabase.Enabled = Permission.DBConnectionSettings
        UICompanyInfo.Enabled = Permission.UpdateCompanyInfo
        UIPaymentMethods.Enabled = Permission.UpdatePaymentMethods

        'inventory
        UIWarehouses.Enabled = Permission.ItemWarehouses
        UICategories.Enabled = Permission.ItemCategories
        UITaxes.Enabled = Permission.ItemTaxes

        'contacts
        UIItems.Enabled = Permission.Items
        UICustomers.Enabled = Permission.AddCustomers
        UIVendors.Enabled = Permission.AddVendors
        UIEmployees.Enabled = Permission.AddEmployees
        ' The group items tile depends only on the add permission for item groups.
        UIGroupItems.Enabled = Permission.ItemGroupsAdd


        'accounts
        UIAccounts.Enabled = LoginIsAdmin

    End Sub

#Region "Event Handlers"

    'database
    Private Sub UIDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UIDatabase.Click
        ' All six settings tiles use this call and differ only in the AvailableOptions value they
        ' pass.
        DialogOptions.JumpToOption(DialogOptions.AvailableOptions.DatabaseConfiguration)
    End Sub

    'company info
    Private Sub UICompanyInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UICompanyInfo.Click
        DialogOptions.JumpToOption(DialogOptions.AvailableOptions.CompanyInfo)
    End Sub

    'payment methods
    Private Sub UIPaymentMethods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UIPaymentMethods.Click
        DialogOptions.JumpToOption(DialogOptions.AvailableOptions.PaymentMethods)
    End Sub

    'inventory
    Private Sub UIWarehouses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UIWarehouses.Click
        DialogOptions.JumpToOption(DialogOptions.AvailableOptions.ItemWarehouses)
    End Sub

    Private Sub UICategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UICategories.Click
        DialogOptions.JumpToOption(DialogOptions.AvailableOptions.ItemCategories)
    End Sub

    Private Sub UITaxes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UITaxes.Click
        DialogOptions.JumpToOption(DialogOptions.AvailableOptions.Taxes)
    End Sub

    'contacts
    Private Sub UIItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UIItems.Click
        ' Calling ShowDialog on the form's class name uses that form's default instance. The call
        ' blocks this dialog until that form closes, and the other entry tiles work the same way.
        DialogNewItem.ShowDialog()
    End Sub

    Private Sub UICustomers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UICustomers.Click
        DialogNewCustomer.ShowDialog()
    End Sub

    Private Sub UIVendors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UIVendors.Click
        DialogNewVendor.ShowDialog()
    End Sub

    Private Sub UIEmployees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UIEmployees.Click
        DialogNewEmployee.ShowDialog()
    End Sub


    'accounts
    Private Sub UIAccounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UIAccounts.Click
        DialogNewUser.ShowDialog()
    End Sub

    Private Sub UIGroupItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UIGroupItems.Click
        FrmItemGroups.ShowDialog()
    End Sub
#End Region
End Class
