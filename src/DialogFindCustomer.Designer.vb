<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogFindCustomer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogFindCustomer))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GridResult = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX
        Me.optEmail = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optPhone = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optCustomerID = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optBussinesName = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optLastName = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optFirstName = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.PanelFunctions = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnViewInvoices = New System.Windows.Forms.Button
        Me.btnDeleteCustomer = New System.Windows.Forms.Button
        Me.btnUpdateDetails = New System.Windows.Forms.Button
        Me.btnNewInvoice = New System.Windows.Forms.Button
        Me.optState = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optCity = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optCountry = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optZIP = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optFax = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optAddress = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LblCount = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.txtKeyword = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LblDescription = New DevComponents.DotNetBar.LabelX
        Me.LblTitle = New DevComponents.DotNetBar.LabelX
        Me.NoResultFound = New QualeTix.MissingField
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFunctions.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(505, 479)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(111, 30)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = True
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
        Me.GridResult.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridResult.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridResult.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.GridResult.Location = New System.Drawing.Point(12, 239)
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
        'Column1
        '
        Me.Column1.HeaderText = "ID"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 60
        '
        'Column2
        '
        Me.Column2.HeaderText = "First Name"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 120
        '
        'Column3
        '
        Me.Column3.HeaderText = "Last Name"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 120
        '
        'Column4
        '
        Me.Column4.HeaderText = "Business Name"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 140
        '
        'Column5
        '
        Me.Column5.HeaderText = "Phone"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "Email"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 140
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSearch.Location = New System.Drawing.Point(506, 195)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(84, 32)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.Text = "Search"
        '
        'optEmail
        '
        Me.optEmail.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEmail.Location = New System.Drawing.Point(182, 152)
        Me.optEmail.Name = "optEmail"
        Me.optEmail.Size = New System.Drawing.Size(89, 23)
        Me.optEmail.TabIndex = 11
        Me.optEmail.Text = "Email"
        '
        'optPhone
        '
        Me.optPhone.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optPhone.Location = New System.Drawing.Point(182, 94)
        Me.optPhone.Name = "optPhone"
        Me.optPhone.Size = New System.Drawing.Size(89, 23)
        Me.optPhone.TabIndex = 9
        Me.optPhone.Text = "Phone"
        '
        'optCustomerID
        '
        Me.optCustomerID.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optCustomerID.Location = New System.Drawing.Point(443, 152)
        Me.optCustomerID.Name = "optCustomerID"
        Me.optCustomerID.Size = New System.Drawing.Size(106, 23)
        Me.optCustomerID.TabIndex = 17
        Me.optCustomerID.Text = "Customer ID"
        '
        'optBussinesName
        '
        Me.optBussinesName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optBussinesName.Location = New System.Drawing.Point(15, 152)
        Me.optBussinesName.Name = "optBussinesName"
        Me.optBussinesName.Size = New System.Drawing.Size(111, 23)
        Me.optBussinesName.TabIndex = 8
        Me.optBussinesName.Text = "Business Name"
        '
        'optLastName
        '
        Me.optLastName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optLastName.Location = New System.Drawing.Point(15, 123)
        Me.optLastName.Name = "optLastName"
        Me.optLastName.Size = New System.Drawing.Size(111, 23)
        Me.optLastName.TabIndex = 7
        Me.optLastName.Text = "Last Name"
        '
        'optFirstName
        '
        Me.optFirstName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optFirstName.Checked = True
        Me.optFirstName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optFirstName.CheckValue = "Y"
        Me.optFirstName.Location = New System.Drawing.Point(15, 94)
        Me.optFirstName.Name = "optFirstName"
        Me.optFirstName.Size = New System.Drawing.Size(111, 23)
        Me.optFirstName.TabIndex = 6
        Me.optFirstName.Text = "First Name"
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(10, 72)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 89
        Me.LabelX2.Text = "Type :"
        '
        'PanelFunctions
        '
        Me.PanelFunctions.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PanelFunctions.Controls.Add(Me.btnOK)
        Me.PanelFunctions.Controls.Add(Me.btnViewInvoices)
        Me.PanelFunctions.Controls.Add(Me.btnDeleteCustomer)
        Me.PanelFunctions.Controls.Add(Me.btnUpdateDetails)
        Me.PanelFunctions.Controls.Add(Me.btnNewInvoice)
        Me.PanelFunctions.Enabled = False
        Me.PanelFunctions.Location = New System.Drawing.Point(501, 235)
        Me.PanelFunctions.Name = "PanelFunctions"
        Me.PanelFunctions.Size = New System.Drawing.Size(126, 149)
        Me.PanelFunctions.TabIndex = 106
        '
        'btnOK
        '
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(5, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(109, 30)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        Me.btnOK.Visible = False
        '
        'btnViewInvoices
        '
        Me.btnViewInvoices.Image = CType(resources.GetObject("btnViewInvoices.Image"), System.Drawing.Image)
        Me.btnViewInvoices.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnViewInvoices.Location = New System.Drawing.Point(4, 40)
        Me.btnViewInvoices.Name = "btnViewInvoices"
        Me.btnViewInvoices.Size = New System.Drawing.Size(111, 30)
        Me.btnViewInvoices.TabIndex = 3
        Me.btnViewInvoices.Text = "  View Invoices"
        Me.btnViewInvoices.UseVisualStyleBackColor = True
        '
        'btnDeleteCustomer
        '
        Me.btnDeleteCustomer.Image = CType(resources.GetObject("btnDeleteCustomer.Image"), System.Drawing.Image)
        Me.btnDeleteCustomer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteCustomer.Location = New System.Drawing.Point(4, 112)
        Me.btnDeleteCustomer.Name = "btnDeleteCustomer"
        Me.btnDeleteCustomer.Size = New System.Drawing.Size(111, 30)
        Me.btnDeleteCustomer.TabIndex = 5
        Me.btnDeleteCustomer.Text = "Delete Customer"
        Me.btnDeleteCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDeleteCustomer.UseVisualStyleBackColor = True
        '
        'btnUpdateDetails
        '
        Me.btnUpdateDetails.Image = CType(resources.GetObject("btnUpdateDetails.Image"), System.Drawing.Image)
        Me.btnUpdateDetails.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateDetails.Location = New System.Drawing.Point(4, 76)
        Me.btnUpdateDetails.Name = "btnUpdateDetails"
        Me.btnUpdateDetails.Size = New System.Drawing.Size(111, 30)
        Me.btnUpdateDetails.TabIndex = 4
        Me.btnUpdateDetails.Text = "   Update Details"
        Me.btnUpdateDetails.UseVisualStyleBackColor = True
        '
        'btnNewInvoice
        '
        Me.btnNewInvoice.Image = CType(resources.GetObject("btnNewInvoice.Image"), System.Drawing.Image)
        Me.btnNewInvoice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewInvoice.Location = New System.Drawing.Point(4, 4)
        Me.btnNewInvoice.Name = "btnNewInvoice"
        Me.btnNewInvoice.Size = New System.Drawing.Size(111, 30)
        Me.btnNewInvoice.TabIndex = 2
        Me.btnNewInvoice.Text = "New Invoice"
        Me.btnNewInvoice.UseVisualStyleBackColor = True
        '
        'optState
        '
        Me.optState.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optState.Location = New System.Drawing.Point(308, 123)
        Me.optState.Name = "optState"
        Me.optState.Size = New System.Drawing.Size(89, 23)
        Me.optState.TabIndex = 13
        Me.optState.Text = "State"
        '
        'optCity
        '
        Me.optCity.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optCity.Location = New System.Drawing.Point(308, 94)
        Me.optCity.Name = "optCity"
        Me.optCity.Size = New System.Drawing.Size(89, 23)
        Me.optCity.TabIndex = 12
        Me.optCity.Text = "City"
        '
        'optCountry
        '
        Me.optCountry.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optCountry.Location = New System.Drawing.Point(308, 152)
        Me.optCountry.Name = "optCountry"
        Me.optCountry.Size = New System.Drawing.Size(89, 23)
        Me.optCountry.TabIndex = 14
        Me.optCountry.Text = "Country"
        '
        'optZIP
        '
        Me.optZIP.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optZIP.Location = New System.Drawing.Point(443, 94)
        Me.optZIP.Name = "optZIP"
        Me.optZIP.Size = New System.Drawing.Size(111, 23)
        Me.optZIP.TabIndex = 15
        Me.optZIP.Text = "ZIP/Postal Code"
        '
        'optFax
        '
        Me.optFax.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optFax.Location = New System.Drawing.Point(182, 123)
        Me.optFax.Name = "optFax"
        Me.optFax.Size = New System.Drawing.Size(89, 23)
        Me.optFax.TabIndex = 10
        Me.optFax.Text = "Fax"
        '
        'optAddress
        '
        Me.optAddress.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optAddress.Location = New System.Drawing.Point(443, 123)
        Me.optAddress.Name = "optAddress"
        Me.optAddress.Size = New System.Drawing.Size(111, 23)
        Me.optAddress.TabIndex = 16
        Me.optAddress.Text = "Address"
        '
        'LblCount
        '
        Me.LblCount.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LblCount.Location = New System.Drawing.Point(12, 487)
        Me.LblCount.Name = "LblCount"
        Me.LblCount.Size = New System.Drawing.Size(483, 23)
        Me.LblCount.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblCount.TabIndex = 113
        Me.LblCount.Text = "Found Customers: 0"
        Me.LblCount.Visible = False
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(10, 184)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.TabIndex = 88
        Me.LabelX1.Text = "Keyword :"
        '
        'txtKeyword
        '
        Me.txtKeyword.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtKeyword.Border.Class = "TextBoxBorder"
        Me.txtKeyword.Location = New System.Drawing.Point(12, 207)
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(483, 20)
        Me.txtKeyword.TabIndex = 0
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
        Me.PanelTop.TabIndex = 202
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
        Me.LblTitle.Text = "Customer Search"
        '
        'NoResultFound
        '
        Me.NoResultFound.BackColor = System.Drawing.Color.Transparent
        Me.NoResultFound.Location = New System.Drawing.Point(478, 207)
        Me.NoResultFound.Name = "NoResultFound"
        Me.NoResultFound.Size = New System.Drawing.Size(17, 20)
        Me.NoResultFound.TabIndex = 100
        Me.NoResultFound.Visible = False
        '
        'DialogFindCustomer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(627, 521)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.LblCount)
        Me.Controls.Add(Me.optAddress)
        Me.Controls.Add(Me.optFax)
        Me.Controls.Add(Me.optCountry)
        Me.Controls.Add(Me.optZIP)
        Me.Controls.Add(Me.optState)
        Me.Controls.Add(Me.optCity)
        Me.Controls.Add(Me.PanelFunctions)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.NoResultFound)
        Me.Controls.Add(Me.GridResult)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.optEmail)
        Me.Controls.Add(Me.optPhone)
        Me.Controls.Add(Me.optCustomerID)
        Me.Controls.Add(Me.optBussinesName)
        Me.Controls.Add(Me.optLastName)
        Me.Controls.Add(Me.optFirstName)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.txtKeyword)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogFindCustomer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Search"
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFunctions.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GridResult As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents optEmail As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optPhone As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optCustomerID As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optBussinesName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optLastName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optFirstName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelFunctions As System.Windows.Forms.Panel
    Friend WithEvents btnViewInvoices As System.Windows.Forms.Button
    Friend WithEvents btnDeleteCustomer As System.Windows.Forms.Button
    Friend WithEvents btnUpdateDetails As System.Windows.Forms.Button
    Friend WithEvents btnNewInvoice As System.Windows.Forms.Button
    Friend WithEvents optState As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optCity As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optCountry As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optZIP As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optFax As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optAddress As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LblCount As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents NoResultFound As QualeTix.MissingField
    Friend WithEvents txtKeyword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents LblDescription As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
