<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogRepItemsExpiration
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
        Me.optAllItems = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optExpireBefore = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.InputExpireDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.MissingExpireDate = New QualeTix.MissingField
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
        'optAllItems
        '
        Me.optAllItems.BackColor = System.Drawing.Color.Transparent
        Me.optAllItems.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optAllItems.Checked = True
        Me.optAllItems.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optAllItems.CheckValue = "Y"
        Me.optAllItems.Location = New System.Drawing.Point(8, 100)
        Me.optAllItems.Name = "optAllItems"
        Me.optAllItems.Size = New System.Drawing.Size(300, 23)
        Me.optAllItems.TabIndex = 0
        Me.optAllItems.Text = "All items that have an expiry date"
        '
        'optExpireBefore
        '
        Me.optExpireBefore.BackColor = System.Drawing.Color.Transparent
        Me.optExpireBefore.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optExpireBefore.Location = New System.Drawing.Point(8, 128)
        Me.optExpireBefore.Name = "optExpireBefore"
        Me.optExpireBefore.Size = New System.Drawing.Size(300, 23)
        Me.optExpireBefore.TabIndex = 1
        Me.optExpireBefore.Text = "Items that expire on or before :"
        '
        'InputExpireDate
        '
        Me.InputExpireDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputExpireDate.ButtonDropDown.Visible = True
        Me.InputExpireDate.Enabled = False
        Me.InputExpireDate.Location = New System.Drawing.Point(28, 154)
        Me.InputExpireDate.MonthCalendar.ClearButtonVisible = True
        Me.InputExpireDate.MonthCalendar.TodayButtonVisible = True
        Me.InputExpireDate.Name = "InputExpireDate"
        Me.InputExpireDate.Size = New System.Drawing.Size(200, 20)
        Me.InputExpireDate.TabIndex = 2
        '
        'MissingExpireDate
        '
        Me.MissingExpireDate.BackColor = System.Drawing.Color.Transparent
        Me.MissingExpireDate.Location = New System.Drawing.Point(234, 154)
        Me.MissingExpireDate.Name = "MissingExpireDate"
        Me.MissingExpireDate.Size = New System.Drawing.Size(17, 20)
        Me.MissingExpireDate.TabIndex = 3
        Me.MissingExpireDate.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnGenerate, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(301, 190)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel1.TabIndex = 4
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
        Me.PanelTop.Size = New System.Drawing.Size(494, 87)
        Me.PanelTop.TabIndex = 5
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Location = New System.Drawing.Point(15, 35)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(200, 13)
        Me.LblDescription.TabIndex = 1
        Me.LblDescription.Text = "Show items with their expiry dates"
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(15, 12)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(300, 23)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "Items Expiration Report"
        '
        'DialogRepItemsExpiration
        '
        Me.AcceptButton = Me.btnGenerate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(494, 237)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.MissingExpireDate)
        Me.Controls.Add(Me.InputExpireDate)
        Me.Controls.Add(Me.optExpireBefore)
        Me.Controls.Add(Me.optAllItems)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogRepItemsExpiration"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Items Expiration Report"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents optAllItems As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optExpireBefore As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents InputExpireDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents MissingExpireDate As QualeTix.MissingField
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
End Class
