<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogCustomDate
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
        Me.LblFrom = New System.Windows.Forms.Label()
        Me.InputDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.LblTo = New System.Windows.Forms.Label()
        Me.InputDateTo = New System.Windows.Forms.DateTimePicker()
        Me.PanelButtom = New DevComponents.DotNetBar.PanelEx()
        Me.Cancel_Button = New DevComponents.DotNetBar.ButtonX()
        Me.OK_Button = New DevComponents.DotNetBar.ButtonX()
        Me.PanelButtom.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblFrom
        '
        Me.LblFrom.AutoSize = True
        Me.LblFrom.Location = New System.Drawing.Point(14, 19)
        Me.LblFrom.Name = "LblFrom"
        Me.LblFrom.Size = New System.Drawing.Size(36, 13)
        Me.LblFrom.TabIndex = 0
        Me.LblFrom.Text = "From :"
        '
        'InputDateFrom
        '
        Me.InputDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.InputDateFrom.Location = New System.Drawing.Point(60, 15)
        Me.InputDateFrom.Name = "InputDateFrom"
        Me.InputDateFrom.Size = New System.Drawing.Size(110, 20)
        Me.InputDateFrom.TabIndex = 1
        '
        'LblTo
        '
        Me.LblTo.AutoSize = True
        Me.LblTo.Location = New System.Drawing.Point(14, 49)
        Me.LblTo.Name = "LblTo"
        Me.LblTo.Size = New System.Drawing.Size(26, 13)
        Me.LblTo.TabIndex = 2
        Me.LblTo.Text = "To :"
        '
        'InputDateTo
        '
        Me.InputDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.InputDateTo.Location = New System.Drawing.Point(60, 45)
        Me.InputDateTo.Name = "InputDateTo"
        Me.InputDateTo.Size = New System.Drawing.Size(110, 20)
        Me.InputDateTo.TabIndex = 3
        '
        'PanelButtom
        '
        Me.PanelButtom.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelButtom.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelButtom.Controls.Add(Me.Cancel_Button)
        Me.PanelButtom.Controls.Add(Me.OK_Button)
        Me.PanelButtom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtom.Location = New System.Drawing.Point(0, 80)
        Me.PanelButtom.Name = "PanelButtom"
        Me.PanelButtom.Size = New System.Drawing.Size(236, 44)
        Me.PanelButtom.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelButtom.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelButtom.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelButtom.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelButtom.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelButtom.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelButtom.Style.GradientAngle = 90
        Me.PanelButtom.TabIndex = 4
        '
        'Cancel_Button
        '
        Me.Cancel_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Cancel_Button.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(156, 9)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(68, 25)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OK_Button.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.OK_Button.Location = New System.Drawing.Point(82, 9)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(68, 25)
        Me.OK_Button.TabIndex = 5
        Me.OK_Button.Text = "OK"
        '
        'DialogCustomDate
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(236, 124)
        Me.Controls.Add(Me.InputDateTo)
        Me.Controls.Add(Me.LblTo)
        Me.Controls.Add(Me.InputDateFrom)
        Me.Controls.Add(Me.LblFrom)
        Me.Controls.Add(Me.PanelButtom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogCustomDate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Custom Date"
        Me.PanelButtom.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblFrom As System.Windows.Forms.Label
    Friend WithEvents InputDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblTo As System.Windows.Forms.Label
    Friend WithEvents InputDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents PanelButtom As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Cancel_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OK_Button As DevComponents.DotNetBar.ButtonX

End Class
