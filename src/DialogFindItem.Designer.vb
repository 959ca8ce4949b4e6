<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogFindItem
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnDeleteItem = New System.Windows.Forms.Button()
        Me.LblCount = New DevComponents.DotNetBar.LabelX()
        Me.btnUpdateDetails = New System.Windows.Forms.Button()
        Me.optPurchasePrice = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optCategory = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optVendor = New DevComponents.DotNetBar.Controls.CheckBoxX()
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
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.optSalesPrice = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optItemID = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optDescription = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optBarcode = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optItemName = New DevComponents.DotNetBar.Controls.CheckBoxX()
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
        'btnDeleteItem
        '
        Me.btnDeleteItem.Location = New System.Drawing.Point(3, 40)
        Me.btnDeleteItem.Name = "btnDeleteItem"
        Me.btnDeleteItem.Size = New System.Drawing.Size(111, 30)
        Me.btnDeleteItem.TabIndex = 3
        Me.btnDeleteItem.Text = "Delete Item"
        Me.btnDeleteItem.UseVisualStyleBackColor = True
        '
        'LblCount
        '
        Me.LblCount.Location = New System.Drawing.Point(9, 505)
        Me.LblCount.Name = "LblCount"
        Me.LblCount.Size = New System.Drawing.Size(483, 21)
        Me.LblCount.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblCount.TabIndex = 135
        Me.LblCount.Text = "Found  Items: 0"
        Me.LblCount.Visible = False
        '
        'btnUpdateDetails
        '
        Me.btnUpdateDetails.Location = New System.Drawing.Point(3, 4)
        Me.btnUpdateDetails.Name = "btnUpdateDetails"
        Me.btnUpdateDetails.Size = New System.Drawing.Size(111, 30)
        Me.btnUpdateDetails.TabIndex = 2
        Me.btnUpdateDetails.Text = "Update Details"
        Me.btnUpdateDetails.UseVisualStyleBackColor = True
        '
        'optPurchasePrice
        '
        Me.optPurchasePrice.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optPurchasePrice.Location = New System.Drawing.Point(182, 123)
        Me.optPurchasePrice.Name = "optPurchasePrice"
        Me.optPurchasePrice.Size = New System.Drawing.Size(111, 23)
        Me.optPurchasePrice.TabIndex = 8
        Me.optPurchasePrice.Text = "Purchase Price"
        '
        'optCategory
        '
        Me.optCategory.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optCategory.Location = New System.Drawing.Point(308, 123)
        Me.optCategory.Name = "optCategory"
        Me.optCategory.Size = New System.Drawing.Size(111, 23)
        Me.optCategory.TabIndex = 11
        Me.optCategory.Text = "Category"
        '
        'optVendor
        '
        Me.optVendor.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optVendor.Location = New System.Drawing.Point(308, 94)
        Me.optVendor.Name = "optVendor"
        Me.optVendor.Size = New System.Drawing.Size(111, 23)
        Me.optVendor.TabIndex = 10
        Me.optVendor.Text = "Vendor"
        '
        'PanelFunctions
        '
        Me.PanelFunctions.Controls.Add(Me.btnDeleteItem)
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
        Me.Column1.Width = 45
        '
        'Column2
        '
        Me.Column2.HeaderText = "Item Name"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 120
        '
        'Column3
        '
        Me.Column3.HeaderText = "Barcode"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 85
        '
        'Column4
        '
        Me.Column4.HeaderText = "Description"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 110
        '
        'Column5
        '
        Me.Column5.HeaderText = "Sales Price"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 75
        '
        'Column6
        '
        Me.Column6.HeaderText = "Purchase Price"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 75
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(10, 188)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.TabIndex = 118
        Me.LabelX1.Text = "Keyword :"
        '
        'optSalesPrice
        '
        Me.optSalesPrice.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optSalesPrice.Location = New System.Drawing.Point(182, 94)
        Me.optSalesPrice.Name = "optSalesPrice"
        Me.optSalesPrice.Size = New System.Drawing.Size(111, 23)
        Me.optSalesPrice.TabIndex = 7
        Me.optSalesPrice.Text = "Sales Price"
        '
        'optItemID
        '
        Me.optItemID.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optItemID.Location = New System.Drawing.Point(443, 94)
        Me.optItemID.Name = "optItemID"
        Me.optItemID.Size = New System.Drawing.Size(111, 23)
        Me.optItemID.TabIndex = 14
        Me.optItemID.Text = "Item ID"
        '
        'optDescription
        '
        Me.optDescription.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optDescription.Location = New System.Drawing.Point(15, 152)
        Me.optDescription.Name = "optDescription"
        Me.optDescription.Size = New System.Drawing.Size(111, 23)
        Me.optDescription.TabIndex = 6
        Me.optDescription.Text = "Description"
        '
        'optBarcode
        '
        Me.optBarcode.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optBarcode.Location = New System.Drawing.Point(15, 123)
        Me.optBarcode.Name = "optBarcode"
        Me.optBarcode.Size = New System.Drawing.Size(111, 23)
        Me.optBarcode.TabIndex = 5
        Me.optBarcode.Text = "Barcode"
        '
        'optItemName
        '
        Me.optItemName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optItemName.Checked = True
        Me.optItemName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optItemName.CheckValue = "Y"
        Me.optItemName.Location = New System.Drawing.Point(15, 94)
        Me.optItemName.Name = "optItemName"
        Me.optItemName.Size = New System.Drawing.Size(111, 23)
        Me.optItemName.TabIndex = 4
        Me.optItemName.Text = "Item Name"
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
        Me.PanelTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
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
        Me.LblTitle.Text = "Item Search"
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
        'DialogFindItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(627, 529)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.LblCount)
        Me.Controls.Add(Me.optPurchasePrice)
        Me.Controls.Add(Me.optCategory)
        Me.Controls.Add(Me.optVendor)
        Me.Controls.Add(Me.PanelFunctions)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.GridResult)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.NoResultFound)
        Me.Controls.Add(Me.optSalesPrice)
        Me.Controls.Add(Me.optItemID)
        Me.Controls.Add(Me.optDescription)
        Me.Controls.Add(Me.optBarcode)
        Me.Controls.Add(Me.optItemName)
        Me.Controls.Add(Me.txtKeyword)
        Me.Controls.Add(Me.LabelX2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogFindItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Item Search"
        Me.PanelFunctions.ResumeLayout(False)
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnDeleteItem As System.Windows.Forms.Button
    Friend WithEvents LblCount As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnUpdateDetails As System.Windows.Forms.Button
    Friend WithEvents optPurchasePrice As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optCategory As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optVendor As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelFunctions As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GridResult As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents NoResultFound As QualeTix.MissingField
    Friend WithEvents optSalesPrice As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optItemID As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optDescription As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optBarcode As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optItemName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtKeyword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblDescription As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
End Class
