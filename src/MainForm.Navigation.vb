Imports DevComponents.DotNetBar

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Delegate Sub dlgOffer()

    ''' <summary>
    ''' Clearing AcceptButton when the keyword box loses focus stops Enter in other controls from
    ''' firing btnSearch_Employees.
    ''' </summary>
    Private Sub txtKeyword_Employees_LostFocus(sender As Object, e As EventArgs) Handles txtKeyword_Employees.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    ''' <summary>
    ''' While the combo has focus, Enter clicks btnSearch_Employees; the LostFocus handler below
    ''' removes that binding again.
    ''' </summary>
    Private Sub comboSearchDepartment_GotFocus(sender As Object, e As EventArgs) Handles comboSearchDepartment.GotFocus
        Me.AcceptButton = btnSearch_Employees
    End Sub

    Private Sub comboSearchDepartment_LostFocus(sender As Object, e As EventArgs) Handles comboSearchDepartment.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub LinkEmployeeAdvSearch_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkEmployeeAdvSearch.LinkClicked
    DialogFindEmployee.ShowDialog()
    End Sub

    Private Sub txtKeyword_Employees_TextChanged(sender As Object, e As EventArgs) Handles txtKeyword_Employees.TextChanged
        ' Any edit puts the box back to white; the check skips the assignment when it is already
        ' white.
        If txtKeyword_Employees.BackColor <> Color.White Then
            txtKeyword_Employees.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Shows the first allowed section in the fixed order sales invoices, customers, vendors,
    ''' items, employees; a user with Customers and Items but not SalesInv lands on customers. If no
    ''' flag is set, the current view stays as it is.
    ''' </summary>
    Private Sub UpdateNavPane()
        If Permission.SalesInv Then
            viewSalesInvoices(True)
        ElseIf Permission.Customers Then
            viewCustomers(True)
        ElseIf Permission.Vendors Then
            viewVendors(True)
        ElseIf Permission.Items Then
            viewItems(True)
        ElseIf Permission.Employees Then
            viewEmployees(True)
        End If
    End Sub

    Private Sub ToolBox_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles NavPane.Layout
        ' IsLoaded skips layout events raised while the form is still being built, so only later
        ' layout changes are saved.
        If IsLoaded Then SaveLayout()
    End Sub

    Private Sub MenuFindEmployee_Click(sender As Object, e As EventArgs) Handles MenuFindEmployee.Click
        DialogFindEmployee.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each button's Enabled change reruns UpdateNavPane so the visible section follows permission
    ''' changes.
    ''' </summary>
    Private Sub btnSalesInv_EnabledChanged(sender As Object, e As EventArgs) Handles btnSalesInv.EnabledChanged
        UpdateNavPane()
    End Sub

    Private Sub btnCustomers_EnabledChanged(sender As Object, e As EventArgs) Handles btnCustomers.EnabledChanged
        UpdateNavPane()
    End Sub

    Private Sub btnVendors_EnabledChanged(sender As Object, e As EventArgs) Handles btnVendors.EnabledChanged
        UpdateNavPane()
    End Sub

    Private Sub btnInventory_EnabledChanged(sender As Object, e As EventArgs) Handles btnInventory.EnabledChanged
        UpdateNavPane()
    End Sub

    Private Sub btnEmployees_EnabledChanged(sender As Object, e As EventArgs) Handles btnEmployees.EnabledChanged
        UpdateNavPane()
    End Sub

    Private Sub NewReport_Click(sender As Object, e As EventArgs) Handles MenuNewReport.Click, ToolNewReport.Click
        ' Reports and charts share the FrmNewReport.Start entry point and differ only in the
        ' GenerateTypeEnum value passed.
        FrmNewReport.Start(FrmNewReport.GenerateTypeEnum.Report)
    End Sub

    Private Sub NewChart_Click(sender As Object, e As EventArgs) Handles MenuNewChart.Click, ToolNewChart.Click
        FrmNewReport.Start(FrmNewReport.GenerateTypeEnum.Chart)
    End Sub

    Private Sub CustomizeReports_Click(sender As Object, e As EventArgs) Handles MenuCustomizeReports.Click, ToolCustomizeReports.Click
        DialogReportsCustomization.ShowDialog()
    End Sub

    Private Sub menuViewSalesInvoices_Click(sender As Object, e As EventArgs) Handles menuViewSalesInvoices.Click
        viewSalesInvoices(True)
    End Sub

    Private Sub menuViewCustomers_Click(sender As Object, e As EventArgs) Handles menuViewCustomers.Click
        viewCustomers(True)
    End Sub

    Private Sub menuViewVendors_Click(sender As Object, e As EventArgs) Handles menuViewVendors.Click
        viewVendors(True)
    End Sub

    Private Sub menuViewEmployees_Click(sender As Object, e As EventArgs) Handles menuViewEmployees.Click
        viewEmployees(True)
    End Sub

    Private Sub menuViewItems_Click(sender As Object, e As EventArgs) Handles menuViewItems.Click
        viewItems(True)
    End Sub

    Private Sub ToolContactUs_Click(sender As Object, e As EventArgs) Handles ToolContactUs.Click
        DialogContactUs.ShowDialog()
    End Sub

    Private Sub MenuContactUs_Click(sender As Object, e As EventArgs) Handles MenuContactUs.Click
        DialogContactUs.ShowDialog()
    End Sub

End Class
