Public Class DialogRepEmployee
    ''' <summary>
    ''' Report kind set by NewReport and read by btnGenerate_Click to pick a branch; it stays
    ''' EmployeeSales (0) unless NewReport is called with another value.
    ''' </summary>
    Private CReportType As RepType = 0

    'Event handlers
    Private Sub DialogEmployeeSales_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing always disposes the form, so one instance serves a single ShowDialog and a new
        ' DialogRepEmployee is needed for each report.
        Me.Dispose()
    End Sub

    Private Sub DialogEmployeeSales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list is filled when the form loads, so SelectEmployee can only match items after
        ' this has run.
        FillEmployees(ComboEmployee)
    End Sub

    ''' <summary>
    ''' objList is late bound and must expose Text and Items, as the ComboBox does; each item is a
    ''' Person holding the row id and "FirstName LastName", and the previous text is put back so a
    ''' reload keeps the shown selection when that name still exists.
    ''' </summary>
    Public Sub FillEmployees(ByRef objList As Object)
        'Fill specifies employees
        Dim prevText As String = objList.Text
        objList.Items.Clear()

        ' The rows land in the shared DS5 table "employees", which the activity branch later
        ' replaces with its users query.
        SQLQuery5("SELECT * FROM employees", "employees")
        Dim empCount As Integer = DS5.Tables("employees").Rows.Count

        If empCount > 0 Then 'Check for at least one employees
            Dim m_Employee As New Person
            Dim i As Integer = 0

            For i = 0 To empCount - 1
                m_Employee = New Person
                m_Employee.ID = DS5.Tables("employees").Rows(i).Item("id")
                m_Employee.Name = DS5.Tables("employees").Rows(i).Item("FirstName").ToString & Space(1) & DS5.Tables("employees").Rows(i).Item("LastName").ToString

                objList.Items.Add(m_Employee)
                ' Lets the window repaint and handle other events between rows while a long list
                ' loads.
                Application.DoEvents()
            Next

            ' On the first fill the text is empty, so nothing is selected afterwards.
            If prevText.Length > 0 Then
                objList.Text = prevText
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order: an employee is chosen, the inputs of the chosen date option are filled,
    ''' the employee row exists, and it has a user account; any failure exits with the dialog still
    ''' open, and only success disposes it and passes the report to FrmNewReport.
    ''' </summary>
    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        'Check for the employee, if needed
        If ComboEmployee.Text.Length < 1 Then
            ShowMsg("Please select employee.", , MessageBoxIcon.Exclamation)
            ComboEmployee.Focus()
            Exit Sub
        End If

        'Process date range
        If optSingleDate.Checked = True Then
            ' An empty date input flashes the marker beside it instead of showing a message.
            If InputSingleDate.IsEmpty = True Then
                MissingSingleDate.Flash()
                Exit Sub
            Else
                ' From and To are the same day, so the inclusive filter below matches that one day
                ' only: picking a date whose value is v gives ">= v AND <= v".
                ReportDateFrom = InputSingleDate.Value.Date
                ReportDateTo = InputSingleDate.Value.Date

                ' GetDateValue gives the value that the queries below place unquoted in
                ' comparisons with InvDateFilter or DateValue.
                ReportDateFromValue = GetDateValue(InputSingleDate.Value.Date)
                ReportDateToValue = GetDateValue(InputSingleDate.Value.Date)
            End If
        ElseIf optDateRange.Checked = True Then
            If InputDateFrom.IsEmpty = True Then
                MissingDateFrom.Flash()
                Exit Sub
            ElseIf InputDateTo.IsEmpty = True Then
                MissingDateTo.Flash()
                Exit Sub
            Else
                ReportDateFrom = InputDateFrom.Value.Date
                ReportDateTo = InputDateTo.Value.Date

                ReportDateFromValue = GetDateValue(InputDateFrom.Value.Date)
                ReportDateToValue = GetDateValue(InputDateTo.Value.Date)
            End If
        Else
            ' The Value fields keep whatever they held before, but they are read only when
            ' optAllTime is unchecked.
            ReportDateFrom = Nothing
            ReportDateTo = Nothing
        End If

        ' Reading the row again confirms the selected employee still exists and supplies its
        ' UserID.
        SQLQuery4("SELECT * FROM employees WHERE id = " & SelectedEmployee.ID, "employees")
        If RecordCount4("employees") < 1 Then
            ShowMsg("The selected employee is not existed.", , MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Sales and log rows are keyed by the user account, so an employee whose UserID is below 1
        ' has nothing to report.
        Dim empUserID As Single = RecordData4("UserID", "employees")
        If empUserID < 1 Then
            ShowMsg("The selected employee is not assigned with user account, please assign the employee with user account and then try again.", , MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Select Case CReportType
            Case RepType.EmployeeSales
                Dim extraSQL As String = Nothing
                If optAllTime.Checked = False Then
                    ' Both ends of the range are inclusive.
                    extraSQL = " AND InvDateFilter >= " & ReportDateFromValue & " AND InvDateFilter <= " & ReportDateToValue
                End If

                Dim reportSQL As String = "SELECT * FROM sales WHERE UserID = " & empUserID & extraSQL
                SQLQuery3(reportSQL, "sales")
                Dim allSalesCount As Single = RecordCount3("sales")

                If allSalesCount < 1 Then
                    ShowMsg(strNoResult, , MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' The table is emptied on every run so the report shows only this query's
                ' invoices. The form stays disabled while rows are written, since it is disposed
                ' right after.
                Me.Enabled = False
                ExecuteSQL("DELETE FROM report_invoices_profit")

                ' The shared totals restart at zero and are summed from the raw columns, while the
                ' inserted rows hold currency-formatted strings.
                ReportTotalSales = 0
                ReportTotalPurchase = 0
                ReportTotalProfit = 0

                Dim i As Double = 0
                Dim invNum As String
                Dim invDate As String
                Dim custName As String
                Dim totalPurchase As String
                Dim totalSales As String
                Dim totalProfit As String

                For i = 0 To allSalesCount - 1
                    invNum = DS3.Tables("sales").Rows(i).Item("InvNum")
                    invDate = DS3.Tables("sales").Rows(i).Item("InvDate")
                    custName = DS3.Tables("sales").Rows(i).Item("FirstName") & Space(1) & DS3.Tables("sales").Rows(i).Item("LastName")
                    totalPurchase = ConvertToCurrency(DS3.Tables("sales").Rows(i).Item("TotalPurchase"))
                    totalSales = ConvertToCurrency(DS3.Tables("sales").Rows(i).Item("GrandTotal"))
                    totalProfit = ConvertToCurrency(DS3.Tables("sales").Rows(i).Item("TotalProfit"))

                    ' Text fields have single quotes doubled to fit inside SQL literals; the
                    ' currency strings are inserted as they are.
                    ExecuteSQL("INSERT INTO report_invoices_profit(InvNum,InvDate,CustomerName,TotalPurchase,TotalSales,TotalProfit) VALUES ('" & Replace(invNum, "'", "''") & "','" & Replace(invDate, "'", "''") & "','" & Replace(custName, "'", "''") & "','" & totalPurchase & "','" & totalSales & "','" & totalProfit & "')")

                    ReportTotalSales += DS3.Tables("sales").Rows(i).Item("GrandTotal")
                    ReportTotalPurchase += DS3.Tables("sales").Rows(i).Item("TotalPurchase")
                    ReportTotalProfit += DS3.Tables("sales").Rows(i).Item("TotalProfit")

                    Application.DoEvents()
                Next
                ' The employee name and totals are set before GenerateReport is called.
                ReportEmployeeName = SelectedEmployee.Name
                ' From this point the dialog is disposed, so its controls must not be used in the
                ' rest of this branch.
                Me.Dispose()

                FrmNewReport.GenerateReport("EmployeeSales", "SELECT * FROM report_invoices_profit", "report_invoices_profit")
            Case RepType.EmployeeActivity
                ' The user row is needed later for its LastLogin value.
                SQLQuery5("SELECT * FROM users WHERE id = " & empUserID, "users")
                If RecordCount5("users") < 1 Then
                    ShowMsg("The assigned user account for this employee is not found.", , MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                Dim extraSQL As String = Nothing
                If optAllTime.Checked = False Then
                    extraSQL = " AND DateValue >= " & ReportDateFromValue & " AND DateValue <= " & ReportDateToValue
                End If

                ' Sorting by id descending puts the newest log entries first.
                Dim reportSQL As String = "SELECT * FROM log WHERE UserID = '" & empUserID & "'" & extraSQL & " Order By id DESC"
                SQLQuery3(reportSQL, "log")
                Dim logCount As Single = RecordCount3("log")

                If logCount < 1 Then
                    ShowMsg(strNoResult, , MessageBoxIcon.Information)
                    Exit Sub
                End If

                ReportEmployeeName = SelectedEmployee.Name
                ' Read from DS5, which now holds the users query rather than the employee list.
                ReportLastLogin = RecordData5("LastLogin", "users")
                Me.Dispose()

                ' GenerateReport receives the same filtered SQL that produced the count above.
                FrmNewReport.GenerateReport("EmployeeActivity", reportSQL, "log")
            Case RepType.EmployeeSoldItems

        End Select
    End Sub

    Private Sub btnCustomerSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomerSearch.Click
        Dim searchEmployee As New DialogFindEmployee
        searchEmployee.DoReportSearch()
    End Sub

    'Date selection
    Private Sub optDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDateRange.CheckedChanged
        ' The three options form one group; the newly checked one clears every date input through
        ' DisableAll and then enables only its own, and the uncheck event of the previous option
        ' is ignored by this If.
        If optDateRange.Checked = True Then
            DisableAll()
            Me.PanelDateRange.Enabled = True
        End If
    End Sub

    Private Sub optSingleDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSingleDate.CheckedChanged
        If optSingleDate.Checked = True Then
            DisableAll()
            Me.InputSingleDate.Enabled = True
        End If
    End Sub

    'Control functions
    Public Enum RepType
        ''' <summary>
        ''' The values are fixed; CReportType starts at 0, which is EmployeeSales.
        ''' </summary>
        EmployeeSales = 0
        EmployeeActivity = 1
        EmployeeSoldItems = 2
    End Enum

    ''' <summary>
    ''' Sets the labels and report kind, then shows the dialog modally; the call returns only after
    ''' the dialog closes.
    ''' </summary>
    Public Sub NewReport(ByVal ReportType As RepType)
        Select Case ReportType
            Case RepType.EmployeeSales
                Me.LblTitle.Text = "Employee Sales Report"
                Me.LblDescription.Text = "View invoices issued by employee"
            Case RepType.EmployeeActivity
                Me.LblTitle.Text = "Employee Activity"
                Me.LblDescription.Text = "Show employee activity"
            Case RepType.EmployeeSoldItems
                Me.LblTitle.Text = "Employee Sold Items"
                Me.LblDescription.Text = "Show items sold by employee"
        End Select

        CReportType = ReportType
        ' The window caption follows the title chosen above.
        Me.Text = Me.LblTitle.Text

        Me.ShowDialog()
    End Sub

    ''' <summary>
    ''' Also hides the missing markers, so a flash left from an earlier option does not stay on
    ''' screen.
    ''' </summary>
    Private Sub DisableAll()
        Me.InputSingleDate.Enabled = False

        Me.PanelDateRange.Enabled = False

        Me.MissingSingleDate.Visible = False
        Me.MissingDateFrom.Visible = False
        Me.MissingDateTo.Visible = False
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Disposes at once; btnCancel also carries DialogResult.Cancel from the designer.
        Me.Dispose()
    End Sub

    'Handle user selection
    Private Function SelectedEmployee() As Person
        Dim newEmployee As New Person
        ' The New Person is replaced by the selected item, so the result is Nothing when no item
        ' is selected.
        newEmployee = Me.ComboEmployee.SelectedItem
        Return newEmployee
    End Function

    ''' <summary>
    ''' Selects the first item whose ID equals empID and returns True; returns False for an empty
    ''' list or when nothing matches.
    ''' </summary>
    Public Function SelectEmployee(ByVal empID As Single) As Boolean
        If Me.ComboEmployee.Items.Count > 0 Then
            Dim listItem As Person
            Dim i As Integer

            For i = 0 To Me.ComboEmployee.Items.Count - 1
                listItem = New Person
                listItem = Me.ComboEmployee.Items(i)

                If listItem.ID = empID Then
                    Me.ComboEmployee.SelectedIndex = i
                    Return True
                End If
                Application.DoEvents()
            Next

            Return False
        Else
            Return False
        End If
    End Function

    Private Sub optAllTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAllTime.CheckedChanged
        ' All time needs no date input, so only the other inputs are disabled.
        If optAllTime.Checked = True Then
            DisableAll()
        End If
    End Sub
End Class
