Imports DevComponents.DotNetBar

''' <summary>
''' Totals each employee's GrandTotal into the charts table, then hands that table to FrmNewReport,
''' whose query orders it by ChartValue descending.
''' </summary>
Public Class DialogChartTopEmployees

    ''' <summary>
    ''' Caps how many rows the chart shows: the report query takes this many employees with the
    ''' highest totals.
    ''' </summary>
    Const chartMaxEmployees As Short = 10  'Display only top 10 employees

    Private Sub DialogChartTopEmployees_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing on every close means each opening of the dialog needs a new instance.
        Me.Dispose()
    End Sub

    Private Sub DialogChartTopEmployees_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ComboDepartment.Items.Clear()
        ' "All Departments" must stay at index 0 because btnGenerate_Click treats any
        ' SelectedIndex above 0 as a real department.
        ComboDepartment.Items.Add("All Departments")
        Call FillList_Departments(ComboDepartment, False)
        ComboDepartment.SelectedIndex = 0

    End Sub

    Private Sub optAllSales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAllSales.CheckedChanged

        If optAllSales.Checked = True Then

            ' The missing-date markers are hidden because dates are not checked in all-sales mode.
            PanelDateRange.Enabled = False
            MissingDateFrom.Visible = False
            MissingDateTo.Visible = False

        End If
    End Sub

    Private Sub optDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDateRange.CheckedChanged

        ' Only enables the panel; optAllSales_CheckedChanged disables it when the other option is
        ' picked.
        If optDateRange.Checked = True Then PanelDateRange.Enabled = True

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGenerate.Click

        Dim DepartmentWhere As String
        Dim EmployeeName, WhereDateRange As String
        Dim TotalSales As Double
        Dim EmployeeUserID As Single
        Dim i, n As Integer
        Dim dateValue As Date

        If optDateRange.Checked = True Then

            ' An empty date flashes its marker and stops before any table is cleared or queried.
            If InputDateFrom.IsEmpty = True Then
                MissingDateFrom.Flash()
                Exit Sub
            End If

            If InputDateTo.IsEmpty = True Then
                MissingDateTo.Flash()
                Exit Sub
            End If

            dateValue = InputDateFrom.Value
            ReportDateFrom = CStr(dateValue.Date)

            dateValue = InputDateTo.Value
            ReportDateTo = CStr(dateValue.Date)

            dateValue = InputDateFrom.Value
            ' The string values hold the shown dates, while the GetDateValue results are what the
            ' sales filter compares against InvDateFilter.
            ReportDateFromValue = GetDateValue(dateValue.Date)

            dateValue = InputDateTo.Value
            ReportDateToValue = GetDateValue(dateValue.Date)

        Else

            ' Only the text dates are cleared; the Value fields are read just when optDateRange is
            ' checked.
            ReportDateFrom = Nothing
            ReportDateTo = Nothing

        End If

        'Which department do we select employees
        DepartmentWhere = Nothing
        ' The department is looked up by its displayed name and added to the employee query.
        If ComboDepartment.SelectedIndex > 0 Then DepartmentWhere = " AND DepartmentID = " & getDepartmentID(ComboDepartment.Text)

        'Query database
        SQLQuery("SELECT * FROM employees WHERE UserID > 0" & DepartmentWhere, "employees")

        'Do we have a result?
        If RecordCount("employees") < 1 Then
            ' Leaving here keeps the previous charts rows, since they are only deleted further
            ' down.
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        'Date range filter
        WhereDateRange = Nothing
        ' Both bounds are inclusive, so sales on the start and end dates count.
        If optDateRange.Checked = True Then WhereDateRange = " AND InvDateFilter >= " & ReportDateFromValue & " AND InvDateFilter <= " & ReportDateToValue

        'Delete previous records
        ' The form stays disabled while rows are written; it is disposed right after, or enabled
        ' again when nothing was found.
        Me.Enabled = False
        ExecuteSQL("DELETE FROM charts")

        'Add records
        For i = 0 To RecordCount("employees") - 1

            TotalSales = 0
            EmployeeUserID = DS.Tables("employees").Rows(i).Item("UserID")
            EmployeeName = DS.Tables("employees").Rows(i).Item("FirstName").ToString & Space(1) & DS.Tables("employees").Rows(i).Item("LastName").ToString

            ' Sales go into DS2 so the employees table in DS stays intact while the loop reads it.
            SQLQuery2("SELECT * FROM sales WHERE UserID = " & EmployeeUserID & WhereDateRange, "sales")
            If RecordCount2("sales") > 0 Then

                For n = 0 To DS2.Tables("sales").Rows.Count - 1
                    ' For example, two sales of 120.5 and 79.5 give ChartValue 200.
                    TotalSales += DS2.Tables("sales").Rows(n).Item("GrandTotal")
                    Application.DoEvents()
                Next

                ' Single quotes in names are doubled for the SQL literal; employees without
                ' matching sales get no row.
                ExecuteSQL("INSERT INTO charts(Name,ChartValue) VALUES ('" & Replace(EmployeeName, "'", "''") & "'," & TotalSales.ToString(System.Globalization.CultureInfo.InvariantCulture) & ")")

            End If

            ' Keeps the UI responsive while one query runs per employee.
            Application.DoEvents()

        Next i

        'Query database
        SQLQuery("SELECT * FROM charts", "charts")

        'Do we have a result?
        If RecordCount("charts") < 1 Then
            Me.Enabled = True
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        'Show the report
        Me.Dispose()
        ' The dialog is disposed first, and the report's own query does the ordering and the cap.
        FrmNewReport.GenerateReport("TopEmployeesChart", "SELECT TOP " & chartMaxEmployees & " * FROM charts Order By ChartValue DESC", "charts")

    End Sub
End Class
