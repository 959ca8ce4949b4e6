<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogLoadingReport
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
        Me.components = New System.ComponentModel.Container
        Me.LblLoading = New System.Windows.Forms.Label
        Me.ProgressLoading = New System.Windows.Forms.ProgressBar
        Me.btnCancel = New System.Windows.Forms.Button
        Me.TimerLoaded = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'LblLoading
        '
        Me.LblLoading.AutoSize = True
        Me.LblLoading.Location = New System.Drawing.Point(12, 15)
        Me.LblLoading.Name = "LblLoading"
        Me.LblLoading.Size = New System.Drawing.Size(160, 13)
        Me.LblLoading.TabIndex = 0
        Me.LblLoading.Text = "Loading report, please wait..."
        '
        'ProgressLoading
        '
        Me.ProgressLoading.Location = New System.Drawing.Point(15, 38)
        Me.ProgressLoading.MarqueeAnimationSpeed = 30
        Me.ProgressLoading.Name = "ProgressLoading"
        Me.ProgressLoading.Size = New System.Drawing.Size(270, 18)
        Me.ProgressLoading.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressLoading.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(210, 66)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'TimerLoaded
        '
        Me.TimerLoaded.Enabled = True
        Me.TimerLoaded.Interval = 500
        '
        'DialogLoadingReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(300, 104)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.ProgressLoading)
        Me.Controls.Add(Me.LblLoading)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogLoadingReport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblLoading As System.Windows.Forms.Label
    Friend WithEvents ProgressLoading As System.Windows.Forms.ProgressBar
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TimerLoaded As System.Windows.Forms.Timer
End Class
