Imports System.Windows.Forms
Imports System.Drawing
Public Class DialogNewDepartment
    ''' <summary>
    ''' When set by the caller before saving, a successful save also refreshes the department list
    ''' in DialogOptions and the employee list in MainForm.
    ''' </summary>
    Public OptionsMode As Boolean
    ''' <summary>
    ''' Set only by EditRecord; while False, the Add button inserts a new row instead of updating
    ''' one.
    ''' </summary>
    Dim EditMode As Boolean
    Dim EditDepartmentID As String
    Dim EditDepartmentName As String

    Private Sub DialogNewDepartment_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim Name As String
        Name = Me.txtName.Text.Trim

        ' Trim runs first, so a name of only spaces is rejected too. Narrowing the box to 369
        ' makes it end at x=377 (8+369), which clears room for the MissingName marker at x=381.
        If Name.Length < 1 Then
            Me.txtName.BackColor = Color.WhiteSmoke
            Me.txtName.Width = 369
            Me.MissingName.Flash()
            Me.txtName.Focus()
            Exit Sub
        End If

        ' Excluding the record's current name lets an edit keep its own name without being
        ' reported as a duplicate. Single quotes are doubled so they stay inside the SQL literal.
        SQLQuery("SELECT * FROM departments WHERE name = '" & Replace(Name, "'", "''") & "' AND name <> '" & Replace(Me.EditDepartmentName, "'", "''") & "'", "departments")
        If RecordCount("departments") > 0 Then
            ShowMsg("Department name is already exists.", "Departments", MessageBoxIcon.Warning, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If
        If EditMode = False Then
            ExecuteSQL("INSERT INTO departments(name) VALUES ('" & Replace(Name, "'", "''") & "')")
        Else
            ExecuteSQL("UPDATE departments SET name = '" & Replace(Name, "'", "''") & "' WHERE id = " & Me.EditDepartmentID)
        End If
        If Me.OptionsMode Then
            DialogOptions.UpdateDepartments()
            MainForm.UpdateEmployees()
        End If
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' If no department has this name, an error is shown and the dialog never opens. Otherwise the
    ''' stored id and name are kept for btnAdd_Click, and the form is relabelled and shown modally.
    ''' </summary>
    Sub EditRecord(ByVal strDepartmentName As String)
        SQLQuery2("SELECT * FROM departments WHERE name = '" & Replace(strDepartmentName, "'", "''") & "'", "departments")
        If RecordCount2("departments") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
        Else
            Me.EditDepartmentID = RecordData2("id", "departments")
            Me.EditDepartmentName = RecordData2("name", "departments")
            Me.txtName.Text = Me.EditDepartmentName
            Me.Text = "Update Department"
            Me.LblTitle.Text = Me.Text
            Me.LblDescription.Text = "Update existed department"
            Me.btnAdd.Text = "Update"
            Me.EditMode = True
            Me.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Clears the grey highlight set by a failed Add as soon as the user types. The narrowed width
    ''' is not restored.
    ''' </summary>
    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        If Me.txtName.BackColor <> Color.White Then
            Me.txtName.BackColor = Color.White
        End If
    End Sub

End Class
