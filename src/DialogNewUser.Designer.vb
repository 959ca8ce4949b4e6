<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogNewUser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogNewUser))
        Me.txtConfirmPassword = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ReflectionImage2 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.optAdmin = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optFullAccess = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optUser = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LinkChangePermission = New System.Windows.Forms.LinkLabel()
        Me.LinkChangePassword = New System.Windows.Forms.LinkLabel()
        Me.MissingConfirmPassword = New QualeTix.MissingField()
        Me.MissingPassword = New QualeTix.MissingField()
        Me.MissingUsername = New QualeTix.MissingField()
        Me.chkDeactivate = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtConfirmPassword
        '
        Me.txtConfirmPassword.BackColor = System.Drawing.Color.White
        Me.txtConfirmPassword.Location = New System.Drawing.Point(106, 134)
        Me.txtConfirmPassword.Name = "txtConfirmPassword"
        Me.txtConfirmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfirmPassword.Size = New System.Drawing.Size(318, 20)
        Me.txtConfirmPassword.TabIndex = 2
        Me.txtConfirmPassword.UseSystemPasswordChar = True
        '
        'txtPassword
        '
        Me.txtPassword.BackColor = System.Drawing.Color.White
        Me.txtPassword.Location = New System.Drawing.Point(106, 94)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(318, 20)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(103, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "New Password :"
        '
        'txtUsername
        '
        Me.txtUsername.BackColor = System.Drawing.Color.White
        Me.txtUsername.Location = New System.Drawing.Point(106, 52)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(318, 20)
        Me.txtUsername.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(103, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Username :"
        '
        'ReflectionImage2
        '
        Me.ReflectionImage2.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage2.Image = CType(resources.GetObject("ReflectionImage2.Image"), System.Drawing.Image)
        Me.ReflectionImage2.Location = New System.Drawing.Point(12, 10)
        Me.ReflectionImage2.Name = "ReflectionImage2"
        Me.ReflectionImage2.Size = New System.Drawing.Size(66, 112)
        Me.ReflectionImage2.TabIndex = 13
        Me.ReflectionImage2.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSave, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(241, 290)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(94, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 28)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 28)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(103, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Confirm Password :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(103, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Account Details"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(103, 168)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Permission"
        '
        'optAdmin
        '
        Me.optAdmin.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optAdmin.Checked = True
        Me.optAdmin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optAdmin.CheckValue = "Y"
        Me.optAdmin.Location = New System.Drawing.Point(117, 189)
        Me.optAdmin.Name = "optAdmin"
        Me.optAdmin.Size = New System.Drawing.Size(243, 23)
        Me.optAdmin.TabIndex = 4
        Me.optAdmin.Text = "Administrator (Full Access && Manage Users)"
        '
        'optFullAccess
        '
        Me.optFullAccess.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optFullAccess.Location = New System.Drawing.Point(117, 218)
        Me.optFullAccess.Name = "optFullAccess"
        Me.optFullAccess.Size = New System.Drawing.Size(86, 23)
        Me.optFullAccess.TabIndex = 5
        Me.optFullAccess.Text = "Full Access"
        '
        'optUser
        '
        Me.optUser.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optUser.Location = New System.Drawing.Point(117, 247)
        Me.optUser.Name = "optUser"
        Me.optUser.Size = New System.Drawing.Size(123, 23)
        Me.optUser.TabIndex = 6
        Me.optUser.Text = "Specify permissions"
        '
        'LinkChangePermission
        '
        Me.LinkChangePermission.AutoSize = True
        Me.LinkChangePermission.Location = New System.Drawing.Point(246, 252)
        Me.LinkChangePermission.Name = "LinkChangePermission"
        Me.LinkChangePermission.Size = New System.Drawing.Size(102, 13)
        Me.LinkChangePermission.TabIndex = 7
        Me.LinkChangePermission.TabStop = True
        Me.LinkChangePermission.Text = "Change Permissions"
        Me.LinkChangePermission.Visible = False
        '
        'LinkChangePassword
        '
        Me.LinkChangePassword.AutoSize = True
        Me.LinkChangePassword.Location = New System.Drawing.Point(336, 161)
        Me.LinkChangePassword.Name = "LinkChangePassword"
        Me.LinkChangePassword.Size = New System.Drawing.Size(93, 13)
        Me.LinkChangePassword.TabIndex = 3
        Me.LinkChangePassword.TabStop = True
        Me.LinkChangePassword.Text = "Change Password"
        Me.LinkChangePassword.Visible = False
        '
        'MissingConfirmPassword
        '
        Me.MissingConfirmPassword.BackColor = System.Drawing.Color.Transparent
        Me.MissingConfirmPassword.Location = New System.Drawing.Point(407, 134)
        Me.MissingConfirmPassword.Name = "MissingConfirmPassword"
        Me.MissingConfirmPassword.Size = New System.Drawing.Size(17, 20)
        Me.MissingConfirmPassword.TabIndex = 19
        Me.MissingConfirmPassword.Visible = False
        '
        'MissingPassword
        '
        Me.MissingPassword.BackColor = System.Drawing.Color.Transparent
        Me.MissingPassword.Location = New System.Drawing.Point(407, 94)
        Me.MissingPassword.Name = "MissingPassword"
        Me.MissingPassword.Size = New System.Drawing.Size(17, 20)
        Me.MissingPassword.TabIndex = 18
        Me.MissingPassword.Visible = False
        '
        'MissingUsername
        '
        Me.MissingUsername.BackColor = System.Drawing.Color.Transparent
        Me.MissingUsername.Location = New System.Drawing.Point(407, 52)
        Me.MissingUsername.Name = "MissingUsername"
        Me.MissingUsername.Size = New System.Drawing.Size(17, 20)
        Me.MissingUsername.TabIndex = 17
        Me.MissingUsername.Visible = False
        '
        'chkDeactivate
        '
        Me.chkDeactivate.BackColor = System.Drawing.Color.White
        Me.chkDeactivate.CheckValue = "1"
        Me.chkDeactivate.CheckValueChecked = "0"
        Me.chkDeactivate.CheckValueUnchecked = "1"
        Me.chkDeactivate.Location = New System.Drawing.Point(12, 298)
        Me.chkDeactivate.Name = "chkDeactivate"
        Me.chkDeactivate.Size = New System.Drawing.Size(82, 23)
        Me.chkDeactivate.TabIndex = 21
        Me.chkDeactivate.Text = "Deactivate"
        '
        'DialogNewUser
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(436, 337)
        Me.Controls.Add(Me.chkDeactivate)
        Me.Controls.Add(Me.MissingConfirmPassword)
        Me.Controls.Add(Me.MissingPassword)
        Me.Controls.Add(Me.MissingUsername)
        Me.Controls.Add(Me.LinkChangePassword)
        Me.Controls.Add(Me.LinkChangePermission)
        Me.Controls.Add(Me.optUser)
        Me.Controls.Add(Me.optFullAccess)
        Me.Controls.Add(Me.optAdmin)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtConfirmPassword)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtUsername)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ReflectionImage2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogNewUser"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New User"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtConfirmPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ReflectionImage2 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents optAdmin As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optFullAccess As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optUser As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LinkChangePermission As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkChangePassword As System.Windows.Forms.LinkLabel
    Friend WithEvents MissingUsername As QualeTix.MissingField
    Friend WithEvents MissingPassword As QualeTix.MissingField
    Friend WithEvents MissingConfirmPassword As QualeTix.MissingField
    Friend WithEvents chkDeactivate As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
