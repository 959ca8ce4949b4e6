<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogOffer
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
        Me.webOffer = New System.Windows.Forms.WebBrowser
        Me.LblWait = New DevComponents.DotNetBar.LabelX
        Me.SuspendLayout()
        '
        'webOffer
        '
        Me.webOffer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webOffer.Location = New System.Drawing.Point(0, 0)
        Me.webOffer.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webOffer.Name = "webOffer"
        Me.webOffer.ScrollBarsEnabled = False
        Me.webOffer.Size = New System.Drawing.Size(580, 376)
        Me.webOffer.TabIndex = 0
        '
        'LblWait
        '
        Me.LblWait.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblWait.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWait.Location = New System.Drawing.Point(12, 12)
        Me.LblWait.Name = "LblWait"
        Me.LblWait.Size = New System.Drawing.Size(556, 352)
        Me.LblWait.TabIndex = 1
        Me.LblWait.Text = "Please wait..."
        Me.LblWait.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'DialogOffer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(580, 376)
        Me.Controls.Add(Me.LblWait)
        Me.Controls.Add(Me.webOffer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogOffer"
        Me.Opacity = 0.9
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QualeTix"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents webOffer As System.Windows.Forms.WebBrowser
    Friend WithEvents LblWait As DevComponents.DotNetBar.LabelX
End Class
