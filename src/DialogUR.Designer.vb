<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogUR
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
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblMsg = New System.Windows.Forms.Label()
        Me.PanelButtom = New DevComponents.DotNetBar.PanelEx()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.btnBuyNow = New DevComponents.DotNetBar.ButtonX()
        Me.PanelButtom.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.DarkRed
        Me.LblTitle.Location = New System.Drawing.Point(14, 12)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(380, 22)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "Free version limit reached"
        '
        'LblMsg
        '
        Me.LblMsg.Location = New System.Drawing.Point(15, 42)
        Me.LblMsg.Name = "LblMsg"
        Me.LblMsg.Size = New System.Drawing.Size(379, 70)
        Me.LblMsg.TabIndex = 1
        Me.LblMsg.Text = ""
        '
        'PanelButtom
        '
        Me.PanelButtom.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelButtom.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelButtom.Controls.Add(Me.btnClose)
        Me.PanelButtom.Controls.Add(Me.btnBuyNow)
        Me.PanelButtom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtom.Location = New System.Drawing.Point(0, 120)
        Me.PanelButtom.Name = "PanelButtom"
        Me.PanelButtom.Size = New System.Drawing.Size(407, 44)
        Me.PanelButtom.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelButtom.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelButtom.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelButtom.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelButtom.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelButtom.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelButtom.Style.GradientAngle = 90
        Me.PanelButtom.TabIndex = 2
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Location = New System.Drawing.Point(327, 9)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(68, 25)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        '
        'btnBuyNow
        '
        Me.btnBuyNow.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBuyNow.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnBuyNow.Location = New System.Drawing.Point(233, 9)
        Me.btnBuyNow.Name = "btnBuyNow"
        Me.btnBuyNow.Size = New System.Drawing.Size(88, 25)
        Me.btnBuyNow.TabIndex = 3
        Me.btnBuyNow.Text = "Buy Now"
        '
        'DialogUR
        '
        Me.AcceptButton = Me.btnBuyNow
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(407, 164)
        Me.Controls.Add(Me.LblMsg)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PanelButtom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogUR"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Free Version Limit"
        Me.PanelButtom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblMsg As System.Windows.Forms.Label
    Friend WithEvents PanelButtom As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBuyNow As DevComponents.DotNetBar.ButtonX

End Class
