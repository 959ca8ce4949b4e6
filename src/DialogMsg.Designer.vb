<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogMsg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogMsg))
        Me.IconError = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.IconQuestion = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.LblMsg = New System.Windows.Forms.Label()
        Me.IconAlert = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.IconInfo = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.LblAction = New System.Windows.Forms.Label()
        Me.ListAction = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LblErrorDescription = New System.Windows.Forms.Label()
        Me.PanelButtom = New DevComponents.DotNetBar.PanelEx()
        Me.Cancel_Button = New DevComponents.DotNetBar.ButtonX()
        Me.OK_Button = New DevComponents.DotNetBar.ButtonX()
        Me.chkDoNotShowMsg = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelButtom.SuspendLayout()
        Me.SuspendLayout()
        '
        'IconError
        '
        Me.IconError.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.IconError.Image = CType(resources.GetObject("IconError.Image"), System.Drawing.Image)
        Me.IconError.Location = New System.Drawing.Point(12, 9)
        Me.IconError.Name = "IconError"
        Me.IconError.Size = New System.Drawing.Size(57, 70)
        Me.IconError.TabIndex = 2
        Me.IconError.Visible = False
        '
        'IconQuestion
        '
        Me.IconQuestion.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.IconQuestion.Image = CType(resources.GetObject("IconQuestion.Image"), System.Drawing.Image)
        Me.IconQuestion.Location = New System.Drawing.Point(12, 9)
        Me.IconQuestion.Name = "IconQuestion"
        Me.IconQuestion.Size = New System.Drawing.Size(57, 70)
        Me.IconQuestion.TabIndex = 3
        Me.IconQuestion.Visible = False
        '
        'LblMsg
        '
        Me.LblMsg.Location = New System.Drawing.Point(77, 14)
        Me.LblMsg.Name = "LblMsg"
        Me.LblMsg.Size = New System.Drawing.Size(317, 65)
        Me.LblMsg.TabIndex = 4
        '
        'IconAlert
        '
        Me.IconAlert.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.IconAlert.Image = CType(resources.GetObject("IconAlert.Image"), System.Drawing.Image)
        Me.IconAlert.Location = New System.Drawing.Point(12, 9)
        Me.IconAlert.Name = "IconAlert"
        Me.IconAlert.Size = New System.Drawing.Size(57, 70)
        Me.IconAlert.TabIndex = 5
        Me.IconAlert.Visible = False
        '
        'IconInfo
        '
        Me.IconInfo.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.IconInfo.Image = CType(resources.GetObject("IconInfo.Image"), System.Drawing.Image)
        Me.IconInfo.Location = New System.Drawing.Point(14, 9)
        Me.IconInfo.Name = "IconInfo"
        Me.IconInfo.Size = New System.Drawing.Size(57, 70)
        Me.IconInfo.TabIndex = 6
        Me.IconInfo.Visible = False
        '
        'LblAction
        '
        Me.LblAction.AutoSize = True
        Me.LblAction.Location = New System.Drawing.Point(80, 35)
        Me.LblAction.Name = "LblAction"
        Me.LblAction.Size = New System.Drawing.Size(44, 13)
        Me.LblAction.TabIndex = 7
        Me.LblAction.Text = "Action :"
        Me.LblAction.Visible = False
        '
        'ListAction
        '
        Me.ListAction.DisplayMember = "Text"
        Me.ListAction.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ListAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListAction.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListAction.FormattingEnabled = True
        Me.ListAction.ItemHeight = 15
        Me.ListAction.Location = New System.Drawing.Point(83, 52)
        Me.ListAction.Name = "ListAction"
        Me.ListAction.Size = New System.Drawing.Size(193, 21)
        Me.ListAction.TabIndex = 8
        Me.ListAction.Visible = False
        '
        'LblErrorDescription
        '
        Me.LblErrorDescription.Location = New System.Drawing.Point(5, 4)
        Me.LblErrorDescription.Name = "LblErrorDescription"
        Me.LblErrorDescription.Size = New System.Drawing.Size(242, 36)
        Me.LblErrorDescription.TabIndex = 9
        Me.LblErrorDescription.Visible = False
        '
        'PanelButtom
        '
        Me.PanelButtom.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelButtom.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelButtom.Controls.Add(Me.chkDoNotShowMsg)
        Me.PanelButtom.Controls.Add(Me.Cancel_Button)
        Me.PanelButtom.Controls.Add(Me.OK_Button)
        Me.PanelButtom.Controls.Add(Me.LblErrorDescription)
        Me.PanelButtom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtom.Location = New System.Drawing.Point(0, 85)
        Me.PanelButtom.Name = "PanelButtom"
        Me.PanelButtom.Size = New System.Drawing.Size(407, 44)
        Me.PanelButtom.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelButtom.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelButtom.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelButtom.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelButtom.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelButtom.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelButtom.Style.GradientAngle = 90
        Me.PanelButtom.TabIndex = 14
        '
        'Cancel_Button
        '
        Me.Cancel_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Cancel_Button.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(327, 9)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(68, 25)
        Me.Cancel_Button.TabIndex = 15
        Me.Cancel_Button.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OK_Button.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.OK_Button.Location = New System.Drawing.Point(253, 9)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(68, 25)
        Me.OK_Button.TabIndex = 14
        Me.OK_Button.Text = "OK"
        '
        'chkDoNotShowMsg
        '
        Me.chkDoNotShowMsg.Location = New System.Drawing.Point(8, 11)
        Me.chkDoNotShowMsg.Name = "chkDoNotShowMsg"
        Me.chkDoNotShowMsg.Size = New System.Drawing.Size(181, 23)
        Me.chkDoNotShowMsg.TabIndex = 16
        Me.chkDoNotShowMsg.Text = "Don't show  this message again"
        '
        'DialogMsg
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(407, 129)
        Me.Controls.Add(Me.IconInfo)
        Me.Controls.Add(Me.IconQuestion)
        Me.Controls.Add(Me.PanelButtom)
        Me.Controls.Add(Me.ListAction)
        Me.Controls.Add(Me.LblAction)
        Me.Controls.Add(Me.IconAlert)
        Me.Controls.Add(Me.LblMsg)
        Me.Controls.Add(Me.IconError)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogMsg"
        Me.Opacity = 0.9
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QualeTix"
        Me.PanelButtom.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IconError As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents IconQuestion As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents LblMsg As System.Windows.Forms.Label
    Friend WithEvents IconAlert As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents IconInfo As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents LblAction As System.Windows.Forms.Label
    Friend WithEvents ListAction As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LblErrorDescription As System.Windows.Forms.Label
    Friend WithEvents PanelButtom As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Cancel_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OK_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkDoNotShowMsg As DevComponents.DotNetBar.Controls.CheckBoxX

End Class
