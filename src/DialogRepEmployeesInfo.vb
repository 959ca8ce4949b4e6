''' <summary>
''' Employees Information report options: all employees or those of one department. Generate
''' checks that the query has rows, then closes itself and asks FrmNewReport for the report built
''' from ModDatabase.EmployeesQuery into the DS4 table "employees".
''' </summary>
Public Class DialogRepEmployeesInfo

    Private Sub DialogRepEmployeesInfo_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub DialogRepEmployeesInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 is the "all" placeholder added before the fill.
        ComboDepartment.Items.Clear()
        ComboDepartment.Items.Add("All Departments")
        FillList_Departments(ComboDepartment, False)
        ComboDepartment.SelectedIndex = 0
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Dim reportSQL As String = EmployeesQuery
        Dim departmentID As Long = -1
        If ComboDepartment.SelectedIndex > 0 Then
            departmentID = CLng(getDepartmentID(ComboDepartment.Text))
            reportSQL = EmployeesQuery & " WHERE employees.DepartmentID = ?"
        End If

        'Check for results, the dialog stays open when there are none
        SetDepartmentParameter(departmentID)
        SQLQuery4(reportSQL, "employees")
        Command.Parameters.Clear()
        If RecordCount4("employees") < 1 Then
            ShowMsg(strNoResult, , MessageBoxIcon.Information)
            Exit Sub
        End If

        Me.Dispose()

        ' FrmReport runs the same query again, so the department parameter is bound on the shared
        ' command for that run and removed when the report is closed.
        SetDepartmentParameter(departmentID)
        FrmNewReport.GenerateReport("EmployeesInfo", reportSQL, "employees")
        Command.Parameters.Clear()
    End Sub

    ''' <summary>
    ''' Binds the department id for the "?" of the filtered query; with no department chosen
    ''' (id -1) the command is left without parameters.
    ''' </summary>
    Private Sub SetDepartmentParameter(ByVal departmentID As Long)
        Command.Parameters.Clear()
        If departmentID <> -1 Then Command.Parameters.AddWithValue("?", departmentID)
    End Sub
End Class
