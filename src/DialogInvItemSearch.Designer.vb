<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogInvItemSearch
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogInvItemSearch))
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
		Me.btnCancel = New System.Windows.Forms.Button
		Me.btnAdd = New System.Windows.Forms.Button
		Me.LabelX1 = New DevComponents.DotNetBar.LabelX
		Me.GridResult = New DevComponents.DotNetBar.Controls.DataGridViewX
		Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.btnSearch = New DevComponents.DotNetBar.ButtonX
		Me.LabelX3 = New DevComponents.DotNetBar.LabelX
		Me.ComboCategory = New System.Windows.Forms.ComboBox
		Me.ComboSubCategory = New System.Windows.Forms.ComboBox
		Me.LabelX4 = New DevComponents.DotNetBar.LabelX
		Me.LabelX5 = New DevComponents.DotNetBar.LabelX
		Me.LabelX6 = New DevComponents.DotNetBar.LabelX
		Me.LblResultCount = New DevComponents.DotNetBar.LabelX
		Me.LabelX8 = New DevComponents.DotNetBar.LabelX
		Me.InputQty = New DevComponents.Editors.IntegerInput
		Me.LabelX9 = New DevComponents.DotNetBar.LabelX
		Me.Label1 = New System.Windows.Forms.Label
		Me.LabelX10 = New DevComponents.DotNetBar.LabelX
		Me.LblTotal = New DevComponents.DotNetBar.LabelX
		Me.LblTaxRate = New DevComponents.DotNetBar.LabelX
		Me.LabelX7 = New DevComponents.DotNetBar.LabelX
		Me.PanelTop = New System.Windows.Forms.Panel
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.LabelX11 = New DevComponents.DotNetBar.LabelX
		Me.LabelX12 = New DevComponents.DotNetBar.LabelX
		Me.Label2 = New System.Windows.Forms.Label
		Me.txtItemName = New System.Windows.Forms.TextBox
		Me.txtDescription = New System.Windows.Forms.TextBox
		Me.txtBarcode = New System.Windows.Forms.TextBox
		Me.txtPrice = New QualeTix.CurrencyText.CurrencyText
		Me.TableLayoutPanel1.SuspendLayout()
		CType(Me.GridResult, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.InputQty, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PanelTop.SuspendLayout()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'TableLayoutPanel1
		'
		Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TableLayoutPanel1.ColumnCount = 2
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.btnAdd, 0, 0)
		Me.TableLayoutPanel1.Location = New System.Drawing.Point(357, 564)
		Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
		Me.TableLayoutPanel1.RowCount = 1
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 35)
		Me.TableLayoutPanel1.TabIndex = 98
		'
		'btnCancel
		'
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
		Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnCancel.Location = New System.Drawing.Point(94, 3)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(85, 28)
		Me.btnCancel.TabIndex = 6
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.UseVisualStyleBackColor = True
		'
		'btnAdd
		'
		Me.btnAdd.Enabled = False
		Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
		Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnAdd.Location = New System.Drawing.Point(3, 3)
		Me.btnAdd.Name = "btnAdd"
		Me.btnAdd.Size = New System.Drawing.Size(85, 28)
		Me.btnAdd.TabIndex = 5
		Me.btnAdd.Text = "Add"
		Me.btnAdd.UseVisualStyleBackColor = True
		'
		'LabelX1
		'
		Me.LabelX1.Location = New System.Drawing.Point(35, 158)
		Me.LabelX1.Name = "LabelX1"
		Me.LabelX1.Size = New System.Drawing.Size(75, 23)
		Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
		Me.LabelX1.TabIndex = 88
		Me.LabelX1.Text = "Item Name :"
		Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
		'
		'GridResult
		'
		Me.GridResult.AllowUserToAddRows = False
		Me.GridResult.AllowUserToDeleteRows = False
		Me.GridResult.BackgroundColor = System.Drawing.Color.White
		Me.GridResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.GridResult.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.GridResult.DefaultCellStyle = DataGridViewCellStyle1
		Me.GridResult.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
		Me.GridResult.Location = New System.Drawing.Point(10, 278)
		Me.GridResult.Name = "GridResult"
		Me.GridResult.ReadOnly = True
		Me.GridResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.GridResult.Size = New System.Drawing.Size(530, 167)
		Me.GridResult.TabIndex = 4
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
		Me.Column2.HeaderText = "Item Name"
		Me.Column2.Name = "Column2"
		Me.Column2.ReadOnly = True
		Me.Column2.Width = 220
		'
		'Column3
		'
		Me.Column3.HeaderText = "Barcode"
		Me.Column3.Name = "Column3"
		Me.Column3.ReadOnly = True
		Me.Column3.Width = 120
		'
		'Column4
		'
		Me.Column4.HeaderText = "Sales Price"
		Me.Column4.Name = "Column4"
		Me.Column4.ReadOnly = True
		Me.Column4.Width = 120
		'
		'Column5
		'
		Me.Column5.HeaderText = "Tax Rate"
		Me.Column5.Name = "Column5"
		Me.Column5.ReadOnly = True
		Me.Column5.Width = 120
		'
		'btnSearch
		'
		Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
		Me.btnSearch.Location = New System.Drawing.Point(116, 236)
		Me.btnSearch.Name = "btnSearch"
		Me.btnSearch.Size = New System.Drawing.Size(84, 31)
		Me.btnSearch.TabIndex = 3
		Me.btnSearch.Text = "Search"
		'
		'LabelX3
		'
		Me.LabelX3.Location = New System.Drawing.Point(44, 100)
		Me.LabelX3.Name = "LabelX3"
		Me.LabelX3.Size = New System.Drawing.Size(66, 23)
		Me.LabelX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
		Me.LabelX3.TabIndex = 101
		Me.LabelX3.Text = "Category :"
		Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
		'
		'ComboCategory
		'
		Me.ComboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboCategory.FormattingEnabled = True
		Me.ComboCategory.Location = New System.Drawing.Point(116, 100)
		Me.ComboCategory.Name = "ComboCategory"
		Me.ComboCategory.Size = New System.Drawing.Size(164, 21)
		Me.ComboCategory.TabIndex = 7
		'
		'ComboSubCategory
		'
		Me.ComboSubCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboSubCategory.FormattingEnabled = True
		Me.ComboSubCategory.Location = New System.Drawing.Point(116, 129)
		Me.ComboSubCategory.Name = "ComboSubCategory"
		Me.ComboSubCategory.Size = New System.Drawing.Size(164, 21)
		Me.ComboSubCategory.TabIndex = 8
		'
		'LabelX4
		'
		Me.LabelX4.Location = New System.Drawing.Point(28, 129)
		Me.LabelX4.Name = "LabelX4"
		Me.LabelX4.Size = New System.Drawing.Size(82, 23)
		Me.LabelX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
		Me.LabelX4.TabIndex = 103
		Me.LabelX4.Text = "Sub-Category :"
		Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
		'
		'LabelX5
		'
		Me.LabelX5.Location = New System.Drawing.Point(15, 184)
		Me.LabelX5.Name = "LabelX5"
		Me.LabelX5.Size = New System.Drawing.Size(95, 23)
		Me.LabelX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
		Me.LabelX5.TabIndex = 106
		Me.LabelX5.Text = "Item Description :"
		Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
		'
		'LabelX6
		'
		Me.LabelX6.Location = New System.Drawing.Point(15, 210)
		Me.LabelX6.Name = "LabelX6"
		Me.LabelX6.Size = New System.Drawing.Size(95, 23)
		Me.LabelX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
		Me.LabelX6.TabIndex = 108
		Me.LabelX6.Text = "Barcode :"
		Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
		'
		'LblResultCount
		'
		Me.LblResultCount.Location = New System.Drawing.Point(8, 451)
		Me.LblResultCount.Name = "LblResultCount"
		Me.LblResultCount.Size = New System.Drawing.Size(163, 23)
		Me.LblResultCount.TabIndex = 109
		Me.LblResultCount.Text = "Found Items: <font color=""black""><b>0</b></font>"
		'
		'LabelX8
		'
		Me.LabelX8.Location = New System.Drawing.Point(366, 453)
		Me.LabelX8.Name = "LabelX8"
		Me.LabelX8.Size = New System.Drawing.Size(66, 23)
		Me.LabelX8.TabIndex = 110
		Me.LabelX8.Text = "Quantity :"
		Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
		'
		'InputQty
		'
		Me.InputQty.AllowEmptyState = False
		Me.InputQty.BackgroundStyle.Class = "DateTimeInputBackground"
		Me.InputQty.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
		Me.InputQty.Location = New System.Drawing.Point(439, 454)
		Me.InputQty.MaxValue = 9999999
		Me.InputQty.MinValue = 1
		Me.InputQty.Name = "InputQty"
		Me.InputQty.ShowUpDown = True
		Me.InputQty.Size = New System.Drawing.Size(66, 20)
		Me.InputQty.TabIndex = 111
		Me.InputQty.Value = 1
		'
		'LabelX9
		'
		Me.LabelX9.Location = New System.Drawing.Point(387, 480)
		Me.LabelX9.Name = "LabelX9"
		Me.LabelX9.Size = New System.Drawing.Size(46, 23)
		Me.LabelX9.TabIndex = 112
		Me.LabelX9.Text = "Price :"
		Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(377, 517)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(163, 13)
		Me.Label1.TabIndex = 114
		Me.Label1.Text = "__________________________"
		'
		'LabelX10
		'
		Me.LabelX10.Location = New System.Drawing.Point(387, 533)
		Me.LabelX10.Name = "LabelX10"
		Me.LabelX10.Size = New System.Drawing.Size(46, 23)
		Me.LabelX10.TabIndex = 115
		Me.LabelX10.Text = "Total :"
		Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
		'
		'LblTotal
		'
		Me.LblTotal.Location = New System.Drawing.Point(439, 533)
		Me.LblTotal.Name = "LblTotal"
		Me.LblTotal.Size = New System.Drawing.Size(108, 23)
		Me.LblTotal.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
		Me.LblTotal.TabIndex = 116
		'
		'LblTaxRate
		'
		Me.LblTaxRate.Location = New System.Drawing.Point(439, 504)
		Me.LblTaxRate.Name = "LblTaxRate"
		Me.LblTaxRate.Size = New System.Drawing.Size(110, 23)
		Me.LblTaxRate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
		Me.LblTaxRate.TabIndex = 130
		Me.LblTaxRate.Text = "None (0%)"
		'
		'LabelX7
		'
		Me.LabelX7.Location = New System.Drawing.Point(370, 504)
		Me.LabelX7.Name = "LabelX7"
		Me.LabelX7.Size = New System.Drawing.Size(62, 23)
		Me.LabelX7.TabIndex = 129
		Me.LabelX7.Text = "Tax Rate :"
		Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
		'
		'PanelTop
		'
		Me.PanelTop.BackgroundImage = CType(resources.GetObject("PanelTop.BackgroundImage"), System.Drawing.Image)
		Me.PanelTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.PanelTop.Controls.Add(Me.PictureBox1)
		Me.PanelTop.Controls.Add(Me.LabelX11)
		Me.PanelTop.Controls.Add(Me.LabelX12)
		Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
		Me.PanelTop.Location = New System.Drawing.Point(0, 0)
		Me.PanelTop.Name = "PanelTop"
		Me.PanelTop.Size = New System.Drawing.Size(552, 70)
		Me.PanelTop.TabIndex = 182
		'
		'PictureBox1
		'
		Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
		Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
		Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.PictureBox1.Location = New System.Drawing.Point(15, 11)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(38, 38)
		Me.PictureBox1.TabIndex = 178
		Me.PictureBox1.TabStop = False
		'
		'LabelX11
		'
		Me.LabelX11.BackColor = System.Drawing.Color.Transparent
		Me.LabelX11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelX11.Location = New System.Drawing.Point(57, 28)
		Me.LabelX11.Name = "LabelX11"
		Me.LabelX11.Size = New System.Drawing.Size(483, 23)
		Me.LabelX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
		Me.LabelX11.TabIndex = 177
		Me.LabelX11.Text = "Add new order item"
		'
		'LabelX12
		'
		Me.LabelX12.BackColor = System.Drawing.Color.Transparent
		Me.LabelX12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelX12.Location = New System.Drawing.Point(56, 8)
		Me.LabelX12.Name = "LabelX12"
		Me.LabelX12.Size = New System.Drawing.Size(285, 23)
		Me.LabelX12.TabIndex = 176
		Me.LabelX12.Text = "Order Item"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(19, 76)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(92, 13)
		Me.Label2.TabIndex = 183
		Me.Label2.Text = "Search Options"
		'
		'txtItemName
		'
		Me.txtItemName.Location = New System.Drawing.Point(116, 158)
		Me.txtItemName.Name = "txtItemName"
		Me.txtItemName.Size = New System.Drawing.Size(284, 20)
		Me.txtItemName.TabIndex = 184
		'
		'txtDescription
		'
		Me.txtDescription.Location = New System.Drawing.Point(116, 184)
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.Size = New System.Drawing.Size(284, 20)
		Me.txtDescription.TabIndex = 185
		'
		'txtBarcode
		'
		Me.txtBarcode.Location = New System.Drawing.Point(116, 210)
		Me.txtBarcode.Name = "txtBarcode"
		Me.txtBarcode.Size = New System.Drawing.Size(284, 20)
		Me.txtBarcode.TabIndex = 186
		'
		'txtPrice
		'
		'
		'
		'
		Me.txtPrice.Border.Class = "TextBoxBorder"
		Me.txtPrice.Location = New System.Drawing.Point(439, 480)
		Me.txtPrice.Name = "txtPrice"
		Me.txtPrice.Size = New System.Drawing.Size(97, 20)
		Me.txtPrice.TabIndex = 113
		Me.txtPrice.Text = "ج.م.‏ 0.000"
		Me.txtPrice.Value = 0
		'
		'DialogInvItemSearch
		'
		Me.AcceptButton = Me.btnSearch
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(552, 611)
		Me.Controls.Add(Me.txtBarcode)
		Me.Controls.Add(Me.txtDescription)
		Me.Controls.Add(Me.txtItemName)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.PanelTop)
		Me.Controls.Add(Me.LblTaxRate)
		Me.Controls.Add(Me.LabelX7)
		Me.Controls.Add(Me.LblTotal)
		Me.Controls.Add(Me.LabelX10)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.txtPrice)
		Me.Controls.Add(Me.LabelX9)
		Me.Controls.Add(Me.InputQty)
		Me.Controls.Add(Me.LabelX8)
		Me.Controls.Add(Me.LblResultCount)
		Me.Controls.Add(Me.LabelX6)
		Me.Controls.Add(Me.LabelX5)
		Me.Controls.Add(Me.ComboSubCategory)
		Me.Controls.Add(Me.LabelX4)
		Me.Controls.Add(Me.ComboCategory)
		Me.Controls.Add(Me.LabelX3)
		Me.Controls.Add(Me.TableLayoutPanel1)
		Me.Controls.Add(Me.LabelX1)
		Me.Controls.Add(Me.GridResult)
		Me.Controls.Add(Me.btnSearch)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "DialogInvItemSearch"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Order Item"
		Me.TableLayoutPanel1.ResumeLayout(False)
		CType(Me.GridResult, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.InputQty, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PanelTop.ResumeLayout(False)
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents btnCancel As System.Windows.Forms.Button
	Friend WithEvents btnAdd As System.Windows.Forms.Button
	Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
	Friend WithEvents GridResult As DevComponents.DotNetBar.Controls.DataGridViewX
	Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
	Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
	Friend WithEvents ComboCategory As System.Windows.Forms.ComboBox
	Friend WithEvents ComboSubCategory As System.Windows.Forms.ComboBox
	Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
	Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
	Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
	Friend WithEvents LblResultCount As DevComponents.DotNetBar.LabelX
	Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
	Friend WithEvents InputQty As DevComponents.Editors.IntegerInput
	Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
	Friend WithEvents txtPrice As QualeTix.CurrencyText.CurrencyText
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
	Friend WithEvents LblTotal As DevComponents.DotNetBar.LabelX
	Friend WithEvents LblTaxRate As DevComponents.DotNetBar.LabelX
	Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
	Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents PanelTop As System.Windows.Forms.Panel
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
	Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents txtItemName As System.Windows.Forms.TextBox
	Friend WithEvents txtDescription As System.Windows.Forms.TextBox
	Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
End Class
