<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogChartMostLowestSoldItems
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogChartMostLowestSoldItems))
        Me.InputDateFrom = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.ComboLocation = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.PanelDateRange = New System.Windows.Forms.Panel()
        Me.InputDateTo = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.optAllItems = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optDateRange = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ComboWarehouse = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboSubCategory = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.ComboCategory = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.LblTitle = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.MissingDateFrom = New QualeTix.MissingField()
        Me.MissingDateTo = New QualeTix.MissingField()
        CType(Me.InputDateFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDateRange.SuspendLayout()
        CType(Me.InputDateTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'InputDateFrom
        '
        '
        '
        '
        Me.InputDateFrom.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputDateFrom.ButtonDropDown.Visible = True
        Me.InputDateFrom.Location = New System.Drawing.Point(4, 23)
        '
        '
        '
        Me.InputDateFrom.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputDateFrom.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.InputDateFrom.MonthCalendar.DisplayMonth = New Date(2009, 12, 1, 0, 0, 0, 0)
        Me.InputDateFrom.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Saturday
        Me.InputDateFrom.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.InputDateFrom.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputDateFrom.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.InputDateFrom.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.InputDateFrom.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.InputDateFrom.MonthCalendar.TodayButtonVisible = True
        Me.InputDateFrom.Name = "InputDateFrom"
        Me.InputDateFrom.Size = New System.Drawing.Size(176, 20)
        Me.InputDateFrom.TabIndex = 205
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(206, 3)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(179, 18)
        Me.LabelX5.TabIndex = 201
        Me.LabelX5.Text = "End Date :"
        '
        'ComboLocation
        '
        Me.ComboLocation.DisplayMember = "Text"
        Me.ComboLocation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboLocation.FormattingEnabled = True
        Me.ComboLocation.ItemHeight = 14
        Me.ComboLocation.Location = New System.Drawing.Point(256, 170)
        Me.ComboLocation.Name = "ComboLocation"
        Me.ComboLocation.Size = New System.Drawing.Size(176, 20)
        Me.ComboLocation.TabIndex = 232
        '
        'PanelDateRange
        '
        Me.PanelDateRange.Controls.Add(Me.InputDateFrom)
        Me.PanelDateRange.Controls.Add(Me.LabelX5)
        Me.PanelDateRange.Controls.Add(Me.MissingDateFrom)
        Me.PanelDateRange.Controls.Add(Me.MissingDateTo)
        Me.PanelDateRange.Controls.Add(Me.InputDateTo)
        Me.PanelDateRange.Controls.Add(Me.LabelX6)
        Me.PanelDateRange.Enabled = False
        Me.PanelDateRange.Location = New System.Drawing.Point(30, 254)
        Me.PanelDateRange.Name = "PanelDateRange"
        Me.PanelDateRange.Size = New System.Drawing.Size(409, 48)
        Me.PanelDateRange.TabIndex = 235
        '
        'InputDateTo
        '
        '
        '
        '
        Me.InputDateTo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputDateTo.ButtonDropDown.Visible = True
        Me.InputDateTo.Location = New System.Drawing.Point(209, 23)
        '
        '
        '
        Me.InputDateTo.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputDateTo.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.InputDateTo.MonthCalendar.DisplayMonth = New Date(2009, 12, 1, 0, 0, 0, 0)
        Me.InputDateTo.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Saturday
        Me.InputDateTo.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.InputDateTo.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputDateTo.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.InputDateTo.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.InputDateTo.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.InputDateTo.MonthCalendar.TodayButtonVisible = True
        Me.InputDateTo.Name = "InputDateTo"
        Me.InputDateTo.Size = New System.Drawing.Size(174, 20)
        Me.InputDateTo.TabIndex = 206
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(1, 3)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(179, 18)
        Me.LabelX6.TabIndex = 198
        Me.LabelX6.Text = "Start Date :"
        '
        'optAllItems
        '
        Me.optAllItems.BackColor = System.Drawing.Color.Transparent
        Me.optAllItems.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optAllItems.Checked = True
        Me.optAllItems.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optAllItems.CheckValue = "Y"
        Me.optAllItems.Location = New System.Drawing.Point(12, 199)
        Me.optAllItems.Name = "optAllItems"
        Me.optAllItems.Size = New System.Drawing.Size(73, 23)
        Me.optAllItems.TabIndex = 234
        Me.optAllItems.Text = "All Items"
        '
        'optDateRange
        '
        Me.optDateRange.BackColor = System.Drawing.Color.Transparent
        Me.optDateRange.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optDateRange.Location = New System.Drawing.Point(12, 228)
        Me.optDateRange.Name = "optDateRange"
        Me.optDateRange.Size = New System.Drawing.Size(87, 23)
        Me.optDateRange.TabIndex = 233
        Me.optDateRange.Text = "Date Range"
        '
        'ComboWarehouse
        '
        Me.ComboWarehouse.DisplayMember = "Text"
        Me.ComboWarehouse.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboWarehouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboWarehouse.FormattingEnabled = True
        Me.ComboWarehouse.ItemHeight = 14
        Me.ComboWarehouse.Location = New System.Drawing.Point(15, 170)
        Me.ComboWarehouse.Name = "ComboWarehouse"
        Me.ComboWarehouse.Size = New System.Drawing.Size(176, 20)
        Me.ComboWarehouse.TabIndex = 231
        '
        'ComboSubCategory
        '
        Me.ComboSubCategory.DisplayMember = "Text"
        Me.ComboSubCategory.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboSubCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSubCategory.FormattingEnabled = True
        Me.ComboSubCategory.ItemHeight = 14
        Me.ComboSubCategory.Location = New System.Drawing.Point(256, 117)
        Me.ComboSubCategory.Name = "ComboSubCategory"
        Me.ComboSubCategory.Size = New System.Drawing.Size(176, 20)
        Me.ComboSubCategory.TabIndex = 230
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
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnGenerate, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(264, 310)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel1.TabIndex = 224
        '
        'btnGenerate
        '
        Me.btnGenerate.Image = CType(resources.GetObject("btnGenerate.Image"), System.Drawing.Image)
        Me.btnGenerate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGenerate.Location = New System.Drawing.Point(3, 3)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(85, 28)
        Me.btnGenerate.TabIndex = 0
        Me.btnGenerate.Text = "   Generate"
        Me.btnGenerate.UseVisualStyleBackColor = True
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(253, 94)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(179, 23)
        Me.LabelX1.TabIndex = 225
        Me.LabelX1.Text = "Sub-Category :"
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Location = New System.Drawing.Point(63, 35)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(137, 13)
        Me.LblDescription.TabIndex = 173
        Me.LblDescription.Text = "Show most sold items chart"
        '
        'ComboCategory
        '
        Me.ComboCategory.DisplayMember = "Text"
        Me.ComboCategory.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboCategory.FormattingEnabled = True
        Me.ComboCategory.ItemHeight = 14
        Me.ComboCategory.Location = New System.Drawing.Point(15, 117)
        Me.ComboCategory.Name = "ComboCategory"
        Me.ComboCategory.Size = New System.Drawing.Size(176, 20)
        Me.ComboCategory.TabIndex = 229
        '
        'PanelTop
        '
        Me.PanelTop.BackgroundImage = CType(resources.GetObject("PanelTop.BackgroundImage"), System.Drawing.Image)
        Me.PanelTop.Controls.Add(Me.ReflectionImage1)
        Me.PanelTop.Controls.Add(Me.LblDescription)
        Me.PanelTop.Controls.Add(Me.LblTitle)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(459, 87)
        Me.PanelTop.TabIndex = 223
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(3, 3)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(54, 80)
        Me.ReflectionImage1.TabIndex = 175
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(63, 12)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(203, 23)
        Me.LblTitle.TabIndex = 174
        Me.LblTitle.Text = "Most Sold Items Chart"
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(253, 147)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(179, 23)
        Me.LabelX4.TabIndex = 227
        Me.LabelX4.Text = "Location :"
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(12, 147)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(179, 23)
        Me.LabelX3.TabIndex = 228
        Me.LabelX3.Text = "Warehouse :"
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(12, 94)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(179, 23)
        Me.LabelX2.TabIndex = 226
        Me.LabelX2.Text = "Category :"
        '
        'MissingDateFrom
        '
        Me.MissingDateFrom.BackColor = System.Drawing.Color.Transparent
        Me.MissingDateFrom.Location = New System.Drawing.Point(186, 23)
        Me.MissingDateFrom.Name = "MissingDateFrom"
        Me.MissingDateFrom.Size = New System.Drawing.Size(17, 20)
        Me.MissingDateFrom.TabIndex = 200
        Me.MissingDateFrom.Visible = False
        '
        'MissingDateTo
        '
        Me.MissingDateTo.BackColor = System.Drawing.Color.Transparent
        Me.MissingDateTo.Location = New System.Drawing.Point(389, 23)
        Me.MissingDateTo.Name = "MissingDateTo"
        Me.MissingDateTo.Size = New System.Drawing.Size(17, 20)
        Me.MissingDateTo.TabIndex = 203
        Me.MissingDateTo.Visible = False
        '
        'DialogChartMostLowestSoldItems
        '
        Me.AcceptButton = Me.btnGenerate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(459, 357)
        Me.Controls.Add(Me.ComboLocation)
        Me.Controls.Add(Me.PanelDateRange)
        Me.Controls.Add(Me.optAllItems)
        Me.Controls.Add(Me.optDateRange)
        Me.Controls.Add(Me.ComboWarehouse)
        Me.Controls.Add(Me.ComboSubCategory)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.ComboCategory)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogChartMostLowestSoldItems"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Most Sold Items Chart"
        CType(Me.InputDateFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDateRange.ResumeLayout(False)
        CType(Me.InputDateTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InputDateFrom As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboLocation As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents MissingDateFrom As QualeTix.MissingField
    Friend WithEvents PanelDateRange As System.Windows.Forms.Panel
    Friend WithEvents MissingDateTo As QualeTix.MissingField
    Friend WithEvents InputDateTo As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents optAllItems As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optDateRange As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ComboWarehouse As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboSubCategory As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents ComboCategory As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
End Class
