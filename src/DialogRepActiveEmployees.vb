Public Class DialogRepActiveEmployees

    ''' <summary>
    ''' Closing the dialog by any route disposes it, so each instance serves for one report only.
    ''' </summary>
    Private Sub DialogRepActiveEmployees_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The department list is cleared first so a repeated load does not duplicate entries. The
    ''' fixed "All Departments" entry goes in before the department names, which puts it at index 0
    ''' as the default choice.
    ''' </summary>
    Private Sub DialogRepActiveEmployees_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ComboDepartment.Items.Clear()
        Me.ComboDepartment.Items.Add("All Departments")
        FillList_Departments(Me.ComboDepartment, False)
        Me.ComboDepartment.SelectedIndex = 0
        FillList_ShowResults(Me.ComboShowResult)
    End Sub

    Private Sub ComboShowResult_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboShowResult.SelectedIndexChanged
        showResultDropDown(Me.ComboShowResult)
    End Sub

    ''' <summary>
    ''' Only the newly checked option acts. Switching back to all activity also hides any
    ''' missing-date markers left from an earlier attempt.
    ''' </summary>
    Private Sub optAllActivity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAllActivity.CheckedChanged
        If optAllActivity.Checked = True Then
            Me.PanelDateRange.Enabled = False
            Me.MissingDateFrom.Visible = False
            Me.MissingDateTo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The missing-date markers stay hidden here and are only shown when Generate finds an empty
    ''' date.
    ''' </summary>
    Private Sub optDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDateRange.CheckedChanged
        If optDateRange.Checked = True Then
            Me.PanelDateRange.Enabled = True
        End If
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Dim FirstName, LastName, City, State, ZIP, Phone, Email, ValueQuote As String
        Dim NumOfActivity As Single
        Dim UserID As Single
        Dim i As Integer
        Dim ActivityTable As String

        'Check date
        If optDateRange.Checked Then
            ' Validation stops at the first empty date. The end date is only checked once the
            ' start date is filled.
            If InputDateFrom.IsEmpty Then
                MissingDateFrom.Flash()
                Exit Sub
            End If
            If InputDateTo.IsEmpty Then
                MissingDateTo.Flash()
                Exit Sub
            End If

            'Check entered date 
            ReportDateFrom = InputDateFrom.Value.Date
            ReportDateTo = InputDateTo.Value.Date

            ReportDateFromValue = GetDateValue(InputDateFrom.Value.Date)
            ReportDateToValue = GetDateValue(InputDateTo.Value.Date)
        Else
            ' Only the Date fields are cleared; ReportDateFromValue and ReportDateToValue keep
            ' whatever an earlier range run stored.
            ReportDateFrom = Nothing
            ReportDateTo = Nothing
        End If

        ' Index 0 is "All Departments"; any other entry keeps that department's employees.
        If Me.ComboDepartment.SelectedIndex > 0 Then Command.Parameters.AddWithValue("?", getDepartmentID(Me.ComboDepartment.Text))
        SQLQuery("SELECT * FROM employees" & IIf(Me.ComboDepartment.SelectedIndex > 0, " WHERE DepartmentID = ?", ""), "employees")
        Command.Parameters.Clear()

        'Check if we have records
        If RecordCount("employees") < 1 Then
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        ' When no range is chosen this stays Nothing and adds nothing to the query, so every row
        ' for a user counts. Both bounds are inclusive, and the column differs by source:
        ' InvDateFilter for sales, DateValue for log.
        Dim DateFilter As String = Nothing

        If optDateRange.Checked Then
            If optIssuedInvoices.Checked Then
                DateFilter = " AND InvDateFilter >= " & GetDateValue(InputDateFrom.Value.Date) & " AND InvDateFilter <= " & GetDateValue(InputDateTo.Value.Date)
            Else
                DateFilter = " AND DateValue >= " & GetDateValue(InputDateFrom.Value.Date) & " AND DateValue <= " & GetDateValue(InputDateTo.Value.Date)
            End If
        End If

        ' The report table is emptied before the loop so it holds only this run's counts. The form
        ' stays disabled while rows are written; it is disposed right after, or enabled again when
        ' nothing was found.
        Me.Enabled = False
        ExecuteSQL("DELETE FROM report_active_employees")

        For i = 0 To RecordCount("employees") - 1
            UserID = DS.Tables("employees").Rows(i).Item("UserID")

            ' Employee rows whose UserID is below 1 never get a report row.
            If UserID < 1 Then
                GoTo NextRecord
            End If

            ' The log table's UserID is compared as quoted text and sales as a number. For UserID
            ' 7 this gives "WHERE UserID = '7'" for log and "WHERE UserID = 7" for sales.
            If optIssuedInvoices.Checked Then
                ActivityTable = "sales"
                ValueQuote = Nothing
            Else
                ActivityTable = "log"
                ValueQuote = "'"
            End If

            'Get No of sale by this user
            SQLQuery2("SELECT * FROM " & ActivityTable & " WHERE UserID = " & ValueQuote & UserID & ValueQuote & DateFilter, ActivityTable)

            ' The activity count is the number of matching rows. Employees with zero matches are
            ' left out of the report entirely.
            If RecordCount2(ActivityTable) > 0 Then

                NumOfActivity = RecordCount2(ActivityTable)

                FirstName = DS.Tables("employees").Rows(i).Item("FirstName").ToString
                LastName = DS.Tables("employees").Rows(i).Item("LastName").ToString
                City = DS.Tables("employees").Rows(i).Item("City").ToString
                State = DS.Tables("employees").Rows(i).Item("State").ToString
                ZIP = DS.Tables("employees").Rows(i).Item("ZIP").ToString
                Phone = DS.Tables("employees").Rows(i).Item("Phone").ToString
                Email = DS.Tables("employees").Rows(i).Item("Email").ToString

                'Insert record
                ExecuteSQL("INSERT INTO report_active_employees(NumOfActivity,FirstName,LastName,City,State,ZIP,Phone,Email) VALUES (" & NumOfActivity & ",'" & Replace(FirstName, "'", "''") & "','" & Replace(LastName, "'", "''") & "','" & Replace(City, "'", "''") & "','" & Replace(State, "'", "''") & "','" & Replace(ZIP, "'", "''") & "','" & Replace(Phone, "'", "''") & "','" & Replace(Email, "'", "''") & "')")

            End If

NextRecord:
            ' Pumping messages on every pass keeps the window responsive while the per-employee
            ' queries run.
            System.Windows.Forms.Application.DoEvents()
        Next

        ' The report table is re-read so that a run in which nobody had activity ends with the
        ' no-result message instead of an empty report.
        SQLQuery("SELECT * FROM report_active_employees", "report_active_employees")

        'Check if we have records
        If RecordCount("report_active_employees") < 1 Then
            Me.Enabled = True
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        ReportActivityOn = IIf(optIssuedInvoices.Checked = True, "Issued Invoices", "General Activities")

        ' The dialog is disposed before the report opens. The report's own query sorts by
        ' NumOfActivity descending, so the most active employee comes first, and a chosen Top N
        ' keeps the first N.
        Dim ActiveEmployeesQuery As String = "SELECT * FROM report_active_employees"
        If ComboShowResult.SelectedIndex > 0 Then ActiveEmployeesQuery = "SELECT TOP " & Val(Replace(ComboShowResult.Text, "Top ", Nothing)) & " * FROM report_active_employees"
        Me.Dispose()

        FrmNewReport.GenerateReport("MostActiveEmployees", ActiveEmployeesQuery & " Order By NumOfActivity DESC", "report_active_employees")
    End Sub
End Class
