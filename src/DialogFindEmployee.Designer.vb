<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogFindEmployee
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogFindEmployee))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LblDescription = New DevComponents.DotNetBar.LabelX
        Me.LblTitle = New DevComponents.DotNetBar.LabelX
        Me.LblCount = New DevComponents.DotNetBar.LabelX
        Me.optAddress = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optFax = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optZIP = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optState = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optCity = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.PanelFunctions = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnDeleteEmployee = New System.Windows.Forms.Button
        Me.btnUpdateDetails = New System.Windows.Forms.Button
        Me.txtKeyword = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX
        Me.GridResult = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFirstName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colLastName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPhone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colState = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colZIP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEmail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.optEmail = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optPhone = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optFirstName = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optEmployeeID = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optDepartment = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optLastName = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.optUserAccount = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.comboSearch = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.NoResultFound = New MissingField
        Me.PanelTop.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFunctions.SuspendLayout()
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.PanelTop.Size = New System.Drawing.Size(629, 70)
        Me.PanelTop.TabIndex = 224
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(13, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(38, 38)
        Me.PictureBox1.TabIndex = 178
        Me.PictureBox1.TabStop = False
        '
        'LblDescription
        '
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescription.Location = New System.Drawing.Point(57, 28)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(558, 23)
        Me.LblDescription.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblDescription.TabIndex = 177
        Me.LblDescription.Text = "Select search type and enter keyword then press on ""Search"" button."
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(56, 8)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(285, 23)
        Me.LblTitle.TabIndex = 176
        Me.LblTitle.Text = "Employee Search"
        '
        'LblCount
        '
        Me.LblCount.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LblCount.Location = New System.Drawing.Point(9, 493)
        Me.LblCount.Name = "LblCount"
        Me.LblCount.Size = New System.Drawing.Size(483, 23)
        Me.LblCount.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblCount.TabIndex = 223
        Me.LblCount.Text = "Found Employees: 0"
        Me.LblCount.Visible = False
        '
        'optAddress
        '
        Me.optAddress.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optAddress.Location = New System.Drawing.Point(443, 126)
        Me.optAddress.Name = "optAddress"
        Me.optAddress.Size = New System.Drawing.Size(73, 23)
        Me.optAddress.TabIndex = 15
        Me.optAddress.Text = "Address"
        '
        'optFax
        '
        Me.optFax.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optFax.Location = New System.Drawing.Point(175, 155)
        Me.optFax.Name = "optFax"
        Me.optFax.Size = New System.Drawing.Size(54, 23)
        Me.optFax.TabIndex = 10
        Me.optFax.Text = "Fax"
        '
        'optZIP
        '
        Me.optZIP.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optZIP.Location = New System.Drawing.Point(443, 97)
        Me.optZIP.Name = "optZIP"
        Me.optZIP.Size = New System.Drawing.Size(111, 23)
        Me.optZIP.TabIndex = 14
        Me.optZIP.Text = "ZIP/Postal Code"
        '
        'optState
        '
        Me.optState.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optState.Location = New System.Drawing.Point(307, 155)
        Me.optState.Name = "optState"
        Me.optState.Size = New System.Drawing.Size(60, 23)
        Me.optState.TabIndex = 13
        Me.optState.Text = "State"
        '
        'optCity
        '
        Me.optCity.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optCity.Location = New System.Drawing.Point(307, 126)
        Me.optCity.Name = "optCity"
        Me.optCity.Size = New System.Drawing.Size(60, 23)
        Me.optCity.TabIndex = 12
        Me.optCity.Text = "City"
        '
        'PanelFunctions
        '
        Me.PanelFunctions.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PanelFunctions.Controls.Add(Me.btnOK)
        Me.PanelFunctions.Controls.Add(Me.btnDeleteEmployee)
        Me.PanelFunctions.Controls.Add(Me.btnUpdateDetails)
        Me.PanelFunctions.Enabled = False
        Me.PanelFunctions.Location = New System.Drawing.Point(501, 240)
        Me.PanelFunctions.Name = "PanelFunctions"
        Me.PanelFunctions.Size = New System.Drawing.Size(126, 149)
        Me.PanelFunctions.TabIndex = 222
        '
        'btnOK
        '
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(5, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(111, 30)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        Me.btnOK.Visible = False
        '
        'btnDeleteEmployee
        '
        Me.btnDeleteEmployee.Image = CType(resources.GetObject("btnDeleteEmployee.Image"), System.Drawing.Image)
        Me.btnDeleteEmployee.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteEmployee.Location = New System.Drawing.Point(5, 40)
        Me.btnDeleteEmployee.Name = "btnDeleteEmployee"
        Me.btnDeleteEmployee.Size = New System.Drawing.Size(111, 30)
        Me.btnDeleteEmployee.TabIndex = 4
        Me.btnDeleteEmployee.Text = "Delete Employee"
        Me.btnDeleteEmployee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDeleteEmployee.UseVisualStyleBackColor = True
        '
        'btnUpdateDetails
        '
        Me.btnUpdateDetails.Image = CType(resources.GetObject("btnUpdateDetails.Image"), System.Drawing.Image)
        Me.btnUpdateDetails.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateDetails.Location = New System.Drawing.Point(5, 4)
        Me.btnUpdateDetails.Name = "btnUpdateDetails"
        Me.btnUpdateDetails.Size = New System.Drawing.Size(111, 30)
        Me.btnUpdateDetails.TabIndex = 3
        Me.btnUpdateDetails.Text = "   Update Details"
        Me.btnUpdateDetails.UseVisualStyleBackColor = True
        '
        'txtKeyword
        '
        Me.txtKeyword.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtKeyword.Border.Class = "TextBoxBorder"
        Me.txtKeyword.Location = New System.Drawing.Point(12, 210)
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(483, 20)
        Me.txtKeyword.TabIndex = 0
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(10, 187)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.TabIndex = 219
        Me.LabelX1.Text = "Keyword :"
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(505, 484)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(111, 30)
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSearch.Location = New System.Drawing.Point(506, 198)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(84, 32)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.Text = "Search"
        '
        'GridResult
        '
        Me.GridResult.AllowUserToAddRows = False
        Me.GridResult.AllowUserToDeleteRows = False
        Me.GridResult.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GridResult.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridResult.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridResult.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colID, Me.colFirstName, Me.colLastName, Me.colPhone, Me.colFax, Me.colCity, Me.colState, Me.colZIP, Me.colEmail})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridResult.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridResult.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.GridResult.Location = New System.Drawing.Point(12, 244)
        Me.GridResult.Name = "GridResult"
        Me.GridResult.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridResult.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridResult.Size = New System.Drawing.Size(483, 247)
        Me.GridResult.TabIndex = 2
        '
        'colID
        '
        Me.colID.HeaderText = "ID"
        Me.colID.Name = "colID"
        Me.colID.ReadOnly = True
        Me.colID.Width = 60
        '
        'colFirstName
        '
        Me.colFirstName.HeaderText = "First Name"
        Me.colFirstName.Name = "colFirstName"
        Me.colFirstName.ReadOnly = True
        Me.colFirstName.Width = 140
        '
        'colLastName
        '
        Me.colLastName.HeaderText = "Last Name"
        Me.colLastName.Name = "colLastName"
        Me.colLastName.ReadOnly = True
        Me.colLastName.Width = 140
        '
        'colPhone
        '
        Me.colPhone.HeaderText = "Phone"
        Me.colPhone.Name = "colPhone"
        Me.colPhone.ReadOnly = True
        Me.colPhone.Width = 120
        '
        'colFax
        '
        Me.colFax.HeaderText = "Fax"
        Me.colFax.Name = "colFax"
        Me.colFax.ReadOnly = True
        Me.colFax.Width = 120
        '
        'colCity
        '
        Me.colCity.HeaderText = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.ReadOnly = True
        '
        'colState
        '
        Me.colState.HeaderText = "State"
        Me.colState.Name = "colState"
        Me.colState.ReadOnly = True
        '
        'colZIP
        '
        Me.colZIP.HeaderText = "ZIP/Postal"
        Me.colZIP.Name = "colZIP"
        Me.colZIP.ReadOnly = True
        '
        'colEmail
        '
        Me.colEmail.HeaderText = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.ReadOnly = True
        Me.colEmail.Width = 150
        '
        'optEmail
        '
        Me.optEmail.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEmail.Location = New System.Drawing.Point(307, 97)
        Me.optEmail.Name = "optEmail"
        Me.optEmail.Size = New System.Drawing.Size(60, 23)
        Me.optEmail.TabIndex = 11
        Me.optEmail.Text = "Email"
        '
        'optPhone
        '
        Me.optPhone.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optPhone.Location = New System.Drawing.Point(175, 126)
        Me.optPhone.Name = "optPhone"
        Me.optPhone.Size = New System.Drawing.Size(66, 23)
        Me.optPhone.TabIndex = 9
        Me.optPhone.Text = "Phone"
        '
        'optFirstName
        '
        Me.optFirstName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optFirstName.Checked = True
        Me.optFirstName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optFirstName.CheckValue = "Y"
        Me.optFirstName.Location = New System.Drawing.Point(15, 97)
        Me.optFirstName.Name = "optFirstName"
        Me.optFirstName.Size = New System.Drawing.Size(87, 23)
        Me.optFirstName.TabIndex = 5
        Me.optFirstName.Text = "First Name"
        '
        'optEmployeeID
        '
        Me.optEmployeeID.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEmployeeID.Location = New System.Drawing.Point(443, 155)
        Me.optEmployeeID.Name = "optEmployeeID"
        Me.optEmployeeID.Size = New System.Drawing.Size(97, 23)
        Me.optEmployeeID.TabIndex = 16
        Me.optEmployeeID.Text = "Employee ID"
        '
        'optDepartment
        '
        Me.optDepartment.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optDepartment.Location = New System.Drawing.Point(15, 155)
        Me.optDepartment.Name = "optDepartment"
        Me.optDepartment.Size = New System.Drawing.Size(87, 23)
        Me.optDepartment.TabIndex = 7
        Me.optDepartment.Text = "Department"
        '
        'optLastName
        '
        Me.optLastName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optLastName.Location = New System.Drawing.Point(15, 126)
        Me.optLastName.Name = "optLastName"
        Me.optLastName.Size = New System.Drawing.Size(87, 23)
        Me.optLastName.TabIndex = 6
        Me.optLastName.Text = "Last Name"
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(10, 75)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 220
        Me.LabelX2.Text = "Type :"
        '
        'optUserAccount
        '
        Me.optUserAccount.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optUserAccount.Location = New System.Drawing.Point(175, 97)
        Me.optUserAccount.Name = "optUserAccount"
        Me.optUserAccount.Size = New System.Drawing.Size(97, 23)
        Me.optUserAccount.TabIndex = 8
        Me.optUserAccount.Text = "User Account"
        '
        'comboSearch
        '
        Me.comboSearch.DisplayMember = "Text"
        Me.comboSearch.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.comboSearch.FormattingEnabled = True
        Me.comboSearch.ItemHeight = 14
        Me.comboSearch.Location = New System.Drawing.Point(12, 210)
        Me.comboSearch.Name = "comboSearch"
        Me.comboSearch.Size = New System.Drawing.Size(483, 20)
        Me.comboSearch.TabIndex = 0
        Me.comboSearch.Visible = False
        '
        'NoResultFound
        '
        Me.NoResultFound.BackColor = System.Drawing.Color.Transparent
        Me.NoResultFound.Location = New System.Drawing.Point(478, 210)
        Me.NoResultFound.Name = "NoResultFound"
        Me.NoResultFound.Size = New System.Drawing.Size(17, 20)
        Me.NoResultFound.TabIndex = 227
        Me.NoResultFound.Visible = False
        '
        'DialogFindEmployee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(629, 530)
        Me.Controls.Add(Me.NoResultFound)
        Me.Controls.Add(Me.comboSearch)
        Me.Controls.Add(Me.optUserAccount)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.LblCount)
        Me.Controls.Add(Me.optAddress)
        Me.Controls.Add(Me.optFax)
        Me.Controls.Add(Me.optZIP)
        Me.Controls.Add(Me.optState)
        Me.Controls.Add(Me.optCity)
        Me.Controls.Add(Me.PanelFunctions)
        Me.Controls.Add(Me.txtKeyword)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.GridResult)
        Me.Controls.Add(Me.optEmail)
        Me.Controls.Add(Me.optPhone)
        Me.Controls.Add(Me.optFirstName)
        Me.Controls.Add(Me.optEmployeeID)
        Me.Controls.Add(Me.optDepartment)
        Me.Controls.Add(Me.optLastName)
        Me.Controls.Add(Me.LabelX2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogFindEmployee"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Employee Search"
        Me.PanelTop.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFunctions.ResumeLayout(False)
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblDescription As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblCount As DevComponents.DotNetBar.LabelX
    Friend WithEvents optAddress As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optFax As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optZIP As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optState As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optCity As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelFunctions As System.Windows.Forms.Panel
    Friend WithEvents btnDeleteEmployee As System.Windows.Forms.Button
    Friend WithEvents btnUpdateDetails As System.Windows.Forms.Button
    Friend WithEvents txtKeyword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GridResult As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents optEmail As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optPhone As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optFirstName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optEmployeeID As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optDepartment As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optLastName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents optUserAccount As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents comboSearch As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents NoResultFound As QualeTix.MissingField
    Friend WithEvents colID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFirstName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLastName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPhone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colState As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colZIP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnOK As System.Windows.Forms.Button

End Class
