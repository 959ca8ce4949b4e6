<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogChartTopEmployees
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogChartTopEmployees))
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.LblDescription = New System.Windows.Forms.Label
        Me.LblTitle = New DevComponents.DotNetBar.LabelX
        Me.ComboDepartment = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.optAllSales = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optDateRange = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.PanelDateRange = New System.Windows.Forms.Panel
        Me.InputDateFrom = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.MissingDateFrom = New QualeTix.MissingField
        Me.MissingDateTo = New QualeTix.MissingField
        Me.InputDateTo = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnGenerate = New System.Windows.Forms.Button
        Me.PanelTop.SuspendLayout()
        Me.PanelDateRange.SuspendLayout()
        CType(Me.InputDateFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputDateTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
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
        Me.PanelTop.Size = New System.Drawing.Size(437, 87)
        Me.PanelTop.TabIndex = 190
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(3, 3)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(54, 80)
        Me.ReflectionImage1.TabIndex = 172
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Location = New System.Drawing.Point(61, 35)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(229, 13)
        Me.LblDescription.TabIndex = 2
        Me.LblDescription.Text = "Show top employees chart depending on sales"
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(61, 12)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(203, 23)
        Me.LblTitle.TabIndex = 91
        Me.LblTitle.Text = "Top Employees Chart"
        '
        'ComboDepartment
        '
        Me.ComboDepartment.DisplayMember = "Text"
        Me.ComboDepartment.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboDepartment.FormattingEnabled = True
        Me.ComboDepartment.ItemHeight = 14
        Me.ComboDepartment.Location = New System.Drawing.Point(12, 117)
        Me.ComboDepartment.Name = "ComboDepartment"
        Me.ComboDepartment.Size = New System.Drawing.Size(176, 20)
        Me.ComboDepartment.TabIndex = 257
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(9, 95)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(81, 23)
        Me.LabelX1.TabIndex = 256
        Me.LabelX1.Text = "Department :"
        '
        'optAllSales
        '
        Me.optAllSales.BackColor = System.Drawing.Color.Transparent
        Me.optAllSales.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optAllSales.Checked = True
        Me.optAllSales.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optAllSales.CheckValue = "Y"
        Me.optAllSales.Location = New System.Drawing.Point(8, 151)
        Me.optAllSales.Name = "optAllSales"
        Me.optAllSales.Size = New System.Drawing.Size(70, 23)
        Me.optAllSales.TabIndex = 254
        Me.optAllSales.Text = "All sales"
        '
        'optDateRange
        '
        Me.optDateRange.BackColor = System.Drawing.Color.Transparent
        Me.optDateRange.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optDateRange.Location = New System.Drawing.Point(8, 180)
        Me.optDateRange.Name = "optDateRange"
        Me.optDateRange.Size = New System.Drawing.Size(155, 23)
        Me.optDateRange.TabIndex = 253
        Me.optDateRange.Text = "Sales between date range"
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
        Me.PanelDateRange.Location = New System.Drawing.Point(26, 206)
        Me.PanelDateRange.Name = "PanelDateRange"
        Me.PanelDateRange.Size = New System.Drawing.Size(409, 48)
        Me.PanelDateRange.TabIndex = 255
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
        Me.InputDateFrom.MonthCalendar.AnnuallyMarkedDates = New Date() {}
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
        Me.InputDateFrom.MonthCalendar.MarkedDates = New Date() {}
        Me.InputDateFrom.MonthCalendar.MonthlyMarkedDates = New Date() {}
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
        Me.InputDateTo.MonthCalendar.AnnuallyMarkedDates = New Date() {}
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
        Me.InputDateTo.MonthCalendar.MarkedDates = New Date() {}
        Me.InputDateTo.MonthCalendar.MonthlyMarkedDates = New Date() {}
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
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnGenerate, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(248, 265)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel1.TabIndex = 258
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
        'DialogChartTopEmployees
        '
        Me.AcceptButton = Me.btnGenerate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(437, 312)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ComboDepartment)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.optAllSales)
        Me.Controls.Add(Me.optDateRange)
        Me.Controls.Add(Me.PanelDateRange)
        Me.Controls.Add(Me.PanelTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogChartTopEmployees"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Top Employees Chart"
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.PanelDateRange.ResumeLayout(False)
        CType(Me.InputDateFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputDateTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboDepartment As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents optAllSales As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optDateRange As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelDateRange As System.Windows.Forms.Panel
    Friend WithEvents InputDateFrom As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents MissingDateFrom As QualeTix.MissingField
    Friend WithEvents MissingDateTo As QualeTix.MissingField
    Friend WithEvents InputDateTo As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
End Class
