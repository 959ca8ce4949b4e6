''' <summary>
''' A dialog that adds a user account to the users table or edits an existing one. EditRecord loads
''' a row, fills the controls and sets EditMode before showing the dialog. When not editing, the
''' Load handler counts existing users to decide whether this is the first account, which is then
''' saved as the administrator. btnSave_Click validates the input, builds a permission string from
''' the selected option, inserts or updates the row and refreshes FrmUsers. TmpPermission is held
''' outside this form (save reads it through QualeTix). It is filled by EditRecord or
''' optUser_CheckedChanged, and FormClosing clears it together with EditMode and IsFirstAccount.
''' </summary>
Public Class DialogNewUser
    Public EditMode As Boolean = False
    Private EditUserID As Single
    Private EditUsername As String
    Private IsFirstAccount As Boolean

    Public Sub EditRecord(ByVal strUsername As String)
        ' Single quotes are doubled so a username containing an apostrophe is matched as literal
        ' text inside the SQL string.
        SQLQuery("SELECT * FROM users WHERE Username = '" & Replace(strUsername, "'", "''") & "'", "users")
        If RecordCount("users") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            ' When no row matches, the form is disposed and the dialog is never shown.
            Me.Dispose()
            Exit Sub
        End If

        EditUsername = strUsername.Trim
        EditUserID = RecordData("id", "users")

        txtUsername.Text = RecordData("Username", "users")

        ' The stored password cannot be displayed, so the field is filled with as many spaces as
        ' PWD_Length. For example, a length of 8 gives eight spaces. btnSave_Click checks for this
        ' all-space value to decide whether to rewrite the hash.
        txtPassword.Text = Space(Val(RecordData("PWD_Length", "users")))
        txtConfirmPassword.Text = txtPassword.Text
        chkDeactivate.CheckValue = RecordData("IsActive", "users")

        ' "01" selects admin and "02" selects full access. Any other value is a per-permission
        ' string that is kept in TmpPermission, so saving as a plain user writes it back
        ' unchanged.
        If RecordData("Permission", "users") = "01" Then
            optAdmin.Checked = True
        ElseIf RecordData("Permission", "users") = "02" Then
            optFullAccess.Checked = True
        Else
            TmpPermission = RecordData("Permission", "users")
            optUser.Checked = True
        End If

        ' An account flagged IsAdmin = 1 cannot be moved to a lower role or deactivated from this
        ' dialog.
        If RecordData("IsAdmin", "users") = 1 Then
            optFullAccess.Enabled = False
            optUser.Enabled = False
            chkDeactivate.Visible = False
        End If
        ' The password fields stay locked until LinkChangePassword clears and enables them.
        txtPassword.Enabled = False
        txtConfirmPassword.Enabled = False
        LinkChangePassword.Visible = True
        EditMode = True
        Me.Text = "Update User Account"
        ' EditMode must be set before ShowDialog because the Load handler reads it and skips the
        ' first-account check in edit mode.
        Me.ShowDialog()
    End Sub
    Private Sub DialogNewUser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' These resets make a later opening of the form start in add mode with no permission
        ' string left over.
        EditMode = False
        IsFirstAccount = False
        TmpPermission = vbNullString
        Me.Dispose()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.UseWaitCursor = True
        If Len(txtUsername.Text) < 1 Then
            ' The field is widened and shaded to mark it. Its TextChanged handler restores the
            ' white background once the user types.
            txtUsername.Width = 295
            txtUsername.BackColor = Color.WhiteSmoke
            txtUsername.Focus()
            MissingUsername.Flash()
            Me.UseWaitCursor = False
            Exit Sub
        End If
        ' The duplicate check runs when adding, or when an edit changed the name. Without this
        ' condition, an unchanged name would find its own row.
        If EditMode = False Or (Len(EditUsername) > 0 And txtUsername.Text.Trim <> EditUsername) Then
            If IsExists(txtUsername.Text.Trim, "Username", "users") = True Then
                ShowMsg("Username is already exists", strUsersManagement, MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
                Me.UseWaitCursor = False
                Exit Sub
            End If
        End If
        If Len(txtPassword.Text) < 1 Then
            txtPassword.Width = 295
            txtPassword.BackColor = Color.WhiteSmoke
            txtPassword.Focus()
            MissingPassword.Flash()
            Me.UseWaitCursor = False
            Exit Sub
        End If

        If Len(txtConfirmPassword.Text) < 1 Then
            txtConfirmPassword.Width = 295
            txtConfirmPassword.BackColor = Color.WhiteSmoke
            txtConfirmPassword.Focus()
            MissingConfirmPassword.Flash()
            Me.UseWaitCursor = False
            Exit Sub
        End If

        If txtPassword.Text <> txtConfirmPassword.Text Then
            Me.UseWaitCursor = False
            ShowMsg("Password is not confirmed.", strUsersManagement, MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        ' The comparison is done in lower case, so any capitalisation of this name is rejected.
        If txtUsername.Text.Trim.ToLower = "administrator" Then
            ShowMsg("Username '" & txtUsername.Text.Trim & "' can't be used to create user account.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
            MissingUsername.Flash()
            txtUsername.Focus()
            Me.UseWaitCursor = False
            Exit Sub
        End If

        Dim Permission As String = vbNullString

        If optAdmin.Checked = True Then
            Permission = "01"
        ElseIf optFullAccess.Checked = True Then
            Permission = "02"
        ElseIf optUser.Checked = True Then
            Permission = QualeTix.TmpPermission
        End If

        Dim IsAdmin As Int16

        ' Only the account created while the table was empty gets IsAdmin = 1. The UPDATE below
        ' never writes IsAdmin, so edits keep the stored flag.
        If IsFirstAccount = True Then
            IsAdmin = 1
        Else : IsAdmin = 0
        End If

        Dim PasswordHash As String = MD5(txtPassword.Text)

        If EditMode = False Then ' Add new user
            ' A new account starts with LastLogin set to the text "N/A" and PWD_Date set to
            ' today's date.
            ExecuteSQL("INSERT INTO users(Username,PWD_Hash,Permission,PWD_Length,PWD_Date,LastLogin,IsAdmin,IsActive) " & _
                       "VALUES ('" & Replace(txtUsername.Text.Trim, "'", "''") & "','" & PasswordHash & "','" & Permission & "','" & txtPassword.TextLength & "','" & Now.Date & "','" & "N/A" & "'," & IsAdmin & "," & chkDeactivate.CheckValue & ")")
            AddLogEvent("User account was created (Username: " & txtUsername.Text.Trim & ")", LogIcon.Information)
        Else 'Update user account
            Dim PasswordAssignments As String = ""
            ' Untouched password fields still hold the padding spaces from EditRecord. The hash
            ' and length are therefore only rewritten when the text differs, for example after
            ' LinkChangePassword and typing a new password.
            If txtPassword.Text <> Space(txtPassword.TextLength) Then
                PasswordAssignments = ", PWD_Hash = '" & PasswordHash & "', PWD_Length = '" & txtPassword.TextLength & "' "
            End If
            ExecuteSQL("UPDATE users SET Username = '" & Replace(txtUsername.Text.Trim, "'", "''") & "', Permission = '" & Permission & "'" & _
                ", IsActive = " & chkDeactivate.CheckValue & " " & PasswordAssignments & "WHERE id = " & EditUserID)
            AddLogEvent("User account was updated (Username: " & txtUsername.Text.Trim & ")", LogIcon.Information)
        End If

        FrmUsers.UpdateTable()
        Me.UseWaitCursor = False
        If EditMode = False Then
            ShowMsg("User account has been added successfully.", strUsersManagement, MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
        Else
            ' If the edited account is the logged-in one, the session name is updated and
            ' MainForm.Login is called again so a rename takes effect.
            If LoginUserID = EditUserID Then
                LoginUsername = txtUsername.Text.Trim
                MainForm.Login()
            End If
            ShowMsg("User account has been updated successfully.", strUsersManagement, MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
        End If
        Me.Dispose()

    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub optUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUser.CheckedChanged
        If optUser.Checked = True Then
            LinkChangePermission.Visible = True
            ' This fills TmpPermission only when it is empty, so a string loaded by EditRecord is
            ' kept. Otherwise it builds one "1" per permission; for example, a permissionsCount of
            ' 5 gives "11111".
            If Len(TmpPermission) < 1 Then
                For i As Int16 = 0 To permissionsCount - 1
                    TmpPermission = TmpPermission & "1"
                    Application.DoEvents()
                Next
            End If
        End If
    End Sub

    Private Sub optAdmin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAdmin.CheckedChanged
        LinkChangePermission.Visible = False
    End Sub

    Private Sub optFullAccess_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFullAccess.CheckedChanged
        LinkChangePermission.Visible = False
    End Sub

    Private Sub LinkChangePermission_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkChangePermission.LinkClicked
        DialogUserPermission.StartVariableUpdate(txtUsername.Text.Trim)
    End Sub

    Private Sub DialogNewUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If EditMode = False Then
            ' An empty users table means the new account is the first one. The full-access and
            ' user options are then disabled and the deactivate box is hidden.
            SQLQuery("SELECT * FROM users", "users")
            If RecordCount("users") > 0 Then
                optFullAccess.Enabled = True
                optUser.Enabled = True
                IsFirstAccount = False
            Else
                optFullAccess.Enabled = False
                optUser.Enabled = False
                IsFirstAccount = True
                Me.Text = "Create Administrator Account"
            End If

            If IsFirstAccount = True Then
                chkDeactivate.Visible = False
            End If
        End If
    End Sub

    Private Sub LinkChangePassword_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkChangePassword.LinkClicked
        ' Clearing removes the padding spaces, so saving then requires a new password and a
        ' matching confirmation.
        txtPassword.Clear()
        txtConfirmPassword.Clear()
        txtPassword.Enabled = True
        txtConfirmPassword.Enabled = True
        LinkChangePassword.Visible = False
        txtPassword.Focus()

    End Sub

    Private Sub txtUsername_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUsername.TextChanged
        ' The shading set by btnSave_Click is cleared as soon as the text changes.
        If txtUsername.BackColor <> Color.White Then
            txtUsername.BackColor = Color.White
        End If
    End Sub
    Private Sub txtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged
        If txtPassword.BackColor <> Color.White Then
            txtPassword.BackColor = Color.White
        End If
    End Sub

    Private Sub txtConfirmPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtConfirmPassword.TextChanged
        If txtConfirmPassword.BackColor <> Color.White Then
            txtConfirmPassword.BackColor = Color.White
        End If
    End Sub
End Class
