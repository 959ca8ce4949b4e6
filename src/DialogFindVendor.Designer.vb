<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogFindVendor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogFindVendor))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnDeleteVendor = New System.Windows.Forms.Button()
        Me.LblCount = New DevComponents.DotNetBar.LabelX()
        Me.btnUpdateDetails = New System.Windows.Forms.Button()
        Me.optFax = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optCountry = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optZIP = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optState = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optCity = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelFunctions = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.GridResult = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.optEmail = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optPhone = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optVendorID = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optAddress = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optContactName = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optBusinessName = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtKeyword = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblDescription = New DevComponents.DotNetBar.LabelX()
        Me.LblTitle = New DevComponents.DotNetBar.LabelX()
        Me.NoResultFound = New QualeTix.MissingField()
        Me.PanelFunctions.SuspendLayout()
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnDeleteVendor
        '
        Me.btnDeleteVendor.Image = CType(resources.GetObject("btnDeleteVendor.Image"), System.Drawing.Image)
        Me.btnDeleteVendor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteVendor.Location = New System.Drawing.Point(3, 40)
        Me.btnDeleteVendor.Name = "btnDeleteVendor"
        Me.btnDeleteVendor.Size = New System.Drawing.Size(111, 30)
        Me.btnDeleteVendor.TabIndex = 3
        Me.btnDeleteVendor.Text = "   Delete Vendor"
        Me.btnDeleteVendor.UseVisualStyleBackColor = True
        '
        'LblCount
        '
        Me.LblCount.Location = New System.Drawing.Point(9, 505)
        Me.LblCount.Name = "LblCount"
        Me.LblCount.Size = New System.Drawing.Size(483, 21)
        Me.LblCount.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblCount.TabIndex = 135
        Me.LblCount.Text = "Found  Vendors: 0"
        Me.LblCount.Visible = False
        '
        'btnUpdateDetails
        '
        Me.btnUpdateDetails.Image = CType(resources.GetObject("btnUpdateDetails.Image"), System.Drawing.Image)
        Me.btnUpdateDetails.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateDetails.Location = New System.Drawing.Point(3, 4)
        Me.btnUpdateDetails.Name = "btnUpdateDetails"
        Me.btnUpdateDetails.Size = New System.Drawing.Size(111, 30)
        Me.btnUpdateDetails.TabIndex = 2
        Me.btnUpdateDetails.Text = "   Update Details"
        Me.btnUpdateDetails.UseVisualStyleBackColor = True
        '
        'optFax
        '
        Me.optFax.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optFax.Location = New System.Drawing.Point(182, 123)
        Me.optFax.Name = "optFax"
        Me.optFax.Size = New System.Drawing.Size(89, 23)
        Me.optFax.TabIndex = 8
        Me.optFax.Text = "Fax"
        '
        'optCountry
        '
        Me.optCountry.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optCountry.Location = New System.Drawing.Point(308, 152)
        Me.optCountry.Name = "optCountry"
        Me.optCountry.Size = New System.Drawing.Size(89, 23)
        Me.optCountry.TabIndex = 12
        Me.optCountry.Text = "Country"
        '
        'optZIP
        '
        Me.optZIP.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optZIP.Location = New System.Drawing.Point(443, 94)
        Me.optZIP.Name = "optZIP"
        Me.optZIP.Size = New System.Drawing.Size(111, 23)
        Me.optZIP.TabIndex = 13
        Me.optZIP.Text = "ZIP/Postal Code"
        '
        'optState
        '
        Me.optState.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optState.Location = New System.Drawing.Point(308, 123)
        Me.optState.Name = "optState"
        Me.optState.Size = New System.Drawing.Size(89, 23)
        Me.optState.TabIndex = 11
        Me.optState.Text = "State"
        '
        'optCity
        '
        Me.optCity.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optCity.Location = New System.Drawing.Point(308, 94)
        Me.optCity.Name = "optCity"
        Me.optCity.Size = New System.Drawing.Size(89, 23)
        Me.optCity.TabIndex = 10
        Me.optCity.Text = "City"
        '
        'PanelFunctions
        '
        Me.PanelFunctions.Controls.Add(Me.btnDeleteVendor)
        Me.PanelFunctions.Controls.Add(Me.btnUpdateDetails)
        Me.PanelFunctions.Enabled = False
        Me.PanelFunctions.Location = New System.Drawing.Point(501, 239)
        Me.PanelFunctions.Name = "PanelFunctions"
        Me.PanelFunctions.Size = New System.Drawing.Size(126, 80)
        Me.PanelFunctions.TabIndex = 128
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(504, 485)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(111, 30)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSearch.Location = New System.Drawing.Point(504, 199)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(84, 32)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.Text = "Search"
        '
        'GridResult
        '
        Me.GridResult.AllowUserToAddRows = False
        Me.GridResult.AllowUserToDeleteRows = False
        Me.GridResult.BackgroundColor = System.Drawing.Color.White
        Me.GridResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridResult.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridResult.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridResult.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.GridResult.Location = New System.Drawing.Point(12, 243)
        Me.GridResult.Name = "GridResult"
        Me.GridResult.ReadOnly = True
        Me.GridResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridResult.Size = New System.Drawing.Size(483, 260)
        Me.GridResult.TabIndex = 116
        '
        'Column1
        '
        Me.Column1.HeaderText = "ID"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 60
        '
        'Column2
        '
        Me.Column2.HeaderText = "Business Name"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 140
        '
        'Column3
        '
        Me.Column3.HeaderText = "Contact Name"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 140
        '
        'Column4
        '
        Me.Column4.HeaderText = "Phone"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 120
        '
        'Column5
        '
        Me.Column5.HeaderText = "Fax"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 120
        '
        'Column6
        '
        Me.Column6.HeaderText = "City"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "State"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.HeaderText = "Country"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(10, 188)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.TabIndex = 118
        Me.LabelX1.Text = "Keyword :"
        '
        'optEmail
        '
        Me.optEmail.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEmail.Location = New System.Drawing.Point(182, 152)
        Me.optEmail.Name = "optEmail"
        Me.optEmail.Size = New System.Drawing.Size(89, 23)
        Me.optEmail.TabIndex = 9
        Me.optEmail.Text = "Email"
        '
        'optPhone
        '
        Me.optPhone.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optPhone.Location = New System.Drawing.Point(182, 94)
        Me.optPhone.Name = "optPhone"
        Me.optPhone.Size = New System.Drawing.Size(89, 23)
        Me.optPhone.TabIndex = 7
        Me.optPhone.Text = "Phone"
        '
        'optVendorID
        '
        Me.optVendorID.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optVendorID.Location = New System.Drawing.Point(443, 123)
        Me.optVendorID.Name = "optVendorID"
        Me.optVendorID.Size = New System.Drawing.Size(106, 23)
        Me.optVendorID.TabIndex = 14
        Me.optVendorID.Text = "Vendor ID"
        '
        'optAddress
        '
        Me.optAddress.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optAddress.Location = New System.Drawing.Point(15, 152)
        Me.optAddress.Name = "optAddress"
        Me.optAddress.Size = New System.Drawing.Size(111, 23)
        Me.optAddress.TabIndex = 6
        Me.optAddress.Text = "Address"
        '
        'optContactName
        '
        Me.optContactName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optContactName.Location = New System.Drawing.Point(15, 123)
        Me.optContactName.Name = "optContactName"
        Me.optContactName.Size = New System.Drawing.Size(111, 23)
        Me.optContactName.TabIndex = 5
        Me.optContactName.Text = "Contact Name"
        '
        'optBusinessName
        '
        Me.optBusinessName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optBusinessName.Checked = True
        Me.optBusinessName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optBusinessName.CheckValue = "Y"
        Me.optBusinessName.Location = New System.Drawing.Point(15, 94)
        Me.optBusinessName.Name = "optBusinessName"
        Me.optBusinessName.Size = New System.Drawing.Size(111, 23)
        Me.optBusinessName.TabIndex = 4
        Me.optBusinessName.Text = "Business Name"
        '
        'txtKeyword
        '
        Me.txtKeyword.BackColor = System.Drawing.Color.White
        Me.txtKeyword.Border.Class = "TextBoxBorder"
        Me.txtKeyword.Location = New System.Drawing.Point(12, 211)
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(483, 20)
        Me.txtKeyword.TabIndex = 0
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(10, 72)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 119
        Me.LabelX2.Text = "Type :"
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
        Me.PanelTop.Size = New System.Drawing.Size(627, 70)
        Me.PanelTop.TabIndex = 205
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
        Me.LblTitle.Text = "Vendor Search"
        '
        'NoResultFound
        '
        Me.NoResultFound.BackColor = System.Drawing.Color.Transparent
        Me.NoResultFound.Location = New System.Drawing.Point(478, 211)
        Me.NoResultFound.Name = "NoResultFound"
        Me.NoResultFound.Size = New System.Drawing.Size(17, 20)
        Me.NoResultFound.TabIndex = 127
        Me.NoResultFound.Visible = False
        '
        'DialogFindVendor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(627, 529)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.LblCount)
        Me.Controls.Add(Me.optFax)
        Me.Controls.Add(Me.optCountry)
        Me.Controls.Add(Me.optZIP)
        Me.Controls.Add(Me.optState)
        Me.Controls.Add(Me.optCity)
        Me.Controls.Add(Me.PanelFunctions)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.GridResult)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.NoResultFound)
        Me.Controls.Add(Me.optEmail)
        Me.Controls.Add(Me.optPhone)
        Me.Controls.Add(Me.optVendorID)
        Me.Controls.Add(Me.optAddress)
        Me.Controls.Add(Me.optContactName)
        Me.Controls.Add(Me.optBusinessName)
        Me.Controls.Add(Me.txtKeyword)
        Me.Controls.Add(Me.LabelX2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogFindVendor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vendor Search"
        Me.PanelFunctions.ResumeLayout(False)
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnDeleteVendor As System.Windows.Forms.Button
    Friend WithEvents LblCount As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnUpdateDetails As System.Windows.Forms.Button
    Friend WithEvents optFax As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optCountry As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optZIP As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optState As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optCity As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelFunctions As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GridResult As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents NoResultFound As QualeTix.MissingField
    Friend WithEvents optEmail As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optPhone As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optVendorID As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optAddress As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optContactName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optBusinessName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtKeyword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblDescription As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
End Class
