<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogNewCustomer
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
        Me.txtFirstName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.txtLastName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.txtBusinessName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.txtDiscount = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.txtPhone = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.txtFax = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.txtEmail = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.txtAddress1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.txtShipping_Address1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.txtAddress2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.txtShipping_Address2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.txtCity = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.txtShipping_City = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        Me.txtState = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.txtShipping_State = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX
        Me.txtZIP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX
        Me.txtShipping_ZIP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX
        Me.txtCountry = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX
        Me.txtShipping_Country = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX
        Me.MissingFirstName = New QualeTix.MissingField
        Me.MissingLastName = New QualeTix.MissingField
        Me.LblBillingAddress = New DevComponents.DotNetBar.LabelX
        Me.LblShippingAddress = New DevComponents.DotNetBar.LabelX
        Me.chkBillingEqShipping = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.txtNotes = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.LblDescription = New DevComponents.DotNetBar.LabelX
        Me.LblTitle = New DevComponents.DotNetBar.LabelX
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        'txtFirstName
        Me.txtFirstName.Border.Class = "TextBoxBorder"
        Me.txtFirstName.Location = New System.Drawing.Point(104, 82)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(180, 20)
        Me.txtFirstName.TabIndex = 0
        'LabelX1
        Me.LabelX1.AutoSize = True
        Me.LabelX1.Location = New System.Drawing.Point(26, 85)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(71, 17)
        Me.LabelX1.TabIndex = 102
        Me.LabelX1.Text = "First name :"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        'txtLastName
        Me.txtLastName.Border.Class = "TextBoxBorder"
        Me.txtLastName.Location = New System.Drawing.Point(400, 82)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(182, 20)
        Me.txtLastName.TabIndex = 1
        'LabelX2
        Me.LabelX2.AutoSize = True
        Me.LabelX2.Location = New System.Drawing.Point(328, 85)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(65, 17)
        Me.LabelX2.TabIndex = 103
        Me.LabelX2.Text = "Last name :"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        'txtBusinessName
        Me.txtBusinessName.Border.Class = "TextBoxBorder"
        Me.txtBusinessName.Location = New System.Drawing.Point(104, 108)
        Me.txtBusinessName.Name = "txtBusinessName"
        Me.txtBusinessName.Size = New System.Drawing.Size(180, 20)
        Me.txtBusinessName.TabIndex = 2
        'LabelX3
        Me.LabelX3.AutoSize = True
        Me.LabelX3.Location = New System.Drawing.Point(9, 111)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(88, 17)
        Me.LabelX3.TabIndex = 104
        Me.LabelX3.Text = "Business name :"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        'txtDiscount
        Me.txtDiscount.Border.Class = "TextBoxBorder"
        Me.txtDiscount.Location = New System.Drawing.Point(400, 108)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(182, 20)
        Me.txtDiscount.TabIndex = 3
        Me.txtDiscount.Text = "0%"
        'LabelX4
        Me.LabelX4.AutoSize = True
        Me.LabelX4.Location = New System.Drawing.Point(333, 111)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(60, 17)
        Me.LabelX4.TabIndex = 105
        Me.LabelX4.Text = "Discount :"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        'txtPhone
        Me.txtPhone.Border.Class = "TextBoxBorder"
        Me.txtPhone.Location = New System.Drawing.Point(104, 134)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(180, 20)
        Me.txtPhone.TabIndex = 4
        'LabelX5
        Me.LabelX5.AutoSize = True
        Me.LabelX5.Location = New System.Drawing.Point(54, 137)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(43, 17)
        Me.LabelX5.TabIndex = 106
        Me.LabelX5.Text = "Phone :"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        'txtFax
        Me.txtFax.Border.Class = "TextBoxBorder"
        Me.txtFax.Location = New System.Drawing.Point(400, 134)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(182, 20)
        Me.txtFax.TabIndex = 5
        'LabelX6
        Me.LabelX6.AutoSize = True
        Me.LabelX6.Location = New System.Drawing.Point(361, 137)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(32, 17)
        Me.LabelX6.TabIndex = 107
        Me.LabelX6.Text = "Fax :"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        'txtEmail
        Me.txtEmail.Border.Class = "TextBoxBorder"
        Me.txtEmail.Location = New System.Drawing.Point(104, 160)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(180, 20)
        Me.txtEmail.TabIndex = 6
        'LabelX7
        Me.LabelX7.AutoSize = True
        Me.LabelX7.Location = New System.Drawing.Point(54, 163)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(43, 17)
        Me.LabelX7.TabIndex = 108
        Me.LabelX7.Text = "Email :"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        'txtAddress1
        Me.txtAddress1.Border.Class = "TextBoxBorder"
        Me.txtAddress1.Location = New System.Drawing.Point(104, 218)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(180, 20)
        Me.txtAddress1.TabIndex = 7
        'LabelX8
        Me.LabelX8.AutoSize = True
        Me.LabelX8.Location = New System.Drawing.Point(32, 221)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(65, 17)
        Me.LabelX8.TabIndex = 109
        Me.LabelX8.Text = "Address 1 :"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        'txtShipping_Address1
        Me.txtShipping_Address1.Border.Class = "TextBoxBorder"
        Me.txtShipping_Address1.Location = New System.Drawing.Point(400, 218)
        Me.txtShipping_Address1.Name = "txtShipping_Address1"
        Me.txtShipping_Address1.Size = New System.Drawing.Size(182, 20)
        Me.txtShipping_Address1.TabIndex = 14
        'LabelX9
        Me.LabelX9.AutoSize = True
        Me.LabelX9.Location = New System.Drawing.Point(328, 221)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(65, 17)
        Me.LabelX9.TabIndex = 110
        Me.LabelX9.Text = "Address 1 :"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        'txtAddress2
        Me.txtAddress2.Border.Class = "TextBoxBorder"
        Me.txtAddress2.Location = New System.Drawing.Point(104, 244)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(180, 20)
        Me.txtAddress2.TabIndex = 8
        'LabelX10
        Me.LabelX10.AutoSize = True
        Me.LabelX10.Location = New System.Drawing.Point(32, 247)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(65, 17)
        Me.LabelX10.TabIndex = 111
        Me.LabelX10.Text = "Address 2 :"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        'txtShipping_Address2
        Me.txtShipping_Address2.Border.Class = "TextBoxBorder"
        Me.txtShipping_Address2.Location = New System.Drawing.Point(400, 244)
        Me.txtShipping_Address2.Name = "txtShipping_Address2"
        Me.txtShipping_Address2.Size = New System.Drawing.Size(182, 20)
        Me.txtShipping_Address2.TabIndex = 15
        'LabelX11
        Me.LabelX11.AutoSize = True
        Me.LabelX11.Location = New System.Drawing.Point(328, 247)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(65, 17)
        Me.LabelX11.TabIndex = 112
        Me.LabelX11.Text = "Address 2 :"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        'txtCity
        Me.txtCity.Border.Class = "TextBoxBorder"
        Me.txtCity.Location = New System.Drawing.Point(104, 270)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(180, 20)
        Me.txtCity.TabIndex = 9
        'LabelX12
        Me.LabelX12.AutoSize = True
        Me.LabelX12.Location = New System.Drawing.Point(60, 273)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(37, 17)
        Me.LabelX12.TabIndex = 113
        Me.LabelX12.Text = "City :"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        'txtShipping_City
        Me.txtShipping_City.Border.Class = "TextBoxBorder"
        Me.txtShipping_City.Location = New System.Drawing.Point(400, 270)
        Me.txtShipping_City.Name = "txtShipping_City"
        Me.txtShipping_City.Size = New System.Drawing.Size(182, 20)
        Me.txtShipping_City.TabIndex = 16
        'LabelX13
        Me.LabelX13.AutoSize = True
        Me.LabelX13.Location = New System.Drawing.Point(356, 273)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(37, 17)
        Me.LabelX13.TabIndex = 114
        Me.LabelX13.Text = "City :"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        'txtState
        Me.txtState.Border.Class = "TextBoxBorder"
        Me.txtState.Location = New System.Drawing.Point(104, 296)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(180, 20)
        Me.txtState.TabIndex = 10
        'LabelX14
        Me.LabelX14.AutoSize = True
        Me.LabelX14.Location = New System.Drawing.Point(54, 299)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(43, 17)
        Me.LabelX14.TabIndex = 115
        Me.LabelX14.Text = "State :"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        'txtShipping_State
        Me.txtShipping_State.Border.Class = "TextBoxBorder"
        Me.txtShipping_State.Location = New System.Drawing.Point(400, 296)
        Me.txtShipping_State.Name = "txtShipping_State"
        Me.txtShipping_State.Size = New System.Drawing.Size(182, 20)
        Me.txtShipping_State.TabIndex = 17
        'LabelX15
        Me.LabelX15.AutoSize = True
        Me.LabelX15.Location = New System.Drawing.Point(350, 299)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(43, 17)
        Me.LabelX15.TabIndex = 116
        Me.LabelX15.Text = "State :"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        'txtZIP
        Me.txtZIP.Border.Class = "TextBoxBorder"
        Me.txtZIP.Location = New System.Drawing.Point(104, 322)
        Me.txtZIP.Name = "txtZIP"
        Me.txtZIP.Size = New System.Drawing.Size(180, 20)
        Me.txtZIP.TabIndex = 11
        'LabelX16
        Me.LabelX16.AutoSize = True
        Me.LabelX16.Location = New System.Drawing.Point(-2, 325)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(99, 17)
        Me.LabelX16.TabIndex = 117
        Me.LabelX16.Text = "ZIP/Postal Code :"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
        'txtShipping_ZIP
        Me.txtShipping_ZIP.Border.Class = "TextBoxBorder"
        Me.txtShipping_ZIP.Location = New System.Drawing.Point(400, 322)
        Me.txtShipping_ZIP.Name = "txtShipping_ZIP"
        Me.txtShipping_ZIP.Size = New System.Drawing.Size(182, 20)
        Me.txtShipping_ZIP.TabIndex = 18
        'LabelX17
        Me.LabelX17.AutoSize = True
        Me.LabelX17.Location = New System.Drawing.Point(294, 325)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(99, 17)
        Me.LabelX17.TabIndex = 118
        Me.LabelX17.Text = "ZIP/Postal Code :"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Far
        'txtCountry
        Me.txtCountry.Border.Class = "TextBoxBorder"
        Me.txtCountry.Location = New System.Drawing.Point(104, 348)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(180, 20)
        Me.txtCountry.TabIndex = 12
        'LabelX18
        Me.LabelX18.AutoSize = True
        Me.LabelX18.Location = New System.Drawing.Point(43, 351)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(54, 17)
        Me.LabelX18.TabIndex = 119
        Me.LabelX18.Text = "Country :"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Far
        'txtShipping_Country
        Me.txtShipping_Country.Border.Class = "TextBoxBorder"
        Me.txtShipping_Country.Location = New System.Drawing.Point(400, 348)
        Me.txtShipping_Country.Name = "txtShipping_Country"
        Me.txtShipping_Country.Size = New System.Drawing.Size(182, 20)
        Me.txtShipping_Country.TabIndex = 19
        'LabelX19
        Me.LabelX19.AutoSize = True
        Me.LabelX19.Location = New System.Drawing.Point(339, 351)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(54, 17)
        Me.LabelX19.TabIndex = 120
        Me.LabelX19.Text = "Country :"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Far
        'MissingFirstName
        Me.MissingFirstName.BackColor = System.Drawing.Color.Transparent
        Me.MissingFirstName.Location = New System.Drawing.Point(267, 82)
        Me.MissingFirstName.Name = "MissingFirstName"
        Me.MissingFirstName.Size = New System.Drawing.Size(17, 20)
        Me.MissingFirstName.TabIndex = 90
        Me.MissingFirstName.Visible = False
        'MissingLastName
        Me.MissingLastName.BackColor = System.Drawing.Color.Transparent
        Me.MissingLastName.Location = New System.Drawing.Point(565, 82)
        Me.MissingLastName.Name = "MissingLastName"
        Me.MissingLastName.Size = New System.Drawing.Size(17, 20)
        Me.MissingLastName.TabIndex = 91
        Me.MissingLastName.Visible = False
        'LblBillingAddress
        Me.LblBillingAddress.AutoSize = True
        Me.LblBillingAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBillingAddress.Location = New System.Drawing.Point(12, 194)
        Me.LblBillingAddress.Name = "LblBillingAddress"
        Me.LblBillingAddress.Size = New System.Drawing.Size(95, 17)
        Me.LblBillingAddress.TabIndex = 92
        Me.LblBillingAddress.Text = "Billing Address"
        'LblShippingAddress
        Me.LblShippingAddress.AutoSize = True
        Me.LblShippingAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblShippingAddress.Location = New System.Drawing.Point(292, 194)
        Me.LblShippingAddress.Name = "LblShippingAddress"
        Me.LblShippingAddress.Size = New System.Drawing.Size(105, 17)
        Me.LblShippingAddress.TabIndex = 93
        Me.LblShippingAddress.Text = "Shipping Address"
        'chkBillingEqShipping
        Me.chkBillingEqShipping.Location = New System.Drawing.Point(430, 191)
        Me.chkBillingEqShipping.Name = "chkBillingEqShipping"
        Me.chkBillingEqShipping.Size = New System.Drawing.Size(152, 23)
        Me.chkBillingEqShipping.TabIndex = 13
        Me.chkBillingEqShipping.Text = "Same as billing address"
        'txtNotes
        Me.txtNotes.Border.Class = "TextBoxBorder"
        Me.txtNotes.Location = New System.Drawing.Point(12, 397)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(570, 58)
        Me.txtNotes.TabIndex = 20
        'LabelX21
        Me.LabelX21.AutoSize = True
        Me.LabelX21.Location = New System.Drawing.Point(10, 378)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(41, 17)
        Me.LabelX21.TabIndex = 94
        Me.LabelX21.Text = "Notes :"
        'TableLayoutPanel1
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSave, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(399, 468)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel1.TabIndex = 95
        'btnCancel
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(94, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 28)
        Me.btnCancel.TabIndex = 22
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        'btnSave
        Me.btnSave.Location = New System.Drawing.Point(3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 28)
        Me.btnSave.TabIndex = 21
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        'PanelTop
        Me.PanelTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelTop.Controls.Add(Me.LblDescription)
        Me.PanelTop.Controls.Add(Me.LblTitle)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(592, 70)
        Me.PanelTop.TabIndex = 96
        'LblDescription
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescription.Location = New System.Drawing.Point(13, 28)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(569, 23)
        Me.LblDescription.Style = CType(2, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.LblDescription.TabIndex = 177
        Me.LblDescription.Text = "Add new customer information"
        'LblTitle
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(12, 8)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(285, 23)
        Me.LblTitle.TabIndex = 176
        Me.LblTitle.Text = "New Customer"
        'DialogNewCustomer
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(592, 515)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.LabelX21)
        Me.Controls.Add(Me.chkBillingEqShipping)
        Me.Controls.Add(Me.LblShippingAddress)
        Me.Controls.Add(Me.LblBillingAddress)
        Me.Controls.Add(Me.MissingFirstName)
        Me.Controls.Add(Me.MissingLastName)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.txtBusinessName)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.txtDiscount)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.txtShipping_Address1)
        Me.Controls.Add(Me.LabelX9)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.LabelX10)
        Me.Controls.Add(Me.txtShipping_Address2)
        Me.Controls.Add(Me.LabelX11)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.LabelX12)
        Me.Controls.Add(Me.txtShipping_City)
        Me.Controls.Add(Me.LabelX13)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.LabelX14)
        Me.Controls.Add(Me.txtShipping_State)
        Me.Controls.Add(Me.LabelX15)
        Me.Controls.Add(Me.txtZIP)
        Me.Controls.Add(Me.LabelX16)
        Me.Controls.Add(Me.txtShipping_ZIP)
        Me.Controls.Add(Me.LabelX17)
        Me.Controls.Add(Me.txtCountry)
        Me.Controls.Add(Me.LabelX18)
        Me.Controls.Add(Me.txtShipping_Country)
        Me.Controls.Add(Me.LabelX19)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogNewCustomer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Customer"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFirstName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtLastName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBusinessName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDiscount As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPhone As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtFax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtEmail As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAddress1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtShipping_Address1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAddress2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtShipping_Address2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCity As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtShipping_City As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtState As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtShipping_State As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtZIP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtShipping_ZIP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCountry As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtShipping_Country As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents MissingFirstName As QualeTix.MissingField
    Friend WithEvents MissingLastName As QualeTix.MissingField
    Friend WithEvents LblBillingAddress As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblShippingAddress As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkBillingEqShipping As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtNotes As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents LblDescription As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
End Class
