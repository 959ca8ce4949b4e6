''' <summary>
''' Edits a user's access rights as checkboxes in a two-level tree and converts them to and from an
''' 84-character digit string. A caller opens it through one of two entry points: StartDirectUpdate
''' reads the string from the users table and writes the edited string back on save, while
''' StartVariableUpdate loads the string from, and returns it through, the shared TmpPermission
''' variable for a user still being created. SetPermission fills the tree from the string,
''' GetPermission builds the string from the tree, and the AfterCheck handler keeps each group's
''' root box in step with its children. Both entry points fill the tree before ShowDialog, and the
''' isActive flag together with the Unknown-action check keeps those programmatic changes from
''' cascading through the tree.
''' </summary>
Public Class DialogUserPermission

    ''' <summary>
    ''' Username whose users row is updated on save; only StartDirectUpdate sets it.
    ''' </summary>
    Private UpdateUsername As String
    ''' <summary>
    ''' True makes btnSave_Click write to the database; False keeps the result in TmpPermission
    ''' instead. Cleared again when the form closes.
    ''' </summary>
    Private DirectUpdate As Boolean = False
    ''' <summary>
    ''' Stays False until the form is first activated, so the AfterCheck handler ignores check
    ''' events raised while the tree is filled before ShowDialog.
    ''' </summary>
    Private isActive As Boolean = False

    ''' <summary>
    ''' From the first activation on, user clicks in the tree propagate between group roots and
    ''' their children.
    ''' </summary>
    Private Sub DialogUserPermission_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        isActive = True
    End Sub

    ''' <summary>
    ''' Runs on every way of closing, including the title-bar close and the Cancel button's
    ''' DialogResult, so the form is always disposed and direct mode is switched off.
    ''' </summary>
    Private Sub DialogUserPermission_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        DirectUpdate = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Loads the stored permission string of an existing user and shows the dialog modally; on save
    ''' the edited string is written back to that user's row. The username goes into the SQL with
    ''' single quotes doubled, so a name such as O'Neil becomes 'O''Neil'.
    ''' </summary>
    Public Sub StartDirectUpdate(ByVal strUsername As String)
        SQLQuery4("SELECT * FROM users WHERE Username = '" & Replace(strUsername, "'", "''") & "'", "users")
        ' When no row matches, an error message is shown and the form is disposed without opening,
        ' so nothing can be edited.
        If RecordCount4("users") < 1 Then
            ShowMsg(strNOTFoundRecord, "", MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False) : Me.Dispose() : Exit Sub
        End If

        ' The tree is filled before ShowDialog; these node changes raise AfterCheck with an
        ' Unknown action, which the handler ignores, so each box keeps exactly the stored digit.
        SetPermission(RecordData4("Permission", "users"))
        DirectUpdate = True
        UpdateUsername = strUsername
        LblUsername.Text = strUsername
        ' Blocks until the dialog closes; Save and Cancel both dispose the form.
        Me.ShowDialog()
    End Sub

    ''' <summary>
    ''' Used for a user not yet saved: the starting string comes from TmpPermission, a variable
    ''' shared with the caller, and Save puts the result back there. An empty TmpPermission leaves
    ''' every box in its designer state, unchecked.
    ''' </summary>
    Public Sub StartVariableUpdate(ByVal strUsername As String)
        If Len(TmpPermission) > 0 Then SetPermission(TmpPermission)
        DirectUpdate = False
        LblUsername.Text = strUsername

        ' An empty name hides the Username row.
        If Len(strUsername) < 1 Then
            LblSUser.Visible = False
            LblUsername.Visible = False
        End If

        ' Outside the new-user dialog's edit mode the Username row is hidden as well and the form
        ' height is set to 494 pixels.
        If DialogNewUser.EditMode = False Then
            LblSUser.Visible = False
            LblUsername.Visible = False
            Me.Height = 494
        End If
        Me.ShowDialog()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub UpdateNodeChildsValues(ByVal selectedNode As TreeNode, _
          ByVal node As TreeNode, _
          ByVal GroupValues As String)

        If Not (selectedNode Is Nothing) Then
            If selectedNode.Tag = "0" Then
                For X As Integer = 0 To selectedNode.Nodes.Count - 1
                    selectedNode.Nodes(X).Checked = selectedNode.Checked
                    Application.DoEvents()
                Next
                Exit Sub
            End If
        Else
            GroupValues = Replace(GroupValues, "True", 1)
            GroupValues = Replace(GroupValues, "False", 0)

            If InStr(GroupValues, "0", CompareMethod.Text) <= 0 Then
                node.Checked = True
            Else
                If Val(GroupValues) <> 0 Then
                    node.Checked = False
                Else
                    node.Checked = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Serialises the tree into an 84-character string, one digit per position, in a fixed order
    ''' that SetPermission reads back by position. Each group begins with its root digit from
    ''' GetRootState (0 none, 1 all, 2 some children checked), followed by its children as Boolean
    ''' text. Employees, Employee Departments, Reports 10 to 18 and Charts 7 to 12 sit after the
    ''' Charts group rather than beside their siblings (Employees root at 64, Departments at 69,
    ''' Reports at 70 to 78, Charts at 79 to 84). Any added entry must take the same position in
    ''' both methods.
    ''' </summary>
    Private Function GetPermission() As String

        GetPermission = GetRootState(TreeviewPermissions.Nodes.Item("chkItems")) & _
        TreeviewPermissions.Nodes.Item("chkItems").Nodes.Item("chkItemsAdd").Checked & _
        TreeviewPermissions.Nodes.Item("chkItems").Nodes.Item("chkItemsUpdate").Checked & _
        TreeviewPermissions.Nodes.Item("chkItems").Nodes.Item("chkItemsDelete").Checked & _
        TreeviewPermissions.Nodes.Item("chkItems").Nodes.Item("chkItemsSearch").Checked & _
        TreeviewPermissions.Nodes.Item("chkItems").Nodes.Item("chkItemsReceiveStock").Checked & _
        TreeviewPermissions.Nodes.Item("chkItems").Nodes.Item("chkItemsReduceStock").Checked & _
        TreeviewPermissions.Nodes.Item("chkItems").Nodes.Item("chkItemsTransferStock").Checked & _
        GetRootState(TreeviewPermissions.Nodes.Item("chkInvoices")) & _
        TreeviewPermissions.Nodes.Item("chkInvoices").Nodes.Item("chkInvoicesAdd").Checked & _
        TreeviewPermissions.Nodes.Item("chkInvoices").Nodes.Item("chkInvoicesUpdate").Checked & _
        TreeviewPermissions.Nodes.Item("chkInvoices").Nodes.Item("chkInvoicesDelete").Checked & _
        TreeviewPermissions.Nodes.Item("chkInvoices").Nodes.Item("chkInvoicesSearch").Checked & _
        TreeviewPermissions.Nodes.Item("chkInvoices").Nodes.Item("chkSetNextInvNum").Checked & _
        GetRootState(TreeviewPermissions.Nodes.Item("chkCustomers")) & _
        TreeviewPermissions.Nodes.Item("chkCustomers").Nodes.Item("chkCustomersAdd").Checked & _
        TreeviewPermissions.Nodes.Item("chkCustomers").Nodes.Item("chkCustomersUpdate").Checked & _
        TreeviewPermissions.Nodes.Item("chkCustomers").Nodes.Item("chkCustomersDelete").Checked & _
        TreeviewPermissions.Nodes.Item("chkCustomers").Nodes.Item("chkCustomersSearch").Checked & _
        GetRootState(TreeviewPermissions.Nodes.Item("chkVendors")) & _
        TreeviewPermissions.Nodes.Item("chkVendors").Nodes.Item("chkVendorsAdd").Checked & _
        TreeviewPermissions.Nodes.Item("chkVendors").Nodes.Item("chkVendorsUpdate").Checked & _
        TreeviewPermissions.Nodes.Item("chkVendors").Nodes.Item("chkVendorsDelete").Checked & _
        TreeviewPermissions.Nodes.Item("chkVendors").Nodes.Item("chkVendorsSearch").Checked & _
        GetRootState(TreeviewPermissions.Nodes.Item("chkItemGroups")) & _
        TreeviewPermissions.Nodes.Item("chkItemGroups").Nodes.Item("chkItemGroupsAdd").Checked & _
        TreeviewPermissions.Nodes.Item("chkItemGroups").Nodes.Item("chkItemGroupsUpdate").Checked & _
        TreeviewPermissions.Nodes.Item("chkItemGroups").Nodes.Item("chkItemGroupsDelete").Checked & _
        TreeviewPermissions.Nodes.Item("chkItemGroups").Nodes.Item("chkItemGroupsAddToInv").Checked & _
        GetRootState(TreeviewPermissions.Nodes.Item("chkSettings")) & _
        TreeviewPermissions.Nodes.Item("chkSettings").Nodes.Item("chkDBConnection").Checked & _
        TreeviewPermissions.Nodes.Item("chkSettings").Nodes.Item("chkUpdateCompanyInfo").Checked & _
        TreeviewPermissions.Nodes.Item("chkSettings").Nodes.Item("chkUpdatePaymentMethods").Checked & _
        TreeviewPermissions.Nodes.Item("chkSettings").Nodes.Item("chkItemWarehouses").Checked & _
        TreeviewPermissions.Nodes.Item("chkSettings").Nodes.Item("chkItemCategories").Checked & _
        TreeviewPermissions.Nodes.Item("chkSettings").Nodes.Item("chkTaxes").Checked & _
        GetRootState(TreeviewPermissions.Nodes.Item("chkDatabase")) & _
        TreeviewPermissions.Nodes.Item("chkDatabase").Nodes.Item("chkBackup").Checked & _
        TreeviewPermissions.Nodes.Item("chkDatabase").Nodes.Item("chkRestore").Checked & _
        GetRootState(TreeviewPermissions.Nodes.Item("chkRecentData")) & _
        TreeviewPermissions.Nodes.Item("chkRecentData").Nodes.Item("chkRecentSalesInv").Checked & _
        TreeviewPermissions.Nodes.Item("chkRecentData").Nodes.Item("chkRecentAddedCustomers").Checked & _
        TreeviewPermissions.Nodes.Item("chkRecentData").Nodes.Item("chkRecentAddedVendors").Checked & _
        TreeviewPermissions.Nodes.Item("chkRecentData").Nodes.Item("chkLogEvents").Checked & _
        TreeviewPermissions.Nodes.Item("chkRecentData").Nodes.Item("chkStockLevelWarning").Checked & _
        TreeviewPermissions.Nodes.Item("chkRecentData").Nodes.Item("chkClearLogEvents").Checked & _
        GetRootState(TreeviewPermissions.Nodes.Item("chkReports")) & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport1").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport2").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport3").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport4").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport5").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport6").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport7").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport8").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport9").Checked & _
        GetRootState(TreeviewPermissions.Nodes.Item("chkCharts")) & _
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart1").Checked & _
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart2").Checked & _
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart3").Checked & _
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart4").Checked & _
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart5").Checked & _
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart6").Checked & _
        GetRootState(TreeviewPermissions.Nodes.Item("chkEmployees")) & _
        TreeviewPermissions.Nodes.Item("chkEmployees").Nodes.Item("chkEmployeesAdd").Checked & _
        TreeviewPermissions.Nodes.Item("chkEmployees").Nodes.Item("chkEmployeesUpdate").Checked & _
        TreeviewPermissions.Nodes.Item("chkEmployees").Nodes.Item("chkEmployeesDelete").Checked & _
        TreeviewPermissions.Nodes.Item("chkEmployees").Nodes.Item("chkEmployeesSearch").Checked & _
        TreeviewPermissions.Nodes.Item("chkSettings").Nodes.Item("chkEmployeeDepartments").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport10").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport11").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport12").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport13").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport14").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport15").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport16").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport17").Checked & _
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport18").Checked & _
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart7").Checked & _
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart8").Checked & _
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart9").Checked & _
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart10").Checked & _
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart11").Checked & _
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart12").Checked

        ' Concatenating a Boolean yields "True" or "False"; these two replacements turn the result
        ' into pure digits, so a root of 2 followed by True and False becomes "210".
        GetPermission = Replace(GetPermission, "True", 1)
        GetPermission = Replace(GetPermission, "False", 0)
    End Function

    ''' <summary>
    ''' Reverse of GetPermission: character n of the string sets the box stored at position n. Child
    ''' digits convert straight to Boolean ("1" checked, "0" unchecked), and root digits go through
    ''' cRootState.
    ''' </summary>
    Private Sub SetPermission(ByVal strPermission As String)
        ' Any failure, such as a string shorter than 84 characters where Mid returns an empty
        ' string that cannot convert to Boolean, jumps to ErrHandler and ends silently. Boxes
        ' already set keep their new values and the rest keep what they had; a 68-character string
        ' fills everything up to Employees Search and leaves Departments, Reports 10 to 18 and
        ' Charts 7 to 12 unchanged.
        On Error GoTo ErrHandler

        ' The root is set before its children, and since these are programmatic changes nothing
        ' cascades, so each child still takes its own digit.
        TreeviewPermissions.Nodes.Item("chkItems").Checked = cRootState(Mid(strPermission, 1, 1))
        TreeviewPermissions.Nodes.Item("chkItems").Nodes.Item("chkItemsAdd").Checked = Mid(strPermission, 2, 1)
        TreeviewPermissions.Nodes.Item("chkItems").Nodes.Item("chkItemsUpdate").Checked = Mid(strPermission, 3, 1)
        TreeviewPermissions.Nodes.Item("chkItems").Nodes.Item("chkItemsDelete").Checked = Mid(strPermission, 4, 1)
        TreeviewPermissions.Nodes.Item("chkItems").Nodes.Item("chkItemsSearch").Checked = Mid(strPermission, 5, 1)
        TreeviewPermissions.Nodes.Item("chkItems").Nodes.Item("chkItemsReceiveStock").Checked = Mid(strPermission, 6, 1)
        TreeviewPermissions.Nodes.Item("chkItems").Nodes.Item("chkItemsReduceStock").Checked = Mid(strPermission, 7, 1)
        TreeviewPermissions.Nodes.Item("chkItems").Nodes.Item("chkItemsTransferStock").Checked = Mid(strPermission, 8, 1)

        TreeviewPermissions.Nodes.Item("chkInvoices").Checked = cRootState(Mid(strPermission, 9, 1))
        TreeviewPermissions.Nodes.Item("chkInvoices").Nodes.Item("chkInvoicesAdd").Checked = Mid(strPermission, 10, 1)
        TreeviewPermissions.Nodes.Item("chkInvoices").Nodes.Item("chkInvoicesUpdate").Checked = Mid(strPermission, 11, 1)
        TreeviewPermissions.Nodes.Item("chkInvoices").Nodes.Item("chkInvoicesDelete").Checked = Mid(strPermission, 12, 1)
        TreeviewPermissions.Nodes.Item("chkInvoices").Nodes.Item("chkInvoicesSearch").Checked = Mid(strPermission, 13, 1)
        TreeviewPermissions.Nodes.Item("chkInvoices").Nodes.Item("chkSetNextInvNum").Checked = Mid(strPermission, 14, 1)

        TreeviewPermissions.Nodes.Item("chkCustomers").Checked = cRootState(Mid(strPermission, 15, 1))
        TreeviewPermissions.Nodes.Item("chkCustomers").Nodes.Item("chkCustomersAdd").Checked = Mid(strPermission, 16, 1)
        TreeviewPermissions.Nodes.Item("chkCustomers").Nodes.Item("chkCustomersUpdate").Checked = Mid(strPermission, 17, 1)
        TreeviewPermissions.Nodes.Item("chkCustomers").Nodes.Item("chkCustomersDelete").Checked = Mid(strPermission, 18, 1)
        TreeviewPermissions.Nodes.Item("chkCustomers").Nodes.Item("chkCustomersSearch").Checked = Mid(strPermission, 19, 1)

        TreeviewPermissions.Nodes.Item("chkVendors").Checked = cRootState(Mid(strPermission, 20, 1))
        TreeviewPermissions.Nodes.Item("chkVendors").Nodes.Item("chkVendorsAdd").Checked = Mid(strPermission, 21, 1)
        TreeviewPermissions.Nodes.Item("chkVendors").Nodes.Item("chkVendorsUpdate").Checked = Mid(strPermission, 22, 1)
        TreeviewPermissions.Nodes.Item("chkVendors").Nodes.Item("chkVendorsDelete").Checked = Mid(strPermission, 23, 1)
        TreeviewPermissions.Nodes.Item("chkVendors").Nodes.Item("chkVendorsSearch").Checked = Mid(strPermission, 24, 1)

        TreeviewPermissions.Nodes.Item("chkItemGroups").Checked = cRootState(Mid(strPermission, 25, 1))
        TreeviewPermissions.Nodes.Item("chkItemGroups").Nodes.Item("chkItemGroupsAdd").Checked = Mid(strPermission, 26, 1)
        TreeviewPermissions.Nodes.Item("chkItemGroups").Nodes.Item("chkItemGroupsUpdate").Checked = Mid(strPermission, 27, 1)
        TreeviewPermissions.Nodes.Item("chkItemGroups").Nodes.Item("chkItemGroupsDelete").Checked = Mid(strPermission, 28, 1)
        TreeviewPermissions.Nodes.Item("chkItemGroups").Nodes.Item("chkItemGroupsAddToInv").Checked = Mid(strPermission, 29, 1)

        TreeviewPermissions.Nodes.Item("chkSettings").Checked = cRootState(Mid(strPermission, 30, 1))
        TreeviewPermissions.Nodes.Item("chkSettings").Nodes.Item("chkDBConnection").Checked = Mid(strPermission, 31, 1)
        TreeviewPermissions.Nodes.Item("chkSettings").Nodes.Item("chkUpdateCompanyInfo").Checked = Mid(strPermission, 32, 1)
        TreeviewPermissions.Nodes.Item("chkSettings").Nodes.Item("chkUpdatePaymentMethods").Checked = Mid(strPermission, 33, 1)
        TreeviewPermissions.Nodes.Item("chkSettings").Nodes.Item("chkItemWarehouses").Checked = Mid(strPermission, 34, 1)
        TreeviewPermissions.Nodes.Item("chkSettings").Nodes.Item("chkItemCategories").Checked = Mid(strPermission, 35, 1)
        TreeviewPermissions.Nodes.Item("chkSettings").Nodes.Item("chkTaxes").Checked = Mid(strPermission, 36, 1)

        TreeviewPermissions.Nodes.Item("chkDatabase").Checked = cRootState(Mid(strPermission, 37, 1))
        TreeviewPermissions.Nodes.Item("chkDatabase").Nodes.Item("chkBackup").Checked = Mid(strPermission, 38, 1)
        TreeviewPermissions.Nodes.Item("chkDatabase").Nodes.Item("chkRestore").Checked = Mid(strPermission, 39, 1)

        TreeviewPermissions.Nodes.Item("chkRecentData").Checked = cRootState(Mid(strPermission, 40, 1))
        TreeviewPermissions.Nodes.Item("chkRecentData").Nodes.Item("chkRecentSalesInv").Checked = Mid(strPermission, 41, 1)
        TreeviewPermissions.Nodes.Item("chkRecentData").Nodes.Item("chkRecentAddedCustomers").Checked = Mid(strPermission, 42, 1)
        TreeviewPermissions.Nodes.Item("chkRecentData").Nodes.Item("chkRecentAddedVendors").Checked = Mid(strPermission, 43, 1)
        TreeviewPermissions.Nodes.Item("chkRecentData").Nodes.Item("chkLogEvents").Checked = Mid(strPermission, 44, 1)
        TreeviewPermissions.Nodes.Item("chkRecentData").Nodes.Item("chkStockLevelWarning").Checked = Mid(strPermission, 45, 1)
        TreeviewPermissions.Nodes.Item("chkRecentData").Nodes.Item("chkClearLogEvents").Checked = Mid(strPermission, 46, 1)

        ' Only Reports 1 to 9 are stored here; Reports 10 to 18 follow at positions 70 to 78.
        TreeviewPermissions.Nodes.Item("chkReports").Checked = cRootState(Mid(strPermission, 47, 1))
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport1").Checked = Mid(strPermission, 48, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport2").Checked = Mid(strPermission, 49, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport3").Checked = Mid(strPermission, 50, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport4").Checked = Mid(strPermission, 51, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport5").Checked = Mid(strPermission, 52, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport6").Checked = Mid(strPermission, 53, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport7").Checked = Mid(strPermission, 54, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport8").Checked = Mid(strPermission, 55, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport9").Checked = Mid(strPermission, 56, 1)

        ' Charts 1 to 6 are stored here in name order, which differs from their order in the tree;
        ' Charts 7 to 12 follow at positions 79 to 84.
        TreeviewPermissions.Nodes.Item("chkCharts").Checked = cRootState(Mid(strPermission, 57, 1))
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart1").Checked = Mid(strPermission, 58, 1)
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart2").Checked = Mid(strPermission, 59, 1)
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart3").Checked = Mid(strPermission, 60, 1)
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart4").Checked = Mid(strPermission, 61, 1)
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart5").Checked = Mid(strPermission, 62, 1)
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart6").Checked = Mid(strPermission, 63, 1)

        TreeviewPermissions.Nodes.Item("chkEmployees").Checked = cRootState(Mid(strPermission, 64, 1))
        TreeviewPermissions.Nodes.Item("chkEmployees").Nodes.Item("chkEmployeesAdd").Checked = Mid(strPermission, 65, 1)
        TreeviewPermissions.Nodes.Item("chkEmployees").Nodes.Item("chkEmployeesUpdate").Checked = Mid(strPermission, 66, 1)
        TreeviewPermissions.Nodes.Item("chkEmployees").Nodes.Item("chkEmployeesDelete").Checked = Mid(strPermission, 67, 1)
        TreeviewPermissions.Nodes.Item("chkEmployees").Nodes.Item("chkEmployeesSearch").Checked = Mid(strPermission, 68, 1)

        ' Employee Departments appears under Settings in the tree but is stored at position 69,
        ' after the Employees group.
        TreeviewPermissions.Nodes.Item("chkSettings").Nodes.Item("chkEmployeeDepartments").Checked = Mid(strPermission, 69, 1)

        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport10").Checked = Mid(strPermission, 70, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport11").Checked = Mid(strPermission, 71, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport12").Checked = Mid(strPermission, 72, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport13").Checked = Mid(strPermission, 73, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport14").Checked = Mid(strPermission, 74, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport15").Checked = Mid(strPermission, 75, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport16").Checked = Mid(strPermission, 76, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport17").Checked = Mid(strPermission, 77, 1)
        TreeviewPermissions.Nodes.Item("chkReports").Nodes.Item("chkReport18").Checked = Mid(strPermission, 78, 1)

        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart7").Checked = Mid(strPermission, 79, 1)
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart8").Checked = Mid(strPermission, 80, 1)
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart9").Checked = Mid(strPermission, 81, 1)
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart10").Checked = Mid(strPermission, 82, 1)
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart11").Checked = Mid(strPermission, 83, 1)
        TreeviewPermissions.Nodes.Item("chkCharts").Nodes.Item("chkChart12").Checked = Mid(strPermission, 84, 1)

        Exit Sub
ErrHandler:
    End Sub

    ''' <summary>
    ''' Turns a stored root digit into the root box state: 0 (none) and 2 (some) give unchecked, and
    ''' 1 gives checked. Any other value also gives checked. The one-character string is converted
    ''' to Short at the call.
    ''' </summary>
    Private Function cRootState(ByVal sState As Short) As Boolean
        If sState = 2 Then Return False
        If sState = 0 Then Return False
        Return True
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Without the premium licence status, the DialogNA dialog opens and the method returns, so
        ' nothing is stored and this dialog stays open.
        If licenseStatus <> LicStatusEnum.PremiumEdition Then DialogNA.ShowDialog() : Exit Sub

        If DirectUpdate Then
            ' The permission string holds only digits, so only the username needs its quotes
            ' doubled.
            ExecuteSQL("UPDATE users SET Permission = '" & GetPermission() & "' WHERE Username = '" & Replace(UpdateUsername, "'", "''") & "'")
        Else
            ' The caller reads TmpPermission after ShowDialog returns.
            TmpPermission = GetPermission()
        End If

        ' Save and Cancel both end by disposing; in direct mode TmpPermission is left unchanged.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Handles a user click. Checking or clearing a node with children copies its state to every
    ''' child, and a click on a childless node recomputes its parent root. The child changes made
    ''' here are programmatic, so their AfterCheck events carry an Unknown action and do not
    ''' re-enter this method.
    ''' </summary>
    Private Sub UpdateNodes(ByVal selectedNode As TreeNode)
        If selectedNode.Nodes.Count > 0 Then
            Dim X As Integer
            For X = 0 To selectedNode.Nodes.Count - 1
                selectedNode.Nodes(X).Checked = selectedNode.Checked
                Application.DoEvents()
            Next
        Else
            Dim node As TreeNode = selectedNode.Parent
            UpdateRoot(node)
        End If
    End Sub

    ''' <summary>
    ''' Sets a root box from its children: checked only when every child is checked.
    ''' </summary>
    Private Sub UpdateRoot(ByVal rootNode As TreeNode)
        Dim s As Short = GetRootState(rootNode)
        Select Case s
            Case 0, 1
                ' The Short 0 or 1 converts to False or True.
                rootNode.Checked = s
            ' A partly checked group shows its root cleared, yet GetPermission still stores its
            ' root digit as 2 because it recomputes the state from the children.
            Case 2
                rootNode.Checked = False
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Classifies a root by its children: 0 when none is checked, 1 when all are, and 2 when they
    ''' are mixed.
    ''' </summary>
    Private Function GetRootState(ByVal rootNode As TreeNode) As Short
        Dim s As String = ""

        For X As Integer = 0 To rootNode.Nodes.Count - 1
            ' CInt(True) is -1 in Visual Basic, so a checked child adds "-1" and an unchecked one
            ' adds "0"; only whether each digit appears matters. For example checked, unchecked,
            ' checked gives "-10-1", which contains both "1" and "0", so the result is 2, while
            ' all checked gives "-1-1-1", which has no "0", so the result is 1.
            s = s & (CInt(rootNode.Nodes(X).Checked))
            Application.DoEvents()
        Next

        If InStr(s, "1", CompareMethod.Text) < 1 And InStr(s, "0", CompareMethod.Text) > 0 Then
            Return 0
        ElseIf InStr(s, "1", CompareMethod.Text) > 0 And InStr(s, "0", CompareMethod.Text) < 1 Then
            Return 1
        ElseIf InStr(s, "1", CompareMethod.Text) > 0 And InStr(s, "0", CompareMethod.Text) > 0 Then
            Return 2
        Else
            ' Reached only when the root has no children and s stays empty; Nothing as a Short is
            ' 0.
            Return Nothing
        End If

    End Function


    Private Sub TreeView1_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeviewPermissions.AfterCheck
        ' Check events raised before the first activation, while the entry points fill the tree,
        ' are skipped.
        If isActive = False Then Exit Sub
        ' Programmatic changes, from SetPermission or from propagation in UpdateNodes and
        ' UpdateRoot, arrive with an Unknown action; skipping them stops the propagation from
        ' looping.
        If e.Action = TreeViewAction.Unknown Then Exit Sub
        UpdateNodes(e.Node)
    End Sub

    ''' <summary>
    ''' Every group is expanded so all boxes show at once, then the view scrolls back to the first
    ''' root.
    ''' </summary>
    Private Sub DialogUserPermission_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TreeviewPermissions.ExpandAll()
        TreeviewPermissions.Nodes(0).EnsureVisible()
    End Sub
End Class
