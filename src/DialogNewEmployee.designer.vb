<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogNewEmployee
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogNewEmployee))
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.lnkChangePicture = New System.Windows.Forms.LinkLabel()
        Me.lnkDeletePicture = New System.Windows.Forms.LinkLabel()
        Me.txtNotes = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.txtFax = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.txtPhone = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.txtZIP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.txtCity = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txtAddress1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtLastName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtFirstName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.txtAddress2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.comboDepartment = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnNewDepartment = New DevComponents.DotNetBar.ButtonX()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.picEmpPicture = New System.Windows.Forms.PictureBox()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblDescription = New DevComponents.DotNetBar.LabelX()
        Me.LblTitle = New DevComponents.DotNetBar.LabelX()
        Me.txtEmail = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtState = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.btnNewUser = New DevComponents.DotNetBar.ButtonX()
        Me.comboUsers = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.MissingLastName = New QualeTix.MissingField()
        Me.MissingFirstName = New QualeTix.MissingField()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.picEmpPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX1.Location = New System.Drawing.Point(360, 77)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(133, 23)
        Me.LabelX1.TabIndex = 183
        Me.LabelX1.Text = "Picture :"
        '
        'lnkChangePicture
        '
        Me.lnkChangePicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkChangePicture.AutoSize = True
        Me.lnkChangePicture.Location = New System.Drawing.Point(360, 255)
        Me.lnkChangePicture.Name = "lnkChangePicture"
        Me.lnkChangePicture.Size = New System.Drawing.Size(80, 13)
        Me.lnkChangePicture.TabIndex = 12
        Me.lnkChangePicture.TabStop = True
        Me.lnkChangePicture.Text = "Change picture"
        '
        'lnkDeletePicture
        '
        Me.lnkDeletePicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkDeletePicture.AutoSize = True
        Me.lnkDeletePicture.Enabled = False
        Me.lnkDeletePicture.Location = New System.Drawing.Point(455, 255)
        Me.lnkDeletePicture.Name = "lnkDeletePicture"
        Me.lnkDeletePicture.Size = New System.Drawing.Size(38, 13)
        Me.lnkDeletePicture.TabIndex = 13
        Me.lnkDeletePicture.TabStop = True
        Me.lnkDeletePicture.Text = "Delete"
        '
        'txtNotes
        '
        Me.txtNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtNotes.Border.Class = "TextBoxBorder"
        Me.txtNotes.Location = New System.Drawing.Point(12, 420)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(481, 58)
        Me.txtNotes.TabIndex = 14
        '
        'LabelX21
        '
        Me.LabelX21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX21.AutoSize = True
        Me.LabelX21.Location = New System.Drawing.Point(10, 402)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(41, 17)
        Me.LabelX21.TabIndex = 213
        Me.LabelX21.Text = "Notes :"
        '
        'txtFax
        '
        '
        '
        '
        Me.txtFax.Border.Class = "TextBoxBorder"
        Me.txtFax.Location = New System.Drawing.Point(104, 340)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(245, 20)
        Me.txtFax.TabIndex = 10
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        Me.LabelX12.Location = New System.Drawing.Point(68, 343)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(30, 17)
        Me.LabelX12.TabIndex = 211
        Me.LabelX12.Text = "Fax :"
        '
        'txtPhone
        '
        '
        '
        '
        Me.txtPhone.Border.Class = "TextBoxBorder"
        Me.txtPhone.Location = New System.Drawing.Point(104, 314)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(245, 20)
        Me.txtPhone.TabIndex = 9
        '
        'LabelX10
        '
        Me.LabelX10.AutoSize = True
        Me.LabelX10.Location = New System.Drawing.Point(55, 317)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(43, 17)
        Me.LabelX10.TabIndex = 209
        Me.LabelX10.Text = "Phone :"
        '
        'txtZIP
        '
        '
        '
        '
        Me.txtZIP.Border.Class = "TextBoxBorder"
        Me.txtZIP.Location = New System.Drawing.Point(104, 288)
        Me.txtZIP.Name = "txtZIP"
        Me.txtZIP.Size = New System.Drawing.Size(245, 20)
        Me.txtZIP.TabIndex = 8
        '
        'LabelX9
        '
        Me.LabelX9.AutoSize = True
        Me.LabelX9.Location = New System.Drawing.Point(7, 291)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(91, 17)
        Me.LabelX9.TabIndex = 208
        Me.LabelX9.Text = "ZIP/Postal Code :"
        '
        'txtCity
        '
        '
        '
        '
        Me.txtCity.Border.Class = "TextBoxBorder"
        Me.txtCity.Location = New System.Drawing.Point(104, 236)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(245, 20)
        Me.txtCity.TabIndex = 6
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        Me.LabelX6.Location = New System.Drawing.Point(66, 239)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(32, 17)
        Me.LabelX6.TabIndex = 205
        Me.LabelX6.Text = "City :"
        '
        'txtAddress1
        '
        '
        '
        '
        Me.txtAddress1.Border.Class = "TextBoxBorder"
        Me.txtAddress1.Location = New System.Drawing.Point(104, 184)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(245, 20)
        Me.txtAddress1.TabIndex = 4
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.Location = New System.Drawing.Point(37, 187)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(61, 17)
        Me.LabelX4.TabIndex = 203
        Me.LabelX4.Text = "Address 1 :"
        '
        'txtLastName
        '
        '
        '
        '
        Me.txtLastName.Border.Class = "TextBoxBorder"
        Me.txtLastName.Location = New System.Drawing.Point(104, 106)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(245, 20)
        Me.txtLastName.TabIndex = 1
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.Location = New System.Drawing.Point(33, 109)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(64, 17)
        Me.LabelX3.TabIndex = 202
        Me.LabelX3.Text = "Last name :"
        '
        'txtFirstName
        '
        '
        '
        '
        Me.txtFirstName.Border.Class = "TextBoxBorder"
        Me.txtFirstName.Location = New System.Drawing.Point(104, 79)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(245, 20)
        Me.txtFirstName.TabIndex = 0
        '
        'LabelX14
        '
        Me.LabelX14.AutoSize = True
        Me.LabelX14.Location = New System.Drawing.Point(32, 83)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(64, 17)
        Me.LabelX14.TabIndex = 200
        Me.LabelX14.Text = "First name :"
        '
        'txtAddress2
        '
        '
        '
        '
        Me.txtAddress2.Border.Class = "TextBoxBorder"
        Me.txtAddress2.Location = New System.Drawing.Point(104, 210)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(245, 20)
        Me.txtAddress2.TabIndex = 5
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.Location = New System.Drawing.Point(37, 213)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(61, 17)
        Me.LabelX2.TabIndex = 215
        Me.LabelX2.Text = "Address 2 :"
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.Location = New System.Drawing.Point(27, 135)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(71, 17)
        Me.LabelX5.TabIndex = 217
        Me.LabelX5.Text = "Department :"
        '
        'comboDepartment
        '
        Me.comboDepartment.DisplayMember = "Text"
        Me.comboDepartment.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.comboDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboDepartment.FormattingEnabled = True
        Me.comboDepartment.ItemHeight = 14
        Me.comboDepartment.Location = New System.Drawing.Point(104, 132)
        Me.comboDepartment.Name = "comboDepartment"
        Me.comboDepartment.Size = New System.Drawing.Size(206, 20)
        Me.comboDepartment.TabIndex = 2
        '
        'btnNewDepartment
        '
        Me.btnNewDepartment.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNewDepartment.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnNewDepartment.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewDepartment.Location = New System.Drawing.Point(316, 132)
        Me.btnNewDepartment.Name = "btnNewDepartment"
        Me.btnNewDepartment.Size = New System.Drawing.Size(33, 20)
        Me.btnNewDepartment.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnNewDepartment.TabIndex = 3
        Me.btnNewDepartment.Text = "New"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSave, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(314, 491)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel1.TabIndex = 220
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(94, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 28)
        Me.btnCancel.TabIndex = 1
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
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'picEmpPicture
        '
        Me.picEmpPicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picEmpPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picEmpPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picEmpPicture.Location = New System.Drawing.Point(363, 102)
        Me.picEmpPicture.Name = "picEmpPicture"
        Me.picEmpPicture.Size = New System.Drawing.Size(130, 148)
        Me.picEmpPicture.TabIndex = 182
        Me.picEmpPicture.TabStop = False
        '
        'PanelTop
        '
        Me.PanelTop.BackgroundImage = CType(resources.GetObject("PanelTop.BackgroundImage"), System.Drawing.Image)
        Me.PanelTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTop.Controls.Add(Me.PictureBox1)
        Me.PanelTop.Controls.Add(Me.LblDescription)
        Me.PanelTop.Controls.Add(Me.LblTitle)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(504, 70)
        Me.PanelTop.TabIndex = 181
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(15, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 43)
        Me.PictureBox1.TabIndex = 178
        Me.PictureBox1.TabStop = False
        '
        'LblDescription
        '
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescription.Location = New System.Drawing.Point(57, 28)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(436, 23)
        Me.LblDescription.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblDescription.TabIndex = 177
        Me.LblDescription.Text = "Add new employee information"
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(56, 8)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(285, 23)
        Me.LblTitle.TabIndex = 176
        Me.LblTitle.Text = "New Employee"
        '
        'txtEmail
        '
        '
        '
        '
        Me.txtEmail.Border.Class = "TextBoxBorder"
        Me.txtEmail.Location = New System.Drawing.Point(104, 366)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(245, 20)
        Me.txtEmail.TabIndex = 11
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        Me.LabelX7.Location = New System.Drawing.Point(58, 369)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(40, 17)
        Me.LabelX7.TabIndex = 224
        Me.LabelX7.Text = "Email :"
        '
        'txtState
        '
        '
        '
        '
        Me.txtState.Border.Class = "TextBoxBorder"
        Me.txtState.Location = New System.Drawing.Point(104, 262)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(245, 20)
        Me.txtState.TabIndex = 7
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        Me.LabelX8.Location = New System.Drawing.Point(60, 265)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(38, 17)
        Me.LabelX8.TabIndex = 226
        Me.LabelX8.Text = "State :"
        '
        'btnNewUser
        '
        Me.btnNewUser.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNewUser.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnNewUser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewUser.Location = New System.Drawing.Point(316, 158)
        Me.btnNewUser.Name = "btnNewUser"
        Me.btnNewUser.Size = New System.Drawing.Size(33, 20)
        Me.btnNewUser.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnNewUser.TabIndex = 228
        Me.btnNewUser.Text = "New"
        '
        'comboUsers
        '
        Me.comboUsers.DisplayMember = "Text"
        Me.comboUsers.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.comboUsers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboUsers.FormattingEnabled = True
        Me.comboUsers.ItemHeight = 14
        Me.comboUsers.Location = New System.Drawing.Point(104, 158)
        Me.comboUsers.Name = "comboUsers"
        Me.comboUsers.Size = New System.Drawing.Size(206, 20)
        Me.comboUsers.TabIndex = 227
        '
        'LabelX11
        '
        Me.LabelX11.AutoSize = True
        Me.LabelX11.Location = New System.Drawing.Point(22, 161)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(76, 17)
        Me.LabelX11.TabIndex = 229
        Me.LabelX11.Text = "User account :"
        '
        'MissingLastName
        '
        Me.MissingLastName.BackColor = System.Drawing.Color.Transparent
        Me.MissingLastName.Location = New System.Drawing.Point(332, 106)
        Me.MissingLastName.Name = "MissingLastName"
        Me.MissingLastName.Size = New System.Drawing.Size(17, 20)
        Me.MissingLastName.TabIndex = 222
        Me.MissingLastName.Visible = False
        '
        'MissingFirstName
        '
        Me.MissingFirstName.BackColor = System.Drawing.Color.Transparent
        Me.MissingFirstName.Location = New System.Drawing.Point(332, 79)
        Me.MissingFirstName.Name = "MissingFirstName"
        Me.MissingFirstName.Size = New System.Drawing.Size(17, 20)
        Me.MissingFirstName.TabIndex = 221
        Me.MissingFirstName.Visible = False
        '
        'DialogNewEmployee
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(504, 538)
        Me.Controls.Add(Me.btnNewUser)
        Me.Controls.Add(Me.comboUsers)
        Me.Controls.Add(Me.LabelX11)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.MissingLastName)
        Me.Controls.Add(Me.MissingFirstName)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.btnNewDepartment)
        Me.Controls.Add(Me.comboDepartment)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.LabelX21)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.LabelX12)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.LabelX10)
        Me.Controls.Add(Me.txtZIP)
        Me.Controls.Add(Me.LabelX9)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.LabelX14)
        Me.Controls.Add(Me.lnkDeletePicture)
        Me.Controls.Add(Me.lnkChangePicture)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.picEmpPicture)
        Me.Controls.Add(Me.PanelTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogNewEmployee"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Employee"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.picEmpPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblDescription As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents picEmpPicture As System.Windows.Forms.PictureBox
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lnkChangePicture As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkDeletePicture As System.Windows.Forms.LinkLabel
    Friend WithEvents txtNotes As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtFax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPhone As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtZIP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCity As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAddress1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtLastName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtFirstName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAddress2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents comboDepartment As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnNewDepartment As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents MissingFirstName As QualeTix.MissingField
    Friend WithEvents MissingLastName As QualeTix.MissingField
    Friend WithEvents txtEmail As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtState As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnNewUser As DevComponents.DotNetBar.ButtonX
    Friend WithEvents comboUsers As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
End Class
