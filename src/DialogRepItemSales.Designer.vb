<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogRepItemSales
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
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.ComboItem = New System.Windows.Forms.ComboBox
        Me.MissingItem = New QualeTix.MissingField
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.InputDateFrom = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.MissingDateFrom = New QualeTix.MissingField
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.InputDateTo = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.MissingDateTo = New QualeTix.MissingField
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnGenerate = New System.Windows.Forms.Button
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.LblDescription = New System.Windows.Forms.Label
        Me.LblTitle = New DevComponents.DotNetBar.LabelX
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Location = New System.Drawing.Point(9, 97)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(219, 20)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Item :"
        '
        'ComboItem
        '
        Me.ComboItem.FormattingEnabled = True
        Me.ComboItem.Location = New System.Drawing.Point(12, 118)
        Me.ComboItem.Name = "ComboItem"
        Me.ComboItem.Size = New System.Drawing.Size(419, 21)
        Me.ComboItem.TabIndex = 1
        '
        'MissingItem
        '
        Me.MissingItem.BackColor = System.Drawing.Color.Transparent
        Me.MissingItem.Location = New System.Drawing.Point(437, 118)
        Me.MissingItem.Name = "MissingItem"
        Me.MissingItem.Size = New System.Drawing.Size(17, 20)
        Me.MissingItem.TabIndex = 2
        Me.MissingItem.Visible = False
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Location = New System.Drawing.Point(9, 148)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 20)
        Me.LabelX2.TabIndex = 3
        Me.LabelX2.Text = "From :"
        '
        'InputDateFrom
        '
        Me.InputDateFrom.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputDateFrom.ButtonDropDown.Visible = True
        Me.InputDateFrom.Location = New System.Drawing.Point(12, 170)
        Me.InputDateFrom.MonthCalendar.ClearButtonVisible = True
        Me.InputDateFrom.MonthCalendar.TodayButtonVisible = True
        Me.InputDateFrom.Name = "InputDateFrom"
        Me.InputDateFrom.Size = New System.Drawing.Size(190, 20)
        Me.InputDateFrom.TabIndex = 4
        '
        'MissingDateFrom
        '
        Me.MissingDateFrom.BackColor = System.Drawing.Color.Transparent
        Me.MissingDateFrom.Location = New System.Drawing.Point(208, 170)
        Me.MissingDateFrom.Name = "MissingDateFrom"
        Me.MissingDateFrom.Size = New System.Drawing.Size(17, 20)
        Me.MissingDateFrom.TabIndex = 5
        Me.MissingDateFrom.Visible = False
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.Location = New System.Drawing.Point(238, 148)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(75, 20)
        Me.LabelX3.TabIndex = 6
        Me.LabelX3.Text = "To :"
        '
        'InputDateTo
        '
        Me.InputDateTo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputDateTo.ButtonDropDown.Visible = True
        Me.InputDateTo.Location = New System.Drawing.Point(241, 170)
        Me.InputDateTo.MonthCalendar.ClearButtonVisible = True
        Me.InputDateTo.MonthCalendar.TodayButtonVisible = True
        Me.InputDateTo.Name = "InputDateTo"
        Me.InputDateTo.Size = New System.Drawing.Size(190, 20)
        Me.InputDateTo.TabIndex = 7
        '
        'MissingDateTo
        '
        Me.MissingDateTo.BackColor = System.Drawing.Color.Transparent
        Me.MissingDateTo.Location = New System.Drawing.Point(437, 170)
        Me.MissingDateTo.Name = "MissingDateTo"
        Me.MissingDateTo.Size = New System.Drawing.Size(17, 20)
        Me.MissingDateTo.TabIndex = 8
        Me.MissingDateTo.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnGenerate, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(281, 210)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel1.TabIndex = 9
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(94, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 28)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnGenerate
        '
        Me.btnGenerate.Location = New System.Drawing.Point(3, 3)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(85, 28)
        Me.btnGenerate.TabIndex = 0
        Me.btnGenerate.Text = "Generate"
        Me.btnGenerate.UseVisualStyleBackColor = True
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelTop.Controls.Add(Me.LblDescription)
        Me.PanelTop.Controls.Add(Me.LblTitle)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(474, 87)
        Me.PanelTop.TabIndex = 10
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Location = New System.Drawing.Point(15, 35)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(200, 13)
        Me.LblDescription.TabIndex = 1
        Me.LblDescription.Text = "Show who bought an item in a period"
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(15, 12)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(300, 23)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "Item Sales Report"
        '
        'DialogRepItemSales
        '
        Me.AcceptButton = Me.btnGenerate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(474, 257)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.MissingDateTo)
        Me.Controls.Add(Me.InputDateTo)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.MissingDateFrom)
        Me.Controls.Add(Me.InputDateFrom)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.MissingItem)
        Me.Controls.Add(Me.ComboItem)
        Me.Controls.Add(Me.LabelX1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogRepItemSales"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Item Sales Report"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboItem As System.Windows.Forms.ComboBox
    Friend WithEvents MissingItem As QualeTix.MissingField
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents InputDateFrom As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents MissingDateFrom As QualeTix.MissingField
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents InputDateTo As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents MissingDateTo As QualeTix.MissingField
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
End Class
