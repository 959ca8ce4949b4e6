<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogStyle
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogStyle))
    Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
    Me.panelTop = New System.Windows.Forms.Panel()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.picStyleOffice2003 = New DevComponents.DotNetBar.Controls.ReflectionImage()
    Me.picStyleOffice2007 = New DevComponents.DotNetBar.Controls.ReflectionImage()
    Me.chkStyleOffice2007 = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.chkStyleOffice2003 = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.btnContinue = New DevComponents.DotNetBar.ButtonX()
    Me.panelTop.SuspendLayout()
    Me.SuspendLayout()
    '
    'LabelX1
    '
    Me.LabelX1.BackColor = System.Drawing.Color.Transparent
    Me.LabelX1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelX1.ForeColor = System.Drawing.Color.Gainsboro
    Me.LabelX1.Location = New System.Drawing.Point(12, 38)
    Me.LabelX1.Name = "LabelX1"
    Me.LabelX1.Size = New System.Drawing.Size(638, 23)
    Me.LabelX1.TabIndex = 1
    Me.LabelX1.Text = "Choose your style..."
    '
    'panelTop
    '
    Me.panelTop.BackgroundImage = CType(resources.GetObject("panelTop.BackgroundImage"), System.Drawing.Image)
    Me.panelTop.Controls.Add(Me.Label1)
    Me.panelTop.Controls.Add(Me.LabelX1)
    Me.panelTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.panelTop.Location = New System.Drawing.Point(0, 0)
    Me.panelTop.Name = "panelTop"
    Me.panelTop.Size = New System.Drawing.Size(685, 74)
    Me.panelTop.TabIndex = 2
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.BackColor = System.Drawing.Color.Transparent
    Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.White
    Me.Label1.Location = New System.Drawing.Point(6, 10)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(117, 25)
    Me.Label1.TabIndex = 2
    Me.Label1.Text = "Welcome!"
    '
    'picStyleOffice2003
    '
    Me.picStyleOffice2003.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
    Me.picStyleOffice2003.Cursor = System.Windows.Forms.Cursors.Hand
    Me.picStyleOffice2003.Image = CType(resources.GetObject("picStyleOffice2003.Image"), System.Drawing.Image)
    Me.picStyleOffice2003.Location = New System.Drawing.Point(11, 117)
    Me.picStyleOffice2003.Name = "picStyleOffice2003"
    Me.picStyleOffice2003.Size = New System.Drawing.Size(328, 344)
    Me.picStyleOffice2003.TabIndex = 3
    '
    'picStyleOffice2007
    '
    Me.picStyleOffice2007.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
    Me.picStyleOffice2007.Cursor = System.Windows.Forms.Cursors.Hand
    Me.picStyleOffice2007.Image = CType(resources.GetObject("picStyleOffice2007.Image"), System.Drawing.Image)
    Me.picStyleOffice2007.Location = New System.Drawing.Point(345, 117)
    Me.picStyleOffice2007.Name = "picStyleOffice2007"
    Me.picStyleOffice2007.Size = New System.Drawing.Size(328, 344)
    Me.picStyleOffice2007.TabIndex = 4
    '
    'chkStyleOffice2007
    '
    Me.chkStyleOffice2007.AutoSize = True
    Me.chkStyleOffice2007.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.chkStyleOffice2007.CheckValue = "0"
    Me.chkStyleOffice2007.CheckValueChecked = "1"
    Me.chkStyleOffice2007.CheckValueUnchecked = "0"
    Me.chkStyleOffice2007.Cursor = System.Windows.Forms.Cursors.Hand
    Me.chkStyleOffice2007.Location = New System.Drawing.Point(345, 92)
    Me.chkStyleOffice2007.Name = "chkStyleOffice2007"
    Me.chkStyleOffice2007.Size = New System.Drawing.Size(73, 17)
    Me.chkStyleOffice2007.TabIndex = 7
    Me.chkStyleOffice2007.Text = "Light Blue"
    '
    'chkStyleOffice2003
    '
    Me.chkStyleOffice2003.AutoSize = True
    Me.chkStyleOffice2003.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.chkStyleOffice2003.Checked = True
    Me.chkStyleOffice2003.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkStyleOffice2003.CheckValue = "1"
    Me.chkStyleOffice2003.CheckValueChecked = "1"
    Me.chkStyleOffice2003.CheckValueUnchecked = "0"
    Me.chkStyleOffice2003.Cursor = System.Windows.Forms.Cursors.Hand
    Me.chkStyleOffice2003.Location = New System.Drawing.Point(11, 92)
    Me.chkStyleOffice2003.Name = "chkStyleOffice2003"
    Me.chkStyleOffice2003.Size = New System.Drawing.Size(60, 17)
    Me.chkStyleOffice2003.TabIndex = 6
    Me.chkStyleOffice2003.Text = "Default"
    '
    'btnContinue
    '
    Me.btnContinue.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.btnContinue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnContinue.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.btnContinue.Location = New System.Drawing.Point(595, 474)
    Me.btnContinue.Name = "btnContinue"
    Me.btnContinue.Size = New System.Drawing.Size(78, 34)
    Me.btnContinue.TabIndex = 5
    Me.btnContinue.Text = "Continue"
    '
    'DialogStyle
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(685, 520)
    Me.Controls.Add(Me.chkStyleOffice2007)
    Me.Controls.Add(Me.chkStyleOffice2003)
    Me.Controls.Add(Me.btnContinue)
    Me.Controls.Add(Me.picStyleOffice2007)
    Me.Controls.Add(Me.picStyleOffice2003)
    Me.Controls.Add(Me.panelTop)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "DialogStyle"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "QualeTix 2011"
    Me.panelTop.ResumeLayout(False)
    Me.panelTop.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
  Friend WithEvents panelTop As System.Windows.Forms.Panel
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents picStyleOffice2003 As DevComponents.DotNetBar.Controls.ReflectionImage
  Friend WithEvents picStyleOffice2007 As DevComponents.DotNetBar.Controls.ReflectionImage
  Friend WithEvents chkStyleOffice2007 As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents chkStyleOffice2003 As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents btnContinue As DevComponents.DotNetBar.ButtonX
End Class
