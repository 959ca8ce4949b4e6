Public Class DialogFindEmployee

    Private Sub DialogFindEmployee_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
    Private Sub NoResult()
        If txtKeyword.Visible Then
            txtKeyword.Width = 460
            txtKeyword.BackColor = Color.WhiteSmoke
            txtKeyword.Focus()
        Else
            comboSearch.Width = 460
            comboSearch.Focus()
        End If
        NoResultFound.Flash()
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        'Do input checks
        If txtKeyword.Visible And Len(txtKeyword.Text) < 1 Then
            NoResult()
            Exit Sub
        End If
        'Get Search type
        Dim SearchField As String
        If optFirstName.Checked Then
            SearchField = "FirstName"
        ElseIf optLastName.Checked Then
            SearchField = "LastName"
        ElseIf optDepartment.Checked Then
            SearchField = "DepartmentID"
        ElseIf optUserAccount.Checked Then
            SearchField = "UserID"
        ElseIf optAddress.Checked Then
            'Address is special case (use OR condition and add 2 fields in search query)
            SearchField = "Address"
        ElseIf optPhone.Checked Then
            SearchField = "Phone"
        ElseIf optFax.Checked Then
            SearchField = "Fax"
        ElseIf optEmail.Checked Then
            SearchField = "Email"
        ElseIf optCity.Checked Then
            SearchField = "City"
        ElseIf optState.Checked Then
            SearchField = "State"
        ElseIf optZIP.Checked Then
            SearchField = "ZIP"
        ElseIf optEmployeeID.Checked Then
            SearchField = "id"
        Else
            'Should never occur
            SearchField = "FirstName"
        End If
        'Get keyword
        Dim keyword As String = ""
        If txtKeyword.Visible Then
            keyword = txtKeyword.Text.Trim
        Else
            If optDepartment.Checked Then
                'Department is special case, IDs are used internally in register but shown as name to user
                'So find department ID
                keyword = ModFieldsConverter.getDepartmentID(comboSearch.Text.Trim)
                If keyword = 0 Then keyword = -1 'no such ID
            ElseIf optUserAccount.Checked Then
                keyword = ModFieldsConverter.UsernameToID(comboSearch.Text.Trim)
            End If
        End If
        'Do a specific query - do not use ModMain.searchModule because employees table is different from others and the tests in ModMain's code would prevent from getting employees
        'Note: let s trim spaces on before and after
        'Set quotes for query
        Dim Quotes As String = "'"
        'Save resources on numerical fields
        If optDepartment.Checked Or optEmployeeID.Checked Or optUserAccount.Checked Then
            Quotes = Nothing
            If optEmployeeID.Checked Then keyword = Val(keyword)
        End If
        If optEmployeeID.Checked Then
            ModDatabase.SQLQuery("SELECT ID,FirstName,LastName,Phone,Fax,City,State,ZIP,Email FROM employees WHERE " & SearchField & " = " & keyword, "employees")
        ElseIf Not optAddress.Checked Then
            ModDatabase.SQLQuery("SELECT ID,FirstName,LastName,Phone,Fax,City,State,ZIP,Email FROM employees WHERE " & SearchField & " = " & Quotes & keyword.Replace("'", "''") & Quotes, "employees")
        Else
            'Crap. For address use OR condition and use both address fields
            ModDatabase.SQLQuery("SELECT ID,FirstName,LastName,Phone,Fax,City,State,ZIP,Email FROM employees WHERE Address1 LIKE '%" & keyword.Replace("'", "''") & "%' OR Address2 LIKE '%" & keyword.Replace("'", "''") & "%'", "employees")
        End If
        'Feedback
        If RecordCount("employees") > 0 Then
            'Clear Grid
            GridResult.Columns.Clear()
            'Fill grid
            GridResult.DataSource = DS.Tables("employees")
            UpdateGridHeader()
            'Clear user no-result-found feeback
            txtKeyword.Width = 483
            NoResultFound.Visible = False
            'Show record count
            PanelFunctions.Enabled = True
            LblCount.Text = "Found  Employees: " & RecordCount("employees")
            LblCount.Visible = True
            'Restore normal line background in case it was changed
            txtKeyword.BackColor = Color.White
        Else
            'Clear grid
            GridResult.DataSource = Nothing
            UpdateGridHeader()
            'Do search not found feebdack
            NoResult()
            'If keyword is not found change SearchButton into acceptbutton
            txtKeyword.SelectAll()
            txtKeyword.Focus()
            Me.AcceptButton = btnSearch
            PanelFunctions.Enabled = False
            'Hide record count
            LblCount.Visible = False
        End If
    End Sub
    Private Sub UpdateGridHeader()
        'Is grid empty?
        If GridResult.Columns.Count < 1 Then
            'Add columns
            GridResult.Columns.Add("colID", "")
            GridResult.Columns.Add("colFirstName", "")
            GridResult.Columns.Add("colLastName", "")
            GridResult.Columns.Add("colPhone", "")
            GridResult.Columns.Add("colFax", "")
            GridResult.Columns.Add("colCity", "")
            GridResult.Columns.Add("colState", "")
            GridResult.Columns.Add("colZIP", "")
            GridResult.Columns.Add("colEmail", "")
        End If
        'Check if column headers are same. Sets them if grid if filled or empty
        GridResult.Columns(0).HeaderText = "ID"
        GridResult.Columns(1).HeaderText = "First Name"
        GridResult.Columns(2).HeaderText = "Last Name"
        GridResult.Columns(3).HeaderText = "Phone"
        GridResult.Columns(4).HeaderText = "Fax"
        GridResult.Columns(5).HeaderText = "City"
        GridResult.Columns(6).HeaderText = "State"
        GridResult.Columns(7).HeaderText = "ZIP"
        GridResult.Columns(8).HeaderText = "Email"
        'Check columns width
        GridResult.Columns(0).Width = 60
        GridResult.Columns(1).Width = 140
        GridResult.Columns(2).Width = 140
        GridResult.Columns(3).Width = 120
        GridResult.Columns(4).Width = 120
        GridResult.Columns(5).Width = 100
        GridResult.Columns(6).Width = 100
        GridResult.Columns(7).Width = 100
        GridResult.Columns(8).Width = 150
    End Sub
    Private Sub btnUpdateDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateDetails.Click
        EditSelectedEmployee()
    End Sub
    Private Sub EditSelectedEmployee()
        Dim empID As Single
        'Get ID
        Try
            empID = GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try
        'Show
        DialogNewEmployee.EditRecord(empID)
    End Sub
    Private Sub btnDeleteEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteEmployee.Click
        'Get ID
        Dim ID As Single
        Try
            ID = GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            'Nothing is selected
            Exit Sub
        End Try
        'Check if employee exists
        SQLQuery("SELECT * FROM employees WHERE id = " & ID, "employees")
        If RecordCount("employees") < 1 Then
            ModMain.ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If
        'Confirm
        Dim MsgRES As System.Windows.Forms.DialogResult = ModMain.ShowMsg("Are you sure you want to delete the employee?" & vbCrLf & RecordData("FirstName", "employees") & Space(1) & RecordData("LastName", "employees"), "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing, False)
        If MsgRES = System.Windows.Forms.DialogResult.OK Then
            'Delete
            ExecuteSQL("DELETE FROM employees WHERE id = " & ID)
            'Remove from list
            GridResult.Rows.Remove(GridResult.SelectedRows(0))
            'Update list state
            If GridResult.Rows.Count < 1 Then
                'Show no record count
                PanelFunctions.Enabled = False
                LblCount.Visible = False
            End If
            MainForm.UpdateEmployees()
        End If

    End Sub
    Private Sub switchComboBox()
        If optDepartment.Checked Or optUserAccount.Checked Then
            txtKeyword.Width = 483
            txtKeyword.BackColor = Color.White
            NoResultFound.Hide()
            Me.comboSearch.Visible = True
            txtKeyword.Visible = False
        Else
            txtKeyword.Visible = True
            comboSearch.Visible = False
        End If
        If optDepartment.Checked Then
            FillList_Departments(Me.comboSearch, True)
        ElseIf optUserAccount.Checked Then
            FillList_Users(Me.comboSearch)
        End If
    End Sub
    Private Sub optUserAccount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUserAccount.CheckedChanged
        switchComboBox()
    End Sub
    Private Sub optEmployeeID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEmployeeID.CheckedChanged
        switchComboBox()
    End Sub
    Private Sub optDepartment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDepartment.CheckedChanged
        switchComboBox()
    End Sub
    Private Sub comboSearch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboSearch.GotFocus
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub comboSearch_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboSearch.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtKeyword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.GotFocus
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub txtKeyword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.LostFocus
        Me.AcceptButton = Nothing
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Dispose()
    End Sub


    Private Sub txtKeyword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.TextChanged
        'Clear user feedback for no-result-found
        If txtKeyword.BackColor <> Color.White Then
            txtKeyword.BackColor = Color.White
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Get selection and send back to report
        Dim ID As String
        Try
            ID = GridResult.SelectedRows(0).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try
        DialogRepEmployee.SelectEmployee(ID)
        'Close
        Me.Dispose()
    End Sub
    Public Sub DoReportSearch()
        'Show proper buttons
        btnUpdateDetails.Visible = False
        btnDeleteEmployee.Visible = False
        btnOK.Visible = True
        'Show
        Me.ShowDialog()
    End Sub

    Private Sub GridResult_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridResult.CellDoubleClick
        'Double click can come from either opening new employee dialog or select employee in report module
        If GridResult.Rows.Count > 0 Then
            If btnOK.Visible And btnOK.Enabled Then
                'We are directly comingfrom report module. The concerned button is OK
                btnOK_Click(sender, e)
            Else
                'Come from inventory
                EditSelectedEmployee()
            End If
        End If
    End Sub
End Class
