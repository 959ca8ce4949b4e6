''' <summary>
''' Runs as an add dialog by default; EditRecord loads one employee row into the controls, switches
''' to edit mode and shows the form modally. The department and user lists are refilled whenever the
''' form is activated after being deactivated, so records created through the two New buttons appear
''' on return. btnSave_Click checks the names, may warn when no account is chosen, and refuses an
''' account held by another employee. It then inserts or updates the row, passing the picture bytes
''' as a parameter on the shared Command, refreshes the main form and disposes the dialog.
''' </summary>
Public Class DialogNewEmployee
    
    Dim EditMode As Boolean
    Dim isPictureChanged As Boolean
    Dim isPictureAttached As Boolean
    ''' <summary>
    ''' Starts True so the first activation fills both lists.
    ''' </summary>
    Dim isDeactivated As Boolean = True
    Dim EditEmployeeID As Single
    ''' <summary>
    ''' The account the edited employee already holds, excluded from the duplicate-account check on
    ''' save; stays 0 in add mode.
    ''' </summary>
    Dim EditEmpUserID As Single

    ''' <summary>
    ''' Raw bytes of the last chosen image file, bound as the PersonalPicture parameter; the
    ''' displayed image is made from the same bytes.
    ''' </summary>
    Dim loadedPictureBytes() As Byte

    ''' <summary>
    ''' Doubles single quotes so the text can sit inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return value.Replace("'", "''")
    End Function

    Private Sub DialogNewEmployee_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If isDeactivated = True Then
            FillList_Departments(comboDepartment, True)

            FillList_Users(comboUsers)

            isDeactivated = False
        End If
    End Sub

    ''' <summary>
    ''' Opening DialogNewDepartment or DialogNewUser deactivates this form, so the next activation
    ''' reloads the lists.
    ''' </summary>
    Private Sub DialogNewEmployee_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        isDeactivated = True
    End Sub

    Private Sub DialogNewEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnNewUser.Enabled = LoginIsAdmin
    End Sub

    ''' <summary>
    ''' Every close path, Cancel included, disposes the form.
    ''' </summary>
    Private Sub DialogNewEmployee_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Public Sub EditRecord(ByVal empID As Single)
        ' Numeric ids are concatenated directly into the query text.
        SQLQuery("SELECT * FROM employees WHERE id = " & empID, "employees")

        ' With no matching row the dialog is disposed without ever being shown.
        If Not (RecordCount("employees") >= 1) Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            Dispose()
            Exit Sub
        End If
        ' The lists must be filled before the combo Text is set, because a DropDownList combo can
        ' only select text that matches an existing item.
        FillList_Departments(comboDepartment, True)

        FillList_Users(comboUsers)

        Dim empName As String = RecordData("FirstName", "employees") & Space(1) & RecordData("LastName", "employees")

        txtFirstName.Text = RecordData("FirstName", "employees")
        txtLastName.Text = RecordData("LastName", "employees")
        comboDepartment.Text = getDepartmentName(RecordData("DepartmentID", "employees"))
        comboUsers.Text = UserIDToUsername(RecordData("UserID", "employees"))
        txtAddress1.Text = RecordData("Address1", "employees")
        txtAddress2.Text = RecordData("Address2", "employees")
        txtCity.Text = RecordData("City", "employees")
        txtState.Text = RecordData("State", "employees")
        txtZIP.Text = RecordData("ZIP", "employees")
        txtPhone.Text = RecordData("Phone", "employees")
        txtFax.Text = RecordData("Fax", "employees")
        txtEmail.Text = RecordData("Email", "employees")
        txtNotes.Text = RecordData("Notes", "employees")
        ' Kept for the duplicate-account query in btnSave_Click.
        EditEmpUserID = RecordData("UserID", "employees")

        Dim recordObj As Object = RecordDataObj("PersonalPicture", "employees")

        ' A null column becomes an empty string here, while a byte array gives a non-empty type
        ' name, so only a stored picture is decoded.
        If recordObj.ToString.Length > 0 Then
            Dim buffer() As Byte = CType(recordObj, Byte())
            Dim ms As New IO.MemoryStream(buffer)
            picEmpPicture.BackgroundImage = Image.FromStream(ms)
            lnkDeletePicture.Enabled = True
            isPictureAttached = True
        Else
            lnkDeletePicture.Enabled = False
            isPictureAttached = False
        End If

        Me.Text = "Update Employee Details"
        LblTitle.Text = Me.Text
        LblDescription.Text = "Employee: " & empName

        btnSave.Text = "Update"

        EditEmployeeID = empID

        EditMode = True
        ShowDialog()
    End Sub

    Private Sub lnkDeletePicture_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDeletePicture.LinkClicked
        Dim userAnswer As DialogResult = MsgBox("Are you sure?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Employee Picture")

        If userAnswer = Windows.Forms.DialogResult.Yes Then
            ' isPictureChanged makes an edit save write the empty picture parameter over the
            ' stored one.
            picEmpPicture.BackgroundImage = Nothing
            lnkDeletePicture.Enabled = False
            isPictureAttached = False
            isPictureChanged = True
        End If
    End Sub

    Private Sub lnkChangePicture_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkChangePicture.LinkClicked
        Try
            Dim Picture As New OpenFileDialog
            Picture.Title = "Picture"
            Picture.Filter = "Image|*.jpg;*.jpeg;*.bmp;*.gif;*.png|JPEG (*.JPG;*.JPEG)|*.jpg;*.jpeg|BMP (*.BMP)|*.bmp|GIF (*.gif)|*.gif|PNG (*.png)|*.png"
            Picture.ShowDialog()

            ' FileName stays empty when the file dialog is cancelled, so nothing changes.
            If Picture.FileName.Length > 0 Then
                Dim newBytes() As Byte = LoadFileBytes(Picture.FileName)

                Dim oldImage As Image = picEmpPicture.BackgroundImage
                picEmpPicture.BackgroundImage = Image.FromStream(New IO.MemoryStream(newBytes))
                loadedPictureBytes = newBytes
                If oldImage IsNot Nothing Then oldImage.Dispose()
                lnkDeletePicture.Enabled = True
                isPictureAttached = True
                isPictureChanged = True
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtFirstName.Text.Trim.Length < 1 Then
            ' Shrinking the box from 245 to 222 ends it at x 326, clearing room for the
            ' MissingField marker placed at x 332.
            txtFirstName.Width = 222
            txtFirstName.Focus()
            MissingFirstName.Flash()
            Exit Sub
        End If

        If txtLastName.Text.Trim.Length < 1 Then
            txtLastName.Width = 222
            txtLastName.Focus()
            MissingLastName.Flash()
            Exit Sub
        End If

        ' The warning appears only when no account is chosen and the registry value accountWarning
        ' is 1, which is also the default when the value is absent.
        If comboUsers.Text.Length < 1 AndAlso GetRegVar("accountWarning", 1) = 1 Then
            Dim userAnswer As DialogResult = ShowMsg("You must specify user account to be able to generate reports for this employee later." & vbCrLf _
                   & vbCrLf & "Are you sure you want to continue?", "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing, True)

            ' Storing 0 stops the warning from appearing on later saves.
            If NeverShowMsg Then SetRegVar("accountWarning", 0)

            If userAnswer = Windows.Forms.DialogResult.Cancel Then
                comboUsers.Focus()
                Exit Sub
            End If
        End If

        Dim selectedEmpUserID As Single = UsernameToID(comboUsers.Text)

        ' Excluding the editor's own account lets an unchanged account pass, e.g. keeping UserID 5
        ' gives "UserID = 5 AND UserID <> 5", which matches no row.
        SQLQuery5("SELECT * FROM employees WHERE UserID = " & selectedEmpUserID & " AND UserID <> " & EditEmpUserID, "employees")

        If comboUsers.Text.Length > 0 AndAlso Not RecordCount5("employees") <= 0 Then
            Dim AssignedEmployeeName As String = RecordData5("FirstName", "employees") & Space(1) & RecordData5("LastName", "employees")

            ShowMsg("The selected user account is currently assigned to the employee '" & AssignedEmployeeName & "'.", "Employees", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)

            Exit Sub
        End If

        ' The single PersonalPicture parameter binds positionally to the one ? placeholder in
        ' whichever statement uses it.
        Command.Parameters.Clear()

        If isPictureAttached = True Then
            Command.Parameters.AddWithValue("PersonalPicture", loadedPictureBytes)
        Else
            ' Access receives DBNull.Value for an absent picture; other database types receive
            ' Nothing.
            If dbType = DatabaseProvider.MS_ACCESS Then
                Command.Parameters.AddWithValue("PersonalPicture", DBNull.Value)
            Else
                Command.Parameters.AddWithValue("PersonalPicture", Nothing)
            End If
        End If

        Dim empName As String = txtFirstName.Text & Space(1) & txtLastName.Text

        If EditMode = False Then 'Add record(s)

            ' The PersonalPicture column and its ? are appended only when a picture is attached;
            ' only the two names are trimmed.
            ExecuteSQL("INSERT INTO employees(FirstName,LastName,DepartmentID,UserID,Address1,Address2,City,State,ZIP,Phone,Fax,Email,Notes" _
                       & IIf(isPictureAttached = True, ",PersonalPicture", "") & ") VALUES (" _
                       & "'" & SqlText(txtFirstName.Text.Trim) & "','" & SqlText(txtLastName.Text.Trim) & "'," & getDepartmentID(comboDepartment.Text) & "," _
                       & UsernameToID(comboUsers.Text) & ",'" _
                       & SqlText(txtAddress1.Text) & "','" & SqlText(txtAddress2.Text) & "'," & "'" & SqlText(txtCity.Text) & "','" & SqlText(txtState.Text) & "','" & _
                       SqlText(txtZIP.Text) & "','" & SqlText(txtPhone.Text) & "','" & SqlText(txtFax.Text) & "','" & SqlText(txtEmail.Text) & "','" & SqlText(txtNotes.Text) & "'" & IIf(isPictureAttached = True, ",?", Nothing) & ")")

            AddLogEvent("The employee (" & empName & ") was added.", LogIcon.Information)
        Else 'Edit record
            ' The picture is left out of this statement, so an unchanged picture is never
            ' rewritten.
            ExecuteSQL("UPDATE employees SET FirstName = '" & SqlText(txtFirstName.Text.Trim) & "', LastName = '" & SqlText(txtLastName.Text.Trim) & "', DepartmentID = " _
                       & getDepartmentID(comboDepartment.Text) & ", UserID = " & selectedEmpUserID & ", Address1 = '" & SqlText(txtAddress1.Text) & "', Address2 = '" & SqlText(txtAddress2.Text) & _
                       "', City = '" & SqlText(txtCity.Text) & "', State = '" & SqlText(txtState.Text) & "', ZIP = '" & SqlText(txtZIP.Text) & "', Phone = '" & SqlText(txtPhone.Text) & "', Fax = '" & _
                       SqlText(txtFax.Text) & "', Email = '" & SqlText(txtEmail.Text) & "', Notes = '" & SqlText(txtNotes.Text) & "' WHERE id = " & EditEmployeeID)

            AddLogEvent("The employee (" & empName & ") information was updated.", LogIcon.Information)
            If isPictureChanged = True Then
                ' Runs after a delete as well, writing the empty parameter value set above.
                ExecuteSQL("UPDATE employees SET PersonalPicture = ? WHERE id = " & EditEmployeeID)
                AddLogEvent("The employee (" & empName & ") personal picture was updated.", LogIcon.Information)

            End If
        End If

        ' Refreshes the main employee list before the confirmation message and disposal.
        MainForm.UpdateEmployees()

        If EditMode = False Then
            MessageBox.Show("Employee has been added successfully.", "Employees", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Employee information has been updated successfully.", "Employees", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Dispose()
    End Sub

    Private Sub btnNewDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewDepartment.Click
        ' Once this modal dialog closes, the Activated handler reloads the department list.
        DialogNewDepartment.ShowDialog()
    End Sub

    Private Sub btnNewUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewUser.Click
        DialogNewUser.ShowDialog()
    End Sub
End Class
