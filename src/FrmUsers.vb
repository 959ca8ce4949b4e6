''' <summary>
''' Lists user accounts in a grid and sends add, edit, delete and permission actions to other
''' dialogs and helpers. UpdateTable binds the grid to DS.Tables("users") and switches the buttons
''' on or off by row count. The edit, delete and permission handlers each read the username in the
''' selected row's first cell and look up that account before acting. UpdatePermissionButton runs
''' again on each cell click, so the Permission button follows the selected row. A delete changes
''' the grid in place instead of reloading it.
''' </summary>
Public Class FrmUsers

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The form is disposed rather than hidden, so it is not kept for reuse.
        Me.Dispose()
    End Sub

    Private Sub FrmUsers_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub FrmUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid has no columns until it is bound, so UpdateTable must run before the headers
        ' and widths are set; columns 0 and 1 follow the SELECT order.
        UpdateTable()
        GridUsers.Columns(0).HeaderText = "Username"
        GridUsers.Columns(1).HeaderText = "Last Login"
        GridUsers.Columns(0).Width = 298
        GridUsers.Columns(1).Width = 150
    End Sub

    Public Sub UpdateTable()
        SQLQuery("SELECT Username, LastLogin FROM users", "users")
        GridUsers.DataSource = DS.Tables("users")
        ' With no rows, nothing can be selected, so all three row actions are switched off.
        If DS.Tables("users").Rows.Count > 0 Then
            btnEdit.Enabled = True
            btnDelete.Enabled = True
            UpdatePermissionButton()
        Else
            btnEdit.Enabled = False
            btnDelete.Enabled = False
            btnPermission.Enabled = False
        End If
    End Sub

    Private Sub bntNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntNew.Click
        DialogNewUser.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both the Edit button and a double-click on a cell lead to the same edit path.
    ''' </summary>
    Private Sub UpdateAccountDetails(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, GridUsers.CellDoubleClick
        EditUser()
    End Sub

    Private Sub EditUser()
        Dim strUsername As String
        Dim isAdminValue As String
        Dim fltUserID As Single
        ' With no selected row, SelectedRows(0) throws and the edit is dropped without a message;
        ' the same guard appears in the delete and permission handlers.
        Try
            strUsername = GridUsers.Rows(GridUsers.SelectedRows(0).Index).Cells(0).Value 'Gets the username on the row
        Catch ex As Exception
            Exit Sub
        End Try
        SQLQuery("SELECT * FROM users WHERE Username = '" & Replace(strUsername, "'", "''") & "'", "users")
        isAdminValue = RecordData("IsAdmin", "users")
        fltUserID = RecordData("id", "users")

        ' An admin account can be edited only by itself or when LoginUserID is 0. For example,
        ' with the admin row's id at 1, LoginUserID 5 is refused, while LoginUserID 1 or 0 may
        ' edit.
        If isAdminValue = 1 And (LoginUserID <> fltUserID And LoginUserID <> 0) Then
            ShowMsg(strAdminOnly, "Users Management", MessageBoxIcon.Warning, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        DialogNewUser.EditRecord(strUsername)

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim strUsername As String
        Dim fltUserID As Single

        Try
            strUsername = GridUsers.Rows(GridUsers.SelectedRows(0).Index).Cells(0).Value 'Gets the username on the row
        Catch ex As Exception
            Exit Sub
        End Try

        SQLQuery("SELECT * FROM users WHERE Username = '" & Replace(strUsername, "'", "''") & "'", "users")
        If RecordCount("users") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        ' An admin account can be deleted only when it is the last user. With the admin and two
        ' others, the count is 3 and the delete stops; with only the admin left, the count is 1
        ' and the delete goes ahead.
        If RecordData("IsAdmin", "users") = 1 Then
            SQLQuery2("SELECT * FROM users", "users")
            If RecordCount2("users") > 1 Then
                ' The logged-in admin, or LoginUserID 0, is told how to remove the account; anyone
                ' else is simply refused.
                If LoginUsername.Trim.ToLower = strUsername.Trim.ToLower Or LoginUserID = 0 Then
                    ShowMsg("This is the main administrator account." & vbNewLine & vbNewLine & "If you want to remove security, first delete all the other users then delete this account.", strUsersManagement, MessageBoxIcon.Warning, MessageBoxButtons.OK, "", False, Nothing, False)
                Else
                    ShowMsg("You can't delete the main administrator account.", strUsersManagement, MessageBoxIcon.Warning, MessageBoxButtons.OK, "", False, Nothing, False)
                End If
                Exit Sub
            End If

        End If

        ' Admins are exempt here, so an admin can delete their own account once it is the last
        ' user.
        If strUsername = LoginUsername And RecordData("IsAdmin", "users") <> 1 Then
            ShowMsg("You can't delete your own account.", "", MessageBoxIcon.Warning, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        Dim DialogueResult As DialogResult
        DialogueResult = ShowMsg("Are you sure you want to delete the user account?" & vbNewLine & "Username: " & strUsername, "Users Management", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing, False)
        If DialogueResult <> DialogResult.OK Then
            Exit Sub
        End If

        ' The row is read again after the confirmation so that the id comes from this username's
        ' record.
        SQLQuery("SELECT * FROM users WHERE Username = '" & Replace(strUsername, "'", "''") & "'", "users")

        fltUserID = RecordData("id", "users")

        ExecuteSQL("DELETE FROM users WHERE id = " & fltUserID)
        ' Employees linked to the deleted id have UserID set to 0, so none of them points at the
        ' removed account.
        ExecuteSQL("UPDATE employees SET UserID = 0 WHERE UserID = " & fltUserID)


        GridUsers.Rows.Remove(GridUsers.SelectedRows(0))


        If GridUsers.Rows.Count() > 0 Then
            ' The first row is selected so that the later actions and the permission check have a
            ' row to read.
            GridUsers.Rows(0).Selected = True
            btnEdit.Enabled = True
            btnDelete.Enabled = True
            UpdatePermissionButton()
        Else
            btnEdit.Enabled = False
            btnDelete.Enabled = False
            btnPermission.Enabled = False
            ' When no accounts remain, the main form's logout menu is switched off.
            MainForm.MenuLogout.Enabled = False
        End If
    End Sub

    Private Sub btnPermission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPermission.Click
        Dim strUsername As String
        Try
            strUsername = GridUsers.Rows(GridUsers.SelectedRows(0).Index).Cells(0).Value 'Gets the username on the row
        Catch ex As Exception
            Exit Sub
        End Try
        UpdateUserPermission(strUsername)
    End Sub

    Private Sub GridUsers_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridUsers.CellClick
        UpdatePermissionButton()
    End Sub
    Private Sub UpdatePermissionButton()
        Dim strUsername As String
        Try
            strUsername = GridUsers.Rows(GridUsers.SelectedRows(0).Index).Cells(0).Value 'Gets the username on the row
        Catch ex As Exception
            Exit Sub
        End Try

        SQLQuery4("SELECT * FROM users WHERE Username = '" & Replace(strUsername, "'", "''") & "'", "users")

        ' Admin rows never get the Permission button; if no record matches, the button keeps its
        ' previous state.
        If RecordCount4("users") > 0 Then
            If RecordData4("IsAdmin", "users") = 1 Then
                btnPermission.Enabled = False
            Else
                btnPermission.Enabled = True
            End If
        End If
    End Sub
End Class
